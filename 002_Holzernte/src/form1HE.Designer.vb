<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form1HE
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HiebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VorkalkulationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModelldefinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HiebübersichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeriendefinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortentafelnDeckungsbeitragToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BerichtVorkalkulationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BerichtSerieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BerichtSortentafelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜbertragenVGeklupptenDateienToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormigkeitErmittelnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltdatenImportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AufraeumenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerwaltungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StammdatenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddInsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HiebToolStripMenuItem, Me.DatenToolStripMenuItem, Me.VerwaltungToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'HiebToolStripMenuItem
        '
        Me.HiebToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VorkalkulationToolStripMenuItem, Me.ModelldefinitionToolStripMenuItem, Me.HiebübersichtToolStripMenuItem, Me.SeriendefinitionToolStripMenuItem, Me.SortentafelnDeckungsbeitragToolStripMenuItem, Me.ReportingToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.HiebToolStripMenuItem.Name = "HiebToolStripMenuItem"
        Me.HiebToolStripMenuItem.Text = "&Hieb"
        '
        'VorkalkulationToolStripMenuItem
        '
        Me.VorkalkulationToolStripMenuItem.Name = "VorkalkulationToolStripMenuItem"
        Me.VorkalkulationToolStripMenuItem.Text = "&Vorkalkulation"
        '
        'ModelldefinitionToolStripMenuItem
        '
        Me.ModelldefinitionToolStripMenuItem.Name = "ModelldefinitionToolStripMenuItem"
        Me.ModelldefinitionToolStripMenuItem.Text = "&Modelldefinition"
        '
        'HiebübersichtToolStripMenuItem
        '
        Me.HiebübersichtToolStripMenuItem.Name = "HiebübersichtToolStripMenuItem"
        Me.HiebübersichtToolStripMenuItem.Text = "Hieb&übersicht"
        '
        'SeriendefinitionToolStripMenuItem
        '
        Me.SeriendefinitionToolStripMenuItem.Name = "SeriendefinitionToolStripMenuItem"
        Me.SeriendefinitionToolStripMenuItem.Text = "&Seriendefinition"
        '
        'SortentafelnDeckungsbeitragToolStripMenuItem
        '
        Me.SortentafelnDeckungsbeitragToolStripMenuItem.Name = "SortentafelnDeckungsbeitragToolStripMenuItem"
        Me.SortentafelnDeckungsbeitragToolStripMenuItem.Text = "Sortentafeln / &Deckungsbeitrag"
        '
        'ReportingToolStripMenuItem
        '
        Me.ReportingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BerichtVorkalkulationToolStripMenuItem, Me.BerichtSerieToolStripMenuItem, Me.BerichtSortentafelToolStripMenuItem})
        Me.ReportingToolStripMenuItem.Name = "ReportingToolStripMenuItem"
        Me.ReportingToolStripMenuItem.Text = "&Reporting"
        '
        'BerichtVorkalkulationToolStripMenuItem
        '
        Me.BerichtVorkalkulationToolStripMenuItem.Name = "BerichtVorkalkulationToolStripMenuItem"
        Me.BerichtVorkalkulationToolStripMenuItem.Text = "Vorkalkulation"
        '
        'BerichtSerieToolStripMenuItem
        '
        Me.BerichtSerieToolStripMenuItem.Name = "BerichtSerieToolStripMenuItem"
        Me.BerichtSerieToolStripMenuItem.Text = "Serie"
        '
        'BerichtSortentafelToolStripMenuItem
        '
        Me.BerichtSortentafelToolStripMenuItem.Name = "BerichtSortentafelToolStripMenuItem"
        Me.BerichtSortentafelToolStripMenuItem.Text = "Sortentafel"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Text = "&Beenden"
        '
        'DatenToolStripMenuItem
        '
        Me.DatenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜbertragenVGeklupptenDateienToolStripMenuItem, Me.FormigkeitErmittelnToolStripMenuItem, Me.AltdatenImportierenToolStripMenuItem, Me.AufraeumenToolStripMenuItem})
        Me.DatenToolStripMenuItem.Name = "DatenToolStripMenuItem"
        Me.DatenToolStripMenuItem.Text = "&Daten"
        '
        'ÜbertragenVGeklupptenDateienToolStripMenuItem
        '
        Me.ÜbertragenVGeklupptenDateienToolStripMenuItem.Name = "ÜbertragenVGeklupptenDateienToolStripMenuItem"
        Me.ÜbertragenVGeklupptenDateienToolStripMenuItem.Text = "Übertragen v. geklupptem Dateien"
        '
        'FormigkeitErmittelnToolStripMenuItem
        '
        Me.FormigkeitErmittelnToolStripMenuItem.Name = "FormigkeitErmittelnToolStripMenuItem"
        Me.FormigkeitErmittelnToolStripMenuItem.Text = "Formigkeit ermitteln"
        '
        'AltdatenImportierenToolStripMenuItem
        '
        Me.AltdatenImportierenToolStripMenuItem.Name = "AltdatenImportierenToolStripMenuItem"
        Me.AltdatenImportierenToolStripMenuItem.Text = "Altdaten importieren"
        '
        'AufraeumenToolStripMenuItem
        '
        Me.AufraeumenToolStripMenuItem.Name = "AufraeumenToolStripMenuItem"
        Me.AufraeumenToolStripMenuItem.Text = "Aufräumen"
        '
        'VerwaltungToolStripMenuItem
        '
        Me.VerwaltungToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StammdatenToolStripMenuItem, Me.AdministrationToolStripMenuItem, Me.EinstellungenToolStripMenuItem, Me.AddInsToolStripMenuItem})
        Me.VerwaltungToolStripMenuItem.Name = "VerwaltungToolStripMenuItem"
        Me.VerwaltungToolStripMenuItem.Text = "&Verwaltung"
        '
        'StammdatenToolStripMenuItem
        '
        Me.StammdatenToolStripMenuItem.Name = "StammdatenToolStripMenuItem"
        Me.StammdatenToolStripMenuItem.Text = "&Stammdaten"
        '
        'AdministrationToolStripMenuItem
        '
        Me.AdministrationToolStripMenuItem.Name = "AdministrationToolStripMenuItem"
        Me.AdministrationToolStripMenuItem.Text = "&Administration"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Text = "&Einstellungen"
        '
        'AddInsToolStripMenuItem
        '
        Me.AddInsToolStripMenuItem.Name = "AddInsToolStripMenuItem"
        Me.AddInsToolStripMenuItem.Text = "Add-&Ins"
        '
        'form1HE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "form1HE"
        Me.Text = "Holzernte"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HiebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VorkalkulationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModelldefinitionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiebübersichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeriendefinitionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortentafelnDeckungsbeitragToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BerichtVorkalkulationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BerichtSerieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BerichtSortentafelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÜbertragenVGeklupptenDateienToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormigkeitErmittelnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltdatenImportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AufraeumenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerwaltungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StammdatenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdministrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddInsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
