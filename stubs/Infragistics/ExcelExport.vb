' Stands in for the Infragistics control suite: the grid's Excel exporter. It writes the
' grid's shown columns and rows to the file as tab-separated text.

Imports System.IO
Imports System.Text

Namespace Infragistics.Excel
    Public Class Workbook
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Function Export(grid As UltraGrid, fileName As String) As Infragistics.Excel.Workbook
            If Path.DirectorySeparatorChar = "/"c Then fileName = fileName.Replace("\"c, "/"c)
            grid.UpdateData()
            Dim sb As New StringBuilder()
            For Each line In grid.VisibleTable()
                sb.Append(String.Join(vbTab, line.Select(Function(s) s.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")))).Append(vbCrLf)
            Next
            File.WriteAllText(fileName, sb.ToString(), Encoding.UTF8)
            Return New Infragistics.Excel.Workbook()
        End Function
    End Class

End Namespace
