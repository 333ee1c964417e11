' Stands in for the ReportViewer renderer (Microsoft.Reporting.WinForms), not rebuilt: a plain
' control that shows each data source it is handed as a table, one tab per data source.

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public ReadOnly Property LocalReport As New LocalReport()
        Public ReadOnly Property ServerReport As New ServerReport()

        Public Sub New()
            Controls.Add(tabs)
        End Sub

        ''' <summary>Shows the data sources of LocalReport, each in a grid on its own tab.</summary>
        Public Sub RefreshReport()
            Clear()
            For Each rds In LocalReport.DataSources
                Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = rds.Value}
                Dim page As New TabPage(rds.Name) With {.Name = rds.Name}
                page.Controls.Add(grid)
                tabs.TabPages.Add(page)
            Next
        End Sub

        ''' <summary>Empties the display; the data sources stay.</summary>
        Public Sub Clear()
            tabs.TabPages.Clear()
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class ReportDataSource
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class

End Namespace
