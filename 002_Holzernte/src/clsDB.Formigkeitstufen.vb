Imports System.Data.OleDb

''' <summary>
''' The per-species form classes of the sample trees (formFormzahl.Formigkeitstufen): read the
''' computed trees per species, find the form class of a mean form number, write the class row.
''' </summary>
Partial Public Class clsDB

    ''' <summary>
    ''' One stcFormStufe per species of IniM0FormigkeitBaum: number of sample trees, mean BHD and
    ''' mean form number. Trees without a computed form number (NULL or the -1 of a failed
    ''' computation) are left out.
    ''' </summary>
    Public Shared Function FnGetIniFormigKeitBaum() As ArrayList
        Dim alFStufe As New ArrayList
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        Dim objCommand As New OleDbCommand("SELECT IDBa, Count(IDBa), Avg(BHD), Avg(FormigkeitZahl) " &
            "FROM IniM0FormigkeitBaum WHERE FormigkeitZahl > 0 GROUP BY IDBa ORDER BY IDBa", clsGlobal.cnnDbHieb)
        Dim objReader As OleDbDataReader = objCommand.ExecuteReader()
        Do While objReader.Read()
            Dim stcFormStufe As clsGlobal.stcFormStufe
            stcFormStufe.IdBa = CShort(objReader.GetValue(0))
            stcFormStufe.AnzahlBHD = CInt(objReader.GetValue(1))
            stcFormStufe.BHDmittel = CSng(objReader.GetValue(2))
            stcFormStufe.MittlFormigkeitZahl = CSng(objReader.GetValue(3))
            alFStufe.Add(stcFormStufe)
        Loop
        objReader.Close()
        Return alFStufe
    End Function

    ''' <summary>
    ''' The form class (DefM2Formigkeit.IDForm) of a form number: the class with the lowest
    ''' OberGrenze above it, so a number on a bound belongs to the next class. -1 when it lies at
    ''' or above every bound.
    ''' </summary>
    Public Shared Function GetFormstufeID(ByVal sngFormZahl As Single) As Int16
        Dim shtFormstufeID As Int16 = -1
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        Dim objCommand As New OleDbCommand("SELECT IDForm FROM DefM2Formigkeit WHERE OberGrenze > ? ORDER BY OberGrenze", clsGlobal.cnnDbHieb)
        objCommand.Parameters.Add("@OberGrenze", OleDbType.Single).Value = sngFormZahl
        Dim objReader As OleDbDataReader = objCommand.ExecuteReader()
        If objReader.Read() Then shtFormstufeID = CShort(objReader.GetValue(0))
        objReader.Close()
        Return shtFormstufeID
    End Function

    ''' <summary>
    ''' Writes the form class row of a species; the mean BHD is stored in whole cm.
    ''' </summary>
    Public Shared Sub InsertIniM0FormigkeitStufe(ByVal shtIDBa As Short, ByVal intAnzahl As Integer, ByVal sngmBHD As Single, ByVal shtFormigkeitID As Short)
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        Dim objCommand As New OleDbCommand("INSERT INTO IniM0FormigkeitStufe (IDBa, Anzahl, mBHD, FormigkeitID) VALUES (?, ?, ?, ?)", clsGlobal.cnnDbHieb)
        objCommand.Parameters.Add("@IDBa", OleDbType.SmallInt).Value = shtIDBa
        objCommand.Parameters.Add("@Anzahl", OleDbType.Integer).Value = intAnzahl
        objCommand.Parameters.Add("@mBHD", OleDbType.Integer).Value = CInt(sngmBHD)
        objCommand.Parameters.Add("@FormigkeitID", OleDbType.SmallInt).Value = shtFormigkeitID
        objCommand.ExecuteNonQuery()
    End Sub

End Class
