Imports System.Data.OleDb

Partial Public Class clsDB

    ''' <summary>
    ''' Fills a table of a report DataSet with the rows of strSQL (one ? = intID): the columns the
    ''' table has are filled by name, the others are left out; the DataSet's constraints are not
    ''' enforced (a result column left empty is shown empty). Returns the number of rows read.
    ''' </summary>
    Public Shared Function ReadReport(ByVal cnnDb As OleDbConnection, ByVal strSQL As String, ByVal intID As Integer, ByVal tblReport As DataTable) As Integer
        If cnnDb.State = ConnectionState.Closed Then cnnDb.Open()
        If tblReport.DataSet IsNot Nothing Then tblReport.DataSet.EnforceConstraints = False
        Dim cmdReport As New OleDbCommand(strSQL, cnnDb)
        cmdReport.Parameters.Add("@ID", OleDbType.Integer).Value = intID
        Dim adptReport As New OleDbDataAdapter(cmdReport)
        adptReport.MissingSchemaAction = MissingSchemaAction.Ignore
        Return adptReport.Fill(tblReport)
    End Function

    ''' <summary>
    ''' Whether WORK holds the nutrient row of a harvest, species and report compartment.
    ''' </summary>
    Public Shared Function FnExistRecordReportStoffgehaltBaKompUngenutzt(ByVal intHiebID As Integer, ByVal shtIDBa As Short, ByVal shtIDKompartimentBericht As Short) As Boolean
        Using rdr As OleDbDataReader = CmdReportStoffgehalt("SELECT IDHieb FROM ReportStoffgehaltBaKompUngenutzt", intHiebID, shtIDBa, shtIDKompartimentBericht).ExecuteReader()
            Return rdr.Read()
        End Using
    End Function

    ''' <summary>
    ''' Deletes the nutrient rows of a harvest, species and report compartment from WORK.
    ''' </summary>
    Public Shared Sub DeleteRecordReportStoffgehaltBaKompUngenutzt(ByVal intHiebID As Integer, ByVal shtIDBa As Short, ByVal shtIDKompartimentBericht As Short)
        CmdReportStoffgehalt(strDelete_WORK & " FROM ReportStoffgehaltBaKompUngenutzt", intHiebID, shtIDBa, shtIDKompartimentBericht).ExecuteNonQuery()
    End Sub

    Private Shared Function CmdReportStoffgehalt(ByVal strSQL As String, ByVal intHiebID As Integer, ByVal shtIDBa As Short, ByVal shtIDKompartimentBericht As Short) As OleDbCommand
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        Dim cmd As New OleDbCommand(strSQL & " WHERE IDHieb = ? AND IDBa = ? AND IDKompartimentBericht = ?", clsGlobal.cnnDbWork)
        cmd.Parameters.Add("@IDHieb", OleDbType.Integer).Value = intHiebID
        cmd.Parameters.Add("@IDBa", OleDbType.SmallInt).Value = shtIDBa
        cmd.Parameters.Add("@IDKompartimentBericht", OleDbType.Integer).Value = CInt(shtIDKompartimentBericht)
        Return cmd
    End Function

End Class
