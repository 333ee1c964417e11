' Stands in for the Infragistics control suite: UltraDataSource, which only holds its
' band and columns as the designer sets them.

Namespace Infragistics.Win.UltraWinDataSource

    ''' <summary>
    ''' Unlike the Infragistics UltraDataSource, which serves its band's rows as a bindable list,
    ''' this stub holds no rows.
    ''' </summary>
    Public Class UltraDataSource
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Band As New UltraDataBand()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraDataBand
        Public Property Key As String
        Public ReadOnly Property Columns As New UltraDataColumnsCollection()
    End Class

    Public Class UltraDataColumnsCollection
        Private ReadOnly _list As New List(Of Object)
        Public Sub AddRange(columns As Object())
            _list.AddRange(columns)
        End Sub
    End Class

    Public Class UltraDataColumn
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
    End Class

End Namespace
