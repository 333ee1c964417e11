Option Explicit On

Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.Common
Imports Microsoft.Win32
Imports Infragistics.Excel
Partial Public Class formadmin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each array holds one element, because VB's (0) gives the upper bound, not the length.
    ''' </summary>
    Dim parentCol(0) As DataColumn
    Dim childCol(0) As DataColumn
    ''' <summary>
    ''' Field initializers run after MyBase.New and before InitializeComponent, so this DataSet
    ''' exists before any control is created.
    ''' </summary>
    Dim dsAdmin As New DataSet

    Private blnBaumzuNew As Boolean = False


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent has run, so any setup that
    ''' touches them belongs after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Diese Anforderung ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.

    End Sub

    'Das Formular überschreibt den Löschvorgang der Basisklasse , um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. On the finalizer path disposing is
        ' False, and they are left alone.
        If disposing Then
            ' components stays Nothing when the designer created nothing that needs it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form must be disposed in both paths, so this call sits outside the If.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
