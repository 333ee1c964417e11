Imports System.Reflection

''' <summary>
''' The small forms as the main window joins them: harvest overview, form numbers, cleanup,
''' settings, add-ins and the error list. Each runs in the program's main window (the default
''' instance My.Forms.form1HE) on the shipped databases, made anew in the test folder.
''' </summary>
Public Class KleineFormenTests

    ''' <summary>
    ''' The shared constructor runs once before the class is first used, so all tests share one set
    ''' of databases and one main window. Tests give their inserted rows high IDs (9101…, 9201…).
    ''' </summary>
    Shared Sub New()
        Programm.DatenbankenNeu()
    End Sub

    ''' <summary>The program's main window (the default instance the forms use), shown.</summary>
    Private Shared Function Hauptfenster() As form1HE
        ' My.Forms lives on the non-public static property Forms of the program's My.MyProject
        ' type, reached by reflection. Teil then reads its form1HE property, which creates the
        ' default instance on first access.
        Dim forms As Object = GetType(form1HE).Assembly.GetType("Holzernte.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim frm As form1HE = Teil(forms, "form1HE")
        ' The window is shown only once and later tests reuse it with its menu state. That is why
        ' tests assert that menu items are enabled again after their form closes.
        If Not frm.Visible Then frm.Show()
        Return frm
    End Function

    Private Shared Sub Klicke(ByVal obj As Object, ByVal strName As String)
        ' Teil returns Object, so PerformClick is late-bound and works for buttons and menu items
        ' alike.
        Teil(obj, strName).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Kind(Of T As Form)(ByVal hf As form1HE) As T
        ' Returns the most recently opened MDI child of type T, or Nothing if none is open.
        Return hf.MdiChildren.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>Runs SQL on the program's HIEB connection; a SELECT gives its first value.</summary>
    Private Shared Function Sql(ByVal strSql As String) As Object
        ' The shared connection is opened on demand and left open for later calls and other tests.
        Dim cn As Common.DbConnection = clsDB.DBConnection1
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cmd As Common.DbCommand = cn.CreateCommand()
        cmd.CommandText = strSql
        ' Only text starting with upper-case "SELECT" goes to ExecuteScalar, giving the first
        ' column of the first row. Anything else returns the affected row count as an Integer.
        If strSql.StartsWith("SELECT") Then Return cmd.ExecuteScalar()
        Return cmd.ExecuteNonQuery()
    End Function

    Private Shared Sub NeuerHieb(ByVal intID As Integer, ByVal intJahr As Integer, ByVal intHieb As Integer, Optional ByVal intKalkArt As Integer = 1)
        ' Each harvest gets IDHerkunft 1, IDFBNummer 1 and variant 1. intKalkArt defaults to 1,
        ' the calculation type the overview lists.
        Sql("INSERT INTO M1HiebID (IDHieb, IDHerkunft, IDFBNummer, Jahr, Hieb, Variante, VarInfo, IDKalkulationsart, Modell) VALUES (" &
            intID & ", 1, 1, " & intJahr & ", " & intHieb & ", 1, 'Test', " & intKalkArt & ", 0)")
    End Sub

    <Fact>
    Public Sub UebersichtListetHiebeUndOeffnetDenGewaehlten()
        Dim hf = Hauptfenster()
        NeuerHieb(9101, Now.Year, 1)
        NeuerHieb(9102, Now.Year, 2)
        ' Harvest 9103 gets calculation type 3, so the overview must leave it out.
        NeuerHieb(9103, Now.Year, 3, 3)
        Try
            Klicke(hf, "HiebübersichtToolStripMenuItem")
            Dim frm = Kind(Of formUebersichtHiebe)(hf)
            Assert.NotNull(frm)
            Assert.False(CBool(Teil(hf, "HiebübersichtToolStripMenuItem").Enabled))
            Dim dgv As DataGridView = Teil(frm, "dgvHiebeVork")
            ' IDs are read from each row's bound DataRowView, so the test does not depend on which
            ' columns are visible.
            Dim ids = dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("IDHieb"))).ToList()
            ' Two pre-calculation harvests are listed; a harvest of another calculation type is not.
            Assert.Contains(9101, ids)
            Assert.Contains(9102, ids)
            Assert.DoesNotContain(9103, ids)

            ' ids keeps grid row order, so its index is the grid row of harvest 9102.
            Dim zeile = dgv.Rows(ids.IndexOf(9102))
            ' Placing the current cell in the IDHieb column selects harvest 9102. btnUebernahme
            ' then opens formVork with it and disposes the overview.
            dgv.CurrentCell = zeile.Cells(dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "IDHieb").Index)
            Klicke(frm, "btnUebernahme")

            Dim frmVork = Kind(Of formVork)(hf)
            Assert.NotNull(frmVork)
            Assert.Equal(9102, CInt(Teil(frmVork, "ucbHiebID").Value))
            Assert.Equal(2, CInt(Teil(frmVork, "ucbHieb").Value))
            Assert.True(frm.IsDisposed)
            Assert.True(CBool(Teil(hf, "HiebübersichtToolStripMenuItem").Enabled))
            Assert.False(CBool(Teil(hf, "VorkalkulationToolStripMenuItem").Enabled))
            frmVork.Close()
        Finally
            ' This re-enables the pre-calculation menu item even when an assertion fails before
            ' frmVork closes, so later tests see a usable menu.
            Teil(hf, "VorkalkulationToolStripMenuItem").Enabled = True
            ' BETWEEN removes all three test harvests however far the test got.
            Sql("DELETE FROM M1HiebID WHERE IDHieb BETWEEN 9101 AND 9103")
        End Try
    End Sub

    <Fact>
    Public Sub ZweiProbebaeumeGebenFormzahlenUndDieFormstufeDerBaumart()
        Dim hf = Hauptfenster()
        ' Two spruce trees, and a fir whose height does not reach above the BHD: the stem model
        ' rejects it, so it gets no form number and its species no form class.
        Sql("INSERT INTO IniM0FormigkeitBaum (IDBa, BHD, D7, H, Gewicht) VALUES (1, 30, 26, 25, 1), (1, 40, 34, 30, 1), (2, 30, 0, 1, 1)")
        Using m As New Meldungen
            Klicke(hf, "FormigkeitErmittelnToolStripMenuItem")
            Dim frm = Kind(Of formFormzahl)(hf)
            Assert.NotNull(frm)
            Dim dgv As DataGridView = Teil(frm, "dgvFormzahl")
            ' The count excludes the grid's placeholder row for new entries.
            Assert.Equal(3, dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))

            ' An edit in the grid enables saving; the computation waits until it is saved.
            Dim colGewicht = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "Gewicht")
            dgv.Rows(0).Cells(colGewicht.Index).Value = 2S
            Assert.True(CType(Teil(frm, "pbtSave"), Button).Enabled)
            Klicke(frm, "Berechnung")
            ' With unsaved edits the computation only shows a message about saving, and writes no
            ' form-class rows.
            Assert.Contains(m.Texte, Function(t) t.Contains("speichern"))
            Assert.Equal(0, CInt(Sql("SELECT Count(*) FROM IniM0FormigkeitStufe")))
            Klicke(frm, "pbtSave")
            Assert.Equal(2, CInt(Sql("SELECT Gewicht FROM IniM0FormigkeitBaum WHERE IDBa = 1 AND BHD = 30")))

            Klicke(frm, "Berechnung")
            Dim sng30 = CSng(Sql("SELECT FormigkeitZahl FROM IniM0FormigkeitBaum WHERE IDBa = 1 AND BHD = 30"))
            Dim sng40 = CSng(Sql("SELECT FormigkeitZahl FROM IniM0FormigkeitBaum WHERE IDBa = 1 AND BHD = 40"))
            ' Form numbers are checked only for range, not exact value.
            Assert.InRange(sng30, 0.3F, 0.7F)
            Assert.InRange(sng40, 0.3F, 0.7F)
            Assert.True(CInt(Sql("SELECT IDFormigkeit FROM IniM0FormigkeitBaum WHERE IDBa = 1 AND BHD = 30")) > 0)
            Assert.True(IsDBNull(Sql("SELECT FormigkeitZahl FROM IniM0FormigkeitBaum WHERE IDBa = 2")))

            ' The spruce's class is the one whose upper bound first lies above the mean form number.
            Dim sngMittel = (sng30 + sng40) / 2
            Dim grenzen = {0.43F, 0.46F, 0.49F, 0.52F}
            ' Worked example: a mean of 0.47 reaches bounds 0.43 and 0.46, so the count is 2 and
            ' the class is 3. Below 0.43 gives class 1; at 0.52 or above gives 5.
            Dim intKlasse = grenzen.Count(Function(g) sngMittel >= g) + 1
            Assert.Equal(1, CInt(Sql("SELECT Count(*) FROM IniM0FormigkeitStufe")))
            Assert.Equal(2, CInt(Sql("SELECT Anzahl FROM IniM0FormigkeitStufe WHERE IDBa = 1")))
            ' mBHD 35 is the mean of the two spruce diameters, 30 and 40.
            Assert.Equal(35, CInt(Sql("SELECT mBHD FROM IniM0FormigkeitStufe WHERE IDBa = 1")))
            Assert.Equal(intKlasse, CInt(Sql("SELECT FormigkeitID FROM IniM0FormigkeitStufe WHERE IDBa = 1")))
            Dim dgvStufe As DataGridView = Teil(frm, "dgvIniFStufe")
            Assert.Equal("Fichte", CType(dgvStufe.Rows(0).DataBoundItem, DataRowView)("Baumart"))

            Klicke(frm, "pbtEnde")
            Assert.True(CBool(Teil(hf, "FormigkeitErmittelnToolStripMenuItem").Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub AufraeumenLoeschtAlteErgebnisseUndBehaeltDieDiesesJahres()
        Dim hf = Hauptfenster()
        ' Harvest 9201 lies two years back and 9202 in the current year, one on each side of the
        ' year shown in lblFWJDelete.
        NeuerHieb(9201, Now.Year - 2, 1)
        NeuerHieb(9202, Now.Year, 2)
        Try
            Sql("INSERT INTO ResBaHieb (IDHieb, IDBa) VALUES (9201, 1), (9202, 1)")
            Sql("INSERT INTO ResSortentafeln (IDHieb, IDBa, IDSortentafel) VALUES (9201, 1, 9201)")
            Klicke(hf, "AufraeumenToolStripMenuItem")
            Dim frm = Kind(Of frmAufraeumen)(hf)
            Assert.Equal((Now.Year - 1).ToString(), CType(Teil(frm, "lblFWJDelete"), Label).Text)

            ' Without the assortment tables: the old harvest's results go, its assortment table stays.
            CType(Teil(frm, "optResOhne"), RadioButton).Checked = True
            Klicke(frm, "pbtDeleteResRecords")
            Assert.Equal("Aufräumen erfolgreich durchgeführt", CType(Teil(frm, "lblStatus"), Label).Text)
            Assert.Equal(0, CInt(Sql("SELECT Count(*) FROM ResBaHieb WHERE IDHieb = 9201")))
            Assert.Equal(1, CInt(Sql("SELECT Count(*) FROM ResBaHieb WHERE IDHieb = 9202")))
            Assert.Equal(1, CInt(Sql("SELECT Count(*) FROM ResSortentafeln WHERE IDHieb = 9201")))

            ' optResAlle also removes the assortment table of the old harvest, while this year's
            ' results still stay.
            CType(Teil(frm, "optResAlle"), RadioButton).Checked = True
            Klicke(frm, "pbtDeleteResRecords")
            Assert.Equal(0, CInt(Sql("SELECT Count(*) FROM ResSortentafeln WHERE IDHieb = 9201")))
            Assert.Equal(1, CInt(Sql("SELECT Count(*) FROM ResBaHieb WHERE IDHieb = 9202")))
            Klicke(frm, "pbtEnde")
            Assert.True(CBool(Teil(hf, "AufraeumenToolStripMenuItem").Enabled))
        Finally
            ' Cleanup runs whatever the outcome, since the shared databases outlive this test.
            Sql("DELETE FROM ResBaHieb WHERE IDHieb IN (9201, 9202)")
            Sql("DELETE FROM ResSortentafeln WHERE IDHieb IN (9201, 9202)")
            Sql("DELETE FROM M1HiebID WHERE IDHieb IN (9201, 9202)")
        End Try
    End Sub

    <Fact>
    Public Sub EinstellungenZeigenDenWertEinerEinstellung()
        Dim hf = Hauptfenster()
        Klicke(hf, "EinstellungenToolStripMenuItem")
        Dim frm = Kind(Of formConfig)(hf)
        Dim pg As PropertyGrid = Teil(frm, "PropertyGrid1")
        ' The grid gives no direct root, so the test walks Parent up from the selected item and
        ' then collects the whole tree.
        Dim wurzel As GridItem = pg.SelectedGridItem
        While wurzel.Parent IsNot Nothing
            wurzel = wurzel.Parent
        End While
        Dim alle As New List(Of GridItem)
        Dim sammle As Action(Of GridItem) = Sub(g)
                                                 alle.Add(g)
                                                 For Each k As GridItem In g.GridItems
                                                     sammle(k)
                                                 Next
                                             End Sub
        sammle(wurzel)
        Assert.Equal("Germ", alle.First(Function(g) g.Label = "Workplace_Sprache").Value)
        Klicke(frm, "Button1")
        Assert.True(CBool(Teil(hf, "EinstellungenToolStripMenuItem").Enabled))
    End Sub

    <Fact>
    Public Sub AddInFormListetEineAddInDllUndOeffnetIhreForm()
        Dim hf = Hauptfenster()
        Dim strOrdner = Path.Combine(Application.StartupPath, "AddIn")
        ' Remembers whether the AddIn folder existed, so Finally removes it only when this test
        ' created it.
        Dim blnNeu = Not Directory.Exists(strOrdner)
        Directory.CreateDirectory(strOrdner)
        Dim strQuelle = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Aestigkeit.dll")
        File.Copy(strQuelle, Path.Combine(strOrdner, "Aestigkeit.dll"), True)
        ' A library the form does not know is not offered.
        File.Copy(strQuelle, Path.Combine(strOrdner, "Fremd.dll"), True)
        Try
            Klicke(hf, "AddInsToolStripMenuItem")
            Dim frm = Kind(Of formAddIn)(hf)
            Dim cbo As ComboBox = Teil(frm, "cboForms")
            ' Fremd.dll has the same contents as Aestigkeit.dll yet is not listed, so what is
            ' offered depends on the file name.
            Assert.Equal(1, cbo.Items.Count)
            Assert.Equal("Ästigkeit", cbo.Text)
            Assert.Equal("Aestigkeit.FormAestigkeit", CType(Teil(frm, "lblTyp"), Label).Text)
            Klicke(frm, "btnAddinStart")
            ' The add-in form is found among all open forms by its full type name, since the test
            ' has no reference to its type.
            Dim frmAddIn = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().FullName = "Aestigkeit.FormAestigkeit")
            Assert.NotNull(frmAddIn)
            frmAddIn.Close()
            Klicke(frm, "Button1")
            Assert.True(CBool(Teil(hf, "AddInsToolStripMenuItem").Enabled))
        Finally
            File.Delete(Path.Combine(strOrdner, "Aestigkeit.dll"))
            File.Delete(Path.Combine(strOrdner, "Fremd.dll"))
            If blnNeu Then Directory.Delete(strOrdner)
        End Try
    End Sub

    <Fact>
    Public Sub FehlerlisteZeigtZweiEintraegeUndKopiertSie()
        Dim hf = Hauptfenster()
        Dim liste = clsGlobal.serieErrorListen
        ' Both lists are shared global state, so they are emptied first and again in Finally.
        liste.LoescheFehlerliste()
        liste.LoescheHinweisliste()
        ' With no errors, copying leaves the clipboard as it was.
        Clipboard.SetText("vorher")
        clsGlobal.OpenErrorForm()
        ' OpenErrorForm opens formError as an MDI child of the main window, where Kind finds it.
        Dim frm = Kind(Of formError)(hf)
        Klicke(frm, "btnCopy")
        Assert.Equal("vorher", Clipboard.GetText())
        Klicke(frm, "btnEnde")

        liste.FehlerHinzufügen("Fehler eins")
        liste.FehlerHinzufügen("Fehler zwei")
        liste.HinweisHinzufügen("Ein Hinweis")
        Try
            clsGlobal.OpenErrorForm()
            frm = Kind(Of formError)(hf)
            Assert.Equal("Fehler- und Hinweisliste", frm.Text)
            Dim tbError As TextBox = Teil(frm, "tbError")
            ' Empty lines are dropped, so separators between entries do not affect the comparison.
            Assert.Equal({"Fehler eins", "Fehler zwei"}, tbError.Lines.Where(Function(l) l <> "").ToArray())
            Assert.Contains("Ein Hinweis", CType(Teil(frm, "tbHinweis"), TextBox).Text)
            Klicke(frm, "btnCopy")
            ' Copying takes exactly the error box text; the hint appears only in tbHinweis.
            Assert.Equal(tbError.Text, Clipboard.GetText())
            Klicke(frm, "btnEnde")
        Finally
            liste.LoescheFehlerliste()
            liste.LoescheHinweisliste()
        End Try
    End Sub

End Class
