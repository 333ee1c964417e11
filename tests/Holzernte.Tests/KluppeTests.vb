''' <summary>
''' Calliper data: formKluppdat (menu "Übertragen v. geklupten Dateien") starts the transfer program
''' of the seed calliper (the stand-in KluppTransfer.sh, which delivers its memory KluppSpeicher.txt
''' as KLUPP\IMPORT\KLUPP.TXT), renames the received file and hands it to formKluppTrans. The memory
''' holds Kluppe/Beispiel.txt: calliper 0001, stand 0001 (survey 1) with spruce of 35.2, 35.4 and
''' 105.2 cm, a Z-tree (quality 1) of 41.2 cm and heights 28 m at 35.2 cm and 30 m at 41.2 cm;
''' stand 0002 with fir of 28.8 and 30.1 cm and a mean height of 26 m.
''' </summary>
<Collection("Datenbank")>
Public Class KluppeTests
    Implements IDisposable

    Private ReadOnly Ordner As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly Import As String = Path.Combine(Ordner, "KLUPP", "IMPORT")
    Private ReadOnly Archiv As String = Path.Combine(Ordner, "KLUPP", "ALLREADYIMPORTED")
    Private ReadOnly Beispiel As String = Path.Combine(Ordner, "Kluppe", "Beispiel.txt")
    Private ReadOnly haupt As form1HE
    Private ReadOnly frm As formKluppdat

    Public Sub New()
        DatenbankenNeu()
        ' Empties both folders so that checks on which files exist (KLUPP.TXT gone, a file moved
        ' to the archive) see only this test's files. Directory.GetFiles throws if either folder
        ' is missing, so both must already exist under Ordner.
        For Each strDatei In Directory.GetFiles(Import).Concat(Directory.GetFiles(Archiv))
            File.Delete(strDatei)
        Next
        ' Resets the calliper memory to the example before every test.
        ' LeereUebertragungWirdGemeldet overwrites it with empty text after construction, before
        ' its first transfer.
        File.Copy(Beispiel, Path.Combine(Ordner, "KluppSpeicher.txt"), True)
        haupt = New form1HE
        haupt.Show()
        ' The menu click may show message boxes. Meldungen closes them, and DoEvents lets the MDI
        ' child appear before it is looked up below.
        Using New Meldungen
            DirectCast(Teil(haupt, "ÜbertragenVGeklupptenDateienToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
        End Using
        ' Single throws unless exactly one formKluppdat is open, so construction fails if the menu
        ' opened none.
        frm = haupt.MdiChildren.OfType(Of formKluppdat).Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the MDI parent also closes its children, frm and any formVork a test opened.
        haupt.Close()
        haupt.Dispose()
    End Sub

    ''' <summary>
    ''' Every query returns one string. The tests build it with '||' between columns and
    ''' group_concat with ';' between rows, so one Assert.Equal compares a whole ordered result.
    ''' </summary>
    Private Function Wert(ByVal strSQL As String) As String
        Return Sqlite(Path.Combine(Ordner, "netHIEB.accdb"), strSQL)
    End Function

    ''' <summary>
    ''' A fresh Meldungen per click means only the boxes raised by this click are returned. The
    ''' texts are read inside Using, before Dispose stops its timer.
    ''' </summary>
    Private Function Klicke(ByVal strKnopf As String) As List(Of String)
        Using m As New Meldungen
            DirectCast(Teil(frm, strKnopf), Button).PerformClick()
            Application.DoEvents()
            Return m.Texte
        End Using
    End Function

    ''' <summary>Transfers the calliper's memory and renames the received file; returns its new name.</summary>
    Private Function Empfange() As String
        ' The transfer proposes the new name in txtfilename, and OK renames KLUPP.TXT to it. The
        ' name must therefore be read between the two clicks.
        Klicke("btnKluppexe")
        Dim strName As String = DirectCast(Teil(frm, "txtfilename"), TextBox).Text
        Klicke("btnOK")
        Return strName
    End Function

    ''' <summary>
    ''' Runs start, which opens formKluppTrans modally; runs aktion on the shown dialog and closes
    ''' it. Message boxes meanwhile are closed (OK) and their texts returned.
    ''' </summary>
    Private Function Dialog(ByVal start As Action, ByVal aktion As Action(Of formKluppTrans)) As List(Of String)
        Dim Texte As New List(Of String)
        Dim dlg As formKluppTrans = Nothing
        Dim Fehler As Exception = Nothing
        ' Unlike Meldungen, this timer tells formKluppTrans apart from other modal forms. The
        ' first time it sees the dialog, it stores it in dlg and queues aktion. Because dlg is
        ' then set, later ticks skip the dialog, while every other modal form is closed like a
        ' message box.
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                        If TypeOf f Is formKluppTrans Then
                            If dlg Is Nothing Then
                                dlg = DirectCast(f, formKluppTrans)
                                ' BeginInvoke lets the tick return, and aktion then runs inside
                                ' the dialog's modal loop. The Finally closes the dialog so that
                                ' its ShowDialog, and with it start, can return.
                                f.BeginInvoke(Sub()
                                                  Try
                                                      aktion(dlg)
                                                  Catch ex As Exception
                                                      ' An exception is kept instead of escaping the modal
                                                      ' loop and is rethrown, wrapped, after start has
                                                      ' returned.
                                                      Fehler = ex
                                                  Finally
                                                      If dlg.Visible Then dlg.Close()
                                                  End Try
                                              End Sub)
                            End If
                        Else
                            ' Same reflection read as in Meldungen, but without the form's caption
                            ' appended.
                            Texte.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                            f.DialogResult = DialogResult.OK
                            f.Close()
                        End If
                    Next
                End Sub
            tmr.Start()
            ' While the dialog is modal, start blocks and the timer ticks inside that loop. If
            ' start shows no formKluppTrans, aktion never runs and only box texts come back.
            start()
            Application.DoEvents()
        End Using
        If Fehler IsNot Nothing Then Throw New Exception("im Dialog", Fehler)
        Return Texte
    End Function

    ''' <summary>The import of the received file (button "Import").</summary>
    Private Function Importiere(ByVal aktion As Action(Of formKluppTrans)) As List(Of String)
        Return Dialog(Sub() DirectCast(Teil(frm, "btnImport"), Button).PerformClick(), aktion)
    End Function

    ''' <summary>The stands of the dialog's grid as "Dateiname,KluppNr,Kennung,ZBaum", sorted.</summary>
    Private Shared Function Bestaende(ByVal dlg As formKluppTrans) As List(Of String)
        Dim g = Grid(dlg)
        ' A row for file N, calliper 0001, stand 0001 and Z-tree flag 1 becomes "N,0001,0001,1".
        ' Sorting makes the comparison independent of grid order.
        Return Enumerable.Range(0, g.Rows.Count).Select(Function(i) g.Rows(i)).Select(Function(r) String.Join(",", r.Cells("Dateiname").Text, r.Cells("KLuppNr").Text, r.Cells("Kennung").Text, r.Cells("ZBaum").Text)).OrderBy(Function(z) z).ToList()
    End Function

    ''' <summary>Assigns stand 0001 (quality 0) to the new harvest 2026/Forstamt 1/Forstbetrieb 1/5/0 and saves.</summary>
    Private Shared Sub Zuordnen(ByVal dlg As formKluppTrans)
        Dim g = Grid(dlg)
        ' Stand 0001 appears twice in the grid, once for its quality-0 trees and once for the
        ' Z-tree. Only the ZBaum 0 row is assigned here, and Single throws if that row is missing
        ' or duplicated.
        Dim r = Enumerable.Range(0, g.Rows.Count).Select(Function(i) g.Rows(i)).Single(Function(x) x.Cells("Kennung").Text = "0001" AndAlso x.Cells("ZBaum").Text = "0")
        g.ActiveRow = r
        r.Cells("Jahr").Value = 2026
        r.Cells("IDHerkunft").Value = 1
        r.Cells("IDFBNummer").Value = 1
        r.Cells("Hieb").Value = 5
        r.Cells("Variante").Value = 0
        ' On success, saving shows a box with "erfolgreich übertragen", which Dialog closes and
        ' returns.
        DirectCast(Teil(dlg, "btnSaveTrans"), Button).PerformClick()
    End Sub

    Private Shared Function Grid(ByVal dlg As formKluppTrans) As Infragistics.Win.UltraWinGrid.UltraGrid
        Return DirectCast(Teil(dlg, "ugrKlupp"), Infragistics.Win.UltraWinGrid.UltraGrid)
    End Function

    <Fact>
    Public Sub UebertragungBietetDieEmpfangeneDateiAn()
        Dim Texte = Klicke("btnKluppexe")
        Assert.Equal(File.ReadAllText(Beispiel), File.ReadAllText(Path.Combine(Import, "KLUPP.TXT")))
        Assert.True(DirectCast(Teil(frm, "grpImport"), GroupBox).Visible)
        Dim strName As String = DirectCast(Teil(frm, "txtfilename"), TextBox).Text
        ' Eight digits, an underscore and six digits: the name carries the time only to the
        ' second, hence the Sleep in the next test.
        Assert.Matches("^\d{8}_\d{6}\.txt$", strName)
        Assert.DoesNotContain(Texte, Function(t) t.Contains("keine Daten"))

        Klicke("btnOK")
        Assert.Equal(File.ReadAllText(Beispiel), File.ReadAllText(Path.Combine(Import, strName)))
        ' After OK the received file exists only under its new name.
        Assert.False(File.Exists(Path.Combine(Import, "KLUPP.TXT")))
        Assert.True(DirectCast(Teil(frm, "btnImport"), Button).Visible)
    End Sub

    <Fact>
    Public Sub ZweiteUebertragungErhaeltEinenNeuenNamen()
        Dim strErster As String = Empfange()
        ' The proposed name holds the time to the second.
        Threading.Thread.Sleep(1100)
        Dim strZweiter As String = Empfange()
        Assert.NotEqual(strErster, strZweiter)
        Assert.Equal(File.ReadAllText(Beispiel), File.ReadAllText(Path.Combine(Import, strErster)))
        Assert.Equal(File.ReadAllText(Beispiel), File.ReadAllText(Path.Combine(Import, strZweiter)))
    End Sub

    <Fact>
    Public Sub LeereUebertragungWirdGemeldet()
        File.WriteAllText(Path.Combine(Ordner, "KluppSpeicher.txt"), "")
        Dim Texte = Klicke("btnKluppexe")
        Assert.Contains(Texte, Function(t) t.Contains("Es wurden keine Daten übertragen"))
        Assert.False(File.Exists(Path.Combine(Import, "KLUPP.TXT")))
        Assert.False(DirectCast(Teil(frm, "grpImport"), GroupBox).Visible)
    End Sub

    <Fact>
    Public Sub ImportFuelltDieBestaendeUndBaeume()
        Dim strName As String = Empfange()
        Dim Zeilen As List(Of String) = Nothing
        Dim Texte = Importiere(Sub(dlg) Zeilen = Bestaende(dlg))
        Assert.Empty(Texte)
        ' Three grid rows. Stand 0001 is split by the Z-tree flag into 0 and 1, and stand 0002 has
        ' only ZBaum 0.
        Assert.Equal({strName & ",0001,0001,0", strName & ",0001,0001,1", strName & ",0001,0002,0"}, Zeilen)
        ' Diameters are stored in mm, so 35.2 cm gives 352 and 105.2 cm gives 1052. Ordered by
        ' stand and then BHD_mm, stand 0001 reads 352, 354, 412, 1052, with quality 1 only on the
        ' Z-tree's 412. Fir in stand 0002 has BAIDT 2.
        Assert.Equal("0001|0001|1|1|352|0;0001|0001|1|1|354|0;0001|0001|1|1|412|1;0001|0001|1|1|1052|0;0001|0002|1|2|288|0;0001|0002|1|2|301|0",
                     Wert("SELECT group_concat(x, ';') FROM (SELECT KluppNr||'|'||Bestand||'|'||Aufnahme||'|'||BAIDT||'|'||BHD_mm||'|'||Qualitaet AS x FROM ResKluppeBHD ORDER BY Bestand, BHD_mm)"))
        ' Stand 0001 has two measured heights (H) tied to a diameter. Stand 0002 has one mean
        ' height (M) with BHD_mm 0, which sorts it after stand 0001's rows.
        Assert.Equal("0001|H|1|352|28;0001|H|1|412|30;0002|M|2|0|26",
                     Wert("SELECT group_concat(x, ';') FROM (SELECT Bestand||'|'||Hoehenart||'|'||BAIDT||'|'||BHD_mm||'|'||Hoehe_mT AS x FROM ResKluppeHoehe ORDER BY Bestand, BHD_mm)"))
    End Sub

    <Fact>
    Public Sub ZuordnungZuNeuemHiebSchreibtDurchmesserUndHoehen()
        Empfange()
        Dim Texte = Importiere(AddressOf Zuordnen)
        Assert.Contains(Texte, Function(t) t.Contains("erfolgreich übertragen"))
        Dim IDHieb As String = Wert("SELECT IDHieb FROM M1HiebID")
        ' IDHieb is read back first because the program assigns it. The expected row then embeds
        ' that value.
        Assert.Equal(IDHieb & "|2026|1|Forstamt 1|1|Forstbetrieb 1|5|0|1|1", Wert("SELECT IDHieb||'|'||Jahr||'|'||IDHerkunft||'|'||FaName||'|'||IDFBNummer||'|'||FbName||'|'||Hieb||'|'||Variante||'|'||IDKalkulationsart||'|'||M2_ErhebungsArtID FROM M1HiebID"))
        ' The stand's trees of quality 0 in whole cm; the Z-tree stays for another assignment.
        Assert.Equal("105|1;35|2", Wert("SELECT group_concat(x, ';') FROM (SELECT BHD_cmmR||'|'||Anzahl AS x FROM M2BHD WHERE IDHieb = " & IDHieb & " AND IDBa = 1 AND IDKollektiv = 1 ORDER BY BHD_cmmR)"))
        ' Unlike M2BHD, where 35.2 and 35.4 both round to 35 with Anzahl 2, heights keep one
        ' decimal. Both heights of the stand are written, including the one at the Z-tree's 41.2
        ' cm.
        Assert.Equal("1|35.2|28;2|41.2|30", Wert("SELECT group_concat(x, ';') FROM (SELECT IDBHD||'|'||round(BHD_cmmR, 1)||'|'||Hoehe_m AS x FROM M2Hoehe WHERE IDHieb = " & IDHieb & " AND IDBa = 1 AND IDKollektiv = 1 ORDER BY IDBHD)"))
        Assert.Equal("1", Wert("SELECT IDBa FROM M2BaInfo WHERE IDHieb = " & IDHieb))
        Assert.Equal("1|1", Wert("SELECT IDBa||'|'||HoehenArtID FROM M2BaKollInfo WHERE IDHieb = " & IDHieb & " AND IDKollektiv = 1"))
        Assert.Equal("0001|0", Wert("SELECT Kennung||'|'||ZBaum FROM M2Kluppdatei WHERE IDHieb = " & IDHieb))
        ' The two rows still without a harvest are stand 0001's Z-tree row and stand 0002.
        Assert.Equal("2", Wert("SELECT Count(*) FROM M2Kluppdatei WHERE IDHieb IS NULL"))

        ' Vorkalkulation offers the harvest for its year and office, not those of 2025 or of office 2
        ' with the same name, and opens it with "bearbeiten".
        Wert("INSERT INTO M1HiebID (IDHieb, IDHerkunft, IDFBNummer, Jahr, Hieb, Variante, IDKalkulationsart, Modell) VALUES (90, 1, 1, 2025, 5, 0, 1, 0), (91, 2, 1, 2026, 5, 0, 1, 0)")
        Using m As New Meldungen
            DirectCast(Teil(haupt, "VorkalkulationToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
            Dim vork As formVork = haupt.MdiChildren.OfType(Of formVork).Single()
            ' Value is followed by an open and a close of the dropdown and then DoEvents, the same
            ' sequence Oeffnen in PreiseTests uses.
            Dim Waehle = Sub(strName As String, objWert As Object)
                             Dim ucb As Infragistics.Win.UltraWinGrid.UltraCombo = Teil(vork, strName)
                             ucb.Value = objWert
                             ucb.ToggleDropdown()
                             ucb.ToggleDropdown()
                             Application.DoEvents()
                         End Sub
            DirectCast(Teil(vork, "txtJahr"), TextBox).Text = "2026"
            Waehle("ucbAdr", 1)
            ' Only the new harvest is offered. Harvest 90 differs by year and 91 by office, while
            ' both share Hieb 5.
            Assert.Equal({IDHieb}, DirectCast(Teil(vork, "ucbHiebID").Controls(0), ComboBox).Items.Cast(Of String)())
            Assert.Equal({"5"}, DirectCast(Teil(vork, "ucbHieb").Controls(0), ComboBox).Items.Cast(Of String)())
            Waehle("ucbHiebID", CInt(IDHieb))
            DirectCast(Teil(vork, "btnworkVork"), Button).PerformClick()
            Application.DoEvents()
            Assert.Empty(m.Texte)
            ' The tab control being enabled after "bearbeiten" is the sign that the harvest was
            ' opened.
            Assert.True(DirectCast(Teil(vork, "tbctrlVork"), TabControl).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BaumlisteZeigtDieGekluppenBaeume()
        Empfange()
        Dim Liste As String = Nothing
        ' Zuordnen and btnBaum run while the dialog is modal, so the preview is found by its
        ' caption among the open forms and closed before aktion returns.
        Importiere(Sub(dlg)
                       Zuordnen(dlg)
                       DirectCast(Teil(dlg, "btnBaum"), Button).PerformClick()
                       Dim Vorschau As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Text = "Baumstämme")
                       Liste = Vorschau.Controls(0).Text
                       Vorschau.Close()
                   End Sub)
        ' The trees of the new harvest (IDHieb 1) in whole cm with their species.
        Assert.Equal({"0001|0001|1|1|Fichte|105|1", "0001|0001|1|1|Fichte|35|1", "0001|0001|1|1|Fichte|35|1"},
                     Liste.Split({vbCrLf}, StringSplitOptions.None).Where(Function(z) z.Contains("Fichte")).Select(Function(z) z.Replace(vbTab, "|")).OrderBy(Function(z) z))
    End Sub

    <Fact>
    Public Sub OffeneZuordnungenWerdenWiederAngeboten()
        Dim tbc As TabControl = Teil(frm, "tbctrlKlupp")
        ' With nothing assigned yet, selecting tab 2 only shows a message. The empty aktion is
        ' never reached because no dialog opens.
        Dim Texte = Dialog(Sub() tbc.SelectedIndex = 2, Sub(dlg) Return)
        Assert.Contains(Texte, Function(t) t.Contains("Es gibt keine offenen Übernahme-Daten"))

        tbc.SelectedIndex = 0
        Dim strName As String = Empfange()
        Importiere(AddressOf Zuordnen)
        Dim Zeilen As List(Of String) = Nothing
        Dialog(Sub() tbc.SelectedIndex = 2, Sub(dlg) Zeilen = Bestaende(dlg))
        ' After Zuordnen, stand 0001's ZBaum 0 row is no longer offered. The Z-tree row and stand
        ' 0002 come back.
        Assert.Equal({strName & ",0001,0001,1", strName & ",0001,0002,0"}, Zeilen)
    End Sub

    <Fact>
    Public Sub AbschlussVerschiebtDieDateiInsArchiv()
        Dim strName As String = Empfange()
        ' Finishing the dialog moves the received file unchanged, under the same name, from Import
        ' to Archiv.
        Dim Texte = Importiere(Sub(dlg) DirectCast(Teil(dlg, "btnZurtbctrlTrans"), Button).PerformClick())
        Assert.Empty(Texte)
        Assert.False(File.Exists(Path.Combine(Import, strName)))
        Assert.Equal(File.ReadAllText(Beispiel), File.ReadAllText(Path.Combine(Archiv, strName)))
    End Sub

End Class
