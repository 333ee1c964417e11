' Imports a text file of tree measurements into staging tables and lets the user attach the
' resulting records to a harvest in a grid. On load the form either parses a new file, replacing
' the staged rows, or shows records still open from earlier imports. The import runs in a fixed
' order: clear the staging tables, parse the file into ResKluppeBHD and ResKluppeHoehe, then group
' those rows into M2KluppDatei records via writeBestand. Every step shares DBConnection1, the
' dataset dsKluppTrans and form-level fields such as strKluppNr and intKoll. Grid events narrow
' the dropdown lists by year, forest office and forest unit, and they clear dependent cells when
' the office is emptied.
Imports System.IO
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Partial Public Class formKluppTrans
    Inherits System.Windows.Forms.Form


    Private Sub formKluppTrans_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Height = 537
            Width = 940

            CenterToParent()
            ' The year is copied from the setting here; ugrKlupp_InitializeLayout later shows it
            ' as the placeholder text for empty year cells.
            strjahr = strINIjahr
            blnuddHieb = False
            blnsave = False
            intselKoll = 0
            btnSaveTrans.Enabled = True
            btnBaum.Enabled = False
            ' Only a closed connection is opened, so loading the form again reuses a connection
            ' that is still open.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            ' Die Daten aus der SPX-Datei //_BHD nach ResKluppeBHD einlesen
            strsql = " SELECT KluppNr, Bestand, Aufnahme, BAIDT, BHD_mm, Qualitaet " & _
                    " FROM ResKluppeBHD " & _
                    "ORDER BY KluppNr, Bestand "
            ' Each command builder creates the insert, update and delete commands that the later
            ' Update calls on its adapter need; it bases them on that adapter's select.
            daKluppBHD = New OleDbDataAdapter(strsql, DBConnection1)
            dacbKluppBHD = New OleDbCommandBuilder(daKluppBHD)
            daKluppBHD.Fill(dsKluppTrans, "ResKluppeBHD")

            ' Die Daten aus der SPX-Datei //_H/M/F nach ResKluppeHoehen einlesen
            strsql = " SELECT KluppNr, Bestand, Hoehenart, BAIDT, BHD_mm, Hoehe_mT, Formart " & _
                    " FROM ResKluppeHoehe " & _
                    "ORDER BY KluppNr, Bestand "
            daKluppHoehe = New OleDbDataAdapter(strsql, DBConnection1)
            dacbKluppHoehe = New OleDbCommandBuilder(daKluppHoehe)
            daKluppHoehe.Fill(dsKluppTrans, "ResKluppeHoehe")

            ' Die Daten aus der SPX-Datei //KLUPPNR.SPX nach M2Kluppdatei einlesen
            strsql = " SELECT IDHieb, IDDatum, Dateiname, Kennung, KluppNr, ZBaum, IDKollektiv " & _
                    " FROM M2KluppDatei " & _
                    "WHERE Dateiname = '' " & _
                    "ORDER BY Dateiname DESC "
            ' This fill gives writeBestand a table with the M2KluppDatei columns to add rows to;
            ' daM2KluppDatei later writes those rows back.
            daM2KluppDatei = New OleDbDataAdapter(strsql, DBConnection1)
            dacbM2KluppDatei = New OleDbCommandBuilder(daM2KluppDatei)
            daM2KluppDatei.Fill(dsKluppTrans, "M2KluppDatei")

            ' SQL-Abfrage für Kluppdatei

            'Standard-Kollektiv auslesen
            strsql = "SELECT IDKollektiv FROM Def1BaKollektiv WHERE Standard = " & intTrue
            ' The default collection read here becomes the IDKollektiv of every record that
            ' writeBestand creates.
            intKoll = readstandard(strsql)
            ' In import mode a new file is parsed; otherwise only records already staged without a
            ' harvest are shown.
            If blnOffeneKlupp = False Then
                txtfilename.Text = strKluppDatei
                lstKlupp.Show()
                ' Nur von diesem Klupp den Bestand löschen
                ' Löschen des Kluppbestandes(alt)
                delKluppeRest()
                ' Both staging tables are emptied before parsing, so they hold only this file's
                ' rows when writeBestand groups them.
                delKluppe()
                ' The file path comes either from the file dialog or from the import folder plus
                ' the file name in the text box.
                If blnDatei = True Then
                    If readklupp(stropensavefile) = False Then GoTo Doitagain
                Else
                    If readklupp(strKLUPPImportPath & txtfilename.Text.ToString) = False Then GoTo Doitagain

                End If

                proofanzHoehe()
                ' Überprüfung, ob Datei vorher schon mal eingelesen wurde
                If seekDatei(txtfilename.Text.ToString) = True Then
                    ' Both this jump and a failed parse skip to Doitagain, so the grid, the
                    ' dropdowns and the default values below are not set up for that load.
                    GoTo Doitagain
                End If
                ' Schreiben des neuen Bestandes
                writeBestand(txtfilename.Text.ToString)
                ' Schreiben des neuen Bestandes für den Höhenbogen
                writeBestandHoehe(txtfilename.Text.ToString)


                txtKluppNr.Text = strKluppNr
                ' The RIGHT JOIN keeps every M2Kluppdatei row, even one that has no harvest yet.
                ' The IS NULL filter then limits the result to records from this file that are
                ' still unassigned.
                strsql = "SELECT M2Kluppdatei.Dateiname, M2Kluppdatei.KLuppNr, M2Kluppdatei.Kennung, " & _
                            " M2Kluppdatei.ZBaum,M2Kluppdatei.IDKollektiv, M1HiebID.Jahr, " & _
                            "M1HiebID.IDHerkunft, M1HiebID.IDFBNummer, M1HiebID.Hieb, M1HiebID.Variante, " & _
                            "M1HiebID.VarInfo, M1HiebID.IDHieb AS IDHieb1, M2Kluppdatei.IDDatum As IDDatum, " & _
                            "M2Kluppdatei.IDHieb As IDHieb2 " & _
                            "FROM M1HiebID RIGHT JOIN M2Kluppdatei ON M1HiebID.IDHieb=M2Kluppdatei.IDHieb " & _
                            "WHERE (((M2Kluppdatei.Dateiname)= ?) AND ((M2Kluppdatei.IDHieb) IS NULL))"
            Else
                lstKlupp.Hide()
                ' In open mode the same unassigned records are listed, but from all files, with no
                ' file-name filter.
                strsql = "SELECT M2Kluppdatei.Dateiname, M2Kluppdatei.KLuppNr, M2Kluppdatei.Kennung, " & _
                             " M2Kluppdatei.ZBaum, M2Kluppdatei.IDKollektiv, M1HiebID.Jahr, " & _
                             "M1HiebID.IDHerkunft, M1HiebID.IDFBNummer, M1HiebID.Hieb, M1HiebID.Variante, " & _
                             "M1HiebID.VarInfo, M1HiebID.IDHieb AS IDHieb1, M2Kluppdatei.IDDatum As IDDatum, " & _
                             "M2Kluppdatei.IDHieb As IDHieb2 " & _
                             "FROM M1HiebID RIGHT JOIN M2Kluppdatei ON M1HiebID.IDHieb=M2Kluppdatei.IDHieb WHERE M2Kluppdatei.IDHIEB IS NULL"
            End If

            ' The builder on daKluppTrans lets changes made in the grid be written back through
            ' this joined select.
            daKluppTrans = New OleDbDataAdapter(strsql, DBConnection1)
            dacbKlupptrans = New OleDbCommandBuilder(daKluppTrans)
            If blnOffeneKlupp = False Then
                ' OleDb binds parameters by position, so this value fills the single ? in the
                ' query. If() supplies an empty string when strKluppDatei is Nothing.
                daKluppTrans.SelectCommand.Parameters.AddWithValue("@Dateiname", If(strKluppDatei, String.Empty))
            End If
            daKluppTrans.Fill(dsKluppTrans, "Transfer")
            ugrKlupp.DataSource = dsKluppTrans.Tables("Transfer")

            ' In open mode the text boxes show the number and file name of the first open record.
            If blnOffeneKlupp = True Then
                If dsKluppTrans.Tables("Transfer").Rows.Count > 0 Then
                    txtKluppNr.Text = dsKluppTrans.Tables("Transfer").Rows(0).Item("KLuppNr")
                    txtfilename.Text = dsKluppTrans.Tables("Transfer").Rows(0).Item("Dateiname")
                    blnkeinSatz = False
                Else
                    MsgBox("Es gibt keine offenen Übernahme-Daten!")
                    txtKluppNr.Text = ""
                    txtfilename.Text = ""
                    blnkeinSatz = True
                    ' With nothing open, the form closes at once and the rest of the setup is
                    ' skipped.
                    Me.Close()
                    Exit Sub
                End If
            End If
            '... UltraDropDown mit den Forstämtern füllen
            newdropdown()
            'Select-Abfrage für UltraDropDown Hieb
            strsql = "SELECT M1HiebID.IDHieb, M1HiebID.Jahr, M1HiebID.Hieb, M1HiebID.IDHerkunft, " & _
                                 "Def1Forstamt.ForstamtName, M1HiebID.IDFBNummer, " & _
                                  "Def1ForstBetrieb.FB_Name, M1HiebID.Variante, M1HiebID.VarInfo " & _
                                  "FROM (Def1Forstamt INNER JOIN Def1ForstBetrieb " & _
                                  "ON Def1Forstamt.IDHerkunft = Def1ForstBetrieb.IDHerkunft) " & _
                                  "INNER JOIN M1HiebID ON (Def1Forstamt.IDHerkunft = M1HiebID.IDHerkunft) " & _
                                  "AND (Def1ForstBetrieb.IDFBNummer = M1HiebID.IDFBNummer) " & _
                                  "AND (Def1ForstBetrieb.IDHerkunft = M1HiebID.IDHerkunft) " & _
                                  "WHERE(((M1HiebID.IDKalkulationsart) = 1)) " & _
                                  "ORDER BY M1HiebID.Jahr, M1HiebID.Hieb, M1HiebID.IDHerkunft, M1HiebID.IDFBNummer, M1HiebID.Variante"
            ' Only harvests with IDKalkulationsart 1 are listed, joined to the names of their
            ' forest office and forest unit.
            daHieb = New OleDbDataAdapter(strsql, DBConnection1)
            daHieb.Fill(dsKluppTrans, "M1HiebSel")
            uddHieb.DataSource = dsKluppTrans.Tables("M1HiebSel")
            ' Display and value are both the Hieb column, so choosing an entry puts the Hieb
            ' value, not IDHieb, into the grid cell.
            uddHieb.DisplayMember = "Hieb"
            uddHieb.ValueMember = "Hieb"
            'Select-Abfrage für UltraDropDown Kollektiv
            strsql = "SELECT IDKollektiv, " & strSprache & " AS Kollektiv, Standard, ZBaumKoll " & _
                 " FROM Def1BaKollektiv " & _
                 strStandardSort & ", IDKollektiv"
            ' strSprache chooses which name column is shown as Kollektiv. strStandardSort must end
            ' in an ORDER BY list, because ", IDKollektiv" is appended after it.
            daKoll = New OleDbDataAdapter(strsql, DBConnection1)
            daKoll.Fill(dsKluppTrans, "Def1BAKoll")
            uddKollektiv.DataSource = dsKluppTrans.Tables("Def1BAKoll")
            uddKollektiv.DisplayMember = "Kollektiv"
            uddKollektiv.ValueMember = "IDKollektiv"

            ' These fixed values and the defaults read below fill form-level fields for later
            ' processing on this form.
            intKalk = 1
            intDring = 0
            'Standard-Nutzart auslesen
            strsql = "SELECT IDNutz FROM DefM1Nutzart WHERE Standard = " & intTrue
            intNutz = readstandard(strsql)
            'Standard-Erhebungsart auslesen
            strsql = "SELECT IDErhArt FROM DefM2ErhebungsArt WHERE Standard = " & intTrue
            intErh = readstandard(strsql)
            'Standard-Stichprobenform auslesen
            strsql = "SELECT IDStichprobeForm FROM DefM2StichprobeForm WHERE Standard = " & intTrue
            intStich = readstandard(strsql)
            intOpt = 0
            'Standard-Sortierung auslesen
            strsql = "SELECT IDSort FROM DefM4Sortierung WHERE Standard = " & intTrue
            intSort = readstandard(strsql)
            intStatus = 1
            intSchaetzart = 0
            intVertBreit = 0
            intBHDRund = 2
            intmessh = 1.3
            'Standard-Höhenart auslesen
            strsql = "SELECT IDHoeArt FROM DefM2HoehenArt WHERE Standard = " & intTrue
            intHoehArt = readstandard(strsql)
            ' Standard-Höhenstufe
            strsql = "SELECT IDHoeEST FROM DefM2ESTHoehenstufe WHERE Standard = " & intTrue
            intHStufe = readstandard(strsql)

            intHStufetemp = 0
            'Standard-Einheit Seitenlängen auslesen
            strsql = "SELECT IDEHSL FROM DefM2EinheitSL WHERE Standard = " & intTrue
            intEHSL = readstandard(strsql)
            intEHAushieb = 0
            'Standard-Güteklasse auslesen
            strsql = "SELECT IDGLang FROM DefM3Guetelaenge WHERE Standard = " & intTrue
            intGTLang = readstandard(strsql)

