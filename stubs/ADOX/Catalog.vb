' Stands in for the ADOX COM library (Microsoft ADO Ext. for DDL and Security), which is not
' to be had here. 003 only creates a Catalog (Form1.vb:10) and calls none of its members.
Namespace Global.ADOX
    Public Class Catalog
    End Class
End Namespace
