' Lets the user pick a folder holding a Holzernte 7.1 HIEB.MDB database and carry its old harvest
' data into the netHieb database through clsImportAltdaten. Harvests go through two steps: the
' check button runs CheckImportM1Hieb and fills the list view and error box, and only then enables
' the import button and the force option. The import button then hands that option to
' ImportAltdatenHieb. Changing the folder resets the view, disables the import again and drops the
' kept importer. The Vorgabe import reuses the importer kept after a harvest import, or builds one
' for the current folder.
Imports Microsoft.VisualBasic
Imports System
Imports System.Globalization.CultureInfo
Imports System.Data.SqlClient 'Für SQL Server

Public Class frmImportAltdaten
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Importer from the last harvest import. It is Nothing after a check or a folder change, so
    ''' pbtImportVorgabe_Click never works on a folder other than the one shown.
    ''' </summary>
    Private oImport As clsImportAltdaten

    Private dsForm As DataSet

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie alle Initialisierungen nach dem InitializeComponent()-Aufruf hinzu
    End Sub

#End Region

    Private Sub pbtOpenQuelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtOpenQuelle.Click

        ' Only OK copies the path. The assignment raises txtOrdner_TextChanged, which resets the
        ' check view.
        If FolderBrowserDialogImportHE71.ShowDialog() = DialogResult.OK Then

            Me.txtOrdner.Text = FolderBrowserDialogImportHE71.SelectedPath

        End If

    End Sub

    Private Sub pbtEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtEnde.Click

        Me.Close()

    End Sub

    Private Sub frmImportAltdaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both connections go into shared globals. Every import and check handler tests cnnDbHieb
        ' before doing any work.
        clsGlobal.cnnDbHieb = clsDB.DBConnection1
        clsGlobal.cnnDbWork = clsDB.UserDBConnection1

        ' May set txtOrdner.Text, which runs txtOrdner_TextChanged during loading.
        Call InitSourceFolder()

        cbxMitNulleinlesen.Enabled = False
        cbxMitNulleinlesen.Checked = False

        ' The harvest import stays locked until a check has run for the current folder.
        pbtStartImportHieb.Enabled = False

    End Sub

    Private Sub txtOrdner_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrdner.TextChanged

        ' Any change of folder invalidates an earlier check, so the import button and the force
        ' option are disabled again here.
        Call InitPruefeHiebe()
        ' Drops a kept importer bound to the old folder, so the Vorgabe import cannot reuse it.
        oImport = Nothing

        ' Only the presence of HIEB.MDB is tested. A missing file sets a warning label but does
        ' not block the buttons.
        If Not My.Computer.FileSystem.FileExists(txtOrdner.Text & "\HIEB.MDB") Then

            Me.lblOrdnerVorhanden.Text = "Im angegeben Ordner befindet sich keine Holzernte 7.1 Hiebdatenbank !"

        Else

            Me.lblOrdnerVorhanden.Text = String.Empty

        End If

    End Sub

    Private Sub pbtStartImportHieb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtStartImportHieb.Click

        Dim intAuswahl As Int16

        Cursor.Current = Cursors.WaitCursor

        Try

            If clsGlobal.cnnDbHieb IsNot Nothing Then

                ' Each harvest import builds a fresh importer for the folder in txtOrdner. Unlike
                ' the check, it is kept in oImport afterwards.
                oImport = New clsImportAltdaten(clsGlobal.cnnDbHieb, txtOrdner.Text.ToString)

                ' If no option is checked, intAuswahl keeps the Int16 default of 0, the same as
                ' all harvests. Only option 2 sets a year filter.
                If Me.optAlleHiebe.Checked = True Then
                    intAuswahl = 0
                End If

                If Me.optModellhiebe.Checked = True Then
                    intAuswahl = 1
                End If

                If Me.optHiebeJahr.Checked = True Then
                    intAuswahl = 2
                    ' With no year selected, CInt of Nothing yields 0.
                    oImport.FilterFWJahr = CInt(Me.comboFWJahr.SelectedItem)
                End If

                ' Unlike InitPruefeHiebe, this leaves cbxMitNulleinlesen alone, so the force
                ' option chosen after the check is still read on the next line.
                Call InitImportHiebe()

                oImport.EinlesenErzwingen = Me.cbxMitNulleinlesen.Checked

                oImport.ImportAltdatenHieb(intAuswahl)

                If oImport IsNot Nothing Then

                    If oImport.ListeNotImportable IsNot Nothing Then

                        Dim SingleKey As clsImportAltdaten.clsKeyAltdaten

                        ' Groups(0) and Groups(1) rely on InitImportHiebe adding the "not
                        ' imported" group first and the "imported" group second.
                        For Each SingleKey In oImport.ListeNotImportable

                            Me.lvwNotImportedHieb.Items.Add(New ListViewItem(New String() {SingleKey.FWJ.ToString, SingleKey.FA.ToString, _
                                                SingleKey.FB.ToString, SingleKey.Hnr.ToString, SingleKey.Var.ToString, SingleKey.Bemerkung.ToString _
                                                                 }, Me.lvwNotImportedHieb.Groups(0)))

                        Next

                        For Each SingleKey In oImport.ListeImportable

                            Me.lvwNotImportedHieb.Items.Add(New ListViewItem(New String() {SingleKey.FWJ.ToString, SingleKey.FA.ToString, _
                                                SingleKey.FB.ToString, SingleKey.Hnr.ToString, SingleKey.Var.ToString, SingleKey.Bemerkung.ToString _
                                                                 }, Me.lvwNotImportedHieb.Groups(1)))

                        Next

                        ' Each error entry is written as its own line, after any text already
                        ' appended.
                        If oImport.GetHEErrorListen.GetFehlerliste.Count > 0 Then

                            For Each Fehlerliste In oImport.GetHEErrorListen.GetFehlerliste

                                Me.tbErrorListe.AppendText(Fehlerliste.ToString & vbNewLine)

                            Next

                        End If

                        ' The button stays enabled after an import, so the same selection can be
                        ' imported again without a new check.
                        Me.pbtStartImportHieb.Enabled = True

                    Else

                        MsgBox("Keine importierbare Datenbank gefunden .")

                    End If

                Else

                    MsgBox("Keine importierbare Datenbank gefunden .")

                End If
            Else
                MsgBox("Keine Datenbankverbindung zu netHieb")
            End If

        Catch ex As Exception

            ' The message goes to the visible error box and is also passed to
            ' clsGlobal.FehlerAusgabe.
            Me.tbErrorListe.AppendText("unbehandelter Fehler !" & ex.Message & vbNewLine)

            clsGlobal.FehlerAusgabe(ex, True)

        Finally

            ' Runs on success and on error, so the wait cursor is always reset.
            Cursor.Current = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Proposes HOMEDRIVE\ERNTE71 as the source folder. With HOMEDRIVE = "C:" this tests
    ''' "C:\ERNTE71" and then "C:\ERNTE71\HIEB.MDB".
    ''' </summary>
    Private Sub InitSourceFolder()

        Me.lblOrdnerVorhanden.Text = ""
        ' MyComputer as the root lets the dialog browse every drive.
        Me.FolderBrowserDialogImportHE71.RootFolder = System.Environment.SpecialFolder.MyComputer

        Dim strErnteHE71Ordner As String = String.Empty

        strErnteHE71Ordner = System.Environment.GetEnvironmentVariable("HOMEDRIVE") & "\ERNTE71"

        If Not My.Computer.FileSystem.DirectoryExists(strErnteHE71Ordner) Then
            Me.txtOrdner.Text = String.Empty
        Else
            ' When the text changes, this raises txtOrdner_TextChanged, which sets the label
            ' first. The lines below then set it again.
            Me.txtOrdner.Text = strErnteHE71Ordner

            If Not My.Computer.FileSystem.FileExists(strErnteHE71Ordner & "\HIEB.MDB") Then

                Me.lblOrdnerVorhanden.Text = "Im angegebenen Ordner befindet sich keine Holzernte 7.1 Hiebdatenbank !"


            Else

                Me.lblOrdnerVorhanden.Text = String.Empty

            End If

        End If

    End Sub

    Private Sub pbtImportVorgabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtImportVorgabe.Click

        ' The three check boxes are read once, before the wait cursor and the import start.
        Dim blnSortiment As Boolean = Me.cbxSortiment.Checked
        Dim blnHolzpreise As Boolean = Me.cbxHolzPreise.Checked
        Dim blnTeilarbeit As Boolean = Me.cbxTeilarbeit.Checked
        Dim oImportAltdaten As clsImportAltdaten = Nothing


        Cursor.Current = Cursors.WaitCursor

        Try

            If clsGlobal.cnnDbHieb IsNot Nothing Then

                ' The importer from the last harvest import is reused. After a check only or a change of
                ' the folder, oImport is Nothing, and a new importer is created for the folder in txtOrdner.
                If Me.oImport IsNot Nothing Then
                    oImportAltdaten = Me.oImport
                Else
                    oImportAltdaten = New clsImportAltdaten(clsGlobal.cnnDbHieb, txtOrdner.Text.ToString)
                End If

                ' The flags pick which parts ImportAltdatenVorgabe brings over.
                oImportAltdaten.ImportAltdatenVorgabe(blnSortiment, blnHolzpreise, blnTeilarbeit)

            Else
                ' The message names the running application version next to the database name.
                MsgBox("Keine Verbindung zu netHieb-Datenbank (Datenbank Holzernte Version " & _
                        My.Application.Info.Version.ToString & _
                        ")")
            End If

        Catch ex As Exception

            Me.tbErrorListe.AppendText("unbehandelter Fehler !" & ex.Message & vbNewLine)

            clsGlobal.FehlerAusgabe(ex, True)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Sub

    Private Sub pbtCheckImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbtCheckImport.Click

        Dim intAuswahl As Int16

        Cursor.Current = Cursors.WaitCursor

        Try

            If clsGlobal.cnnDbHieb IsNot Nothing Then

                ' The check always starts from a new importer for the folder in txtOrdner. The
                ' force flag is set to False, whatever the check box showed.
                oImport = New clsImportAltdaten(clsGlobal.cnnDbHieb, txtOrdner.Text.ToString)

                If Me.optAlleHiebe.Checked = True Then
                    intAuswahl = 0
                End If

                If Me.optModellhiebe.Checked = True Then
                    intAuswahl = 1
                End If

                If Me.optHiebeJahr.Checked = True Then
                    intAuswahl = 2
                    oImport.FilterFWJahr = CInt(Me.comboFWJahr.SelectedItem)
                End If

                ' Clears the errors and the list, disables the import, and unchecks and disables
                ' the force option before the new result arrives.
                Call InitPruefeHiebe()

                oImport.EinlesenErzwingen = False
                ' The same selection code as in the import handler, so check and import use the
                ' same intAuswahl for the same options.
                oImport.CheckImportM1Hieb(intAuswahl)

                If oImport IsNot Nothing Then

                    If oImport.ListeNotImportable IsNot Nothing Then

                        Dim SingleKey As clsImportAltdaten.clsKeyAltdaten

                        For Each SingleKey In oImport.ListeNotImportable

                            Me.lvwNotImportedHieb.Items.Add(New ListViewItem(New String() {SingleKey.FWJ.ToString, SingleKey.FA.ToString, _
                                                SingleKey.FB.ToString, SingleKey.Hnr.ToString, SingleKey.Var.ToString, SingleKey.Bemerkung.ToString _
                                                                 }, Me.lvwNotImportedHieb.Groups(0)))

                        Next

                        ' Groups(0) holds the unidentified harvests and Groups(1) the identified
                        ' ones, in the order that InitPruefeHiebe adds them.
                        For Each SingleKey In oImport.ListeImportable

                            Me.lvwNotImportedHieb.Items.Add(New ListViewItem(New String() {SingleKey.FWJ.ToString, SingleKey.FA.ToString, _
                                                SingleKey.FB.ToString, SingleKey.Hnr.ToString, SingleKey.Var.ToString, SingleKey.Bemerkung.ToString _
                                                                 }, Me.lvwNotImportedHieb.Groups(1)))

                        Next

                        If oImport.GetHEErrorListen.GetFehlerliste.Count > 0 Then

                            For Each Fehlerliste In oImport.GetHEErrorListen.GetFehlerliste

                                Me.tbErrorListe.AppendText(Fehlerliste.ToString & vbNewLine)

                            Next

                        End If

                        ' Only a completed check unlocks the force option and the harvest import.
                        Me.cbxMitNulleinlesen.Enabled = True
                        Me.pbtStartImportHieb.Enabled = True

                    Else

                        MsgBox("Keine importierbare Datenbank gefunden .")

                    End If
                    ' The checker is not kept. The import button creates its own importer, and the
                    ' Vorgabe import creates a new one, as the earlier comment says.
                    oImport = Nothing
                Else

                    MsgBox("Keine importierbare Datenbank gefunden .")

                End If
            Else
                MsgBox("Keine Datenbankverbindung zu netHieb")
            End If

        Catch ex As Exception

            Me.tbErrorListe.AppendText("unbehandelter Fehler !" & ex.Message & vbNewLine)

            clsGlobal.FehlerAusgabe(ex, True)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Puts the form back to its state before a check. The groups are rebuilt labelled for check
    ''' results, and the import and force option are locked again. Also called on every folder
    ''' change.
    ''' </summary>
    Public Sub InitPruefeHiebe()

        Me.tbErrorListe.Clear()

        Me.pbtStartImportHieb.Enabled = False

        Me.cbxMitNulleinlesen.Checked = False
        Me.cbxMitNulleinlesen.Enabled = False

        Me.lvwNotImportedHieb.Items.Clear()
        Me.lvwNotImportedHieb.Items.Clear()
        ' Clearing the groups before adding the two new ones keeps exactly two groups, so the
        ' handlers' Groups(0) and Groups(1) indexes stay valid.
        Me.lvwNotImportedHieb.Groups.Clear()

        Dim ListViewGroup1 As ListViewGroup = New ListViewGroup("unidentifizierte Hiebe", HorizontalAlignment.Left)
        Dim ListViewGroup2 As ListViewGroup = New ListViewGroup("identifizierte Hiebe", HorizontalAlignment.Left)

        ListViewGroup1.Header = "unidentifizierte Hiebe"
        ListViewGroup1.Name = "GruppeNotOK"

        ListViewGroup2.Header = "identifizierte Hiebe"
        ListViewGroup2.Name = "GruppeOK"

        Me.lvwNotImportedHieb.Groups.AddRange(CType(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2}, System.Windows.Forms.ListViewGroup()))

    End Sub


    ''' <summary>
    ''' Same reset as InitPruefeHiebe, but the groups are labelled for import results. The import
    ''' button and force option keep their state, because the import reads them after this call.
    ''' </summary>
    Public Sub InitImportHiebe()

        Me.tbErrorListe.Clear()

        Me.lvwNotImportedHieb.Items.Clear()
        Me.lvwNotImportedHieb.Items.Clear()
        Me.lvwNotImportedHieb.Groups.Clear()

        Dim ListViewGroup1 As ListViewGroup = New ListViewGroup("nicht importierte Hiebe", HorizontalAlignment.Left)
        Dim ListViewGroup2 As ListViewGroup = New ListViewGroup("importierte Hiebe", HorizontalAlignment.Left)

        ListViewGroup1.Header = "nicht importierte Hiebe"
        ListViewGroup1.Name = "GruppeNotOK"

        ListViewGroup2.Header = "importierte Hiebe"
        ListViewGroup2.Name = "GruppeOK"

        ' The "not imported" group goes in first and becomes Groups(0). The import handler depends
        ' on this order.
        Me.lvwNotImportedHieb.Groups.AddRange(CType(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2}, System.Windows.Forms.ListViewGroup()))

    End Sub

End Class