' Both GoTo jumps land here, skipping all setup from the point where they occur.
Doitagain:


        Catch ex As Exception
            ' Any failure during loading only shows its message; the form stays open, partly set
            ' up.
            MsgBox(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' The dropdown filters are set when a cell becomes active, so each list offers only entries
    ''' that match the values already in that row.
    ''' </summary>
    Private Sub ugrKlupp_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrKlupp.AfterCellActivate

        Try
            Select Case ugrKlupp.ActiveCell.Column.Key.ToString
                Case "Jahr"

                    'Fall Forstamt: Setzt das vorgegebene Forstamt.
                Case "IDHerkunft"

                    ' Activating the forest office cell always overwrites it with the preset
                    ' office, whatever value it held before.
                    With ugrKlupp.ActiveRow.Cells("IDHerkunft")
                        .Value = intpbIDFHerkunft

                    End With

                    'Fall Forstbetrieb: Filtert die Flurstücke nach dem Forstamt.
                Case "IDFBNummer"

                    ' A forest unit needs an office first; without one the user is warned and the
                    ' grid returns to edit mode.
                    If ugrKlupp.ActiveRow.Cells("IDHerkunft").Value Is DBNull.Value Then
                        MsgBox("Bitte wählen Sie zuerst ein Forstamt aus!")
                        ugrKlupp.PerformAction(UltraGridAction.EnterEditMode)
                        Exit Select
                    Else
                        ' The old condition is cleared before the new one is added; otherwise the
                        ' filters would pile up and could hide every parcel.
                        uddFlurst.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
                        uddFlurst.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Add(FilterComparisionOperator.Equals, ugrKlupp.ActiveRow.Cells("IDHerkunft").Value)
                    End If
                    'Fall Hieb: Filtert die Hiebe nach Jahr, Forstamt und Forstbetrieb.
                Case "Hieb"
                    ' All three filters are cleared first, and each is added back only when its
                    ' row cell has a value. For example, a row with only a year set shows every
                    ' harvest of that year.
                    uddHieb.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Clear()
                    uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Clear()
                    uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Clear()

                    If Not String.IsNullOrEmpty(ugrKlupp.ActiveRow.Cells("Jahr").Text) Then
                        uddHieb.DisplayLayout.Bands(0).ColumnFilters("Jahr").FilterConditions.Add(FilterComparisionOperator.Equals, ugrKlupp.ActiveRow.Cells("Jahr").Text)
                    End If
                    If Not ugrKlupp.ActiveRow.Cells("IDHerkunft").Value Is DBNull.Value Then
                        uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDHerkunft").FilterConditions.Add(FilterComparisionOperator.Equals, ugrKlupp.ActiveRow.Cells("IDHerkunft").Value)
                    End If

                    If Not ugrKlupp.ActiveRow.Cells("IDFBNummer").Value Is DBNull.Value Then

                        uddHieb.DisplayLayout.Bands(0).ColumnFilters("IDFBNummer").FilterConditions.Add(FilterComparisionOperator.Equals, ugrKlupp.ActiveRow.Cells("IDFBNummer").Value)
                    End If

                Case "Variante"

                Case "ZBaum"

                Case "IDHieb1"

                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)



        End Try


    End Sub

    ''' <summary>
    ''' Removes the current import and, in import mode, moves the source file into the
    ''' already-imported folder; the form closes in every case.
    ''' </summary>
    Private Sub btnZurtbctrlTrans_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnZurtbctrlTrans.Click
        Try
            delimport()
            If blnOffeneKlupp = False Then
                ' The target name is the file name from the text box placed in
                ' strKLUPPAlreadyImpPath. File.Move throws if a file with that name already exists
                ' there.
                File.Move(stropensavefile, strKLUPPAlreadyImpPath & System.IO.Path.GetFileName(txtfilename.Text.ToString))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)


        Finally
            ' Placing the close in Finally closes the form even when the delete or the move fails.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' NullText only changes what an empty cell shows; the cell still holds DBNull until the user
    ''' enters a value.
    ''' </summary>
    Private Sub ugrKlupp_InitializeLayout(ByVal sender As Object, _
                        ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugrKlupp.InitializeLayout
        ugrKlupp.DisplayLayout.Bands(0).Columns("Jahr").NullText = strjahr
        ugrKlupp.DisplayLayout.Bands(0).Columns("Variante").NullText = 0
        ugrKlupp.DisplayLayout.Bands(0).Columns("Hieb").NullText = 0
        ugrKlupp.DisplayLayout.Bands(0).Columns("IDDatum").NullText = strDate
    End Sub

    ''' <summary>
    ''' Sets blnlist whenever the user moves to another grid row.
    ''' </summary>
    Private Sub ugrKlupp_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrKlupp.AfterRowActivate
        blnlist = True

    End Sub

    ''' <summary>
    ''' Keeps dependent cells consistent after an edit. Emptying the forest office also empties the
    ''' unit and harvest cells that depended on it.
    ''' </summary>
    Private Sub ugrKlupp_AfterCellUpdate(ByVal sender As Object, _
                                ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugrKlupp.AfterCellUpdate

        ' Only a change made in the office cell itself can trigger the clearing of the unit, the
        ' harvest and both harvest IDs.
        If ugrKlupp.ActiveRow.Cells("IDHerkunft").IsActiveCell = True Then
            If ugrKlupp.ActiveRow.Cells("IDHerkunft").Value Is DBNull.Value Then
                If Not ugrKlupp.ActiveRow.Cells("IDFBNummer").Value Is Nothing Then
                    ugrKlupp.ActiveRow.Cells("IDFBNummer").Value = DBNull.Value
                End If
                If Not ugrKlupp.ActiveRow.Cells("Hieb").Value Is Nothing Then
                    ugrKlupp.ActiveRow.Cells("Hieb").Value = DBNull.Value
                End If
                If Not ugrKlupp.ActiveRow.Cells("IDHieb1").Value Is Nothing Then
                    ugrKlupp.ActiveRow.Cells("IDHieb1").Value = DBNull.Value
                End If
                If Not ugrKlupp.ActiveRow.Cells("IDHieb2").Value Is Nothing Then
                    ugrKlupp.ActiveRow.Cells("IDHieb2").Value = DBNull.Value
                End If
            End If
        End If
        ' blnuddHieb is set around the proofinhalt calls, so a cell update raised during them does
        ' not run this block again.
        If ugrKlupp.ActiveRow.Cells("Hieb").IsActiveCell And blnuddHieb = False Then
            blnuddHieb = True
            proofinhalt(Me.ugrKlupp, "Jahr")
            proofinhalt(ugrKlupp, "IDHerkunft")
            proofinhalt(ugrKlupp, "IDFBNummer")
            blnuddHieb = False
        End If

    End Sub

    ''' <summary>
    ''' Deletes every row in both staging tables with no WHERE clause. It then reloads the local
    ''' tables so that they match the now empty database tables.
    ''' </summary>
    Private Sub delKluppe()
        Try
            ' Löschen aller vorhandenen Kluppe
            strsql = strDelete & " FROM ResKluppeBHD "
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.ExecuteNonQuery()
            ' The local rows are cleared too, because the delete ran directly on the database and
            ' left the dataset copy unchanged.
            dsKluppTrans.Tables("ResKluppeBHD").Clear()
            daKluppBHD.Fill(dsKluppTrans, "ResKluppeBHD")
            ' Löschen aller vorhandenen Kluppe aus ResKluppHoehe
            strsql = strDelete & " FROM ResKluppeHoehe "
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.ExecuteNonQuery()
            dsKluppTrans.Tables("ResKluppeHoehe").Clear()
            daKluppHoehe.Fill(dsKluppTrans, "ResKluppeHoehe")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Creates one M2KluppDatei record for each distinct group in ResKluppeBHD and saves them.
    ''' IDHieb stays null, so the records then appear in the unassigned Transfer query.
    ''' </summary>
    Public Sub writeBestand(ByVal strDateiname As String)

        Try

            ' Beim Kollektiv den Default setzen!!!!!


            If strZBaum = "YES" Then
                ' With strZBaum set to YES, quality is added as a grouping key. For example, the
                ' rows (1,7,a), (1,7,b) and (1,8,a) give three records, but only two without
                ' quality.
                strsql = "Select KluppNr, Bestand, Qualitaet FROM ResKluppeBHD " & _
                        " GROUP BY KluppNr, Bestand, Qualitaet " & _
                        "ORDER BY KluppNr, Bestand, Qualitaet "
            Else
                strsql = "Select KluppNr, Bestand FROM ResKluppeBHD " & _
                        " GROUP BY KluppNr, Bestand " & _
                        "ORDER BY KluppNr, Bestand "
            End If


            'Datenbereich anlegen
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            ' The staging rows are read straight from the database here, so readklupp must already
            ' have written them with Update.
            reader = sqlCommand.ExecuteReader

            If reader.HasRows = True Then               'Abprüfung, ob Datensätze gefunden wurden
                While (reader.Read())
                    ' new row 
                    Dim rowKlupp As DataRow = dsKluppTrans.Tables("M2KluppDatei").NewRow()

                    ' Startwerte setzen
                    rowKlupp("IDHieb") = DBNull.Value
                    rowKlupp("IDDatum") = DBNull.Value

                    ' Every new record gets the same default collection and the name of the source
                    ' file.
                    rowKlupp("IDKollektiv") = intKoll

                    rowKlupp("Dateiname") = strDateiname

                    rowKlupp("KluppNr") = reader.GetValue(0)
                    ' The stand value from the file is stored in the Kennung column.
                    rowKlupp("Kennung") = reader.GetValue(1)
                    If strZBaum = "YES" Then
                        ' The quality value becomes the ZBaum value; without grouping by quality,
                        ' every record gets "0".
                        rowKlupp("ZBaum") = reader.GetValue(2)

                    Else
                        rowKlupp("ZBaum") = "0"
                    End If
                    dsKluppTrans.Tables("M2KluppDatei").Rows.Add(rowKlupp)
                End While
            End If

            ' The reader is closed before Update because the adapter runs its insert commands on
            ' the same connection.
            reader.Close()
            daM2KluppDatei.Update(dsKluppTrans, "M2KluppDatei")
            dsKluppTrans.Tables("M2KluppDatei").AcceptChanges()

        Catch ex As Exception
            MsgBox(ex.Message)
            ' On failure the rows added but not yet accepted are discarded, so the local table
            ' again matches the database.
            dsKluppTrans.Tables("M2KluppDatei").RejectChanges()
        Finally
            reader.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Parses the file line by line into the two staging tables and saves them. It returns False
    ''' after any error, in which case it also discards the rows it added.
    ''' </summary>
    Private Function readklupp(ByVal inistr As String) As Boolean

        Dim strBestand As String = String.Empty
        Dim strAufnahme As String = String.Empty
        Dim objReader As System.IO.StreamReader = Nothing
        Try
            ' The function starts by assuming success; only the Catch block sets the result to
            ' False.
            readklupp = True

            objReader = New System.IO.StreamReader(inistr)
            Dim objBuffer As String
            objBuffer = objReader.ReadLine()
            Do While objBuffer IsNot Nothing
                'Start einlesen
                lstKlupp.Items.Add(objBuffer)

                ' The letter tests use CompareMethod.Text, so they ignore case and match the
                ' letter at any position. They are separate Ifs, so one line can meet several of
                ' them.
                If InStr(objBuffer, "P", CompareMethod.Text) > 0 Then

                    ' Mid counts from 1: characters 2–5 give the number, 6–9 the stand and 10 the
                    ' survey. These values persist and apply to every following line until the
                    ' next line that matches "P".
                    strKluppNr = Mid(objBuffer, 2, 4)
                    strBestand = Mid(objBuffer, 6, 4)
                    strAufnahme = Mid(objBuffer, 10, 1)

                End If


                ' Die BHD's schreiben

                If InStr(objBuffer, "B", CompareMethod.Text) > 0 Then

                    ' new row 
                    Dim rowKlupp As DataRow = dsKluppTrans.Tables("ResKluppeBHD").NewRow()

                    rowKlupp("KluppNr") = strKluppNr
                    rowKlupp("Bestand") = strBestand
                    rowKlupp("Aufnahme") = strAufnahme

                    ' The two characters after the leading letter go into BAIDT on both diameter
                    ' and height rows.
                    rowKlupp("BAIDT") = Mid(objBuffer, 2, 2)
                    'Prüfung, ob drei- oder vierstelliger BHD vorhanden und schreiben des BHD

                    Select Case objBuffer.Length
                        ' A 13-character line has a four-digit diameter in characters 4–7 and the
                        ' quality in character 9.
                        Case 13
                            rowKlupp("BHD_mm") = Mid(objBuffer, 4, 4)
                            rowKlupp("Qualitaet") = Mid(objBuffer, 9, 1)

                        ' Every other length is read as a three-digit diameter in characters 4–6
                        ' with the quality in character 8, so a line of any other length is parsed
                        ' in this form.
                        Case Else
                            rowKlupp("BHD_mm") = Mid(objBuffer, 4, 3)
                            rowKlupp("Qualitaet") = Mid(objBuffer, 8, 1)
                    End Select

                    'Neue Zeile in die Datentabelle einfügen

                    dsKluppTrans.Tables("ResKluppeBHD").Rows.Add(rowKlupp)

                End If

                ' Die Höhen schreiben

                If InStr(objBuffer, "H", CompareMethod.Text) > 0 Or _
                                InStr(objBuffer, "M", CompareMethod.Text) > 0 Or _
                                InStr(objBuffer, "F", CompareMethod.Text) > 0 Then

                    ' new row 
                    Dim rowKluppHoehen As DataRow = dsKluppTrans.Tables("ResKluppeHoehe").NewRow()

                    rowKluppHoehen("KluppNr") = strKluppNr

                    rowKluppHoehen("Bestand") = strBestand
                    ' The first character of the line is stored as the height type.
                    rowKluppHoehen("Hoehenart") = Mid(objBuffer, 1, 1)
                    'BAIDT Daten
                    rowKluppHoehen("BAIDT") = Mid(objBuffer, 2, 2)

                    ' Formart starts out null and is filled only on the F path below.
                    rowKluppHoehen("Formart") = DBNull.Value


                    'Suchen nach Vorhandenem H/M/F
                    'H für Vollmessung Höhe des BHD's
                    If InStr(objBuffer, "H", CompareMethod.Text) > 0 Then
                        'H für Vollmessung Höhe des BHD's
                        'BHD-Daten
                        rowKluppHoehen("BHD_mm") = Mid(objBuffer, 4, 3)
                        ' The H test comes first, so a line that contains both H and F or M takes
                        ' this path: a diameter in characters 4–6 and a height in characters 7–8.
                        rowKluppHoehen("Hoehe_mT") = Mid(objBuffer, 7, 2)
                    Else

                        ' Wenn M vorhanden ist schreibe 0 für BHD
                        rowKluppHoehen("BHD_mm") = "0"

                        'Formzahl vorhanden
                        If InStr(objBuffer, "F", CompareMethod.Text) > 0 Then
                            ' An F line has no height or diameter, so both are stored as "0" and
                            ' only the form code in character 4 is kept.
                            rowKluppHoehen("Hoehe_mT") = "0"
                            'Formzahl Bestimmung
                            rowKluppHoehen("Formart") = Mid(objBuffer, 4, 1)
                        Else
                            ' An M line carries a two-digit height in characters 4–5 and a
                            ' diameter of "0".
                            rowKluppHoehen("Hoehe_mT") = Mid(objBuffer, 4, 2)
                        End If
                    End If

                    dsKluppTrans.Tables("ResKluppeHoehe").Rows.Add(rowKluppHoehen)
                End If
                'Lesen der nächsten Datenzeile
                objBuffer = objReader.ReadLine()
            Loop

            ' The reader is closed once the whole file has been read. The Finally block closes it
            ' again, so it is also closed when an error occurs.
            objReader.Close()

            ' ResKluppeBHD schreiben
            daKluppBHD.Update(dsKluppTrans, "ResKluppeBHD")
            ' AcceptChanges marks the rows just saved as unchanged, so a later Update does not
            ' insert them a second time.
            dsKluppTrans.Tables("ResKluppeBHD").AcceptChanges()

            ' ResKluppeHoehe schreiben
            daKluppHoehe.Update(dsKluppTrans, "ResKluppeHoehe")
            dsKluppTrans.Tables("ResKluppeHoehe").AcceptChanges()

        Catch ex As Exception
            ' On failure both tables drop their unsaved rows, and the False result makes the load
            ' handler jump to Doitagain.
            MsgBox(ex.Message)
            dsKluppTrans.Tables("ResKluppeBHD").RejectChanges()
            dsKluppTrans.Tables("ResKluppeHoehe").RejectChanges()
            readklupp = False

        Finally
            If objReader IsNot Nothing Then
                objReader.Close()
            End If
        End Try

    End Function

End Class
