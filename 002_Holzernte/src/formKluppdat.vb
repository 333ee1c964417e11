''' <summary>
''' Lets the user pick a Kluppe configuration from the database, check its program and data paths,
''' and run its external program to produce a data file. Load fills the dataset from IniM0Kluppe, or
''' from DefM0Kluppen if that is empty, binds the labels and checks the first row; AfterCloseUp
''' repeats the checks for each new selection. btnKluppexe_Click runs the program and then offers a
''' timestamped name for the resulting file. btnOK renames the file, and btnImport then hands it to
''' formKluppTrans through values not declared here. The tab control and the file dialog open
''' formKluppTrans for files that already exist.
''' </summary>
Public Class formKluppdat
    ''' <summary>
    ''' Holds the table IniM0Klupp and, only when that table is empty, also DefM1Klupp; the combo is
    ''' bound to one of these two tables.
    ''' </summary>
    Dim dsKlupp As New DataSet
    Dim daKlupp As OleDb.OleDbDataAdapter
    Dim daM1Klupp As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Timestamp part of the proposed target name; it is recomputed after each successful run of
    ''' the Kluppe program.
    ''' </summary>
    Dim strFileDat As String

    Private Sub formKluppdat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Height = 664
            Me.Width = 968
            Me.WindowState = FormWindowState.Maximized

            ' Stays disabled until every path and file check for the first row has passed, so any
            ' early Exit Sub leaves the transfer blocked.
            btnKluppexe.Enabled = False
            btnImport.Hide()   'Button zur Datenübertragung
            strKluppDatei = ""
            dtakt = Now
            ' Initial value; it is taken again for each transfer when the target name is proposed.
            strFileDat = Format(dtakt, "yyyMMdd_HHmmss")
            grpImport.Hide()
            ' Only a "single" installation loads Kluppe settings and allows the transfer;
            ' otherwise the form offers only opening files on the second tab.
            If clsDB.strInstart = "single" Then
                If clsDB.DBConnection1.State = ConnectionState.Closed Then
                    clsDB.DBConnection1.Open()
                End If

                'Hole die eingegebenen Klupp-Initialisierungs-Attribute aus der Tabelle IniM0Kluppe
                strsql = "SELECT Kluppenname AS Kluppe, KluppProgVerz AS ProgrammVerzeichnis, EXEName AS Programmname, " & _
                        "ININame, DateiVerz AS DateiVerzeichnis, KluppDatei AS Dateiname, KluppPort, Baudrate, Hersteller, " & _
                        "INIWrite, KluppeNr  " & _
                        "FROM IniM0Kluppe ORDER BY Hersteller, Kluppenname"
                daKlupp = New OleDb.OleDbDataAdapter(strsql, clsDB.DBConnection1)
                daKlupp.Fill(dsKlupp, "IniM0Klupp")
                ucbKluppen.DataSource = dsKlupp.Tables("IniM0Klupp")

                'prüft, ob "IniM0Klupp"-Einsätze vorhanden sind !
                If ucbKluppen.Rows.Count = 0 Then
                    strmessage = "Es wurden bisher keine Kluppen-Initialisierungs-Parameter eingegeben!" + vbCrLf + vbCrLf + "               Die Default-Einstellungen werden verwendet !"
                    msgbres = MsgBox(strmessage, MsgBoxStyle.OkCancel, "Achtung")
                    If msgbres = MsgBoxResult.Cancel Then
                        btnKluppexe.Enabled = False
                        Exit Sub
                    End If

                    'Hole die Default-Klupp-Initialisierungs-Attribute aus der Tabelle DefM0Kluppen
                    strsql = "SELECT Kluppenname AS Kluppe, Hersteller, KluppProgVerz AS ProgrammVerzeichnis, " & _
                                "EXEName AS Programmname, ININame, DateiVerz AS DateiVerzeichnis, " & _
                                "KluppDatei AS Dateiname, KluppPort, Baudrate, INIWrite, KluppeNr FROM DefM0Kluppen ORDER BY KluppeNr "
                    daM1Klupp = New OleDb.OleDbDataAdapter(strsql, clsDB.DBConnection1)
                    daM1Klupp.Fill(dsKlupp, "DefM1Klupp")
                    ' The combo is rebound to the default table, so every later binding and check
                    ' uses DefM1Klupp instead of IniM0Klupp.
                    ucbKluppen.DataSource = dsKlupp.Tables("DefM1Klupp")

                End If

                'prüft, dass mindestens eine Kluppe vorhanden ist !
                If ucbKluppen.Rows.Count > 0 Then
                    ucbKluppen.ActiveRow = ucbKluppen.Rows(0)
                    ' The checks run in this order: program directory, program file, INI file,
                    ' data directory. The first failure shows its message and stops Load before
                    ' the labels are bound.
                    If Not proofpath("ProgrammVerzeichnis") Then Exit Sub
                    If Not prooffile("ProgrammVerzeichnis", "Programmname", True) Then Exit Sub
                    If Not prooffile("ProgrammVerzeichnis", "ININame", True) Then Exit Sub
                    If Not proofpath("DateiVerzeichnis") Then Exit Sub

                    ' The labels are bound to the same table as the combo; later handlers read
                    ' lblDatei and lblDatVerz as the selected row's file name and data directory.
                    lblProgVerz.DataBindings.Add("Text", ucbKluppen.DataSource, "ProgrammVerzeichnis")
                    lblProgName.DataBindings.Add("Text", ucbKluppen.DataSource, "Programmname")
                    lblIniName.DataBindings.Add("Text", ucbKluppen.DataSource, "ININame")
                    lblDatVerz.DataBindings.Add("Text", ucbKluppen.DataSource, "DateiVerzeichnis")
                    ' The import path is the directory that the program's output file is expected
                    ' in, and that later handlers check, rename and delete in.
                    clsDB.strKLUPPImportPath = lblDatVerz.Text
                    lblDatei.DataBindings.Add("Text", ucbKluppen.DataSource, "Dateiname")
                    lblPort.DataBindings.Add("Text", ucbKluppen.DataSource, "KluppPort")

                    lblImport.Text = "Die Datei " + lblDatei.Text.ToString + " aus dem Verzeichnis " + vbCrLf + _
                                     lblDatVerz.Text.ToString + vbCrLf + " wird umbenannt in : "
                    btnKluppexe.Enabled = True
                Else
                    MsgBox("Es sind keine Kluppen-Informationen hinterlegt! Bitte informieren Sie den Administrator!")
                    btnKluppexe.Enabled = False
                    Exit Sub
                End If

            Else
                ' Selecting index 1 here also raises SelectedIndexChanged, which outside "single"
                ' mode only resets blnkeinSatz.
                tbpgKluppuber.Enabled = False
                tbctrlKlupp.SelectedTab = tbctrlKlupp.TabPages(1)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and tells the user when the directory named in the given cell of the active
    ''' row does not exist.
    ''' </summary>
    Private Function proofpath(ByVal strcellname As String) As Boolean
        proofpath = True
        If Not System.IO.Directory.Exists(ucbKluppen.ActiveRow.Cells(strcellname).Text) Then
            proofpath = False
            strmessage = "Das angegebene  " + strcellname + " existiert nicht!" + vbCrLf + vbCrLf + _
                        " Installieren Sie die Kluppen-Software im angegebenen Verzeichnis ! "
            msgbres = MsgBox(strmessage, MsgBoxStyle.Information, "Achtung")
        End If
    End Function

    ''' <summary>
    ''' Returns True when the file named by cell 2 exists in the directory named by cell 1. If
    ''' blnmess is False, a missing file gives no message; callers use this to check quietly for a
    ''' leftover data file.
    ''' </summary>
    Private Function prooffile(ByVal strcellname1 As String, ByVal strcellname2 As String, ByVal blnmess As Boolean) As Boolean
        prooffile = True
        Dim strdelim As String = String.Empty

        ' A backslash is added only when needed: "C:\Prog" with "run.exe" gives "C:\Prog\run.exe",
        ' and "C:\Prog\" is used as it is.
        If Not ucbKluppen.ActiveRow.Cells(strcellname1).Text.EndsWith("\") Then strdelim = "\"

        If Not System.IO.File.Exists(ucbKluppen.ActiveRow.Cells(strcellname1).Text + strdelim + ucbKluppen.ActiveRow.Cells(strcellname2).Text) Then
            prooffile = False
            If blnmess Then
                strmessage = "Der " + strcellname2 + " ' " + ucbKluppen.ActiveRow.Cells(strcellname2).Text + " ' existiert nicht im Programm Verzeichnis!" + vbCrLf + vbCrLf + _
                             "              - installieren Sie die Kluppen-Software im angegebenen Verzeichnis ! " + vbCrLf + _
                             "              - oder geben sie bei der Initialisierung den gültigen Dateinamen ein!"
                msgbres = MsgBox(strmessage, MsgBoxStyle.OkCancel, "Achtung !")
            End If
        End If
    End Function

    Private Sub btnZurtbctrlKlupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZurtbctrlKlupp.Click
        ' Re-enables the main form's menu entry for this dialog before closing.
        My.Forms.form1HE.ÜbertragenVGeklupptenDateienToolStripMenuItem.Enabled = True
        Me.Close()
    End Sub

    Private Sub ucbKluppen_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbKluppen.AfterCloseUp
        Dim error_ As Boolean = False
        ' Enabled first so that a selection which passes every check can be used; any failed check
        ' below disables it again.
        btnKluppexe.Enabled = True
        grpImport.Hide()
        Try
            ' Same check order as in Load; nesting stops at the first failure so only one message
            ' is shown.
            If Not proofpath("ProgrammVerzeichnis") Then
                error_ = True
            Else
                If Not prooffile("ProgrammVerzeichnis", "Programmname", True) Then
                    error_ = True
                Else
                    If Not prooffile("ProgrammVerzeichnis", "ININame", True) Then
                        error_ = True
                    Else
                        If Not proofpath("DateiVerzeichnis") Then error_ = True
                    End If
                End If
            End If

            If error_ Then
                btnKluppexe.Enabled = False
                Exit Sub
            End If

            clsDB.strKLUPPImportPath = ucbKluppen.ActiveRow.Cells("DateiVerzeichnis").Text
            ' An existing data file means an earlier output was never renamed; answering No keeps
            ' the start button disabled so that file is not overwritten.
            If prooffile("DateiVerzeichnis", "Dateiname", False) Then
                strmessage = "Die zuvor eingelesene Kluppdatei " + lblDatei.Text.ToString + vbCrLf + _
                             " wurde noch nicht weiterverarbeitet." + vbCrLf + _
                             "   Soll sie überschrieben werden ? "
                msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung !")
                If msgbres = MsgBoxResult.No Then
                    btnKluppexe.Enabled = False
                End If
            End If
            lblImport.Text = "Die Datei " + lblDatei.Text.ToString + " aus dem Verzeichnis " + vbCrLf + _
                             lblDatVerz.Text.ToString + vbCrLf + " wird umbenannt in : "

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub btnKluppexe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKluppexe.Click
        btnImport.Hide()    'Button zur Datenübertragung
        grpImport.Enabled = False

        ' Saved because ChDir switches the process working directory to the program directory; the
        ' Finally block restores it.
        Dim strCurrentlDir As String = CurDir().ToString
        Try
            ChDir(ucbKluppen.ActiveRow.Cells("ProgrammVerzeichnis").Text.ToString)
            Dim strdelim As String = String.Empty
            If Not ucbKluppen.ActiveRow.Cells("ProgrammVerzeichnis").Text.ToString.EndsWith("\") Then strdelim = "\"

            Dim strProgramm As String = ucbKluppen.ActiveRow.Cells("ProgrammVerzeichnis").Text.ToString + strdelim + ucbKluppen.ActiveRow.Cells("Programmname").Text.ToString
            ' Called before the program is launched, with the import path and the expected file
            ' name from lblDatei.
            clsGlobal.ErzeugeTextdatei(clsDB.strKLUPPImportPath, lblDatei.Text.ToString, "leer")
            ' Waits for the program to exit, but for at most 100000 ms (100 seconds); after that,
            ' execution continues to the file check even if the program is still running.
            Shell(strProgramm, AppWinStyle.NormalFocus, True, 100000)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Everything below also runs after an exception, so the output file is checked and
            ' cleaned up in every case.
            ChDir(strCurrentlDir) ' Setzen des Path auf Default

            Dim strdelim As String = String.Empty
            If Not clsDB.strKLUPPImportPath.EndsWith("\") Then strdelim = "\"

            If System.IO.File.Exists(clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString) Then
                ' Only a non-empty file counts as a result. It gets a name of the form
                ' yyyMMdd_HHmmss plus strKluppFileTyp, and the rename group is enabled.
                If FileLen(clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString) > 0 Then
                    strFileDat = Format(Now, "yyyMMdd_HHmmss")
                    txtfilename.Text = strFileDat + clsDB.strKluppFileTyp
                    grpImport.Show()
                    grpImport.Enabled = True
                    btnKluppexe.Enabled = False
                    btnOK.Focus()
                End If
            Else
                MsgBox("Datei " + clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString + " existiert nicht")
            End If

            ' grpImport was disabled at the start of this handler and is enabled only for a
            ' non-empty file, so a missing or empty result lands here and is deleted.
            If grpImport.Enabled = False Then
                strmessage = "        Es wurden keine Daten übertragen !" + vbCrLf + " Bitte starten sie den Transfer erneut oder brechen Sie den Vorgang ab!"
                msgbres = MsgBox(strmessage, MsgBoxStyle.Information, "Achtung !")
                grpImport.Enabled = False
                System.IO.File.Delete(clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString)
            End If
            MsgBox("Datenübertragung ENDE")
        End Try

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strdelim As String = String.Empty
        If Not clsDB.strKLUPPImportPath.ToString.EndsWith("\") Then strdelim = "\"

        ' Renames within the same import directory, and only when the file has content; an empty
        ' file is left as it is.
        If FileLen(clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString) > 0 Then
            System.IO.File.Move(clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString, clsDB.strKLUPPImportPath + strdelim + txtfilename.Text.ToString)
        End If

        grpImport.Enabled = False
        ' Allows another run and shows the button that passes the renamed file on.
        btnKluppexe.Enabled = True
        btnImport.Show()   'Button zur Datenübertragung
        btnImport.Enabled = True

    End Sub

    Private Sub btncanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncanc.Click
        Dim strdelim As String = String.Empty
        If Not clsDB.strKLUPPImportPath.ToString.EndsWith("\") Then strdelim = "\"

        ' Only an empty file is deleted; a non-empty one is kept, so the next selection or focus
        ' on the start button asks about overwriting it.
        If FileLen(clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString) = 0 Then
            System.IO.File.Delete(clsDB.strKLUPPImportPath + strdelim + lblDatei.Text.ToString)
        End If

        grpImport.Enabled = False
        btnKluppexe.Enabled = True

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        strKluppDatei = txtfilename.Text.ToString
        ' Set before formKluppTrans opens; it is built from the import path and the name typed in
        ' txtfilename.
        stropensavefile = clsDB.strKLUPPImportPath & strKluppDatei   'die geklupte Datei
        grpImport.Enabled = False
        ' Disabled so the same renamed file is not handed over twice; btnOK enables it again after
        ' the next rename.
        btnImport.Enabled = False

        Dim xyz As New formKluppTrans
        xyz.ShowDialog()

    End Sub

    Private Sub tbctrlKlupp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbctrlKlupp.SelectedIndexChanged
        Try
            Select Case tbctrlKlupp.SelectedIndex
                Case 0
                    ' Leaving or re-entering tabs 0 and 1 clears blnkeinSatz, so the next visit to
                    ' tab 2 opens formKluppTrans.
                    blnkeinSatz = False
                Case 1
                    'nur für Einzel-Installation
                    If clsDB.strInstart = "single" Then
                        Call dirdialog2017()
                    End If
                    blnkeinSatz = False
                Case 2
                    ' blnOffeneKlupp is True only while formKluppTrans is shown from this tab, and
                    ' is reset when the dialog closes.
                    blnOffeneKlupp = True
                    If Not blnkeinSatz Then
                        Dim xyz As New formKluppTrans
                        xyz.ShowDialog()
                    End If
                    blnOffeneKlupp = False
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnKluppexe_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKluppexe.Enter
        ' Runs when focus reaches the start button. If a leftover file exists and the user agrees
        ' to overwrite it, the button is clicked in code, so the transfer starts without a
        ' separate click.
        If prooffile("DateiVerzeichnis", "Dateiname", False) Then
            strmessage = "Die zuvor eingelesene Kluppdatei " + lblDatei.Text.ToString + vbCrLf + _
                         " wurde noch nicht weiterverarbeitet." + vbCrLf + _
                         "   Soll sie überschrieben werden ? "
            msgbres = MsgBox(strmessage, MsgBoxStyle.YesNo, "Achtung !")
            If msgbres = MsgBoxResult.No Then
                btnKluppexe.Enabled = False
            Else
                btnKluppexe.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick an existing file and opens formKluppTrans for it. blnDatei is True only
    ''' while that dialog is open.
    ''' </summary>
    Private Sub dirdialog2017()
        Dim directory As Array
        Dim dirdialog As New OpenFileDialog

        dirdialog.InitialDirectory = clsDB.strKLUPPImportPath
        dirdialog.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so 2 preselects "All files (*.*)".
        dirdialog.FilterIndex = 2
        dirdialog.RestoreDirectory = True
        If dirdialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The last segment after splitting on backslashes is the bare file name, for
                ' example "D:\daten\a.txt" gives "a.txt".
                directory = dirdialog.FileName.Split("\"c)
                strKluppDatei = directory(directory.GetUpperBound(0))
                stropensavefile = dirdialog.FileName
                blnDatei = True

                Dim xyz As New formKluppTrans
                xyz.ShowDialog()
                blnDatei = False
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            End Try

        End If
    End Sub

    Private Sub btnDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatei.Click
        ' Same file selection as on the second tab, but available in any installation mode.
        Call dirdialog2017()
    End Sub
End Class
