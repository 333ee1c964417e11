''' <summary>
''' Import of older data: frmImportAltdaten on a new HIEB database (002_Holzernte/db/hieb.sql with
''' Altdaten/netHIEB.sql) and the databases of a Holzernte 7.1 installation (Altdaten/HIEB.sql,
''' FORSTAMT.sql, Land.sql) in its folder. The old HIEB holds harvest 2005/71/7101/7/1 and harvest
''' 2005/71/9999/8/1, whose forest enterprise the new database does not know.
''' </summary>
<Collection("Datenbank")>
Public Class ImportAltdatenTests
    Implements IDisposable

    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "HEAltdaten" & Guid.NewGuid().ToString("N"))
    Private ReadOnly frm As frmImportAltdaten

    Public Sub New()
        Dim Skripte As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Altdaten")
        Dim Altdaten As String = Path.Combine(Ordner, "ERNTE71")
        Directory.CreateDirectory(Altdaten)
        For Each Name As String In {"HIEB", "FORSTAMT", "Land"}
            Datenbank(Path.Combine(Altdaten, Name & ".MDB"), Path.Combine(Skripte, Name & ".sql")).Close()
        Next
        clsDB.DBConnection1 = Datenbank(Path.Combine(Ordner, "netHIEB.accdb"), Schema(), Path.Combine(Skripte, "netHIEB.sql"))
        frm = New frmImportAltdaten
        frm.Show()
        Ctl(Of TextBox)("txtOrdner").Text = Altdaten
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        clsDB.DBConnection1.Close()
        Directory.Delete(Ordner, True)
    End Sub

    ''' <summary>The program's HIEB schema, found above the test folder.</summary>
    Private Shared Function Schema() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(dir.FullName, "002_Holzernte", "db", "hieb.sql"))
            dir = dir.Parent
        Loop
        Return Path.Combine(dir.FullName, "002_Holzernte", "db", "hieb.sql")
    End Function

    ''' <summary>
    ''' Makes the database file from the scripts, one statement per ';' at a line end, through the
    ''' program's own OleDb connection type, and returns the open connection.
    ''' </summary>
    Private Shared Function Datenbank(ByVal Datei As String, ByVal ParamArray Skripte() As String) As Object
        File.WriteAllBytes(Datei, New Byte() {})
        Dim conn As Object = Activator.CreateInstance(GetType(clsDB).GetField("DBConnection1").FieldType, "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Datei)
        conn.Open()
        For Each Skript As String In Skripte
            Dim Satz As String = ""
            For Each Zeile As String In File.ReadAllLines(Skript)
                If Zeile.StartsWith("--") Then Continue For
                Satz &= Zeile & vbLf
                If Zeile.TrimEnd().EndsWith(";") Then
                    Dim cmd As Object = conn.CreateCommand()
                    cmd.CommandText = Satz
                    cmd.ExecuteNonQuery()
                    Satz = ""
                End If
            Next
        Next
        Return conn
    End Function

    ''' <summary>First value of the first row in the new HIEB database, Nothing when there is none.</summary>
    Private Shared Function Wert(ByVal strSQL As String) As Object
        Dim cmd As Object = clsDB.DBConnection1.CreateCommand()
        cmd.CommandText = strSQL
        If clsDB.DBConnection1.State <> ConnectionState.Open Then clsDB.DBConnection1.Open()
        Dim rdr As Object = cmd.ExecuteReader()
        Wert = If(rdr.Read() AndAlso Not rdr.IsDBNull(0), rdr.GetValue(0), Nothing)
        rdr.Close()
    End Function

    Private Shared Function Anzahl(ByVal strTabelle As String) As Integer
        Return CInt(Wert("SELECT Count(*) FROM " & strTabelle))
    End Function

    Private Function Ctl(Of T As Control)(ByVal Name As String) As T
        Return CType(frm.Controls.Find(Name, True)(0), T)
    End Function

    Private Sub Klicke(ByVal Name As String)
        Ctl(Of Button)(Name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The listed harvests of one group as "FWJ,FA,FB,Hnr,Var,Bemerkung".</summary>
    Private Function Liste(ByVal Gruppe As String) As List(Of String)
        Return (From it As ListViewItem In Ctl(Of ListView)("lvwNotImportedHieb").Items
                Where it.Group.Name = Gruppe
                Select String.Join(",", From s As ListViewItem.ListViewSubItem In it.SubItems Select s.Text)).ToList()
    End Function

    <Fact>
    Public Sub PruefungListetDieAltenHiebe()
        Klicke("pbtCheckImport")
        Assert.Equal({"2005,71,7101,7,1,ok"}, Liste("GruppeOK"))
        Dim NichtOK As String = Assert.Single(Liste("GruppeNotOK"))
        Assert.StartsWith("2005,71,9999,8,1,", NichtOK)
        Assert.Contains("IDFBNummer=9999", NichtOK)
        Assert.True(Ctl(Of Button)("pbtStartImportHieb").Enabled)
        Assert.Equal(0, Anzahl("M1HiebID"))
    End Sub

    <Fact>
    Public Sub ImportSchreibtDenHiebMitDenNeuenSchluesseln()
        Klicke("pbtCheckImport")
        Klicke("pbtStartImportHieb")
        Assert.Equal({"2005,71,7101,7,1,"}, Liste("GruppeOK"))
        Assert.Equal(1, Anzahl("M1HiebID"))
        Dim IDHieb As Integer = CInt(Wert("SELECT IDHieb FROM M1HiebID WHERE ImportAltdatenKey = '2005,71,7101,7,1' AND IDHerkunft = 71 AND IDFBNummer = 7101 AND Jahr = 2005 AND Hieb = 7"))
        Dim Wo As String = " WHERE IDHieb = " & IDHieb
        ' Species 91 (Lärche 7.1) is 71 in the new database, grade 3 (B 7.1) is 72, piece unit 5 is 71.
        Assert.Equal(1, CInt(Wert("SELECT BHDAbrundenID FROM M2BaKollInfo" & Wo & " AND IDBa = 71 AND IDKollektiv = 1")))
        Assert.Equal(9, CInt(Wert("SELECT Sum(Anzahl) FROM M2BHD" & Wo & " AND IDBa = 71")))
        Assert.Equal(1, Anzahl("M2Hoehe" & Wo & " AND IDBa = 71"))
        Assert.Equal(2, Anzahl("M3GueteStamm" & Wo & " AND IDBa = 71"))
        Assert.Equal(2, Anzahl("M3GueteIL" & Wo & " AND IDBa = 71"))
        Assert.Equal("Stammholz", Wert("SELECT Sortiment FROM M4Los" & Wo & " AND IDBa = 71 AND IDLosNr = 1"))
        Assert.Equal(1, Anzahl("M4EnergieHolzNutzung" & Wo & " AND IDBaGr = 71"))
        Assert.Equal(7, CInt(Wert("SELECT OptiDuArtID FROM M5Holzpreise" & Wo & " AND IDBa = 71 AND IDGuete = 72")))
        Assert.Equal(9, Anzahl("M5KLPreise" & Wo & " AND IDGuete = 72"))
        Assert.Equal(-5.0F, CSng(Wert("SELECT Abschlag FROM M5ZuAbschlag" & Wo & " AND IDZuAb = 5")))
        Assert.Equal(40, CInt(Wert("SELECT IDGuete FROM M5LosWert" & Wo)))
        Assert.Equal(71, CInt(Wert("SELECT StckEinheitID FROM M6Teilarbeit" & Wo & " AND IDTeilarbeit = 1 AND BaID = 71")))
        Assert.Equal(1, Anzahl("M6TeilarbeitLos" & Wo & " AND IDBa = 71"))
        Assert.Equal(1, Anzahl("M6ZuschlagBaumWV" & Wo & " AND IDBa = 71"))
        Assert.Equal(1, Anzahl("M6ZuschlagBaumESTuKSV" & Wo & " AND IDBa = 71"))
    End Sub

    <Fact>
    Public Sub ZweiterImportMeldetDenHiebAlsSchonImportiert()
        Klicke("pbtCheckImport")
        Klicke("pbtStartImportHieb")
        Klicke("pbtCheckImport")
        Assert.Equal({"2005,71,7101,7,1,Hieb wurde schon importiert"}, Liste("GruppeOK"))
        Klicke("pbtStartImportHieb")
        Assert.Contains("2005,71,7101,7,1,Hieb wurde schon importiert", Liste("GruppeNotOK"))
        Assert.Contains("schon importiert", Ctl(Of TextBox)("tbErrorListe").Text)
        Assert.Equal(1, Anzahl("M1HiebID"))
        Assert.Equal(2, Anzahl("M2BHD"))
    End Sub

    <Fact>
    Public Sub VorgabedatenFuellenSortimentePreiseUndVerfahren()
        Ctl(Of TabControl)("tabImportHE71").SelectedIndex = 1
        For Each Name As String In {"cbxSortiment", "cbxHolzPreise", "cbxTeilarbeit"}
            Ctl(Of CheckBox)(Name).Checked = True
        Next
        Klicke("pbtImportVorgabe")
        Assert.Equal(1, Anzahl("Vor4Sortimente WHERE BaID = 71 AND GueteVonID = 72 AND GueteBisID = 73 AND HerkunftID = 71 AND Sortiment = 'Stammholz'"))
        Dim IDPreis As Integer = CInt(Wert("SELECT IDPreis FROM Vor5Holzpreise WHERE BaID = 71 AND HerkunftID = 71 AND FlagDPreis = 0"))
        Assert.Equal(115.0F, CSng(Wert("SELECT Sum(Preis) FROM Vor5KLPreise WHERE IDPreis = " & IDPreis)))
        Assert.Equal(-5.0F, CSng(Wert("SELECT Abschlag FROM Vor5ZuAbschlag WHERE IDPreis = " & IDPreis & " AND IDZuAB = 5")))
        Assert.Equal("Harvester", Wert("SELECT Verfahrensname FROM Vor6Verfahren WHERE IDHerkunft = 71 AND IDVerfahren = 3"))
        Assert.Equal(2, Anzahl("Vor6Teilarbeit WHERE IDHerkunft = 71 AND IDVerfahren = 3 AND LohnformID = 1 AND BaID = 71"))
    End Sub

End Class
