''' <summary>
''' Both databases made from the shipped SQL, their seed rows read back through the program's own
''' clsDB routines and the typed DataSets.
''' </summary>
Public Class DatenbankTests

    <Fact>
    Public Sub SeedZeilenUeberClsDB()
        Programm.DatenbankenNeu()
        ' The version check of the start, and the user's group.
        Assert.True(clsGlobal.flagDBVersion82andHigher)
        Assert.Equal("ADMIN", clsDB.strUGRUPPE)
        ' The species list with its model codes.
        clsDB.ReadDef1BaZuordnung()
        Assert.Equal("Fichte", clsGlobal.ghtBAGerm(CShort(1)))
        Assert.Equal(CShort(1), CShort(clsGlobal.ghtBASchaftform(CShort(1))))
        ' The work database answers on its own connection.
        Assert.True(File.Exists(Path.Combine("Default", "netWORK.accdb")))
        Assert.NotNull(clsDB.GetTableStammdaten("Def1Forstamt").Rows(0)("IDHerkunft"))
    End Sub

    <Fact>
    Public Sub VersionVor82SchaltetNeueSpaltenAb()
        Programm.DatenbankenNeu()
        Sqlite("netHIEB.accdb", "UPDATE Version SET Major = 8, Minor = 1")
        clsDB.Programmstart()
        Assert.False(clsGlobal.flagDBVersion82andHigher)
    End Sub

    <Fact>
    Public Sub TypisierteDataSetsAusDerDatenbank()
        Programm.DatenbankenNeu()
        Dim ds1 As New DataSet1
        ds1.Def1Staat.Load(clsDB.GetTableStammdaten("Def1Staat").CreateDataReader())
        Assert.Equal("D", ds1.Def1Staat(0).IDStaat)
        Assert.Equal(CShort(7), ds1.Def1Staat(0).DerbholzZopf_cmmR)

        Dim ds3 As New DataSet3
        ds3.Def1Gueteklassen.Load(clsDB.GetTableStammdaten("Def1Gueteklassen").CreateDataReader())
        Dim il As DataSet3.Def1GueteklassenRow = ds3.Def1Gueteklassen.Rows.Cast(Of DataSet3.Def1GueteklassenRow)().First(Function(r) r.IDGuete = 5)
        Assert.Equal(CShort(2), il.IDHKSSO)
    End Sub

End Class
