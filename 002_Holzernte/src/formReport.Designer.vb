<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formReport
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
    Me.TableLayoutPanelReport = New System.Windows.Forms.TableLayoutPanel()
    Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
    Me.optSorten = New System.Windows.Forms.RadioButton()
    Me.optSortenErloes = New System.Windows.Forms.RadioButton()
    Me.optKostenArbeitsVolumen = New System.Windows.Forms.RadioButton()
    Me.optErntekostenfreierErloes = New System.Windows.Forms.RadioButton()
    Me.optFreierErloesSortenKlasse = New System.Windows.Forms.RadioButton()
    Me.optStockvolumen = New System.Windows.Forms.RadioButton()
    Me.optOptimierung = New System.Windows.Forms.RadioButton()
    Me.optSortentafel = New System.Windows.Forms.RadioButton()
    Me.optDeckungsbeitrag = New System.Windows.Forms.RadioButton()
    Me.optEingangswerte = New System.Windows.Forms.RadioButton()
    Me.optStoffgehalt = New System.Windows.Forms.RadioButton()
    Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.TableLayoutPanelReport.SuspendLayout()
    Me.FlowLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanelReport
    '
    Me.TableLayoutPanelReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TableLayoutPanelReport.ColumnCount = 1
    Me.TableLayoutPanelReport.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 91.24088!))
    Me.TableLayoutPanelReport.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
    Me.TableLayoutPanelReport.Controls.Add(Me.ReportViewer1, 0, 1)
    Me.TableLayoutPanelReport.Controls.Add(Me.Button1, 0, 2)
    Me.TableLayoutPanelReport.Location = New System.Drawing.Point(1, 1)
    Me.TableLayoutPanelReport.Name = "TableLayoutPanelReport"
    Me.TableLayoutPanelReport.RowCount = 3
    Me.TableLayoutPanelReport.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.946714!))
    Me.TableLayoutPanelReport.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.05328!))
    Me.TableLayoutPanelReport.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
    Me.TableLayoutPanelReport.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanelReport.Size = New System.Drawing.Size(912, 641)
    Me.TableLayoutPanelReport.TabIndex = 0
    '
    'FlowLayoutPanel1
    '
    Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.FlowLayoutPanel1.Controls.Add(Me.optSorten)
    Me.FlowLayoutPanel1.Controls.Add(Me.optSortenErloes)
    Me.FlowLayoutPanel1.Controls.Add(Me.optKostenArbeitsVolumen)
    Me.FlowLayoutPanel1.Controls.Add(Me.optErntekostenfreierErloes)
    Me.FlowLayoutPanel1.Controls.Add(Me.optFreierErloesSortenKlasse)
    Me.FlowLayoutPanel1.Controls.Add(Me.optStockvolumen)
    Me.FlowLayoutPanel1.Controls.Add(Me.optOptimierung)
    Me.FlowLayoutPanel1.Controls.Add(Me.optSortentafel)
    Me.FlowLayoutPanel1.Controls.Add(Me.optDeckungsbeitrag)
    Me.FlowLayoutPanel1.Controls.Add(Me.optEingangswerte)
    Me.FlowLayoutPanel1.Controls.Add(Me.optStoffgehalt)
    Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 3)
    Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
    Me.FlowLayoutPanel1.Size = New System.Drawing.Size(906, 54)
    Me.FlowLayoutPanel1.TabIndex = 12
    '
    'optSorten
    '
    Me.optSorten.AutoSize = True
    Me.optSorten.Location = New System.Drawing.Point(3, 3)
    Me.optSorten.Name = "optSorten"
    Me.optSorten.Size = New System.Drawing.Size(56, 17)
    Me.optSorten.TabIndex = 16
    Me.optSorten.Text = "Sorten"
    Me.optSorten.UseVisualStyleBackColor = True
    '
    'optSortenErloes
    '
    Me.optSortenErloes.AutoSize = True
    Me.optSortenErloes.Location = New System.Drawing.Point(65, 3)
    Me.optSortenErloes.Name = "optSortenErloes"
    Me.optSortenErloes.Size = New System.Drawing.Size(121, 17)
    Me.optSortenErloes.TabIndex = 14
    Me.optSortenErloes.Text = "Sorten u. Bruttoerlös"
    Me.optSortenErloes.UseVisualStyleBackColor = True
    '
    'optKostenArbeitsVolumen
    '
    Me.optKostenArbeitsVolumen.AutoSize = True
    Me.optKostenArbeitsVolumen.Location = New System.Drawing.Point(192, 3)
    Me.optKostenArbeitsVolumen.Name = "optKostenArbeitsVolumen"
    Me.optKostenArbeitsVolumen.Size = New System.Drawing.Size(169, 17)
    Me.optKostenArbeitsVolumen.TabIndex = 13
    Me.optKostenArbeitsVolumen.Text = "Erntekosten u. Arbeitsvolumen"
    Me.optKostenArbeitsVolumen.UseVisualStyleBackColor = True
    '
    'optErntekostenfreierErloes
    '
    Me.optErntekostenfreierErloes.AutoSize = True
    Me.optErntekostenfreierErloes.Location = New System.Drawing.Point(367, 3)
    Me.optErntekostenfreierErloes.Name = "optErntekostenfreierErloes"
    Me.optErntekostenfreierErloes.Size = New System.Drawing.Size(131, 17)
    Me.optErntekostenfreierErloes.TabIndex = 11
    Me.optErntekostenfreierErloes.Text = "Erntekostenfreier Erlös"
    Me.optErntekostenfreierErloes.UseVisualStyleBackColor = True
    '
    'optFreierErloesSortenKlasse
    '
    Me.optFreierErloesSortenKlasse.AutoSize = True
    Me.optFreierErloesSortenKlasse.Location = New System.Drawing.Point(504, 3)
    Me.optFreierErloesSortenKlasse.Name = "optFreierErloesSortenKlasse"
    Me.optFreierErloesSortenKlasse.Size = New System.Drawing.Size(230, 17)
    Me.optFreierErloesSortenKlasse.TabIndex = 12
    Me.optFreierErloesSortenKlasse.Text = "Erntekostenfr. Erlös nach Sorten u. Klassen"
    Me.optFreierErloesSortenKlasse.UseVisualStyleBackColor = True
    '
    'optStockvolumen
    '
    Me.optStockvolumen.AutoSize = True
    Me.optStockvolumen.Location = New System.Drawing.Point(740, 3)
    Me.optStockvolumen.Name = "optStockvolumen"
    Me.optStockvolumen.Size = New System.Drawing.Size(115, 17)
    Me.optStockvolumen.TabIndex = 17
    Me.optStockvolumen.Text = "Volumen auf Stock"
    Me.optStockvolumen.UseVisualStyleBackColor = True
    '
    'optOptimierung
    '
    Me.optOptimierung.AutoSize = True
    Me.optOptimierung.Enabled = False
    Me.optOptimierung.Location = New System.Drawing.Point(3, 26)
    Me.optOptimierung.Name = "optOptimierung"
    Me.optOptimierung.Size = New System.Drawing.Size(228, 17)
    Me.optOptimierung.TabIndex = 20
    Me.optOptimierung.TabStop = True
    Me.optOptimierung.Text = "Sorten nach Länge (Zopfpreis-Optimierung)"
    Me.optOptimierung.UseVisualStyleBackColor = True
    '
    'optSortentafel
    '
    Me.optSortentafel.AutoSize = True
    Me.optSortentafel.Location = New System.Drawing.Point(237, 26)
    Me.optSortentafel.Name = "optSortentafel"
    Me.optSortentafel.Size = New System.Drawing.Size(76, 17)
    Me.optSortentafel.TabIndex = 18
    Me.optSortentafel.Text = "Sortentafel"
    Me.optSortentafel.UseVisualStyleBackColor = True
    '
    'optDeckungsbeitrag
    '
    Me.optDeckungsbeitrag.AutoSize = True
    Me.optDeckungsbeitrag.Location = New System.Drawing.Point(319, 26)
    Me.optDeckungsbeitrag.Name = "optDeckungsbeitrag"
    Me.optDeckungsbeitrag.Size = New System.Drawing.Size(106, 17)
    Me.optDeckungsbeitrag.TabIndex = 19
    Me.optDeckungsbeitrag.Text = "Deckungsbeitrag"
    Me.optDeckungsbeitrag.UseVisualStyleBackColor = True
    '
    'optEingangswerte
    '
    Me.optEingangswerte.AutoSize = True
    Me.optEingangswerte.Location = New System.Drawing.Point(431, 26)
    Me.optEingangswerte.Name = "optEingangswerte"
    Me.optEingangswerte.Size = New System.Drawing.Size(146, 17)
    Me.optEingangswerte.TabIndex = 15
    Me.optEingangswerte.Text = "Kurzholz nach Zopfstärke"
    Me.optEingangswerte.UseVisualStyleBackColor = True
    Me.optEingangswerte.Visible = False
    '
    'optStoffgehalt
    '
    Me.optStoffgehalt.AutoSize = True
    Me.optStoffgehalt.Location = New System.Drawing.Point(583, 26)
    Me.optStoffgehalt.Name = "optStoffgehalt"
    Me.optStoffgehalt.Size = New System.Drawing.Size(100, 17)
    Me.optStoffgehalt.TabIndex = 21
    Me.optStoffgehalt.TabStop = True
    Me.optStoffgehalt.Text = "Nährstoffentzug"
    Me.optStoffgehalt.UseVisualStyleBackColor = True
    '
    'ReportViewer1
    '
    Me.ReportViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ReportViewer1.Location = New System.Drawing.Point(3, 63)
    Me.ReportViewer1.Name = "ReportViewer1"
    Me.ReportViewer1.ServerReport.BearerToken = Nothing
    Me.ReportViewer1.Size = New System.Drawing.Size(906, 541)
    Me.ReportViewer1.TabIndex = 9
    '
    'Button1
    '
    Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Button1.Location = New System.Drawing.Point(821, 610)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(88, 27)
    Me.Button1.TabIndex = 10
    Me.Button1.Text = "&zurück"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'formReport
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(915, 643)
    Me.Controls.Add(Me.TableLayoutPanelReport)
    Me.Name = "formReport"
    Me.Text = "Berichte"
    Me.TableLayoutPanelReport.ResumeLayout(False)
    Me.FlowLayoutPanel1.ResumeLayout(False)
    Me.FlowLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TableLayoutPanelReport As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
  Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
  Friend WithEvents optSorten As System.Windows.Forms.RadioButton
  Friend WithEvents optEingangswerte As System.Windows.Forms.RadioButton
  Friend WithEvents optSortenErloes As System.Windows.Forms.RadioButton
  Friend WithEvents optKostenArbeitsVolumen As System.Windows.Forms.RadioButton
  Friend WithEvents optFreierErloesSortenKlasse As System.Windows.Forms.RadioButton
  Friend WithEvents optErntekostenfreierErloes As System.Windows.Forms.RadioButton
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents optStockvolumen As System.Windows.Forms.RadioButton
  Friend WithEvents optSortentafel As System.Windows.Forms.RadioButton
  Friend WithEvents optDeckungsbeitrag As System.Windows.Forms.RadioButton
  Friend WithEvents optOptimierung As System.Windows.Forms.RadioButton
  Friend WithEvents optStoffgehalt As System.Windows.Forms.RadioButton
End Class
