Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Master data: formstamm opened from form1HE's Stammdaten item on new databases (forestry
''' office 1 with operation 1 is the initial office).
''' </summary>
<Collection("Datenbank")>
Public Class StammdatenTests
    Implements IDisposable

    ''' <summary>
    ''' The main window for one test; xUnit builds a new instance of this class for each test, so
    ''' every test starts from fresh databases and a freshly shown form1HE, and Dispose closes it
    ''' again.
    ''' </summary>
    Private ReadOnly haupt As form1HE
    ''' <summary>
    ''' Set by Oeffne each time the form is opened, so after a close and reopen, C and Klicke reach
    ''' the controls of the newest formstamm.
    ''' </summary>
    Private frm As formstamm
    ''' <summary>
    ''' Every SQL check made through Wert reads this database in the test's output directory.
    ''' </summary>
    Private ReadOnly strHieb As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netHIEB.accdb")
    ''' <summary>
    ''' The messages shown during the first opening in the constructor;
    ''' ForstamtMitBetriebAnlegenUndLoeschen expects none.
    ''' </summary>
    Private ReadOnly LadeTexte As List(Of String)

    ''' <summary>
    ''' The order matters: old logs are removed before DatenbankenNeu creates the databases, the
    ''' grade row is inserted into the new database, and only then is the form opened, so that it
    ''' loads that row.
    ''' </summary>
    Public Sub New()
        ' The write-ahead logs of the last test's databases would be replayed into the new ones.
        For Each strDatei In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "net*.accdb-*")
            File.Delete(strDatei)
        Next
        ' The INSERT below needs the database that this call creates.
        Programm.DatenbankenNeu()
        ' The grade table already holds species 2 in quality 3.
        Sqlite(strHieb, "INSERT INTO Vor3GueteQualBA VALUES (0, 2, 3)")
        haupt = New form1HE
        haupt.Show()
        ' Leaves frm pointing at the opened form, which every test uses through C.
        LadeTexte = Oeffne()
    End Sub

    ' Opens the form from form1HE's item; returns the messages that opening shows.
    Private Function Oeffne() As List(Of String)
        ' Meldungen collects the messages shown inside the Using block; Texte is read before the
        ' block disposes it.
        Using m As New Meldungen
            CType(Teil(haupt, "StammdatenToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            ' Lets queued window messages run, so the MDI child exists before the lookup below.
            Application.DoEvents()
            ' First throws when no formstamm child was opened, so a failed opening fails the test
            ' here.
            frm = haupt.MdiChildren.OfType(Of formstamm)().First()
            Return m.Texte
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the MDI parent also closes any formstamm still open as its child.
        haupt.Close()
        haupt.Dispose()
    End Sub

    ''' <summary>
    ''' From the expected values, a row comes back as its columns joined by "|", with an empty field
    ''' where a column has no value, as in "Fi Lang|".
    ''' </summary>
    Private Function Wert(ByVal strSQL As String) As String
        Return Sqlite(strHieb, strSQL)
    End Function

    Private Function C(Of T)(ByVal strName As String) As T
        ' CType throws when the named part has another type, so a wrong type in a test fails at
        ' once.
        Return CType(Teil(frm, strName), T)
    End Function

    Private Sub Klicke(ByVal strName As String)
        C(Of Button)(strName).PerformClick()
        ' PerformClick only raises Click; DoEvents lets the messages posted by the handler run
        ' before the test reads the results.
        Application.DoEvents()
    End Sub

    ' Down key on the shown grid's last row, or in the empty grid, starts a new row.
    Private Function Neu(ByVal grid As UltraGrid) As UltraGridRow
        ' OnKeyDown is protected, so it is called through reflection on the grid's first child
        ' control, which Loesche treats as a DataGridView. ActiveRow is read afterwards to get the
        ' row that the key handler started.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid.Controls(0), {New KeyEventArgs(Keys.Down)})
        Return grid.ActiveRow
    End Function

    ' Delete key on the shown grid with only this row selected.
    Friend Shared Sub Loesche(ByVal grid As UltraGrid, ByVal row As UltraGridRow)
        grid.ActiveRow = row
        ' Selection is made on the DataGridView at the same index as the UltraGridRow, so the two
        ' indexes have to match.
        Dim dgv = CType(grid.Controls(0), DataGridView)
        ' Without clearing the selection, rows selected earlier would be deleted with it.
        dgv.ClearSelection()
        dgv.Rows(row.Index).Selected = True
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {New KeyEventArgs(Keys.Delete)})
        Application.DoEvents()
    End Sub

    ' Picks a value in a combo's list as the user does: open, choose, close (AfterCloseUp).
    Private Sub Waehle(ByVal strName As String, ByVal wert As Object)
        Dim ucb = C(Of UltraCombo)(strName)
        ' Value is set while the list is open, so the second toggle closes it and raises
        ' AfterCloseUp; this loads the chosen entry (an assortment before delete, a BHD class for
        ' editing). Setting Value alone, as GueteNeu does, does not load it.
        ucb.ToggleDropdown()
        ucb.Value = wert
        ucb.ToggleDropdown()
        Application.DoEvents()
    End Sub

    Private Sub Tab(ByVal intIndex As Integer)
        C(Of TabControl)("tbctrlstamm").SelectedIndex = intIndex
        ' DoEvents lets the tab's change handlers run: switching away and back, as in
        ' VerfahrenUndTeilarbeitAnlegenZeigenLoeschen, reloads the fields from saved data.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ForstamtMitBetriebAnlegenUndLoeschen()
        Assert.Empty(LadeTexte)
        Dim ugrForst = C(Of UltraGrid)("ugrForst")
        Dim amt = Neu(ugrForst)
        ' Office 1 already exists in a new database, so the new row is given origin 2.
        Assert.Equal(2, CInt(amt.Cells("IDHerkunft").Value))
        amt.Cells("IDForstamt").Value = "2"
        amt.Cells("ForstamtName").Value = "Forstamt Süd"
        ' Commits the grid's edit, which writes the office row.
        ugrForst.UpdateData()
        ' The stand-in grid shows one band: the operation goes into the office's relation, as the
        ' child band adds it, and is saved with the office's next row update.
        frm.BindingContext(Teil(frm, "dsStamm"), "Def1Forstamt.ForstamtBetrieb").AddNew()
        ' After AddNew, Current is the added operation row.
        Dim betrieb = CType(frm.BindingContext(Teil(frm, "dsStamm"), "Def1Forstamt.ForstamtBetrieb").Current, DataRowView)
        betrieb("IDFBNummer") = 7
        betrieb("FB_Name") = "Betrieb Süd"
        frm.BindingContext(Teil(frm, "dsStamm"), "Def1Forstamt.ForstamtBetrieb").EndCurrentEdit()
        ' A second change to the office triggers the row update that also saves the operation; the
        ' name "Forstamt Sued" in the check shows that this update was written.
        amt.Cells("ForstamtName").Value = "Forstamt Sued"
        ugrForst.UpdateData()
        Assert.Equal("2|2|Forstamt Sued", Wert("SELECT IDHerkunft, IDForstamt, ForstamtName FROM Def1Forstamt WHERE IDHerkunft = 2"))
        Assert.Equal("7|2|Betrieb Süd", Wert("SELECT IDFBNummer, IDHerkunft, FB_Name FROM Def1ForstBetrieb WHERE IDFBNummer = 7"))

        ' The operation is removed before the office is deleted; afterwards the check expects
        ' neither table to hold a row for origin 2.
        frm.BindingContext(Teil(frm, "dsStamm"), "Def1Forstamt.ForstamtBetrieb").RemoveAt(0)
        Loesche(ugrForst, amt)
        Assert.Equal("0|0", Wert("SELECT (SELECT Count(*) FROM Def1Forstamt WHERE IDHerkunft = 2), (SELECT Count(*) FROM Def1ForstBetrieb WHERE IDHerkunft = 2)"))
    End Sub

    ' A new grade entry: species 1, quality 3, BHD class 30 with one split of 60 % grade A, 5 m.
    Private Sub GueteNeu()
        ' Tab 1 holds the grade entries.
        Tab(1)
        Klicke("btnNewtbpgbasgut")
        ' Values are set directly, without Waehle, so no AfterCloseUp handler loads existing data.
        C(Of UltraCombo)("ucbgutban").Value = 1
        C(Of UltraCombo)("ucbgutQualn").Value = 3
        C(Of UltraNumericEditor)("uneBHD").Value = 30
        C(Of UltraComboEditor)("ucbePr1").Value = 60
        C(Of UltraCombo)("ucbgut11").Value = 1
        C(Of UltraComboEditor)("ucbelang11").Value = 5
        Using m As New Meldungen
            Klicke("btnSavetbpgbasgut")
            Assert.Empty(m.Texte)
        End Using
    End Sub

    <Fact>
    Public Sub GueteAnlegenAendernLoeschen()
        GueteNeu()
        ' Species 1 is stored with origin 0, like the grade row inserted in the constructor.
        Assert.Equal("0|1|3", Wert("SELECT IDHerkunft, IDBa, IDGQual FROM Vor3GueteQualBA WHERE IDBa = 1"))
        Assert.Equal("30", Wert("SELECT IDBHD FROM Vor3GueteBHD"))
        Assert.Equal("1|60|1|5", Wert("SELECT IDGueteKoll, StammAnt_pz, GueteID1, Laenge1_m FROM Vor3GueteStamm WHERE IDBHD = 30"))

        ' Switches to edit mode; Waehle then loads class 30 so that the change to 70 % applies to
        ' it.
        Klicke("btnworktbpgBasGtu")
        Waehle("ucbGutBHD", 30)
        C(Of UltraComboEditor)("ucbePr1").Value = 70
        Using m As New Meldungen
            Klicke("btnSavetbpgbasgut")
            Assert.Empty(m.Texte)
        End Using
        Assert.Equal("70", Wert("SELECT StammAnt_pz FROM Vor3GueteStamm WHERE IDBHD = 30"))

        Using m As New Meldungen
            Klicke("btnDeltbpgbasgut")
            Assert.Empty(m.Texte)
        End Using
        ' Only the constructor's species 2 row remains, so the delete removed species 1's grade
        ' row along with its BHD class and its split.
        Assert.Equal("2|0|0", Wert("SELECT (SELECT group_concat(IDBa) FROM Vor3GueteQualBA), (SELECT Count(*) FROM Vor3GueteBHD), (SELECT Count(*) FROM Vor3GueteStamm)"))
    End Sub

    ' A procedure (IDHerkunft 1, number 1) with work part 1: harvester, own crew, time wage.
    Private Sub VerfahrenMitTeilarbeit()
        ' Tab 4 holds the procedures and their work parts.
        Tab(4)
        Dim ugrVerf = C(Of UltraGrid)("ugrVerf")
        Dim verf = Neu(ugrVerf)
        verf.Cells("Verfahrensname").Value = "Harvester"
        verf.Cells("Datum").Value = #1/1/2020#
        ugrVerf.UpdateData()
        ' The user clicks the procedure's row header.
        Dim dgv = CType(ugrVerf.Controls(0), DataGridView)
        ' Point inside row 0's header: 5 pixels from its left edge, at half the row's height.
        Dim rct = dgv.GetRowDisplayRectangle(0, False)
        ' Both OnMouseDown and OnMouseUp are needed for the grid to see a click; they are
        ' protected, so they are called through reflection.
        For Each strMaus In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(strMaus, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {New MouseEventArgs(MouseButtons.Left, 1, rct.X + 5, rct.Y + rct.Height \ 2, 0)})
        Next
        Application.DoEvents()
        ' The new work part belongs to the procedure whose header was clicked.
        Klicke("btnNewtbpgArbeit")
        C(Of UltraCombo)("ucbTA").Value = 40
        C(Of UltraCombo)("ucbEinsatz").Value = 1
        C(Of NumericUpDown)("nudFLAnt").Value = 80
        C(Of NumericUpDown)("nudLNKPZ").Value = 25
        Klicke("btnSavetbpgArbeit")
    End Sub

    <Fact>
    Public Sub VerfahrenUndTeilarbeitAnlegenZeigenLoeschen()
        VerfahrenMitTeilarbeit()
        Assert.Equal("1|1|Harvester", Wert("SELECT IDHerkunft, IDVerfahren, Verfahrensname FROM Vor6Verfahren"))
        ' The checks expect IDTeilarbeit 1 for the first work part of procedure 1 of origin 1.
        Assert.Equal("1|40|1|80|25", Wert("SELECT IDTeilarbeit, TeilarbeitArtID, EinsatzID, Flaechenanteil_pz, LNK_pz FROM Vor6Teilarbeit WHERE IDHerkunft = 1 AND IDVerfahren = 1"))
        ' Closed and opened again with the work part saved: opening shows no message.
        Klicke("btnZurtbctrlStamm")
        ' Oeffne sets frm to the new form; the checks below read that instance.
        Assert.Empty(Oeffne())
        Tab(4)

        ' These edits are not saved: switching from tab 0 back to tab 4 reloads 80 and 25 from the
        ' database.
        C(Of NumericUpDown)("nudFLAnt").Value = 100
        C(Of NumericUpDown)("nudLNKPZ").Value = 0
        Tab(0)
        Tab(4)
        Assert.Equal(80D, C(Of NumericUpDown)("nudFLAnt").Value)
        Assert.Equal(25D, C(Of NumericUpDown)("nudLNKPZ").Value)
        Assert.Equal(40, CInt(C(Of UltraCombo)("ucbTA").Value))
        Assert.Equal("1", C(Of Label)("lblArbID").Text)

        ' The work part is deleted first; the procedure is then deleted on its own.
        Klicke("btnDeltbpgArbeit")
        Assert.Equal("0", Wert("SELECT Count(*) FROM Vor6Teilarbeit"))
        Dim ugrVerf = C(Of UltraGrid)("ugrVerf")
        Loesche(ugrVerf, ugrVerf.Rows(0))
        Assert.Equal("0", Wert("SELECT Count(*) FROM Vor6Verfahren"))
    End Sub

    <Fact>
    Public Sub VerfahrenLoeschenNimmtSeineTeilarbeitenMit()
        VerfahrenMitTeilarbeit()
        Dim ugrVerf = C(Of UltraGrid)("ugrVerf")
        ' Deleting the procedure alone leaves no rows in Vor6Teilarbeit either.
        Loesche(ugrVerf, ugrVerf.Rows(0))
        Assert.Equal("0|0", Wert("SELECT (SELECT Count(*) FROM Vor6Verfahren), (SELECT Count(*) FROM Vor6Teilarbeit)"))
    End Sub

    <Fact>
    Public Sub GuetenUeber100ProzentWerdenAbgewiesen()
        Tab(1)
        Klicke("btnNewtbpgbasgut")
        C(Of UltraCombo)("ucbgutban").Value = 1
        C(Of UltraCombo)("ucbgutQualn").Value = 3
        C(Of UltraNumericEditor)("uneBHD").Value = 30
        C(Of UltraComboEditor)("ucbePr1").Value = 60
        C(Of UltraCombo)("ucbgut11").Value = 1
        ' 60 % plus 50 % gives 110 %, so the save is refused.
        C(Of UltraComboEditor)("ucbePr2").Value = 50
        C(Of UltraCombo)("ucbgut21").Value = 2
        Using m As New Meldungen
            Klicke("btnSavetbpgbasgut")
            Assert.Contains(m.Texte, Function(t) t.Contains("100 % nicht"))
        End Using
        ' Nothing is written for species 1, not even its grade row.
        Assert.Equal("0|0", Wert("SELECT (SELECT Count(*) FROM Vor3GueteQualBA WHERE IDBa = 1), (SELECT Count(*) FROM Vor3GueteStamm)"))
    End Sub

    ' Assortment "Fi L" of species 1, HKS sort 1 (stem wood), grades 1 to 2.
    Private Function SortimentNeu() As Integer
        Tab(2)
        Klicke("btnnewtbpgbassort")
        ' The ID is read from the label right after "new", before saving; every later query uses
        ' it.
        Dim intID As Integer = CInt(C(Of Label)("txtsortiid").Text)
        C(Of TextBox)("txtSorti").Text = "Fi L"
        C(Of UltraCombo)("ucbBASort").Value = 1
        C(Of UltraCombo)("ucbHKSSort").Value = 1
        C(Of UltraCombo)("ucbgutvSTH").Value = 1
        ' Grade range from 1 to 2.
        C(Of UltraCombo)("ucbgutbSTH").Value = 2
        Using m As New Meldungen
            Klicke("btnsavetbpgbassort")
            Assert.Empty(m.Texte)
        End Using
        Return intID
    End Function

    <Fact>
    Public Sub SortimentMitPreisAnlegenUndLoeschen()
        Dim intID = SortimentNeu()
        Assert.Equal("Fi L|1|1|1|2", Wert("SELECT Sortiment, BaID, HKSSorteID, GueteVonID, GueteBisID FROM Vor4Sortimente WHERE IDSortiment = " & intID))

        Tab(3)
        Dim ugrPreise = C(Of UltraGrid)("ugrPreise")
        Dim preis = Neu(ugrPreise)
        preis.Cells("Baumart").Value = 1
        preis.Cells("HKSSorte").Value = 1
        preis.Cells("IDGuete").Value = 1
        preis.Cells("EinheitMengeID").Value = 1
        preis.Cells("FlagDPreis").Value = False
        preis.Cells("Dpreis").Value = 80
        preis.Cells("IDSortiment").Value = intID
        preis.Cells("WZPreisKZ").Value = 0
        preis.Cells("INAKT").Value = False
        ' Commits the price row; the check expects IDPreis 1 for the first price.
        ugrPreise.UpdateData()
        Assert.Equal("1|80", Wert("SELECT IDPreis, Dpreis FROM Vor5Holzpreise WHERE IDSortiment = " & intID))

        Tab(2)
        ' Loads the assortment so that the delete button acts on it.
        Waehle("ucbSorti", intID)
        Using m As New Meldungen
            Klicke("btndeltbpgbassort")
            ' Deletion is refused while a price refers to the assortment, so the row count stays
            ' 1.
            Assert.Contains(m.Texte, Function(t) t.Contains("bereits Preise"))
        End Using
        Assert.Equal("1", Wert("SELECT Count(*) FROM Vor4Sortimente WHERE IDSortiment = " & intID))

        Tab(3)
        Loesche(ugrPreise, ugrPreise.Rows(0))
        Assert.Equal("0", Wert("SELECT Count(*) FROM Vor5Holzpreise"))
        Tab(2)
        Waehle("ucbSorti", intID)
        ' With its price deleted, the same delete now succeeds.
        Klicke("btndeltbpgbassort")
        Assert.Equal("0", Wert("SELECT Count(*) FROM Vor4Sortimente WHERE IDSortiment = " & intID))
    End Sub

    <Fact>
    Public Sub SortimentOhneNaechsteGueteAendern()
        Dim intID = SortimentNeu()
        Waehle("ucbSorti", intID)
        C(Of TextBox)("txtSorti").Text = "Fi Lang"
        Using m As New Meldungen
            Klicke("btnsavetbpgbassort")
            Assert.Empty(m.Texte)
        End Using
        ' The empty field after the separator shows that no next grade was stored.
        Assert.Equal("Fi Lang|", Wert("SELECT Sortiment, NaechstAbschnittGute FROM Vor4Sortimente WHERE IDSortiment = " & intID))
    End Sub

    <Fact>
    Public Sub SchliessenMeldetWZSortimentOhnePartner()
        ' The row is written after the form has loaded, and closing the form still reports it.
        Sqlite(strHieb, "INSERT INTO Vor4Sortimente(IDSortiment, Sortiment, INAKT, WZSortKZ, WZKombiSatzID, WZUsed) VALUES (90, 'WZ Fi', 0, 1, 0, 0)")
        Using m As New Meldungen
            Klicke("btnZurtbctrlStamm")
            Assert.Contains(m.Texte, Function(t) t.Contains("kein Partner-Sortiment"))
        End Using
        ' The message does not stop the close: the form is disposed and the menu item is enabled
        ' again.
        Assert.True(frm.IsDisposed)
        Assert.True(CType(Teil(haupt, "StammdatenToolStripMenuItem"), ToolStripMenuItem).Enabled)
    End Sub

    ' Species 1, quality 3 (picked from its list, which opens the splits), BHD class 30 with
    ' split 1 of 60 % grade 1 and split 2 of 20 % grade 2; then class 30 is opened for editing.
    Private Sub GueteMitZweiTeilkollektiven()
        Tab(1)
        Klicke("btnNewtbpgbasgut")
        C(Of UltraCombo)("ucbgutban").Value = 1
        ' Waehle is used here because the split fields are opened only through AfterCloseUp.
        Waehle("ucbgutQualn", 3)
        C(Of UltraNumericEditor)("uneBHD").Value = 30
        C(Of UltraComboEditor)("ucbePr1").Value = 60
        C(Of UltraCombo)("ucbgut11").Value = 1
        C(Of UltraComboEditor)("ucbePr2").Value = 20
        C(Of UltraCombo)("ucbgut21").Value = 2
        ' Two splits of 60 % and 20 %, which stay under 100 %.
        Klicke("btnSavetbpgbasgut")
        Klicke("btnworktbpgBasGtu")
        Waehle("ucbGutBHD", 30)
    End Sub

    ' A split saved without its first grade is refused with a message and stays unsaved: the
    ' next save of another diameter class writes none of its edits.
    <Fact>
    Public Sub TeilkollektivOhneErsteGueteWirdSpaeterNichtGeschrieben()
        GueteMitZweiTeilkollektiven()

        ' Split 2 gets 30 % with its grade cleared; then a new class 40 is saved.
        C(Of UltraComboEditor)("ucbePr2").Value = 30
        ' A split with a share but no grade is refused with a message naming the grade class.
        C(Of UltraCombo)("ucbgut21").Value = Nothing
        Using m As New Meldungen
            Klicke("btnSavetbpgbasgut")
            Assert.Contains(m.Texte, Function(t) t.Contains("Güteklasse"))
        End Using
        Klicke("btnnewBHD")
        C(Of UltraNumericEditor)("uneBHD").Value = 40
        C(Of UltraComboEditor)("ucbePr1").Value = 50
        C(Of UltraCombo)("ucbgut11").Value = 1
        Klicke("btnSavetbpgbasgut")
        ' Class 40 is saved with its own values: 50 % with grade 1.
        Assert.Equal("50|1", Wert("SELECT StammAnt_pz, GueteID1 FROM Vor3GueteStamm WHERE IDBHD = 40"))
        ' Split 2 of class 30 keeps its saved 20 % and grade 2, so the refused edits were not
        ' written with class 40.
        Assert.Equal("20|2", Wert("SELECT StammAnt_pz, GueteID1 FROM Vor3GueteStamm WHERE IDBHD = 30 AND IDGueteKoll = 2"))

        ' Split 1 of class 30 gets 70 % with its grade cleared; then class 40 is saved again.
        Waehle("ucbGutBHD", 30)
        C(Of UltraComboEditor)("ucbePr1").Value = 70
        C(Of UltraCombo)("ucbgut11").Value = Nothing
        Using m As New Meldungen
            Klicke("btnSavetbpgbasgut")
            Assert.Contains(m.Texte, Function(t) t.Contains("Güteklasse"))
        End Using
        ' Loading class 40 and saving it must not write the refused 70 % of class 30.
        Waehle("ucbGutBHD", 40)
        C(Of UltraComboEditor)("ucbePr1").Value = 55
        Klicke("btnSavetbpgbasgut")
        Assert.Equal("55", Wert("SELECT StammAnt_pz FROM Vor3GueteStamm WHERE IDBHD = 40"))
        ' Split 1 of class 30 keeps 60 % with grade 1.
        Assert.Equal("60|1", Wert("SELECT StammAnt_pz, GueteID1 FROM Vor3GueteStamm WHERE IDBHD = 30 AND IDGueteKoll = 1"))
    End Sub

    ' Setting a split to 0 % empties its grades; a share entered again without a grade is
    ' refused with a message and not saved.
    <Fact>
    Public Sub TeilkollektivNachNullProzentBrauchtEineGuete()
        GueteMitZweiTeilkollektiven()
        Dim ucbePr2 = C(Of UltraComboEditor)("ucbePr2")
        For Each intPr In {0, 30}
            ucbePr2.Value = intPr
            ' OnLeave is protected and is called through reflection after each value, so the leave
            ' handler sees 0 first (clearing the grades) and then 30.
            GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ucbePr2, {EventArgs.Empty})
        Next
        Using m As New Meldungen
            Klicke("btnSavetbpgbasgut")
            Assert.Contains(m.Texte, Function(t) t.Contains("Güteklasse"))
        End Using
        ' The refused save leaves split 2's stored 20 % and grade 2 unchanged.
        Assert.Equal("20|2", Wert("SELECT StammAnt_pz, GueteID1 FROM Vor3GueteStamm WHERE IDBHD = 30 AND IDGueteKoll = 2"))
    End Sub

End Class
