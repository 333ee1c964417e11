''' <summary>
''' Import of older data: frmImportAltdaten on a new HIEB database (db/hieb.sql with
''' Altdaten/netHIEB.sql) and the databases of a Holzernte 7.1 installation (Altdaten/HIEB.sql,
''' FORSTAMT.sql, Land.sql) in its folder. The old HIEB holds harvest 2005/71/7101/7/1 and harvest
''' 2005/71/9999/8/1, whose forest enterprise the new database does not know.
''' </summary>
<Collection("Datenbank")>
Public Class ImportAltdatenTests
    Implements IDisposable

    ''' <summary>
    ''' Every test gets its own temp folder named with a fresh GUID, and xUnit builds a new instance
    ''' of the class for each test, so no test sees another's files. Dispose deletes the whole tree.
    ''' </summary>
    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "HEAltdaten" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This is the folder of the old installation, and txtOrdner points at it. The test
    ''' OrdnerOhneAltdaten shows that pointing the form at its parent Ordner instead finds no
    ''' importable database.
    ''' </summary>
    Private ReadOnly Altdaten As String = Path.Combine(Ordner, "ERNTE71")
    ''' <summary>
    ''' The new HIEB database that the import writes into. sqlite3 builds it from the SQL scripts
    ''' and also reads it back for every assertion.
    ''' </summary>
    Private ReadOnly strHieb As String = Path.Combine(Ordner, "netHIEB.accdb")
    Private ReadOnly frm As frmImportAltdaten

    ''' <summary>
    ''' Fixtures are built in order. First come the three old databases from their scripts. Then
    ''' comes the new database: hieb.sql first, with netHIEB.sql applied on top of what it created.
    ''' </summary>
    Public Sub New()
        Dim Skripte As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Altdaten")
        Directory.CreateDirectory(Altdaten)
        For Each Name As String In {"HIEB", "FORSTAMT", "Land"}
            ' .read is a sqlite3 dot-command. The script path sits in single quotes inside the
            ' command that Sqlite already wraps in double quotes, so spaces in the temp path
            ' survive.
            Sqlite(Path.Combine(Altdaten, Name & ".MDB"), ".read '" & Path.Combine(Skripte, Name & ".sql") & "'")
        Next
        Sqlite(strHieb, ".read '" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db", "hieb.sql") & "'")
        Sqlite(strHieb, ".read '" & Path.Combine(Skripte, "netHIEB.sql") & "'")
        ' A connection of the program's own OleDb type: the test names no OleDb type itself.
        clsDB.DBConnection1 = Activator.CreateInstance(GetType(clsDB).GetField("DBConnection1").FieldType, "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strHieb)
        frm = New frmImportAltdaten
        frm.Show()
        ' Every test starts with the old-data folder selected; OrdnerOhneAltdaten overrides it.
        Ctl(Of TextBox)("txtOrdner").Text = Altdaten
    End Sub

    ''' <summary>
    ''' The shared connection is closed before the folder is deleted, because strHieb lies inside
    ''' that folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        clsDB.DBConnection1.Close()
        Directory.Delete(Ordner, True)
    End Sub

    ''' <summary>
    ''' Returns sqlite3's printed output, trimmed. Numbers come back as text, so callers compare
    ''' strings or convert with CInt.
    ''' </summary>
    Private Function Wert(ByVal strSQL As String) As String
        Return Sqlite(strHieb, strSQL)
    End Function

    Private Function Anzahl(ByVal strTabelle As String) As Integer
        ' strTabelle may carry a WHERE clause after the table name; callers pass e.g. "M2Hoehe
        ' WHERE IDHieb = 12 AND IDBa = 71".
        Return CInt(Wert("SELECT Count(*) FROM " & strTabelle))
    End Function

    Private Function Ctl(Of T As Control)(ByVal Name As String) As T
        ' Find with True searches nested containers, so controls on tab pages are reached. Index 0
        ' throws when no control has that name, failing the test at the lookup.
        Return CType(frm.Controls.Find(Name, True)(0), T)
    End Function

    Private Sub Klicke(ByVal Name As String)
        ' PerformClick runs the Click handler synchronously. DoEvents then pumps pending window
        ' messages before the test reads the form.
        Ctl(Of Button)(Name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The listed harvests of one group as "FWJ,FA,FB,Hnr,Var,Bemerkung".</summary>
    Private Function Liste(ByVal Gruppe As String) As List(Of String)
        ' SubItems starts with the item's own text, so an item "2005" with sub-items 71, 7101, 7,
        ' 1 and ok joins to "2005,71,7101,7,1,ok".
        Return (From it As ListViewItem In Ctl(Of ListView)("lvwNotImportedHieb").Items
                Where it.Group.Name = Gruppe
                Select String.Join(",", From s As ListViewItem.ListViewSubItem In it.SubItems Select s.Text)).ToList()
    End Function

    <Fact>
    Public Sub PruefungListetDieAltenHiebe()
        ' The check only fills the list. The M1HiebID count of 0 at the end confirms it writes
        ' nothing.
        Klicke("pbtCheckImport")
        Assert.Equal({"2005,71,7101,7,1,ok"}, Liste("GruppeOK"))
        ' Assert.Single returns the one item and fails on zero or several.
        Dim NichtOK As String = Assert.Single(Liste("GruppeNotOK"))
        Assert.StartsWith("2005,71,9999,8,1,", NichtOK)
        Assert.Contains("IDFBNummer=9999", NichtOK)
        ' Starting stays possible although one harvest is not ok.
        Assert.True(Ctl(Of Button)("pbtStartImportHieb").Enabled)
        Assert.Equal(0, Anzahl("M1HiebID"))
    End Sub

    <Fact>
    Public Sub ImportSchreibtDenHiebMitDenNeuenSchluesseln()
        Klicke("pbtCheckImport")
        Klicke("pbtStartImportHieb")
        ' After the import the ok harvest's last column is empty.
        Assert.Equal({"2005,71,7101,7,1,"}, Liste("GruppeOK"))
        Assert.Equal(1, Anzahl("M1HiebID"))
        ' The imported harvest is found by ImportAltdatenKey, the old key without its remark
        ' column, plus the new key columns. The returned IDHieb text is then spliced into every
        ' later WHERE.
        Dim IDHieb As String = Wert("SELECT IDHieb FROM M1HiebID WHERE ImportAltdatenKey = '2005,71,7101,7,1' AND IDHerkunft = 71 AND IDFBNummer = 7101 AND Jahr = 2005 AND Hieb = 7")
        ' Wo begins with a space so it can be appended directly to a table name.
        Dim Wo As String = " WHERE IDHieb = " & IDHieb
        ' Species 91 (Lärche 7.1) is 71 in the new database, grade 3 (B 7.1) is 72, piece unit 5 is 71.
        Assert.Equal("1", Wert("SELECT BHDAbrundenID FROM M2BaKollInfo" & Wo & " AND IDBa = 71 AND IDKollektiv = 1"))
        Assert.Equal("9", Wert("SELECT Sum(Anzahl) FROM M2BHD" & Wo & " AND IDBa = 71"))
        Assert.Equal(1, Anzahl("M2Hoehe" & Wo & " AND IDBa = 71"))
        Assert.Equal(2, Anzahl("M3GueteStamm" & Wo & " AND IDBa = 71"))
        Assert.Equal(2, Anzahl("M3GueteIL" & Wo & " AND IDBa = 71"))
        Assert.Equal("Stammholz", Wert("SELECT Sortiment FROM M4Los" & Wo & " AND IDBa = 71 AND IDLosNr = 1"))
        Assert.Equal(1, Anzahl("M4EnergieHolzNutzung" & Wo & " AND IDBaGr = 71"))
        Assert.Equal("7", Wert("SELECT OptiDuArtID FROM M5Holzpreise" & Wo & " AND IDBa = 71 AND IDGuete = 72"))
        Assert.Equal(9, Anzahl("M5KLPreise" & Wo & " AND IDGuete = 72"))
        Assert.Equal(-5, CInt(Wert("SELECT Abschlag FROM M5ZuAbschlag" & Wo & " AND IDZuAb = 5")))
        Assert.Equal("40", Wert("SELECT IDGuete FROM M5LosWert" & Wo))
        Assert.Equal("71", Wert("SELECT StckEinheitID FROM M6Teilarbeit" & Wo & " AND IDTeilarbeit = 1 AND BaID = 71"))
        Assert.Equal(1, Anzahl("M6TeilarbeitLos" & Wo & " AND IDBa = 71"))
        Assert.Equal(1, Anzahl("M6ZuschlagBaumWV" & Wo & " AND IDBa = 71"))
        Assert.Equal(1, Anzahl("M6ZuschlagBaumESTuKSV" & Wo & " AND IDBa = 71"))
    End Sub

    <Fact>
    Public Sub ZweiterImportMeldetDenHiebAlsSchonImportiert()
        Klicke("pbtCheckImport")
        Klicke("pbtStartImportHieb")
        ' A second check flags the harvest as already imported but still lists it in the ok group.
        Klicke("pbtCheckImport")
        Assert.Equal({"2005,71,7101,7,1,Hieb wurde schon importiert"}, Liste("GruppeOK"))
        Klicke("pbtStartImportHieb")
        ' Starting anyway moves it to the not-ok group and writes the reason to tbErrorListe. The
        ' counts of one harvest and two BHD rows show nothing was written twice.
        Assert.Contains("2005,71,7101,7,1,Hieb wurde schon importiert", Liste("GruppeNotOK"))
        Assert.Contains("schon importiert", Ctl(Of TextBox)("tbErrorListe").Text)
        Assert.Equal(1, Anzahl("M1HiebID"))
        Assert.Equal(2, Anzahl("M2BHD"))
    End Sub

    <Fact>
    Public Sub OrdnerOhneAltdatenMeldetKeineDatenbank()
        ' Ordner holds only the ERNTE71 subfolder and netHIEB.accdb, not the old databases
        ' themselves.
        Ctl(Of TextBox)("txtOrdner").Text = Ordner
        Using m As New Meldungen
            Klicke("pbtCheckImport")
            Assert.Contains(m.Texte, Function(t) t.Contains("Keine importierbare Datenbank gefunden"))
        End Using
        Assert.Empty(Ctl(Of ListView)("lvwNotImportedHieb").Items)
        Assert.False(Ctl(Of Button)("pbtStartImportHieb").Enabled)
    End Sub

    <Fact>
    Public Sub VorgabedatenFuellenSortimentePreiseUndVerfahren()
        ' The second tab holds the default-data import; each checkbox selects one kind of default
        ' data for pbtImportVorgabe.
        Ctl(Of TabControl)("tabImportHE71").SelectedIndex = 1
        For Each Name As String In {"cbxSortiment", "cbxHolzPreise", "cbxTeilarbeit"}
            Ctl(Of CheckBox)(Name).Checked = True
        Next
        Klicke("pbtImportVorgabe")
        Assert.Equal(1, Anzahl("Vor4Sortimente WHERE BaID = 71 AND GueteVonID = 72 AND GueteBisID = 73 AND HerkunftID = 71 AND Sortiment = 'Stammholz'"))
        Dim IDPreis As String = Wert("SELECT IDPreis FROM Vor5Holzpreise WHERE BaID = 71 AND HerkunftID = 71 AND FlagDPreis = 0")
        Assert.Equal(115, CInt(Wert("SELECT Sum(Preis) FROM Vor5KLPreise WHERE IDPreis = " & IDPreis)))
        Assert.Equal(-5, CInt(Wert("SELECT Abschlag FROM Vor5ZuAbschlag WHERE IDPreis = " & IDPreis & " AND IDZuAB = 5")))
        Assert.Equal("Harvester", Wert("SELECT Verfahrensname FROM Vor6Verfahren WHERE IDHerkunft = 71 AND IDVerfahren = 3"))
        Assert.Equal(2, Anzahl("Vor6Teilarbeit WHERE IDHerkunft = 71 AND IDVerfahren = 3 AND LohnformID = 1 AND BaID = 71"))
    End Sub

    <Fact>
    Public Sub VorgabepreisBehaeltDenKaeuferUndDieBemerkung()
        ' The old FORSTAMT database is changed before importing, so the asserted remark can only
        ' come from the old price row of species 91.
        Sqlite(Path.Combine(Altdaten, "FORSTAMT.MDB"), "UPDATE Holzpreise SET Bemerkung = 'Rahmenvertrag' WHERE Ba = 91")
        Ctl(Of TabControl)("tabImportHE71").SelectedIndex = 1
        Ctl(Of CheckBox)("cbxHolzPreise").Checked = True
        Klicke("pbtImportVorgabe")
        ' Buyer and remark are joined with '|' so one query checks both. IFNULL keeps a missing
        ' remark visible as an empty part after the bar.
        Assert.Equal("Säge Nord|Rahmenvertrag", Wert("SELECT Kaeufer || '|' || IFNULL(Bemerkung, '') FROM Vor5Holzpreise WHERE BaID = 71 AND HerkunftID = 71"))
    End Sub

End Class
