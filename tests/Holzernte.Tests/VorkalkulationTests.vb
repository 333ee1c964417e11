Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Vorkalkulation and Modelldefinition (formVork), part 1: harvests, stand data, grades and lots,
''' driven through form1HE's menu items.
''' </summary>
<Collection("Datenbank")>
Public Class VorkalkulationTests
    Implements IDisposable

    ''' <summary>
    ''' Base folder of the test run; Wert, Modell and the direct inserts in the tests all use the
    ''' netHIEB.accdb found here, so the form and the checks see the same database.
    ''' </summary>
    Private ReadOnly Ordner As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Main MDI form, created fresh for each test; every formVork opened from its menu is one of
    ''' its MDI children, which is how Oeffne finds it.
    ''' </summary>
    Private ReadOnly haupt As form1HE
    ''' <summary>
    ''' Set by Oeffne and used by every other helper (Klicke, Combo, Grid, Waehle, Reiter, Zeile,
    ''' Teilkollektive), so Oeffne must run before any of them.
    ''' </summary>
    Private frm As formVork

    ''' <summary>
    ''' xUnit builds one instance per test, so each test starts with databases reset by
    ''' DatenbankenNeu before the main form opens; the Collection attribute keeps these tests from
    ''' running in parallel with other tests of the "Datenbank" collection that use the same files.
    ''' </summary>
    Public Sub New()
        DatenbankenNeu()
        haupt = New form1HE
        haupt.Show()
    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes its open formVork child, so a test that ends on an open
    ''' form leaves nothing behind for the next one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        haupt.Close()
        haupt.Dispose()
    End Sub

    ''' <summary>
    ''' Query output comes back as text, with rows joined by line feeds and columns by "|", which is
    ''' the shape the assertions compare against, e.g. "7|Revier 7|1".
    ''' </summary>
    Private Function Wert(ByVal strSQL As String) As String
        Return Sqlite(Path.Combine(Ordner, "netHIEB.accdb"), strSQL)
    End Function

    ''' <summary>
    ''' DoEvents lets the click's queued work run so the child form is created and loaded before it
    ''' is looked up; Single fails the test if no formVork or more than one is open. The collected
    ''' messages are returned so callers can assert none appeared.
    ''' </summary>
    Private Function Oeffne(Optional ByVal strMenue As String = "VorkalkulationToolStripMenuItem") As List(Of String)
        Using m As New Meldungen
            DirectCast(Teil(haupt, strMenue), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
            frm = haupt.MdiChildren.OfType(Of formVork).Single()
            Return m.Texte
        End Using
    End Function

    ''' <summary>
    ''' PerformClick runs the handler synchronously; any message raised during it is collected by
    ''' Meldungen and returned, and most callers assert the list is empty.
    ''' </summary>
    Private Function Klicke(ByVal strKnopf As String) As List(Of String)
        Using m As New Meldungen
            DirectCast(Teil(frm, strKnopf), Button).PerformClick()
            Application.DoEvents()
            Return m.Texte
        End Using
    End Function

    ''' <summary>Clicks a button whose question the user answers with Yes; other boxes are closed and kept.</summary>
    Private Function KlickeJa(ByVal strKnopf As String) As List(Of String)
        ' Collects the captions of the modal forms the timer closes, so a caller can check how
        ' many questions were asked.
        Dim Texte As New List(Of String)
        ' A Tick-based timer raises its events on the UI thread, so it still fires while
        ' PerformClick is blocked inside a modal form's loop; every 50 ms it closes each modal
        ' form then open.
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         If f.Modal Then
                                             Texte.Add(f.Text)
                                             ' DialogResult is set before Close so the code that
                                             ' opened the form sees Yes as the answer.
                                             f.DialogResult = DialogResult.Yes
                                             f.Close()
                                         End If
                                     Next
                                 End Sub
            ' Started before the click so it is already running when the modal loop begins; the
            ' Using disposes it once the click returns, so no later tick closes a form of the next
            ' step.
            tmr.Start()
            DirectCast(Teil(frm, strKnopf), Button).PerformClick()
            Application.DoEvents()
        End Using
        Return Texte
    End Function

    ''' <summary>
    ''' The cast fails the test at once if the named control is not an UltraCombo.
    ''' </summary>
    Private Function Combo(ByVal strName As String) As UltraCombo
        Return DirectCast(Teil(frm, strName), UltraCombo)
    End Function

    Private Function Grid(ByVal strName As String) As UltraGrid
        Return DirectCast(Teil(frm, strName), UltraGrid)
    End Function

    ''' <summary>Chooses a value in a combo as the user does: set, then drop down and close.</summary>
    Private Function Waehle(ByVal strName As String, ByVal objWert As Object) As List(Of String)
        Using m As New Meldungen
            ' Setting Value alone is followed by opening and closing the dropdown, so handlers
            ' reacting to a user's pick also run; DoEvents then lets queued messages finish before
            ' collection.
            Combo(strName).Value = objWert
            Combo(strName).ToggleDropdown()
            Combo(strName).ToggleDropdown()
            Application.DoEvents()
            Return m.Texte
        End Using
    End Function

    Private Function Reiter(ByVal intSeite As Integer) As List(Of String)
        Using m As New Meldungen
            ' Changing the index runs the form's tab change handling, which in these tests checks
            ' and processes the stage before the chosen tab and may leave the form on an earlier
            ' tab (see KetteOhneBHDVerteilung).
            DirectCast(Teil(frm, "tbctrlVork"), TabControl).SelectedIndex = intSeite
            Application.DoEvents()
            Return m.Texte
        End Using
    End Function

    ''' <summary>Adds a grid row through the grid's binding, sets its cells and commits it.</summary>
    Private Function Zeile(ByVal ugr As UltraGrid, ByVal ParamArray Werte() As Object) As List(Of String)
        Using m As New Meldungen
            ' AddNew on the binding of the grid's data source creates the new row and makes it the
            ' grid's active row, which the loop then fills.
            frm.BindingContext(ugr.DataSource).AddNew()
            ' Werte holds name/value pairs: even positions are column keys, odd ones their values.
            ' Zeile(g, "BHD_cmmR", 30, "Hoehe_m", 25) sets two cells; an odd count makes Werte(i +
            ' 1) throw.
            For i As Integer = 0 To Werte.Length - 1 Step 2
                ugr.ActiveRow.Cells(CStr(Werte(i))).Value = Werte(i + 1)
            Next
            ' UpdateData commits the edited active row to the bound data before messages are
            ' collected.
            ugr.UpdateData()
            Application.DoEvents()
            Return m.Texte
        End Using
    End Function

    ''' <summary>Creates harvest number intNr of office 1 / enterprise 1 and saves its Info tab; returns its IDHieb.</summary>
    Private Function NeuerHieb(ByVal intNr As Integer) As Integer
        ' New, then office 1 and the harvest number typed in; btnworkVork creates the harvest, and
        ' the Info tab save stores the district. The new ID is read from ucbHiebID afterwards.
        Assert.Empty(Klicke("btnNewVork"))
        Combo("ucbFB").Value = 1
        DirectCast(Teil(frm, "tbUceHiebErsatz"), TextBox).Text = CStr(intNr)
        Assert.Empty(Klicke("btnworkVork"))
        DirectCast(Teil(frm, "txtRevier"), TextBox).Text = "Revier " & intNr
        Assert.Empty(Klicke("btnSavetbpgVorkInfo"))
        Return CInt(Combo("ucbHiebID").Value)
    End Function

    ''' <summary>Adds species intBa, collective 1, with measured heights, and its diameter classes and heights.</summary>
    Private Sub Baumart(ByVal intBa As Integer, ByVal BHD As Integer(), ByVal Anzahl As Integer(), ByVal Hoehe As Single())
        ' The messages of this click are not checked; the following species choice, height type
        ' and save are.
        Klicke("btnNewtbpgBHD")
        Assert.Empty(Waehle("ucbBA", intBa))
        Combo("ucbKoll").Value = 1
        DirectCast(Teil(frm, "lblKollv"), Label).Text = "1"
        Combo("ucbHoeheart").Value = 1
        Assert.Empty(Klicke("btnSavetbpgBHD"))
        ' BHD, Anzahl and Hoehe must have the same length; each class adds one row to the
        ' distribution grid (diameter as text) and one to the height grid. For spruce the first
        ' pass is 30 cm, 10 stems, 25 m.
        For i As Integer = 0 To BHD.Length - 1
            Assert.Empty(Zeile(Grid("ugrBHDVert"), "BHD_cmmR", CStr(BHD(i)), "Anzahl", Anzahl(i)))
            Assert.Empty(Zeile(Grid("ugrHoehe"), "BHD_cmmR", BHD(i), "Hoehe_m", Hoehe(i)))
        Next
    End Sub

    ''' <summary>A harvest with spruce and fir, each with three diameter classes and heights.</summary>
    Private Function HiebMitBestand(ByVal intNr As Integer) As Integer
        ' Tab 1 holds the stand data; spruce (1) gets 35 stems in three classes, fir (2) gets 20
        ' stems in two.
        Dim intHieb As Integer = NeuerHieb(intNr)
        Assert.Empty(Reiter(1))
        Baumart(1, {30, 40, 50}, {10, 20, 5}, {25, 29, 32})
        Baumart(2, {24, 36}, {8, 12}, {22, 27})
        Return intHieb
    End Function

    <Fact>
    Public Sub HiebAnlegenBestandSpeichernUndWiederOeffnen()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        ' EinKZ 1 after the stand is entered; later tests see it rise to 2 on the grade tab, 3 on
        ' the lot tab and 4 on the price tab.
        Assert.Equal("7|Revier 7|1", Wert("SELECT Hieb, Revier, EinKZ FROM M1HiebID WHERE IDHieb = " & intHieb))
        Assert.Equal("1|1|1" & vbLf & "2|1|1", Wert("SELECT IDBa, IDKollektiv, HoehenArtID FROM M2BaKollInfo WHERE IDHieb = " & intHieb & " ORDER BY IDBa"))
        Assert.Equal("1|30|10" & vbLf & "1|40|20" & vbLf & "1|50|5" & vbLf & "2|24|8" & vbLf & "2|36|12",
                     Wert("SELECT IDBa, BHD_cmmR, Anzahl FROM M2BHD WHERE IDHieb = " & intHieb & " ORDER BY IDBa, BHD_cmmR"))
        ' IDBHD numbering runs on across species in order of entry: 1 to 3 for spruce, then 4 and
        ' 5 for fir.
        Assert.Equal("1|1|30|25" & vbLf & "1|2|40|29" & vbLf & "1|3|50|32" & vbLf & "2|4|24|22" & vbLf & "2|5|36|27",
                     Wert("SELECT IDBa, IDBHD, BHD_cmmR, Hoehe_m FROM M2Hoehe WHERE IDHieb = " & intHieb & " ORDER BY IDBa, IDBHD"))

        ' Closed and opened again: choosing the harvest loads its Info tab, the stand data come back.
        Assert.Empty(Klicke("btnZurVork"))
        ' Closing with btnZurVork and opening again gives a new formVork, so everything checked
        ' below comes from the database, not from the old form.
        Assert.Empty(Oeffne())
        Assert.Empty(Waehle("ucbHiebID", intHieb))
        Assert.Equal("Revier 7", DirectCast(Teil(frm, "txtRevier"), TextBox).Text)
        Assert.Equal(7, CInt(Combo("ucbHieb").Value))
        Assert.Empty(Klicke("btnworkVork"))
        Assert.Empty(Reiter(1))
        ' One row per species in the species grid; the distribution and height grids are filtered
        ' to the active species, so FilteredInRowCount counts spruce's three classes, not all
        ' five.
        Assert.Equal(2, Grid("ugrBHDuH").Rows.Count)
        Assert.Equal(3, Grid("ugrBHDVert").Rows.FilteredInRowCount)
        Assert.Equal(3, Grid("ugrHoehe").Rows.FilteredInRowCount)
        ' Saving the Info tab of the reopened harvest keeps what it loaded.
        Assert.Empty(Reiter(0))
        ' A save right after loading must not overwrite number or district with empty values.
        Assert.Empty(Klicke("btnSavetbpgVorkInfo"))
        Assert.Equal("7|Revier 7", Wert("SELECT Hieb, Revier FROM M1HiebID WHERE IDHieb = " & intHieb))
    End Sub

    <Fact>
    Public Sub StichprobeSpeichertDenKreisradiusUngerundet()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = NeuerHieb(9)
        ' A sample of circles with the shipped radius of 12.62 m.
        Combo("ucbErh").Value = 2
        DirectCast(Teil(frm, "nudHbsfl"), NumericUpDown).Value = 2
        Combo("ucbForm").Value = 1
        DirectCast(Teil(frm, "uceAnzahl"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = 5
        ' Radius given as Single; the query rounds the stored value to two places, so the
        ' comparison holds even where the Single does not convert exactly to 12.62.
        Combo("ucbRadius").Value = 12.62F
        Assert.Empty(Klicke("btnSavetbpgVorkInfo"))
        Assert.Equal("2|1|5|12.62", Wert("SELECT M2_ErhebungsArtID, M2_StichprobeFormID, M2_AnzProbe, ROUND(M2_Groesse, 2) FROM M1HiebID WHERE IDHieb = " & intHieb))
    End Sub

    <Fact>
    Public Sub HiebKopieren()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        ' A lot value row for spruce is written straight into M5LosWert so the copy can be checked
        ' for that table too.
        Sqlite(Path.Combine(Ordner, "netHIEB.accdb"), "INSERT INTO M5LosWert(IDHieb,IDBa,IDKollektiv,IDLosNr,IDGuete,Laenge_cm,Dmin_mm,Dmax_mm,WertOptimierung) VALUES (" & intHieb & ",1,1,2,2,400,200,300,5)")
        Assert.Empty(Klicke("btnSelVorK"))
        Assert.Empty(Waehle("ucbHiebID", intHieb))
        ' The copy takes a new address, office and number 8; btnworkVork creates it, and in the
        ' fresh database it gets the next ID, intHieb + 1.
        Assert.Empty(Klicke("btncopyVork"))
        Combo("ucbAdr").Value = 1
        Combo("ucbFB").Value = 1
        DirectCast(Teil(frm, "tbUceHiebErsatz"), TextBox).Text = "8"
        Assert.Empty(Klicke("btnworkVork"))
        Dim intKopie As Integer = CInt(Combo("ucbHiebID").Value)
        Assert.Equal(intHieb + 1, intKopie)
        Assert.Equal("8|Revier 7", Wert("SELECT Hieb, Revier FROM M1HiebID WHERE IDHieb = " & intKopie))
        ' Each stand query is formatted once with each ID and the texts compared, so species,
        ' collectives, classes and heights must match row for row.
        For Each strSQL In {"SELECT IDBa, IDKollektiv, HoehenArtID FROM M2BaKollInfo WHERE IDHieb = {0} ORDER BY IDBa",
                            "SELECT IDBa, BHD_cmmR, Anzahl FROM M2BHD WHERE IDHieb = {0} ORDER BY IDBa, BHD_cmmR",
                            "SELECT IDBa, IDBHD, BHD_cmmR, Hoehe_m FROM M2Hoehe WHERE IDHieb = {0} ORDER BY IDBa, IDBHD"}
            Assert.Equal(Wert(String.Format(strSQL, intHieb)), Wert(String.Format(strSQL, intKopie)))
        Next
        Assert.Equal("1|2|2|400", Wert("SELECT IDBa, IDLosNr, IDGuete, Laenge_cm FROM M5LosWert WHERE IDHieb = " & intKopie))
        Assert.Equal(2, Grid("ugrBHDuH").Rows.Count)
    End Sub

    <Fact>
    Public Sub HiebLoeschen()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Assert.Empty(Reiter(0))
        ' Exactly one modal confirmation is expected, and the timer in KlickeJa answers it with
        ' Yes.
        Assert.Single(KlickeJa("btnDeltbpgVorkInfo"))
        ' Deleting removes the harvest's rows from the header and all four stand tables.
        For Each strTabelle In {"M1HiebID", "M2BaInfo", "M2BaKollInfo", "M2BHD", "M2Hoehe"}
            Assert.Equal("0", Wert("SELECT Count(*) FROM " & strTabelle & " WHERE IDHieb = " & intHieb))
        Next
        ' In the fresh database the deleted harvest was the only one, so the harvest combo's list
        ' is empty.
        Assert.Equal(0, DirectCast(Combo("ucbHiebID").DataSource, DataTable).Rows.Count)
    End Sub

    ''' <summary>Grades collective i of the grade grid: quality 3, all stems grade B, all industrial wood grade IL; returns the messages.</summary>
    Private Function Gueten(ByVal i As Integer, Optional ByVal intQual As Integer = 3) As List(Of String)
        ' Row i of the grade grid is one species collective (0 spruce, 1 fir here). An IL row is
        ' only added when none exists, so grading the same collective again does not duplicate it;
        ' partial collective 1 gets 100 % of grade 2.
        Dim Texte As New List(Of String)
        Grid("ugrGute").ActiveRow = Grid("ugrGute").Rows(i)
        Texte.AddRange(Klicke("btnworktbpgVorkGut"))
        Combo("ucbgutQual").Value = intQual
        If Grid("ugrGutIL").Rows.Count = 0 Then
            ' AddNew through the relation path adds an IL child row to the collective now current
            ' in the binding.
            frm.BindingContext(Teil(frm, "dsvork"), "M2BaKoll.M2BaKollM3GueteIL").AddNew()
            Grid("ugrGutIL").ActiveRow.Cells("IDGuete").Value = 5
            Grid("ugrGutIL").ActiveRow.Cells("StammAnt_pz").Value = 100
            Grid("ugrGutIL").UpdateData()
        End If
        Teil(frm, "ucbePr1").Value = 100
        Teil(frm, "ucbgut11").Value = 2
        Texte.AddRange(Klicke("btnSavetbpgvorkgut"))
        Return Texte
    End Function

    ''' <summary>Saves lot intLos "Fi L" of spruce collective 1: stem wood of grades B to C, 4 to 20 m, mid diameter from 10 cm.</summary>
    Private Function Los(Optional ByVal intLos As Integer = 1) As List(Of String)
        ' Species choice goes through Waehle so the lot tab's species handlers run before the lot
        ' fields are filled.
        Assert.Empty(Waehle("ucbBaLos", 1))
        DirectCast(Teil(frm, "lbllosNr"), Label).Text = CStr(intLos)
        DirectCast(Teil(frm, "txtSorti"), TextBox).Text = "Fi L"
        Teil(frm, "ucbePrio").Value = 1
        Combo("ucbHKSSort").Value = 1
        Teil(frm, "ucbgutvSTH").Value = 2
        Teil(frm, "ucbgutbSTH").Value = 3
        Teil(frm, "ucbeMittmin").Value = 10
        Teil(frm, "ucbeLMin").Value = 4
        Teil(frm, "ucbeLMax").Value = 20
        Return Klicke("btnSavetbpgvorLos")
    End Function

    Private Function Fehlerliste() As String
        Return DirectCast(Teil(frm, "rtbError"), RichTextBox).Text
    End Function

    Private Function Seite() As Integer
        Return DirectCast(Teil(frm, "tbctrlVork"), TabControl).SelectedIndex
    End Function

    ''' <summary>
    ''' Expected as the only message of the first grade save, since the fresh database has no
    ''' default qualities for spruce.
    ''' </summary>
    Private Const KeineVorgaben As String = "Für die gewählte Baumart, sind keine Vorgabe-Qualitäten erfaßt!"

    <Fact>
    Public Sub GuetenSpeichern()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Assert.Empty(Reiter(2))
        Assert.Equal("2", Wert("SELECT EinKZ FROM M1HiebID WHERE IDHieb = " & intHieb))
        ' StartsWith is used because the message may carry more text after this sentence.
        Assert.StartsWith(KeineVorgaben, Assert.Single(Gueten(0)))
        Assert.Equal("", Fehlerliste())
        ' Grades are stored under IDBHD 999 in M3GueteBHD and M3GueteStamm; Modell writes rows the
        ' same way.
        Assert.Equal("1|1|999|3", Wert("SELECT IDBa, IDKollektiv, IDBHD, IDGQual FROM M3GueteBHD WHERE IDHieb = " & intHieb))
        Assert.Equal("1|999|1|2|100.0", Wert("SELECT IDBa, IDBHD, IDGueteKoll, GueteID1, StammAnt_pz FROM M3GueteStamm WHERE IDHieb = " & intHieb))
        Assert.Equal("1|5|100.0", Wert("SELECT IDBa, IDGuete, StammAnt_pz FROM M3GueteIL WHERE IDHieb = " & intHieb))
        ' A second save of the same class writes its changed quality.
        Assert.Empty(Gueten(0, 2))
        Assert.Equal("1|1|999|2", Wert("SELECT IDBa, IDKollektiv, IDBHD, IDGQual FROM M3GueteBHD WHERE IDHieb = " & intHieb))
    End Sub

    <Fact>
    Public Sub LoseSpeichern()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Assert.Empty(Reiter(2))
        ' Both collectives must be graded before the lot tab can be reached; the messages are not
        ' checked here.
        Gueten(0)
        Gueten(1)
        ' The chain runs the grade stage (M3) and reaches the lot tab.
        Assert.Empty(Reiter(3))
        Assert.Equal(3, Seite())
        Assert.Equal("", Fehlerliste())
        Assert.Equal("3", Wert("SELECT EinKZ FROM M1HiebID WHERE IDHieb = " & intHieb))
        Assert.Empty(Los())
        Assert.Equal("", Fehlerliste())
        ' Grades 2 and 3 come from the stem grade range fields, lengths 4 and 20 m from ucbeLMin
        ' and ucbeLMax.
        Assert.Equal("1|1|1|Fi L|1|2|3|4|20", Wert("SELECT IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, GuetevonID, GueteBisID, LaengeMin_m, LaengeMax_m FROM M4Los WHERE IDHieb = " & intHieb))
        Assert.Equal(1, Grid("ugrLose").Rows.Count)
        ' "neu" is open again after the first save, and the next lot is saved beside it.
        Assert.True(DirectCast(Teil(frm, "btnNewtbpgvorLos"), Button).Enabled)
        ' The second lot gets number 2 via the label in Los, so both lots sit side by side in
        ' M4Los.
        Assert.Empty(Klicke("btnNewtbpgvorLos"))
        Assert.Empty(Los(2))
        Assert.Equal("1" & vbLf & "2", Wert("SELECT IDLosNr FROM M4Los WHERE IDHieb = " & intHieb & " ORDER BY IDLosNr"))
    End Sub

    <Fact>
    Public Sub KetteOhneBHDVerteilung()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = NeuerHieb(7)
        Assert.Empty(Reiter(1))
        ' A species is saved with no diameter classes, so the grade stage has nothing to work on.
        Klicke("btnNewtbpgBHD")
        Assert.Empty(Waehle("ucbBA", 1))
        DirectCast(Teil(frm, "lblKollv"), Label).Text = "1"
        Combo("ucbHoeheart").Value = 1
        Assert.Empty(Klicke("btnSavetbpgBHD"))
        Assert.Empty(Reiter(2))
        ' The form stays on tab 1, lists the missing distribution in the error box and leaves
        ' EinKZ at 1.
        Assert.Equal(1, Seite())
        Assert.Contains("Keine BHD-Verteilung", Fehlerliste())
        Assert.Equal("1", Wert("SELECT EinKZ FROM M1HiebID WHERE IDHieb = " & intHieb))
    End Sub

    ''' <summary>Model harvest 50 with collective 1 of species intBa and its grading (quality 3, grade B, IL).</summary>
    Private Sub Modell(ByVal intBa As Integer)
        ' Model harvest 50 is marked with Modell -1, the value Modelldefinition stores for its own
        ' harvests; its grading rows match what Gueten saves with quality 3.
        Sqlite(Path.Combine(Ordner, "netHIEB.accdb"),
            "INSERT INTO M1HiebID(IDHieb,Jahr,IDHerkunft,IDFBNummer,Hieb,Variante,IDKalkulationsart,Modell,ModellKennung) VALUES (50,2020,1,1,50,1,1,-1,'M');" &
            "INSERT INTO M2BaInfo(IDHieb,IDBa) VALUES (50," & intBa & ");" &
            "INSERT INTO M2BaKollInfo(IDHieb,IDBa,IDKollektiv,HoehenArtID) VALUES (50," & intBa & ",1,1);" &
            "INSERT INTO M3GueteBHD(IDHieb,IDBa,IDKollektiv,IDBHD,IDGQual,IDHerkunft) VALUES (50," & intBa & ",1,999,3,0);" &
            "INSERT INTO M3GueteStamm(IDHieb,IDBa,IDKollektiv,IDBHD,IDGueteKoll,GueteID1,StammAnt_pz,Laenge1_m,Laenge2_m) VALUES (50," & intBa & ",1,999,1,2,100,0,0);" &
            "INSERT INTO M3GueteIL(IDHieb,IDBa,IDKollektiv,IDGuete,IDGQual,IDHerkunft,StammAnt_pz) VALUES (50," & intBa & ",1,5,3,0,100);")
    End Sub

    <Fact>
    Public Sub ModellUebernehmen()
        Modell(1)
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Combo("ucbModell").Value = 50
        ' Copying the model fills the grade tables for the matching species and moves EinKZ to 2
        ' without any message.
        Assert.Empty(Klicke("btncopyModell"))
        Assert.Equal("1|1|999|3", Wert("SELECT IDBa, IDKollektiv, IDBHD, IDGQual FROM M3GueteBHD WHERE IDHieb = " & intHieb))
        Assert.Equal("1|999|1|2|100.0", Wert("SELECT IDBa, IDBHD, IDGueteKoll, GueteID1, StammAnt_pz FROM M3GueteStamm WHERE IDHieb = " & intHieb))
        Assert.Equal("1|5|100.0", Wert("SELECT IDBa, IDGuete, StammAnt_pz FROM M3GueteIL WHERE IDHieb = " & intHieb))
        Assert.Equal("2", Wert("SELECT EinKZ FROM M1HiebID WHERE IDHieb = " & intHieb))
    End Sub

    <Fact>
    Public Sub ModellFuerBaumartInZweiKollektivenKopiertBaumartZuschlaegeEinmal()
        Modell(1)
        ' A species surcharge row in the model; the harvest then gets a second spruce collective,
        ' and the copy must still write this row once, not once per collective.
        Sqlite(Path.Combine(Ordner, "netHIEB.accdb"), "INSERT INTO M6ZuschlagBaumWV(IDHieb,IDTeilarbeit,IDBa,Kurzholz,Vermessen) VALUES (50,1,1,-1,0)")
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Sqlite(Path.Combine(Ordner, "netHIEB.accdb"), "INSERT INTO M2BaKollInfo(IDHieb,IDBa,IDKollektiv,HoehenArtID) VALUES (" & intHieb & ",1,2,1)")
        Combo("ucbModell").Value = 50
        Assert.Empty(Klicke("btncopyModell"))
        Assert.Equal("1|1|-1", Wert("SELECT IDTeilarbeit, IDBa, Kurzholz FROM M6ZuschlagBaumWV WHERE IDHieb = " & intHieb))
        Assert.Equal("1|1|999|3", Wert("SELECT IDBa, IDKollektiv, IDBHD, IDGQual FROM M3GueteBHD WHERE IDHieb = " & intHieb))
    End Sub

    <Fact>
    Public Sub ModellOhnePassendeBaumartLaesstNachfolgendeSpeicherungenWirken()
        ' Model for species 6, which the harvest does not have; the copy is refused with a
        ' message, and the save afterwards must still reach the database.
        Modell(6)
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Combo("ucbModell").Value = 50
        Assert.Contains("Keine passenden Baumarten", Assert.Single(Klicke("btncopyModell")))
        Assert.Empty(Reiter(0))
        DirectCast(Teil(frm, "txtRevier"), TextBox).Text = "Revier neu"
        Assert.Empty(Klicke("btnSavetbpgVorkInfo"))
        Assert.Equal("Revier neu", Wert("SELECT Revier FROM M1HiebID WHERE IDHieb = " & intHieb))
    End Sub

    <Fact>
    Public Sub ModelldefinitionBisZumPreisReiter()
        ' The Modelldefinition menu item opens the same formVork with that title; harvests made
        ' there get Modell -1.
        Assert.Empty(Oeffne("ModelldefinitionToolStripMenuItem"))
        Assert.Equal("Modelldefinition", frm.Text)
        Dim intHieb As Integer = NeuerHieb(9)
        Assert.Equal("-1", Wert("SELECT Modell FROM M1HiebID WHERE IDHieb = " & intHieb))
        Assert.Empty(Reiter(1))
        Klicke("btnNewtbpgBHD")
        Assert.Empty(Waehle("ucbBA", 1))
        DirectCast(Teil(frm, "lblKollv"), Label).Text = "1"
        Combo("ucbHoeheart").Value = 1
        Assert.Empty(Klicke("btnSavetbpgBHD"))
        ' Without the calculation engines each tab only checks its input.
        Assert.Empty(Reiter(2))
        Gueten(0)
        Assert.Empty(Reiter(3))
        Assert.Empty(Los())
        ' The price tab adds the rest lots of the model and a price row for each grade of a lot: all
        ' grades for a lot without a grade range, grades B to C for lot 1.
        Assert.Empty(Reiter(4))
        Assert.Equal(4, Seite())
        Assert.Equal("4", Wert("SELECT EinKZ FROM M1HiebID WHERE IDHieb = " & intHieb))
        Assert.Equal("-3|X-Holz" & vbLf & "-2|Zopfholz" & vbLf & "-1|Restholz" & vbLf & "1|Fi L", Wert("SELECT IDLosNr, Sortiment FROM M4Los WHERE IDHieb = " & intHieb & " ORDER BY IDLosNr"))
        ' The inner query orders the grade IDs, so group_concat yields them in order: 12345 for
        ' the rest lots, which have no grade range, and 23 for lot 1, graded B to C.
        Assert.Equal("-3|12345" & vbLf & "-2|12345" & vbLf & "-1|12345" & vbLf & "1|23",
                     Wert("SELECT IDLosNr, group_concat(IDGuete, '') FROM (SELECT IDLosNr, IDGuete FROM M5Holzpreise WHERE IDHieb = " & intHieb & " ORDER BY IDLosNr, IDGuete) GROUP BY IDLosNr"))
    End Sub

    ''' <summary>Grades collective i as Gueten does, with partial collective 1 of intPr1 % grade B and partial collective 2 of intPr2 % of grade objGut21 and sngLang21 m; returns the messages.</summary>
    Private Function Teilkollektive(ByVal i As Integer, ByVal intPr1 As Integer, ByVal intPr2 As Integer, ByVal objGut21 As Object, Optional ByVal sngLang21 As Single = 0) As List(Of String)
        ' Same steps as Gueten, with quality fixed at 3 and both partial collectives set; objGut21
        ' may be Nothing to leave the grade of partial collective 2 empty.
        Dim Texte As New List(Of String)
        Grid("ugrGute").ActiveRow = Grid("ugrGute").Rows(i)
        Texte.AddRange(Klicke("btnworktbpgVorkGut"))
        Combo("ucbgutQual").Value = 3
        If Grid("ugrGutIL").Rows.Count = 0 Then
            frm.BindingContext(Teil(frm, "dsvork"), "M2BaKoll.M2BaKollM3GueteIL").AddNew()
            Grid("ugrGutIL").ActiveRow.Cells("IDGuete").Value = 5
            Grid("ugrGutIL").ActiveRow.Cells("StammAnt_pz").Value = 100
            Grid("ugrGutIL").UpdateData()
        End If
        Teil(frm, "ucbePr1").Value = intPr1
        Teil(frm, "ucbgut11").Value = 2
        Teil(frm, "ucbePr2").Value = intPr2
        Teil(frm, "ucbgut21").Value = objGut21
        Teil(frm, "ucbelang21").Value = sngLang21
        Texte.AddRange(Klicke("btnSavetbpgvorkgut"))
        Return Texte
    End Function

    <Fact>
    Public Sub GueteLaengeOhneGueteWirdGemeldet()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Assert.Empty(Reiter(2))
        ' A length of 4 m in partial collective 2, whose grade is left empty.
        Teilkollektive(0, 100, 0, Nothing, 4)
        Assert.Contains("FEHLER : Länge ohne Güte im GüteKollektiv 2 Abschnitt 1", Fehlerliste())
        Assert.Equal("0", Wert("SELECT Count(*) FROM M3GueteStamm WHERE IDHieb = " & intHieb))
        ' The length removed and the Aufarbeitungszopf set to 0: the check stops at its first line
        ' with a message, and the save is refused as well.
        Teil(frm, "ucbelang21").Value = 0
        Teil(frm, "ucbeBHDv").Value = 0
        ' With the length cleared and the Aufarbeitungszopf set to 0, the save returns exactly one
        ' message and still writes nothing.
        Assert.Single(Klicke("btnSavetbpgvorkgut"))
        Assert.Equal("0", Wert("SELECT Count(*) FROM M3GueteStamm WHERE IDHieb = " & intHieb))
    End Sub

    <Fact>
    Public Sub TeilkollektivOhneGueteWirdGemeldetUndSpaeterNichtGeschrieben()
        Assert.Empty(Oeffne())
        Dim intHieb As Integer = HiebMitBestand(7)
        Assert.Empty(Reiter(2))
        ' A 60/40 split with grades 2 and 3 is written as two rows of M3GueteStamm.
        Teilkollektive(0, 60, 40, 3)
        Assert.Equal("1|2|60.0" & vbLf & "2|3|40.0", Wert("SELECT IDGueteKoll, GueteID1, StammAnt_pz FROM M3GueteStamm WHERE IDHieb = " & intHieb & " ORDER BY IDGueteKoll"))
        ' The grade of partial collective 2 cleared: the save is refused with a message.
        Assert.Contains(Teilkollektive(0, 60, 40, Nothing), Function(s) s.Contains("Bitte geben Sie eine Güteklasse ein!"))
        ' Editing is cancelled and fir is graded next; spruce keeps what was stored.
        KlickeJa("btnchoosetbpgvorkgut")
        Teilkollektive(1, 100, 0, Nothing)
        ' Spruce's two stored rows remain beside fir's new one; the refused save before the cancel
        ' changed nothing.
        Assert.Equal("1|1|2|60.0" & vbLf & "1|2|3|40.0" & vbLf & "2|1|2|100.0",
                     Wert("SELECT IDBa, IDGueteKoll, GueteID1, StammAnt_pz FROM M3GueteStamm WHERE IDHieb = " & intHieb & " ORDER BY IDBa, IDGueteKoll"))
    End Sub

End Class
