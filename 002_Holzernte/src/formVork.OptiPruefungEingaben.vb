' Checks the optimisation input of the selected Hieb and handles several input events of the form.
' proofOpti walks each lot of the Hieb. Depending on the mode in ucbDefOpt, it checks either the
' value rows in M5LosWert or the price rows in M5Holzpreise, together with class prices from
' M5KLPreise. It collects German FEHLER and HINWEIS lines in writestr and returns False on any
' FEHLER. The price grid handlers keep one top-level row expanded and lock or unlock its child
' band by FlagDPreis, while the remaining handlers round numeric fields, delete a species'
' collective info and reload its grids, or insist on numeric text when a field is left.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports libHESchaft.clsdb
Imports libHESchaft
Imports Infragistics.Win

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Proof"
    ''' <summary>
    ''' Returns True unless a FEHLER line is recorded or an exception is caught; HINWEIS lines are
    ''' reported but leave the result True. writestr is reset to its header here and gets one block
    ''' per lot that has messages, while strba gathers the messages of a single lot and is cleared
    ''' for each lot.
    ''' </summary>
    Private Function proofOpti() As Boolean
        'inital value
        proofOpti = True

        'init 
        writestr = "Fehlerliste: Optimierung " & vbNewLine

        ' Declared outside the Try so that the Finally block can still reach and close whichever
        ' readers an exception left open.
        Dim sqlReader As OleDbDataReader = Nothing
        Dim reader1 As OleDbDataReader = Nothing
        Dim reader2 As OleDbDataReader = Nothing
        Try
            ' Three connections are needed because the readers are nested: sqlReader stays open on
            ' DBConnection1 while reader1 runs on DBConnection2 and reader2 on DBConnection3, and
            ' an ADO.NET connection carries only one open data reader at a time.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            If DBConnection2.State = ConnectionState.Closed Then
                DBConnection2.Open()
            End If

            'init 
            Dim intoptiw As Integer

            ' singlerund does double duty: first as the price total of one quality in the price
            ' mode, later as the length rounding read from ucbRund.
            Dim singlerund, singlelaenge, singlelaengemin As Single

            'init 
            intoptiw = ucbDefOpt.Value

            ' The two queries differ only by Energieholzlos, which stands last, so the GetValue
            ' ordinals used on sqlReader below fit both. Adding or moving a column shifts them.
            If clsGlobal.flagDBVersion82andHigher Then
                'init          
                strsql = "SELECT IDHieb, M4Los.IDBa, IDKollektiv, IDLosNr, Sortiment, " & _
                         " HKSSorteID, Prioritaet, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, " & _
                         " KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezgrID, ZugabeWert, ZugabeEinheit, " & _
                         " ZugabeMin_cm, LaengeRund_m, EinheitMengeID, BHDMin_cm, BHDMax_cm, " & _
                         " DmDzmRind, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, " & _
                         " Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, MengeMin, MengeMax, IDSortiment, " & _
                         clsDB.strSprache & " AS Baumart, NbLb, DfMin_cm, DfMax_cm, Energieholzlos " & _
                         " FROM  Def1BaZuordnung INNER JOIN M4Los ON Def1BaZuordnung.IDBa = M4Los.IDBa " & _
                         " WHERE (IDHieb = ?) AND IDLosnr >= 0 " & _
                         " ORDER BY M4Los.IDBa, IDKollektiv, IDLosNr "
            Else
                'init          
                strsql = "SELECT IDHieb, M4Los.IDBa, IDKollektiv, IDLosNr, Sortiment, " & _
                         " HKSSorteID, Prioritaet, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, " & _
                         " KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezgrID, ZugabeWert, ZugabeEinheit, " & _
                         " ZugabeMin_cm, LaengeRund_m, EinheitMengeID, BHDMin_cm, BHDMax_cm, " & _
                         " DmDzmRind, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, " & _
                         " Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, MengeMin, MengeMax, IDSortiment, " & _
                         clsDB.strSprache & " AS Baumart, NbLb, DfMin_cm, DfMax_cm " & _
                         " FROM  Def1BaZuordnung INNER JOIN M4Los ON Def1BaZuordnung.IDBa = M4Los.IDBa " & _
                         " WHERE (IDHieb = ?) AND IDLosnr >= 0 " & _
                         " ORDER BY M4Los.IDBa, IDKollektiv, IDLosNr "
            End If

            'Declaration SQL
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            ' OleDb binds the ? placeholders by position, not by name, so parameters must be added
            ' in exactly the order the ? marks appear in the SQL text.
            sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
            'Data Reader
            sqlReader = sqlCommand.ExecuteReader()

            'Read records
            If sqlReader.HasRows Then
                ' Rows arrive sorted by species, collective and lot number, so the blocks in
                ' writestr follow that order.
                While sqlReader.Read()
                    'init
                    strba = ""

                    'init 
                    If intoptiw <> 0 Then
                        ' Mode 0 skips the value and price checks and runs only the length checks
                        ' further down; a mode above 1 checks M5LosWert rows, and any other
                        ' non-zero mode checks M5Holzpreise rows.
                        If intoptiw > 1 Then
                            'init          
                            strsql = "SELECT IDHieb, IDBA, IDKollektiv, IDLosNr, Laenge_cm, IDGuete, Dmin_mm, Dmax_mm, WertOptimierung " & _
                                     "FROM M5LosWert " & _
                                     "WHERE (IDHieb = ?) AND (IDBA = ?) AND (IDKollektiv  = ?) AND (IDLosNr = ?)"

                            'Declaration SQL
                            sqlCommand = New OleDbCommand(strsql, DBConnection2)
                            ' The lot key comes from sqlReader ordinals 1 to 3 (IDBa, IDKollektiv,
                            ' IDLosNr), so only value rows of the current lot are read.
                            sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
                            sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(1))
                            sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(2))
                            sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(3))
                            'Data Reader
                            reader1 = sqlCommand.ExecuteReader()

                            'Read records
                            If reader1.HasRows Then
                                While reader1.Read()

                                    ' Laenge_cm (ordinal 4) is compared with the lot's LaengeMin_m
                                    ' and LaengeMax_m (ordinals 14 and 15), turned into whole
                                    ' centimetres by *100 + 0.5 and Int. Example: LaengeMin_m 3.0
                                    ' gives 300, so a length of 290 cm is an error. The upper
                                    ' bound only applies when LaengeMax_m is above 0, so 0 leaves
                                    ' the length open upwards.
                                    If CInt(reader1.GetValue(4)) < Int(CSng(sqlReader.GetValue(14)) * 100 + 0.5) Or ((CSng(sqlReader.GetValue(15)) > 0) And (CInt(reader1.GetValue(4)) > Int(CSng(sqlReader.GetValue(15)) * 100 + 0.5))) Then
                                        strba = strba & "FEHLER: Länge ... m " & vbNewLine
                                        proofOpti = False
                                    End If

                                    ' A Dmin_mm (ordinal 6) of zero counts as a missing diameter
                                    ' and fails the check.
                                    If CInt(reader1.GetValue(6)) = 0 Or CInt(reader1.GetValue(6)) = 0 Then
                                        strba = strba & "FEHLER: Zopfdurchmesser angeben " & vbNewLine
                                        proofOpti = False
                                    End If

                                    'Struct
                                    Dim mKeyKoll As clsGlobal.stcKeyKollektiv

                                    'Kollektivkey
                                    mKeyKoll.IdHieb = reader1.GetValue(0)
                                    ' The collective key is built from reader1 ordinals 0 to 2;
                                    ' lot number and quality are passed separately to
                                    ' FnGetOptiDuArtID.
                                    mKeyKoll.IdBa = reader1.GetValue(1)
                                    mKeyKoll.IdKollektiv = reader1.GetValue(2)

                                    ' A result of 1 selects the range DzMin_cm/DzMax_cm (ordinals
                                    ' 27 and 28), anything else the range DmMin_cm/DmMax_cm
                                    ' (ordinals 25 and 26). Both branches compare Dmin_mm with the
                                    ' bounds converted from cm to mm by *10.
                                    If clsDB.FnGetOptiDuArtID(mKeyKoll, reader1.GetValue(3), reader1.GetValue(5)) = 1 Then
                                        ' CInt rounds the cm bound to a whole number first, using
                                        ' banker's rounding, so DzMin_cm 14.5 becomes 14 and a
                                        ' lower bound of 140 mm; a Dmin_mm of 130 then adds the
                                        ' hint. The upper bound is ignored when it is 0, and the
                                        ' hint leaves the result unchanged.
                                        If CInt(reader1.GetValue(6)) < Int(CInt(sqlReader.GetValue(27)) * 10 + 0.5) Or ((CInt(sqlReader.GetValue(28)) > 0) And (CInt(reader1.GetValue(6)) > Int(CInt(sqlReader.GetValue(28)) * 10 + 0.5))) Then
                                            strba = strba & "HINWEIS: Zopfdurchmesser von " & _
                                                    sqlReader.GetValue(27) & " bis " & _
                                                    CInt(sqlReader.GetValue(28)) & " cm " & _
                                                    vbNewLine
                                        End If
                                    Else
                                        If CInt(reader1.GetValue(6)) < Int(CInt(sqlReader.GetValue(25)) * 10 + 0.5) Or ((CInt(sqlReader.GetValue(26)) > 0) And (CInt(reader1.GetValue(6)) > Int(CInt(sqlReader.GetValue(26)) * 10 + 0.5))) Then
                                            strba = strba & "HINWEIS: Mittendurchmesser von " & _
                                                    sqlReader.GetValue(25) & " bis " & _
                                                    sqlReader.GetValue(26) & " cm " & _
                                                    vbNewLine
                                        End If
                                    End If

                                    ' A WertOptimierung (ordinal 8) of 0 counts as missing and
                                    ' fails the check.
                                    If CInt(reader1.GetValue(8)) = 0 Then
                                        strba = strba & "FEHLER: ID-WertOptimierung fehlt Wert = 0 " & vbNewLine
                                        proofOpti = False
                                    End If
                                End While
                            Else
                                ' A lot without any M5LosWert rows fails the check.
                                strba = strba & "FEHLER: Keine Werte eingegeben !" & vbNewLine
                                proofOpti = False
                            End If
                            'close reader
                            reader1.Close()
                        Else
                            'init          
                            strsql = "SELECT IDHieb, IDBA, IDKollektiv, IDLosNr, IDGuete, Kaeufer, EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, MWSt_pz " & _
                                     "FROM M5Holzpreise " & _
                                     " WHERE ((IDHieb = ?) AND (IDBA = ?) AND (IDKollektiv  = ?) AND (IDLosNr = ?))"

                            'Declaration SQL
                            sqlCommand = New OleDbCommand(strsql, DBConnection2)
                            sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
                            sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(1))
                            sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(2))
                            sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(3))
                            'Data Reader
                            reader1 = sqlCommand.ExecuteReader()

                            'Read records
                            If reader1.HasRows Then
                                While reader1.Read()

                                    'init
                                    singlerund = 0

                                    ' If FlagDPreis (ordinal 8) is set, Dpreis (ordinal 9) is
                                    ' taken as the price; otherwise the class prices for this
                                    ' quality are summed below.
                                    If CBool(reader1.GetValue(8)) Then

                                        singlerund = CSng(reader1.GetValue(9))


                                    Else
                                        'init                                 
                                        If DBConnection3.State <> ConnectionState.Open Then
                                            ' DBConnection3 is opened only on this path and closed
                                            ' again after each sum, so it is opened once for every
                                            ' price row that has no FlagDPreis.
                                            DBConnection3.Open()
                                        End If

                                        'init          
                                        strsql = "SELECT IDHieb, IDBA, IDKollektiv, IDLosNr, IDGuete, HKSKLID, Preis " & _
                                                 "FROM M5KLPreise " & _
                                                 " WHERE ((IDHieb = ?) AND (IDBA = ?) AND (IDKollektiv  = ?) AND (IDLosNr = ?) AND (IDGuete = ?))"

                                        'Declaration SQL
                                        sqlCommand = New OleDbCommand(strsql, DBConnection3)
                                        sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
                                        sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(1))
                                        sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(2))
                                        sqlCommand.Parameters.AddWithValue("?", sqlReader.GetValue(3))
                                        ' The fifth parameter, IDGuete from price-row ordinal 4,
                                        ' limits the class prices to the quality of the current
                                        ' price row.
                                        sqlCommand.Parameters.AddWithValue("?", reader1.GetValue(4))
                                        'Data Reader
                                        reader2 = sqlCommand.ExecuteReader()

                                        'Read records
                                        If reader2.HasRows Then
                                            While reader2.Read()
                                                ' Example: class prices 0, 45.5 and 50 give a total
                                                ' of 95.5; no rows, or only zero prices, leave the
                                                ' total at 0.
                                                singlerund = singlerund + CSng(reader2.GetValue(6))
                                            End While
                                        End If
                                        'Close reader
                                        reader2.Close()
                                        'Close connection
                                        DBConnection3.Close()
                                    End If

                                    ' The 0.0001 threshold treats a zero or negative total as
                                    ' missing prices; this is tested for each price row on its
                                    ' own.
                                    If singlerund < 0.0001 Then
                                        strba = strba & "FEHLER: Werte zu HKS-Preisen fehlen " & vbNewLine
                                        proofOpti = False
                                    End If
                                End While
                            Else
                                ' A lot without any M5Holzpreise rows fails the check.
                                strba = strba & "FEHLER: Keine HKS-Preise eingegeben !" & vbNewLine
                                proofOpti = False
                            End If
                            'Close reader
                            reader1.Close()
                        End If
                    End If

                    'selection opti ID > 1  ... no values different or not in tolerance

                    If CSng(sqlReader.GetValue(15)) = 0 Or (CSng(sqlReader.GetValue(15)) > 10 And (CSng(sqlReader.GetValue(15)) <> CSng(sqlReader.GetValue(14)))) Then
                        strba = strba & "FEHLER: Optimierung bei Langholz nicht möglich !" & vbNewLine
                        proofOpti = False
                    End If

                    'init
                    singlerund = 0
                    singlelaenge = 0
                    ' CSng on the text throws for non-numeric input, which lands in the Catch
                    ' block and ends the whole check with False.
                    singlerund = CSng(ucbRund.Text)

                    ' A zero rounding is replaced by 0.01 so that the division below never divides
                    ' by zero.
                    If singlerund = 0 Then singlerund = 0.01
                    ' By VB operator precedence the division happens first, so the value is
                    ' LaengeMax_m minus (LaengeMin_m / rounding), plus 0.5, floored by Int.
                    ' Example: max 6, min 2 and rounding 0.5 give Int(6 - 4 + 0.5) = 2.
                    singlelaengemin = Int(CSng(sqlReader.GetValue(15)) - CSng(sqlReader.GetValue(14)) / singlerund + 0.5)

                    ' Both conditions must hold. This is a hint only and reports the computed
                    ' count.
                    If singlerund < 25 And singlelaengemin > 10 Then
                        strba = strba & "HINWEIS: Optimierung - Längenrundung < 25 cm " & singlelaengemin & " mögliche Längen" & vbNewLine
                    End If

                    'selection error
                    If strba <> "" Then
                        ' Lots without messages leave no trace in writestr. Baumart (ordinal 38)
                        ' is the column chosen by clsDB.strSprache in the query.
                        writestr = writestr & vbNewLine & "Baumart : " & _
                                    sqlReader.GetValue(38) & vbNewLine & _
                                   "Kollektiv : " & _
                                    sqlReader.GetValue(2) & vbNewLine & _
                                   "LosNr : " & _
                                    sqlReader.GetValue(3) & vbNewLine & _
                                   strba
                    End If
                End While
            End If

            'close reader
            sqlReader.Close()

        Catch ex As Exception
            ' Readers still open at this point are closed in the Finally block.
            MsgBox(ex.Message)
            ' Any exception, including CInt or CSng failing on a database null, ends the check as
            ' failed after the message is shown; writestr keeps whatever was collected up to that
            ' point.
            proofOpti = False
        Finally
            ' reader1 and reader2 are reassigned for each lot, so only their latest instances are
            ' checked here, inner readers before the outer one.
            If reader2 IsNot Nothing AndAlso Not reader2.IsClosed Then reader2.Close()
            If reader1 IsNot Nothing AndAlso Not reader1.IsClosed Then reader1.Close()
            If sqlReader IsNot Nothing AndAlso Not sqlReader.IsClosed Then sqlReader.Close()
        End Try
    End Function
