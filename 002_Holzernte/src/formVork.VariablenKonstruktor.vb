' Declares the form's column-array and flag fields, a year property, its construction and its
' disposal; each parent and child DataColumn array pair is declared together with the same bound.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports Infragistics.Win

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Variable"

    ''' <summary>
    ''' In VB the number is the upper bound, so these arrays hold two columns each and
    ''' parentColPreis(4) holds five.
    ''' </summary>
    Dim parentCol(1), childCol(1) As System.Data.DataColumn
    Dim parentCol1(2), childCol1(2) As System.Data.DataColumn
    Dim parentCol2(2), childCol2(2) As System.Data.DataColumn
    Dim parentCol3(3), childCol3(3) As System.Data.DataColumn
    Dim parentColSort(2), childColSort(2) As System.Data.DataColumn
    Dim parentColPreis(4), childColPreis(4) As System.Data.DataColumn
    Dim parentColAbschlag(4), childColAbschlag(4) As System.Data.DataColumn
    Dim parentColWert(4), childColWert(4) As System.Data.DataColumn

    Dim parentColL(1), childColL(1) As System.Data.DataColumn
    Dim parentColW(1), childColW(1) As System.Data.DataColumn
    Dim parentColE(1), childColE(1) As System.Data.DataColumn
    Dim parentColEST(1), childColEST(1) As System.Data.DataColumn

    ''' <summary>
    ''' Eleven integers, indexes 0 through 10.
    ''' </summary>
    Dim intmerke(10) As Integer
    Dim blnMitTasteLoeschen As Boolean = False
#End Region

    Public Property FWJahr() As Integer
        Get
            ' Reads and writes the intFWJahr field with no range check.
            Return intFWJahr
        End Get
        Set(ByVal Value As Integer)
            intFWJahr = Value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, and base disposal always follows.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
