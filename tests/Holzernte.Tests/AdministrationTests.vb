' Drives the lookup-table administration through its own controls and checks the results in the
' database file with SQL. The constructor opens the main window, clicks Administration and takes
' the one formadmin child. Each test then shows a grid's tab, starts rows through the form's
' BindingContext, commits them with UpdateData and reads the table back through Wert. Dispose
' closes the main window and the admin form's connection. Membership in the xUnit collection
' "Datenbank" keeps these tests from running in parallel with others in it, which matters because
' they all write the same file.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The administration of the lookup tables: formadmin opened from the main window's
''' Administration item on the shipped HIEB database; every committed grid row is written at once.
''' </summary>
<Collection("Datenbank")>
Public Class AdministrationTests
    Implements IDisposable

    Private ReadOnly haupt As form1HE
    Private ReadOnly frm As formadmin
    ''' <summary>
    ''' Wert reads this file, so the assertions see what the form committed rather than what the
    ''' grid shows.
    ''' </summary>
    Private ReadOnly strHieb As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netHIEB.accdb")

    ''' <summary>
    ''' DatenbankenNeu runs before form1HE is created so that the form opens on the files it
    ''' provides. DoEvents lets the menu click create the MDI child, and any text collected while
    ''' opening already fails the test.
    ''' </summary>
    Public Sub New()
        DatenbankenNeu()
        haupt = New form1HE
        haupt.Show()
        Using m As New Meldungen
            CType(Teil(haupt, "AdministrationToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
            Assert.Empty(m.Texte)
        End Using
        ' Single throws if the click opened no administration form or more than one.
        frm = haupt.MdiChildren.OfType(Of formadmin).Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        haupt.Close()
        haupt.Dispose()
        ' The form's own connection stays open for the program's run: closed here, so that the
        ' next test's new database file gets no stale journal.
        CType(Teil(frm, "DbConnection1"), IDbConnection).Close()
    End Sub

    Private Function Wert(ByVal strSQL As String) As String
        ' Results come back with columns joined by "|" and rows by line feeds, and a NULL column
        ' reads as "", as the expected strings in the tests show.
        Return Sqlite(strHieb, strSQL)
    End Function

    ''' <summary>Shows the tab of the grid and returns the grid.</summary>
    Private Function Grid(ByVal strName As String) As UltraGrid
        Dim ugr As UltraGrid = Teil(frm, strName)
        ' The grid's parent is its TabPage. Selecting that tab and pumping messages lets the
        ' form's tab handling run before the test uses the grid.
        CType(Teil(frm, "tbctrladmin"), TabControl).SelectedTab = CType(ugr.Parent, TabPage)
        Application.DoEvents()
        Return ugr
    End Function

    ''' <summary>Starts a new row in the grid's list (AfterRowInsert) and returns it.</summary>
    Private Function Neu(ByVal ugr As UltraGrid, Optional ByVal strListe As String = "") As UltraGridRow
        Dim row As UltraGridRow = Nothing
        ' The handler captures the row the grid reports for the new item. It is removed again so
        ' that later inserts cannot overwrite the local, and Nothing is returned if the event
        ' never fired.
        Dim h As EventHandler(Of RowEventArgs) = Sub(s, e) row = e.Row
        AddHandler ugr.AfterRowInsert, h
        ' strListe is the binding member: "" for the grid's top list, or a relation path such as
        ' "Def1TarifZeit.TarifZeitZeitWert" for child rows of the current parent.
        frm.BindingContext(ugr.DataSource, strListe).AddNew()
        RemoveHandler ugr.AfterRowInsert, h
        Return row
    End Function

    ''' <summary>The Delete key on the row in the shown grid.</summary>
    Private Sub Loesche(ByVal ugr As UltraGrid, ByVal row As UltraGridRow)
        ugr.ActiveRow = row
        ' OnKeyDown is protected, so it is invoked by reflection on the grid's inner control,
        ' which the Staat test casts to DataGridView. This takes the same path as a real Delete
        ' key on the active row.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ugr.Controls(0), {New KeyEventArgs(Keys.Delete)})
    End Sub

    Private Function Zeile(ByVal ugr As UltraGrid, ByVal strSpalte As String, ByVal Wert As Object) As UltraGridRow
        For i = 0 To ugr.Rows.Count - 1
            ' The match compares cell text to CStr(Wert) and returns the first hit.
            If GridWert(ugr.Rows(i), strSpalte) = CStr(Wert) Then Return ugr.Rows(i)
        Next
        Return Nothing
    End Function

    Private Shared Function GridWert(ByVal row As UltraGridRow, ByVal strSpalte As String) As String
        ' Convert.ToString turns Nothing and DBNull into "", so empty cells compare as empty
        ' strings.
        Return Convert.ToString(row.Cells(strSpalte).Value)
    End Function

    <Fact>
    Public Sub ZahlungsbedingungAnlegenAendernLoeschen()
        Dim ugr = Grid("ugrZahlbed")
        Using m As New Meldungen
            Dim row = Neu(ugr)
            row.Cells("Zahlungsbedingung").Value = "30 Tage netto"
            ugr.UpdateData()
            ' The ID is only read after UpdateData, once the commit has assigned it. The same key
            ' then drives the update check and the delete.
            Dim strID As String = GridWert(row, "ID")
            Assert.Equal("30 Tage netto", Wert("SELECT Germ FROM Def1Zahlbed WHERE IDZahl = " & strID))

            row.Cells("Zahlungsbedingung").Value = "14 Tage 2 % Skonto"
            ugr.UpdateData()
            Assert.Equal("14 Tage 2 % Skonto", Wert("SELECT Germ FROM Def1Zahlbed WHERE IDZahl = " & strID))

            ' The row is looked up again by ID rather than reused, so the deletion goes through
            ' whatever row the grid holds for that key.
            Loesche(ugr, Zeile(ugr, "ID", strID))
            Assert.Equal("0", Wert("SELECT Count(*) FROM Def1Zahlbed WHERE IDZahl = " & strID))
            Assert.Empty(m.Texte)
        End Using
    End Sub

    <Theory>
    <InlineData("ugrAbschlag", "Abschlagsbezeichnung", "Def1ZuAbschlagEH", "IDZuAb")>
    <InlineData("ugrLohnStunde", "Bezeichnung", "Def1LohnStunde", "IDStdLohn")>
    <InlineData("ugrLohnTarif", "LohnTarif", "Def1LohnTarif", "IDEHLohn")>
    Public Sub NeueZeilenBekommenDenNaechstenSchluessel(ByVal strGrid As String, ByVal strSpalte As String, ByVal strTabelle As String, ByVal strID As String)
        Dim ugr = Grid(strGrid)
        Using m As New Meldungen
            For Each strText In {"erste", "zweite"}
                Neu(ugr).Cells(strSpalte).Value = strText
                ugr.UpdateData()
            Next
            Assert.Empty(m.Texte)
        End Using
        ' The expected text is the whole table, so each table must be empty beforehand: the two
        ' rows get keys 1 and 2 in insert order.
        Assert.Equal("1|erste" & vbLf & "2|zweite", Wert("SELECT " & strID & ", Germ FROM " & strTabelle & " ORDER BY " & strID))
    End Sub

    <Fact>
    Public Sub ZweiterStandardWirdAbgewiesen()
        Dim ugr = Grid("ugrMWSTSatz")
        Using m As New Meldungen
            Dim row = Neu(ugr)
            row.Cells("Prozentsatz").Value = 19
            row.Cells("Standard").Value = False
            ' Saving with Standard False must pass silently; only switching it to True on the
            ' second row is refused.
            ugr.UpdateData()
            Assert.Empty(m.Texte)
            row.Cells("Standard").Value = True
            ugr.UpdateData()
            ' The refusal names the existing standard row, ID 1, and the database still holds only
            ' that one as standard while the new 19 % row keeps 0.
            Assert.Contains(m.Texte, Function(t) t.Contains("nur eine Zeile als Standard") AndAlso t.Contains("ID 1"))
        End Using
        Assert.Equal("1", Wert("SELECT group_concat(IDMWST) FROM Def1MWSTSatz WHERE Standard <> 0"))
        Assert.Equal("0", Wert("SELECT Standard FROM Def1MWSTSatz WHERE Prozentsatz = 19"))

        ' Payment terms check through the shared lookup: with no Standard row yet, the first is taken.
        Dim ugrZ = Grid("ugrZahlbed")
        Using m As New Meldungen
            For Each strText In {"sofort", "30 Tage"}
                Dim row = Neu(ugrZ)
                row.Cells("Zahlungsbedingung").Value = strText
                row.Cells("Standard").Value = False
                ' For each term the row is first saved as non-standard, then switched. The first
                ' switch succeeds because no standard exists yet, and the second is refused,
                ' giving exactly one text.
                ugrZ.UpdateData()
                row.Cells("Standard").Value = True
                ugrZ.UpdateData()
            Next
            Assert.Single(m.Texte)
        End Using
        Assert.Equal("sofort", Wert("SELECT group_concat(Germ) FROM Def1Zahlbed WHERE Standard <> 0"))
    End Sub

    <Fact>
    Public Sub NeueBaumartBekommtIhreFormigkeit()
        Dim ugr = Grid("ugrBaumzu")
        Dim strMax As String = Wert("SELECT Max(IDBa) FROM Def1BaZuordnung")
        Using m As New Meldungen
            Dim row = Neu(ugr)
            row.Cells("Baumart").Value = "Elsbeere"
            row.Cells("NbLb").Value = 2
            ugr.UpdateData()
            Assert.Empty(m.Texte)
            Dim strIDBa As String = GridWert(row, "IDBa")
            ' The new species takes the next key after the largest existing IDBa.
            Assert.Equal(CInt(strMax) + 1, CInt(strIDBa))
            Assert.Equal("Elsbeere", Wert("SELECT Germ FROM Def1BaZuordnung WHERE IDBa = " & strIDBa))
            ' Saving the species also writes an IniM0Formigkeit row for it, which the test expects
            ' to hold 10.
            Assert.Equal("10", Wert("SELECT IDFormigkeit FROM IniM0Formigkeit WHERE IdBa = " & strIDBa))

            ' Only the new species gets one: a later edit adds none.
            Dim intAnzahl As Integer = CInt(Wert("SELECT Count(*) FROM IniM0Formigkeit"))
            row.Cells("WassergehaltFrisch_PZ").Value = 45
            ugr.UpdateData()
            ' The unchanged row count shows that the form-factor row is added only on insert, not
            ' on a later update.
            Assert.Equal(intAnzahl, CInt(Wert("SELECT Count(*) FROM IniM0Formigkeit")))

            ' A water content above 100 % is refused.
            row.Cells("WassergehaltLutro_PZ").Value = 120
            ugr.UpdateData()
            Assert.Contains(m.Texte, Function(t) t.Contains("Wassergehalt Lutro"))
            ' The refused value never reaches the file; the column stays NULL, which Wert returns
            ' as "".
            Assert.Equal("", Wert("SELECT WassergehaltLutro_PZ FROM Def1BaZuordnung WHERE IDBa = " & strIDBa))
        End Using
    End Sub

    <Fact>
    Public Sub BenutzerMitGruppe()
        Dim ugr = Grid("ugrBenutz")
        Using m As New Meldungen
            Dim row = Neu(ugr)
            ' ULogin is hidden on a row that has not been saved and must show after the save.
            Assert.True(row.Cells("ULogin").Hidden)
            row.Cells("Loginname").Value = "mmuster"
            row.Cells("Beschreibung").Value = "Max Muster"
            row.Cells("gehört zur Gruppe").Value = "ADMIN"
            row.Cells("Passwort").Value = "geheim"
            ugr.UpdateData()
            Assert.Empty(m.Texte)
            Assert.False(row.Cells("ULogin").Hidden)
        End Using
        Assert.Equal("Max Muster|ADMIN|geheim", Wert("SELECT UName, UGruppe, UKennW FROM Def1User WHERE UID = 'mmuster'"))
    End Sub

    <Fact>
    Public Sub ZeitTarifMitWertenUndWiederGeloescht()
        Dim ugr = Grid("ugrZeit")
        Dim strNr As String
        Using m As New Meldungen
            Dim tarif = Neu(ugr, "Def1TarifZeit")
            tarif.Cells("TarifName").Value = "Motormanuell Fichte"
            ugr.UpdateData()
            strNr = GridWert(tarif, "IDTarifNr")
            Assert.Equal("Motormanuell Fichte|0", Wert("SELECT TarifName, EinheitZeitID FROM Def1TarifZeit WHERE IDTarifNr = " & strNr))

            For Each intBis In {20, 40}
                Dim wert = Neu(ugr, "Def1TarifZeit.TarifZeitZeitWert")
                ' Worked values: for 20 the row is 0 to 20 with 2; for 40 it is 20 to 40 with 4,
                ' matching the expected text.
                wert.Cells("SortimentID").Value = 0
                wert.Cells("BezugVon").Value = intBis - 20
                wert.Cells("BezugBis").Value = intBis
                wert.Cells("WertArbeiter").Value = intBis / 10
                ugr.UpdateData()
            Next
            Assert.Equal("0|20|2" & vbLf & "20|40|4", Wert("SELECT BezugVon, BezugBis, WertArbeiter FROM Def1TarifZeitWert WHERE IDTarifNr = " & strNr & " ORDER BY BezugVon"))

            ' Deleting the parent must also remove its value rows, which is why both counts must
            ' come back 0.
            Loesche(ugr, Zeile(ugr, "IDTarifNr", strNr))
            Assert.Empty(m.Texte)
        End Using
        Assert.Equal("0|0", Wert("SELECT (SELECT Count(*) FROM Def1TarifZeit WHERE IDTarifNr = " & strNr & "), (SELECT Count(*) FROM Def1TarifZeitWert WHERE IDTarifNr = " & strNr & ")"))
    End Sub

    <Fact>
    Public Sub BiomasseTabelleWirdGespeichert()
        Dim tab As TabControl = Teil(frm, "tbctrladmin")
        tab.SelectedTab = Teil(frm, "tabBiomassKompBA")
        Application.DoEvents()
        Dim dgv As DataGridView = Teil(frm, "dgvDefBiomassKompBA")
        Using m As New Meldungen
            dgv.Focus()
            ' Grid row 17 is the species with IDBAHolzernte 18 and row 0 is ID 1, so the grid
            ' lists the table in key order starting at 1.
            dgv.CurrentCell = dgv.Rows(17).Cells("BiomasseKorrFaktor")
            dgv.CurrentCell.Value = 1.5F
            ' The edited row is saved when the user leaves it,
            dgv.CurrentCell = dgv.Rows(0).Cells("BiomasseKorrFaktor")
            Assert.Equal("1.5", Wert("SELECT BiomasseKorrFaktor FROM zDef_BioKompBA WHERE IDBAHolzernte = 18"))
            ' and when the user closes the form.
            dgv.CurrentCell.Value = 2.5F
            ' The 2.5 is still pending in row 0 here; the Zurück button must save it while
            ' closing.
            CType(Teil(frm, "btnZurtbctrladmin"), Button).PerformClick()
            Assert.Empty(m.Texte)
        End Using
        Assert.Equal("2.5", Wert("SELECT BiomasseKorrFaktor FROM zDef_BioKompBA WHERE IDBAHolzernte = 1"))
    End Sub

    <Fact>
    Public Sub ExcelExportSchreibtDieDatei()
        Grid("ugrZahlbed")
        Dim strDatei As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "REPORTS", "EXCEL", "Zahlungsbedingungen.xls")
        ' The old file is deleted first, so the read that follows can only see this export.
        File.Delete(strDatei)
        Using m As New Meldungen
            CType(Teil(frm, "btnExceltbpgZahlbed"), Button).PerformClick()
            Assert.Empty(m.Texte)
        End Using
        Dim Zeilen = File.ReadAllLines(strDatei)
        ' One header line plus one line per table row, as the exporter writes the shown columns
        ' and rows.
        Assert.Equal(1 + CInt(Wert("SELECT Count(*) FROM Def1Zahlbed")), Zeilen.Length)
    End Sub

    <Fact>
    Public Sub InitialisierungsStaatBleibtAuchHinterAnderenZeilen()
        ' A second state sorts before the program's own state "D"; both are selected and deleted.
        Sqlite(strHieb, "INSERT INTO Def1Staat(IDStaat, StaatNr, Germ, Standard, DerbholzZopf_cmmR) VALUES ('A', 2, 'Österreich', 0, 7)")
        ' The form is closed and reopened so that the new grid loads the state inserted directly
        ' into the file.
        CType(Teil(frm, "btnZurtbctrladmin"), Button).PerformClick()
        CType(Teil(haupt, "AdministrationToolStripMenuItem"), ToolStripMenuItem).PerformClick()
        Application.DoEvents()
        Dim frmNeu = haupt.MdiChildren.OfType(Of formadmin).Single()
        Dim ugr As UltraGrid = Teil(frmNeu, "ugrStaat")
        CType(Teil(frmNeu, "tbctrladmin"), TabControl).SelectedTab = CType(ugr.Parent, TabPage)
        Application.DoEvents()
        Dim dgv = CType(ugr.Controls(0), DataGridView)
        For Each r As DataGridViewRow In dgv.Rows
            r.Selected = True
        Next
        Using m As New Meldungen
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {New KeyEventArgs(Keys.Delete)})
            ' Deleting the program's own state is refused with a message, and the result below
            ' shows that the other state is kept as well.
            Assert.Contains(m.Texte, Function(t) t.Contains("Initialisierungs-Staat"))
        End Using
        Assert.Equal("A,D", Wert("SELECT group_concat(IDStaat) FROM (SELECT IDStaat FROM Def1Staat ORDER BY IDStaat)"))
        ' Dispose closes only the first form's connection, so this reopened form's connection is
        ' closed here.
        CType(Teil(frmNeu, "DbConnection1"), IDbConnection).Close()
    End Sub

    <Fact>
    Public Sub ZurueckSchliesstDieAdministration()
        Dim mnu As ToolStripMenuItem = Teil(haupt, "AdministrationToolStripMenuItem")
        ' The menu item stays disabled while the administration is open, and Zurück must close the
        ' form and enable the item again.
        Assert.False(mnu.Enabled)
        CType(Teil(frm, "btnZurtbctrladmin"), Button).PerformClick()
        Assert.Empty(haupt.MdiChildren)
        Assert.True(mnu.Enabled)
    End Sub

End Class