#End Region

#Region "ultragrid Preise/ HK"
    ''' <summary>
    ''' Outside print preview, expanding a row first collapses every row at every level, so at most
    ''' one row shows its children. Making the row active runs AfterRowActivate's band setup for it
    ''' when it was not already active.
    ''' </summary>
    Private Sub ugrPreise_BeforeRowExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles ugrPreise.BeforeRowExpanded
        'Reset constraints

        If Not lib_ultragrid.blnprintpreview Then
            'Collapse row
            ugrPreise.Rows.CollapseAll(True)
            'Make sure this row is active
            ugrPreise.ActiveRow = e.Row
        End If
    End Sub

    Private Sub ugrPreise_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrPreise.AfterRowActivate
        ' Activating a child row leaves the band settings alone, so editing inside the expanded
        ' band keeps the permissions chosen for its parent.
        If Not ugrPreise.ActiveRow.HasParent Then
            'Reset constraints
            ugrPreise.Rows.CollapseAll(True)

            ' With FlagDPreis cleared, the child band allows adding through a fixed add row at the
            ' bottom, deleting and editing, and is shown; with it set, the band is locked and
            ' hidden. The settings belong to the layout's band 1, so they follow whichever
            ' top-level row was activated last.
            If Not CBool(ugrPreise.ActiveRow.Cells("FlagDPreis").Value) Then
                ugrPreise.DisplayLayout.Bands(1).Override.AllowAddNew = AllowAddNew.FixedAddRowOnBottom
                ugrPreise.DisplayLayout.Bands(1).Override.AllowDelete = DefaultableBoolean.True
                ugrPreise.DisplayLayout.Bands(1).Override.AllowUpdate = DefaultableBoolean.True
                ugrPreise.DisplayLayout.Bands(1).Hidden = False
            Else
                ugrPreise.DisplayLayout.Bands(1).Override.AllowAddNew = AllowAddNew.No
                ugrPreise.DisplayLayout.Bands(1).Override.AllowDelete = DefaultableBoolean.False
                ugrPreise.DisplayLayout.Bands(1).Override.AllowUpdate = DefaultableBoolean.False
                ugrPreise.DisplayLayout.Bands(1).Hidden = True
            End If
        End If
    End Sub
#End Region

#Region "formate"
    Private Sub ucbKoll_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbKoll.ValueChanged

    End Sub

    Private Sub nudSchaftl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSchaftl.Leave
        ' Decimal.Round with two digits uses banker's rounding: 2.345 becomes 2.34 and 2.355
        ' becomes 2.36. Because it runs on Leave, the value keeps at most two decimals once focus
        ' moves on.
        nudSchaftl.Value = Decimal.Round(nudSchaftl.Value, 2)

    End Sub

    Private Sub nudAushieb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAushieb.Leave
        nudAushieb.Value = Decimal.Round(nudAushieb.Value, 2)

    End Sub

    Private Sub nudMHoehe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMHoehe.Leave
        'rounding  
        nudMHoehe.Value = Decimal.Round(nudMHoehe.Value, 2)
    End Sub

    Private Sub nudHbsfl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudHbsfl.Leave
        'rounding  
        nudHbsfl.Value = Decimal.Round(nudHbsfl.Value, 2)

    End Sub

    ''' <summary>
    ''' Removes the info of the current collective for the chosen species, and also removes the
    ''' species' M2BaInfo once no collective info remains for it in this Hieb.
    ''' </summary>
    Private Sub btnDelBaKolltbpgBHD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelBaKolltbpgBHD.Click
        'delete blanc BA_Koll_info 
        Try
            'BusyDialog
            Cursor.Current = Cursors.WaitCursor

            ' Exit Sub inside the Try still runs the Finally block, so the wait cursor is reset on
            ' this early return too.
            If IsNothing(ucbBA.Value) Then
                MsgBox("Bitte wählen sie eine Baumart aus!")
                ucbBA.Focus()
                Exit Sub
            End If

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ' strDelete supplies the head of the statement. The positional parameters are Hieb,
            ' species and collective; CInt on lblKollv.Text throws for non-numeric text, which
            ' goes to the Catch block.
            strsql = strDelete & " FROM M2BaKollInfo WHERE (IDHieb = ?)" & _
                                                    " AND (IDBa = ?)" & _
                                                    " AND (IDKollektiv = ?)"

            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
            sqlCommand.Parameters.AddWithValue("?", ucbBA.Value)
            sqlCommand.Parameters.AddWithValue("?", CInt(lblKollv.Text))
            sqlCommand.ExecuteNonQuery()

            ' Looks for collective info of this species in any collective of the Hieb, not only
            ' the one just deleted.
            strsql = "SELECT * FROM M2BaKollInfo WHERE (IDHieb = ?)" & _
                                        " AND (IDBa = ?)"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
            sqlCommand.Parameters.AddWithValue("?", ucbBA.Value)
            reader = sqlCommand.ExecuteReader()

            ' The reader is closed on both branches before the next command runs, because
            ' DBConnection1 cannot execute another command while a reader on it is open.
            If reader.HasRows Then
                'close reader             
                reader.Close()

            Else
                'close reader             
                reader.Close()
                'del
                strsql = strDelete & " FROM M2BaInfo WHERE (IDHieb = ?)" & _
                                                        " AND (IDBa = ?)"
                ' Runs only when no collective info is left, so this handler never leaves an
                ' M2BaInfo row for a species without any M2BaKollInfo rows.
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                sqlCommand.Parameters.AddWithValue("?", ucbHiebID.Value)
                sqlCommand.Parameters.AddWithValue("?", ucbBA.Value)
                sqlCommand.ExecuteNonQuery()
            End If

            'reload data
            loadBHDH()

            'Refresh
            ugrBHDVert.Refresh()
            ' The grids are redrawn after the reload so that they show the reloaded tables.
            ugrBHDuH.Refresh()
            ugrHoehe.Refresh()
            ugrGute.Refresh()

            'active row
            If ugrBHDuH.Rows.Count > 0 Then
                ' The reload can leave ugrBHDuH empty, which is why selecting the first row is
                ' guarded by the count; with no rows clearBABHD runs instead of FillBaKollInfo.
                ugrBHDuH.ActiveRow = ugrBHDuH.Rows(0)
                FillBaKollInfo()
            Else
                clearBABHD()
            End If

        Catch ex As Exception
            ' The message is shown before the tables are reset.
            MsgBox(ex.Message)
            'reset
            dsvork.Tables("M2BHD").RejectChanges()
            dsvork.Tables("M2Hoehe").RejectChanges()
            dsvork.Tables("M2BaKoll").RejectChanges()
        Finally
            'END BusyDialog
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

#Region "eingabe kontrolle"

    ''' <summary>
    ''' Leaving the field with non-numeric text, including an empty field, shows the message and
    ''' puts focus back; nothing is rounded or changed. IsNumeric follows the current culture's
    ''' number format.
    ''' </summary>
    Private Sub ucbeBHDvon_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeBHDvon.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeBHDvon.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeBHDvon.Focus()
        End If
    End Sub

    Private Sub ucbeBHDbis_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeBHDbis.Leave
        'rounding  only numeric
        If Not IsNumeric(ucbeBHDbis.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeBHDbis.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Like the other handlers in this region, it only reports the problem and refocuses; the text
    ''' stays as typed until the user corrects it.
    ''' </summary>
    Private Sub ucbeStufenbr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeStufenbr.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeStufenbr.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeStufenbr.Focus()
        End If
    End Sub

    Private Sub ucbeBHDb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeBHDb.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeBHDb.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeBHDb.Focus()
        End If
    End Sub

    Private Sub ucbeBHDmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeBHDmax.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeBHDmax.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeBHDmax.Focus()
        End If
    End Sub

    Private Sub ucbeBHDmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeBHDmin.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeBHDmin.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeBHDmin.Focus()
        End If
    End Sub

    Private Sub ucbeBHDv_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeBHDv.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeBHDv.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeBHDv.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each handler checks only its own control's text, so the min and max fields are not compared
    ''' with each other here.
    ''' </summary>
    Private Sub ucbeFussmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeFussmax.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeFussmax.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeFussmax.Focus()
        End If
    End Sub

    Private Sub ucbeFussmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeFussmin.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeFussmin.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeFussmin.Focus()
        End If
    End Sub

    Private Sub ucbeKrBr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeKrBr.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeKrBr.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeKrBr.Focus()
        End If
    End Sub

    Private Sub ucbeKroneNz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbeKroneNz.Leave
        'rounding only numeric
        If Not IsNumeric(ucbeKroneNz.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbeKroneNz.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Because focus returns to the field, leaving it again raises Leave once more, and the message
    ''' repeats until the text is numeric.
    ''' </summary>
    Private Sub ucbelang11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang11.Leave
        'rounding only numeric
        If Not IsNumeric(ucbelang11.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang11.Focus()
        End If
    End Sub

    Private Sub ucbelang12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang12.Leave
        'rounding only numeric
        If Not IsNumeric(ucbelang12.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang12.Focus()
        End If
    End Sub

    Private Sub ucbelang21_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang21.Leave
        'rounding only numeric
        If Not IsNumeric(ucbelang21.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang21.Focus()
        End If
    End Sub

    Private Sub ucbelang22_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang22.Leave
        'rounding only numeric
        If Not IsNumeric(ucbelang22.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang22.Focus()
        End If
    End Sub

    Private Sub ucbelang31_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang31.Leave
        'rounding only numeric
        If Not IsNumeric(ucbelang31.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang31.Focus()
        End If
    End Sub

    Private Sub ucbelang32_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang32.Leave
        'rounding only numeric
        If Not IsNumeric(ucbelang32.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang32.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same check as the other lang fields, applied to ucbelang41 only.
    ''' </summary>
    Private Sub ucbelang41_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbelang41.Leave
        'rounding only numeric
        If Not IsNumeric(ucbelang41.Text) Then
            MsgBox("Bitte geben Sie einen numerischen Wert ein!")
            ucbelang41.Focus()
        End If
    End Sub

#End Region

End Class
