''' <summary>
''' The main window: an MDI container whose menu opens the program's forms. An item stays
''' disabled while its form is open.
''' </summary>
Public Class form1HE

    ''' <summary>
    ''' Programmstart runs in the Load handler, before the window is shown, so it finishes before
    ''' any menu item can open a child form.
    ''' </summary>
    Private Sub form1HE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clsDB.Programmstart()
    End Sub

    ''' <summary>
    ''' Opens frm as a child of this window and disables its menu item until it closes.
    ''' </summary>
    Private Sub ZeigeForm(ByVal frm As Form, ByVal mnuItem As ToolStripMenuItem)
        ' MdiParent must be set before Show so that the form opens inside this container's client
        ' area instead of as a separate top-level window.
        frm.MdiParent = Me
        mnuItem.Enabled = False
        ' The lambda captures the item passed for this form, so closing the form in any way
        ' re-enables exactly that item; while it stays disabled, a second click cannot open a
        ' second instance.
        AddHandler frm.FormClosed, Sub() mnuItem.Enabled = True
        ' Show is modeless, so ZeigeForm returns at once; the item is re-enabled later by the
        ' FormClosed handler.
        frm.Show()
    End Sub

    Private Sub AdministrationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdministrationToolStripMenuItem.Click
        ' Each click builds a new form instance, and the disabled item means this menu entry has
        ' at most one of them open at a time.
        ZeigeForm(New formadmin, AdministrationToolStripMenuItem)
    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        ZeigeForm(New formConfig, EinstellungenToolStripMenuItem)
    End Sub

    Private Sub AddInsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddInsToolStripMenuItem.Click
        ZeigeForm(New formAddIn, AddInsToolStripMenuItem)
    End Sub

    Private Sub HiebübersichtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiebübersichtToolStripMenuItem.Click
        ZeigeForm(New formUebersichtHiebe, HiebübersichtToolStripMenuItem)
    End Sub

    Private Sub FormigkeitErmittelnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormigkeitErmittelnToolStripMenuItem.Click
        ZeigeForm(New formFormzahl, FormigkeitErmittelnToolStripMenuItem)
    End Sub

    Private Sub AufraeumenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufraeumenToolStripMenuItem.Click
        ZeigeForm(New frmAufraeumen, AufraeumenToolStripMenuItem)
    End Sub

    Private Sub AltdatenImportierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltdatenImportierenToolStripMenuItem.Click
        ZeigeForm(New frmImportAltdaten, AltdatenImportierenToolStripMenuItem)
    End Sub

    Private Sub ÜbertragenVGeklupptenDateienToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜbertragenVGeklupptenDateienToolStripMenuItem.Click
        ZeigeForm(New formKluppdat, ÜbertragenVGeklupptenDateienToolStripMenuItem)
    End Sub

    Private Sub StammdatenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StammdatenToolStripMenuItem.Click
        ZeigeForm(New formstamm, StammdatenToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Each report item opens the parameter form for its report type; the Reporting item stays
    ''' disabled until the report form closes.
    ''' </summary>
    Private Sub BerichtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BerichtVorkalkulationToolStripMenuItem.Click, BerichtSerieToolStripMenuItem.Click, BerichtSortentafelToolStripMenuItem.Click
        Dim frm As New formReportParameter
        ' The Is check compares references, so the menu item that raised Click decides the report
        ' type; any other sender falls through to the Vorkalkulation report.
        If sender Is BerichtSerieToolStripMenuItem Then
            frm.ReportTyp = clsGlobal.enuReportTyp.SerieErgebnis
        ElseIf sender Is BerichtSortentafelToolStripMenuItem Then
            frm.ReportTyp = clsGlobal.enuReportTyp.Sortentafel
        Else
            frm.ReportTyp = clsGlobal.enuReportTyp.VorkalkulationErgebnis
        End If
        ' The clicked item itself stays enabled; only ReportingToolStripMenuItem is disabled while
        ' this parameter form is open.
        ZeigeForm(frm, ReportingToolStripMenuItem)
    End Sub

    Private Sub VorkalkulationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorkalkulationToolStripMenuItem.Click
        ' The Vorkalkulation and Modelldefinition items both open formVork and differ only in the
        ' caption, and each disables only its own item, so one of each can be open at the same
        ' time.
        ZeigeForm(New formVork With {.Text = "Vorkalkulation"}, VorkalkulationToolStripMenuItem)
    End Sub

    Private Sub ModelldefinitionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelldefinitionToolStripMenuItem.Click
        ZeigeForm(New formVork With {.Text = "Modelldefinition"}, ModelldefinitionToolStripMenuItem)
    End Sub

    Private Sub SeriendefinitionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeriendefinitionToolStripMenuItem.Click
        ZeigeForm(New formSerien, SeriendefinitionToolStripMenuItem)
    End Sub

    Private Sub SortentafelnDeckungsbeitragToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortentafelnDeckungsbeitragToolStripMenuItem.Click
        ZeigeForm(New frmSoTafel, SortentafelnDeckungsbeitragToolStripMenuItem)
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Closing the MDI container also closes any child forms that are still open.
        Me.Close()
    End Sub

End Class
