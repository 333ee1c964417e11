<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.OpenFileDialogDB = New System.Windows.Forms.OpenFileDialog()
        Me.tbPfadNameHiebDB = New System.Windows.Forms.TextBox()
        Me.butOpenFile = New System.Windows.Forms.Button()
        Me.butStart = New System.Windows.Forms.Button()
        Me.cbxBackupDB = New System.Windows.Forms.CheckBox()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.tbStatus = New System.Windows.Forms.TextBox()
        Me.tbExePfad = New System.Windows.Forms.TextBox()
        Me.tbStandardpfad = New System.Windows.Forms.TextBox()
        Me.butStandardPfad = New System.Windows.Forms.Button()
        Me.FolderBrowserDialogSTD = New System.Windows.Forms.FolderBrowserDialog()
        Me.cbxBackupEXE = New System.Windows.Forms.CheckBox()
        Me.grpDatenbank = New System.Windows.Forms.GroupBox()
        Me.grpProgramm = New System.Windows.Forms.GroupBox()
        Me.grpHEPfad = New System.Windows.Forms.GroupBox()
        Me.grpUmfang = New System.Windows.Forms.GroupBox()
        Me.cbxUmfangProg = New System.Windows.Forms.CheckBox()
        Me.cbxUmfangDB = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grpDatenbank.SuspendLayout()
        Me.grpProgramm.SuspendLayout()
        Me.grpHEPfad.SuspendLayout()
        Me.grpUmfang.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialogDB
        '
        Me.OpenFileDialogDB.FileName = "c:\Holzernte\netHieb.accdb"
        '
        'tbPfadNameHiebDB
        '
        Me.tbPfadNameHiebDB.Location = New System.Drawing.Point(16, 28)
        Me.tbPfadNameHiebDB.Name = "tbPfadNameHiebDB"
        Me.tbPfadNameHiebDB.Size = New System.Drawing.Size(386, 20)
        Me.tbPfadNameHiebDB.TabIndex = 0
        '
        'butOpenFile
        '
        Me.butOpenFile.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.butOpenFile.Location = New System.Drawing.Point(413, 25)
        Me.butOpenFile.Name = "butOpenFile"
        Me.butOpenFile.Size = New System.Drawing.Size(30, 29)
        Me.butOpenFile.TabIndex = 1
        Me.butOpenFile.Text = "..."
        Me.butOpenFile.UseVisualStyleBackColor = True
        '
        'butStart
        '
        Me.butStart.Location = New System.Drawing.Point(109, 457)
        Me.butStart.Name = "butStart"
        Me.butStart.Size = New System.Drawing.Size(309, 41)
        Me.butStart.TabIndex = 3
        Me.butStart.Text = "&Starte Update"
        Me.butStart.UseVisualStyleBackColor = True
        '
        'cbxBackupDB
        '
        Me.cbxBackupDB.AutoSize = True
        Me.cbxBackupDB.Checked = True
        Me.cbxBackupDB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxBackupDB.Location = New System.Drawing.Point(261, 54)
        Me.cbxBackupDB.Name = "cbxBackupDB"
        Me.cbxBackupDB.Size = New System.Drawing.Size(147, 17)
        Me.cbxBackupDB.TabIndex = 4
        Me.cbxBackupDB.Text = "Sicherungskopie erstellen"
        Me.cbxBackupDB.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(312, 525)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(106, 41)
        Me.butCancel.TabIndex = 6
        Me.butCancel.Text = "&Beenden"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'tbStatus
        '
        Me.tbStatus.Location = New System.Drawing.Point(500, 31)
        Me.tbStatus.Multiline = True
        Me.tbStatus.Name = "tbStatus"
        Me.tbStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbStatus.Size = New System.Drawing.Size(476, 535)
        Me.tbStatus.TabIndex = 8
        '
        'tbExePfad
        '
        Me.tbExePfad.Location = New System.Drawing.Point(17, 28)
        Me.tbExePfad.Name = "tbExePfad"
        Me.tbExePfad.Size = New System.Drawing.Size(386, 20)
        Me.tbExePfad.TabIndex = 9
        '
        'tbStandardpfad
        '
        Me.tbStandardpfad.Location = New System.Drawing.Point(150, 22)
        Me.tbStandardpfad.Name = "tbStandardpfad"
        Me.tbStandardpfad.Size = New System.Drawing.Size(252, 20)
        Me.tbStandardpfad.TabIndex = 10
        Me.tbStandardpfad.Text = "C:\Holzernte82"
        '
        'butStandardPfad
        '
        Me.butStandardPfad.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.butStandardPfad.Location = New System.Drawing.Point(413, 15)
        Me.butStandardPfad.Name = "butStandardPfad"
        Me.butStandardPfad.Size = New System.Drawing.Size(33, 30)
        Me.butStandardPfad.TabIndex = 12
        Me.butStandardPfad.Text = "..."
        Me.butStandardPfad.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialogSTD
        '
        Me.FolderBrowserDialogSTD.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.FolderBrowserDialogSTD.SelectedPath = "C:\Holzernte"
        Me.FolderBrowserDialogSTD.Tag = "Standardpfad Holzernte"
        '
        'cbxBackupEXE
        '
        Me.cbxBackupEXE.AutoSize = True
        Me.cbxBackupEXE.Location = New System.Drawing.Point(262, 54)
        Me.cbxBackupEXE.Name = "cbxBackupEXE"
        Me.cbxBackupEXE.Size = New System.Drawing.Size(147, 17)
        Me.cbxBackupEXE.TabIndex = 14
        Me.cbxBackupEXE.Text = "Sicherungskopie erstellen"
        Me.cbxBackupEXE.UseVisualStyleBackColor = True
        '
        'grpDatenbank
        '
        Me.grpDatenbank.Controls.Add(Me.tbPfadNameHiebDB)
        Me.grpDatenbank.Controls.Add(Me.cbxBackupDB)
        Me.grpDatenbank.Controls.Add(Me.butOpenFile)
        Me.grpDatenbank.Location = New System.Drawing.Point(25, 214)
        Me.grpDatenbank.Name = "grpDatenbank"
        Me.grpDatenbank.Size = New System.Drawing.Size(452, 81)
        Me.grpDatenbank.TabIndex = 16
        Me.grpDatenbank.TabStop = False
        Me.grpDatenbank.Text = "Datenbank die zu aktualieren ist"
        '
        'grpProgramm
        '
        Me.grpProgramm.Controls.Add(Me.cbxBackupEXE)
        Me.grpProgramm.Controls.Add(Me.tbExePfad)
        Me.grpProgramm.Location = New System.Drawing.Point(25, 311)
        Me.grpProgramm.Name = "grpProgramm"
        Me.grpProgramm.Size = New System.Drawing.Size(452, 82)
        Me.grpProgramm.TabIndex = 17
        Me.grpProgramm.TabStop = False
        Me.grpProgramm.Text = "Programm"
        '
        'grpHEPfad
        '
        Me.grpHEPfad.Controls.Add(Me.tbStandardpfad)
        Me.grpHEPfad.Controls.Add(Me.butStandardPfad)
        Me.grpHEPfad.Location = New System.Drawing.Point(25, 133)
        Me.grpHEPfad.Name = "grpHEPfad"
        Me.grpHEPfad.Size = New System.Drawing.Size(452, 54)
        Me.grpHEPfad.TabIndex = 18
        Me.grpHEPfad.TabStop = False
        Me.grpHEPfad.Text = "Holzernte-Verzeichnis Vorversion"
        '
        'grpUmfang
        '
        Me.grpUmfang.Controls.Add(Me.cbxUmfangProg)
        Me.grpUmfang.Controls.Add(Me.cbxUmfangDB)
        Me.grpUmfang.Location = New System.Drawing.Point(25, 31)
        Me.grpUmfang.Name = "grpUmfang"
        Me.grpUmfang.Size = New System.Drawing.Size(452, 69)
        Me.grpUmfang.TabIndex = 19
        Me.grpUmfang.TabStop = False
        Me.grpUmfang.Text = "Umfang"
        '
        'cbxUmfangProg
        '
        Me.cbxUmfangProg.AutoSize = True
        Me.cbxUmfangProg.Location = New System.Drawing.Point(261, 32)
        Me.cbxUmfangProg.Name = "cbxUmfangProg"
        Me.cbxUmfangProg.Size = New System.Drawing.Size(169, 17)
        Me.cbxUmfangProg.TabIndex = 1
        Me.cbxUmfangProg.Text = "Programmversion aktualisieren"
        Me.cbxUmfangProg.UseVisualStyleBackColor = True
        '
        'cbxUmfangDB
        '
        Me.cbxUmfangDB.AutoSize = True
        Me.cbxUmfangDB.Checked = True
        Me.cbxUmfangDB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxUmfangDB.Location = New System.Drawing.Point(84, 32)
        Me.cbxUmfangDB.Name = "cbxUmfangDB"
        Me.cbxUmfangDB.Size = New System.Drawing.Size(141, 17)
        Me.cbxUmfangDB.TabIndex = 0
        Me.cbxUmfangDB.Text = "Datenbank aktualisieren"
        Me.cbxUmfangDB.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(109, 523)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 45)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "testMe"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 587)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grpUmfang)
        Me.Controls.Add(Me.grpHEPfad)
        Me.Controls.Add(Me.grpProgramm)
        Me.Controls.Add(Me.grpDatenbank)
        Me.Controls.Add(Me.tbStatus)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butStart)
        Me.Name = "Form1"
        Me.Text = "Aktualisierung Datenbank Holzernte"
        Me.grpDatenbank.ResumeLayout(False)
        Me.grpDatenbank.PerformLayout()
        Me.grpProgramm.ResumeLayout(False)
        Me.grpProgramm.PerformLayout()
        Me.grpHEPfad.ResumeLayout(False)
        Me.grpHEPfad.PerformLayout()
        Me.grpUmfang.ResumeLayout(False)
        Me.grpUmfang.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialogDB As OpenFileDialog
    Friend WithEvents tbPfadNameHiebDB As TextBox
    Friend WithEvents butOpenFile As Button
    Friend WithEvents butStart As Button
    Friend WithEvents cbxBackupDB As CheckBox
    Friend WithEvents butCancel As Button
    Friend WithEvents tbStatus As TextBox
    Friend WithEvents tbExePfad As TextBox
    Friend WithEvents tbStandardpfad As TextBox
    Friend WithEvents butStandardPfad As Button
    Friend WithEvents FolderBrowserDialogSTD As FolderBrowserDialog
    Friend WithEvents cbxBackupEXE As CheckBox
    Friend WithEvents grpDatenbank As GroupBox
    Friend WithEvents grpProgramm As GroupBox
    Friend WithEvents grpHEPfad As GroupBox
    Friend WithEvents grpUmfang As GroupBox
    Friend WithEvents cbxUmfangProg As CheckBox
    Friend WithEvents cbxUmfangDB As CheckBox
    Friend WithEvents Button1 As Button
End Class
