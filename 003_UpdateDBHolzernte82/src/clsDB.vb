''' <summary>
''' The one member of 002's clsDB that the linked clsBiomasseKompartiment and clsStoffgehalt call.
''' 003 has no master tables to read, so it throws and both classes use their built-in tables.
''' </summary>
Friend Class clsDB
    Public Shared Function GetTableStammdaten(ByVal strTablename As String) As DataTable
        Throw New NotSupportedException(strTablename)
    End Function
End Class
