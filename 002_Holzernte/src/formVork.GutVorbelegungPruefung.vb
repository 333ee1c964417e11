' Prefills and checks the quality-structure inputs of the form. Choosing a quality in ucbgutQual
' runs seekBAQual, seekBAQualIL and seekBAQualBHD in turn. Once a single BHD step is known,
' fillgutKollVor loads the stem-collective rows into four fixed control rows; if several steps
' exist, the user picks one in ucbGutBHDVor and its close-up handler continues the same load.
' proofGut separately walks the criteria, BHD steps, stem-quality rows and industrial-wood shares
' of the felling chosen in ucbHiebID, and gathers errors and hints in writestr. The methods share
' form fields such as strsql, sqlCommand, reader, intBHD and intherkunft, so intBHD must be set
' before fillgutKollVor runs.
Partial Public Class formVork
    Inherits System.Windows.Forms.Form


#Region "Vorbereitungs-Routinen"
    ''' <summary>
    ''' Returns True only when exactly one BHD step exists for the origin intherkunft and for the
    ''' species and quality selected in ucbGutBA and ucbgutQual; that step is then stored in intBHD
    ''' and shown in uneBHD. With several steps it returns False and hands the choice to
    ''' ucbGutBHDVor, whose AfterCloseUp handler resumes the load. With no steps, or on an
    ''' exception, it also returns False after a message.
    ''' </summary>
    Private Function seekBAQualBHD() As Boolean


        Try

            seekBAQualBHD = False

            ' Clearing the table before refilling keeps rows of an earlier species or quality from
            ' staying next to the new result, since Fill adds into the existing table.
            If dsvork.Tables.Contains("Vor3GueteBHD") Then
                dsvork.Tables("Vor3GueteBHD").Clear()
                daGutQualBA.Dispose()
            End If

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ' OleDb parameters are positional, so the two question marks are bound in the order
            ' the values are added below, and IDBa must be added before IDGQual. intherkunft is
            ' concatenated into the text instead of being bound.
            strsql = " SELECT IDHerkunft, IDBa, IDGQual, IDBHD  " &
                     "FROM Vor3GueteBHD  " &
                      "WHERE ((IDHerkunft = " & intherkunft & ")" &
                       " AND (IDBa= ?)" &
                       " AND (IDGQual = ?))  " &
                        "ORDER BY IDHerkunft, IDBa, IDGQual, IDBHD "

            daucbGutBHD = New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            ' Both combos need an active row. Without one, reading Cells throws, and the Catch
            ' shows the message while the result stays False.
            daucbGutBHD.SelectCommand.Parameters.AddWithValue("IDBa", ucbGutBA.ActiveRow.Cells("IDBa").Value)
            daucbGutBHD.SelectCommand.Parameters.AddWithValue("IDGQual", ucbgutQual.ActiveRow.Cells("IDGQual").Value)
            ' AddWithKey brings the primary key into the table schema, so rows are matched by key
            ' when the table is filled.
            daucbGutBHD.MissingSchemaAction = MissingSchemaAction.AddWithKey

            daucbGutBHD.Fill(dsvork, "Vor3GueteBHD")

            If dsvork.Tables("Vor3GueteBHD").Rows.Count > 0 Then
                ' For example, steps 30 and 40 for the chosen quality give two rows, so the
                ' dropdown branch runs and the function returns False; only a single row sets
                ' intBHD here.
                If dsvork.Tables("Vor3GueteBHD").Rows.Count = 1 Then
                    seekBAQualBHD = True
                    uneBHD.Value = dsvork.Tables("Vor3GueteBHD").Rows(0).Item("IDBHD")
                    intBHD = dsvork.Tables("Vor3GueteBHD").Rows(0).Item("IDBHD")
                Else
                    MsgBox("Für die gewählte Baumart, gibt es für eine Qualität " & vbCrLf &
                           "mehrere BHD-Stufen. Bitte wählen sie die Gewünschte aus! ", MsgBoxStyle.Information)

                    ' The dropdown is bound to the table just filled, so its entries are exactly
                    ' the candidate steps. ValueMember and DisplayMember both use IDBHD, so the
                    ' picked value is the step itself.
                    ucbGutBHDVor.DataSource = dsvork.Tables("Vor3GueteBHD")

                    ucbGutBHDVor.SyncWithCurrencyManager = True
                    ucbGutBHDVor.ValueMember = "IDBHD"
                    ucbGutBHDVor.DisplayMember = "IDBHD"

                    ucbGutBHDVor.Show()
                    ucbGutBHDVor.Enabled = True

                    seekBAQualBHD = False

                End If
            Else
                MsgBox("Für die gewählte Baumart, sind keine BHD-Stufen erfaßt! " & vbCrLf &
                       "     Legen Sie diese in den Stammdaten an! ", MsgBoxStyle.Information)
                seekBAQualBHD = False

            End If

        Catch ex As Exception
            ' An exception only shows its message; the result stays False, so
            ' ucbgutQual_AfterCloseUp does not call fillgutKollVor.
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Completes the path that seekBAQualBHD leaves open when several BHD steps exist. The picked
    ''' step becomes intBHD and is shown in uneBHD and lblGBHDshow, the dropdown is hidden and
    ''' disabled again, and the stem-collective rows are loaded.
    ''' </summary>
    Private Sub ucbGutBHDVor_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbGutBHDVor.AfterCloseUp
        intBHD = ucbGutBHDVor.Value
        uneBHD.Value = ucbGutBHDVor.Value


        lblGBHDshow.Text = ucbGutBHDVor.Value

        ucbGutBHDVor.Hide()
        ucbGutBHDVor.Enabled = False

        uneBHD.Show()

        ' intBHD has to be assigned before this call because fillgutKollVor concatenates it into
        ' its query.
        fillgutKollVor()


    End Sub
    ''' <summary>
    ''' Loads up to four stem-quality collectives for the current origin, species, quality and
    ''' intBHD into four fixed control rows. Row n receives the stem share, quality 1, length 1,
    ''' quality 2, length 2 and quality 3 of the n-th record in IDGueteKoll order.
    ''' </summary>
    Private Sub fillgutKollVor()

        Try

            ' All four rows are reset first, so a smaller result leaves no stale values behind;
            ' with two records, rows 3 and 4 keep share 0 and empty qualities.
            ucbePr1.Value = 0
            ucbgut11.Text = Nothing
            ucbelang11.Value = 0
            ucbgut12.Text = Nothing
            ucbelang12.Value = 0
            ucbgut13.Text = Nothing


            ucbePr2.Value = 0
            ucbgut21.Text = Nothing
            ucbelang21.Value = 0
            ucbgut22.Text = Nothing
            ucbelang22.Value = 0
            ucbgut23.Text = Nothing


            ucbePr3.Value = 0
            ucbgut31.Text = Nothing
            ucbelang31.Value = 0
            ucbgut32.Text = Nothing
            ucbelang32.Value = 0
            ucbgut33.Text = Nothing


            ucbePr4.Value = 0
            ucbgut41.Text = Nothing
            ucbelang41.Value = 0
            ucbgut42.Text = Nothing
            ucbelang42.Value = 0
            ucbgut43.Text = Nothing


            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ' The loop below reads fields 5 to 10 by position, so adding or reordering columns
            ' before GueteID3 would shift every control assignment.
            strsql = " SELECT IDHerkunft, IDBa, IDGQual, IDBHD, IDGueteKoll, StammAnt_PZ, " &
                               " GueteID1, Laenge1_m, GueteID2, Laenge2_m, GueteID3 " &
                      " FROM Vor3GueteStamm  " &
                       "WHERE ((IDHerkunft = " & intherkunft.ToString & ")" &
                       " AND (IDBa= ?)" &
                       " AND (IDGQual = ?)" &
                       " AND (IDBHD = " & intBHD.ToString & "))  " &
                        "ORDER BY IDHerkunft, IDBa, IDGQual, IDBHD, IDGueteKoll "

            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("IDBa", ucbGutBA.ActiveRow.Cells("IDBa").Value)
            sqlCommand.Parameters.AddWithValue("IDGQual", ucbgutQual.ActiveRow.Cells("IDGQual").Value)
            reader = sqlCommand.ExecuteReader

            If reader.HasRows Then
                ' i counts the records read, so the n-th record goes to control row n whatever its
                ' IDGueteKoll value is.
                i = 0
                Do While reader.Read

                    i = i + 1

                    Select Case i
                        Case 1
                            ucbePr1.Value = reader.GetValue(5)

                            ucbgut11.Value = reader.GetValue(6)
                            ucbelang11.Value = reader.GetValue(7)

                            ucbgut12.Value = reader.GetValue(8)
                            ucbelang12.Value = reader.GetValue(9)

                            ucbgut13.Value = reader.GetValue(10)

                        Case 2
                            ucbePr2.Value = reader.GetValue(5)

                            ucbgut21.Value = reader.GetValue(6)
                            ucbelang21.Value = reader.GetValue(7)

                            ucbgut22.Value = reader.GetValue(8)
                            ucbelang22.Value = reader.GetValue(9)

                            ucbgut23.Value = reader.GetValue(10)

                        Case 3
                            ucbePr3.Value = reader.GetValue(5)

                            ucbgut31.Value = reader.GetValue(6)
                            ucbelang31.Value = reader.GetValue(7)

                            ucbgut32.Value = reader.GetValue(8)
                            ucbelang32.Value = reader.GetValue(9)

                            ucbgut33.Value = reader.GetValue(10)

                        Case 4
                            ucbePr4.Value = reader.GetValue(5)

                            ucbgut41.Value = reader.GetValue(6)
                            ucbelang41.Value = reader.GetValue(7)

                            ucbgut42.Value = reader.GetValue(8)
                            ucbelang42.Value = reader.GetValue(9)

                            ucbgut43.Value = reader.GetValue(10)

                        ' A fifth or later record is not shown; each extra record raises its own
                        ' message.
                        Case Else
                            MsgBox(("Es kann nur vier Teilkollektive geben!"))

                    End Select

                Loop
            End If

            ' Closing the reader frees DBConnection1 for the next command, because the form reuses
            ' that connection for its queries.
            reader.Close()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the lookups in sequence and stops at the first that returns False; seekBAQualIL is
    ''' called between them without affecting whether the chain goes on. When seekBAQualBHD returns
    ''' False because several steps exist, the fill happens later in ucbGutBHDVor_AfterCloseUp
    ''' instead.
    ''' </summary>
    Private Sub ucbgutQual_AfterCloseUp(sender As Object, e As EventArgs) Handles ucbgutQual.AfterCloseUp
        If seekBAQual() Then
            seekBAQualIL()
            If seekBAQualBHD() Then
                fillgutKollVor()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks every species/collective row of the felling selected in ucbHiebID and returns False
    ''' if any error was found; hints are only reported. Messages for one row are gathered in strba
    ''' and appended to writestr under a header with the species name and collective, so writestr
    ''' holds the whole list afterwards.
    ''' </summary>
    Private Function proofGut() As Boolean
        proofGut = True
        Dim reader2 As OleDb.OleDbDataReader = Nothing
        Dim reader3 As OleDb.OleDbDataReader = Nothing

        ' writestr is rebuilt from this heading on every call, so results of an earlier call are
        ' discarded.
        writestr = "Fehlerliste: AushaltungsKriterien und Güte-Ansprache " & vbCrLf

        Try
            ' Proof Kriterien und Gütekriterien

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ' Holds the Krone flag of the current row; the crown use share is checked only when it
            ' is True.
            Dim breadkind As Boolean

            ' strSprache is inserted as a column expression and returned as Baumart, which the
            ' report header reads at position 2. Other fields are read by position: 1 IDBa, 3
            ' Krone, 4 IDKollektiv, 5 to 8 X-Holz BHD, share and length and the crown-break share,
            ' 9 to 12 BHD and top-diameter minimum and maximum, 14 crown use.
            strsql = "SELECT IDHieb, M2BaKollInfo.IDBa, " & strSprache & " AS Baumart, Krone, " &
                " IDKollektiv, M3_XholzBHD_cmmR, M3_XholzAnteil_pz, M3_XholzLaenge_m, M3_KbruchAnt_pz, " &
                " M3_BHDMin_cmmR, M3_AzopfMin_cmmR, " &
                " M3_BHDMax_cmmR, M3_AzopfMax_cmmR, M3_TLaenge_m, M3_KroneNutz_pz, M3_GueteLaengeID " &
                " FROM M2BaKollInfo " &
                " INNER JOIN Def1BaZuordnung ON M2BaKollInfo.IDBa = Def1BaZuordnung.IDBA " &
                " WHERE (IDHieb = ?)" &
                " ORDER BY M2BaKollInfo.IDBa, IDKollektiv"

            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            reader = sqlCommand.ExecuteReader

            If reader.HasRows Then

                Do While reader.Read
                    ' strba is reset for each row, so its messages appear only under that row's
                    ' own header.
                    strba = ""
                    intBA = reader.GetValue(1)
                    breadkind = reader.GetValue(3)
                    intKoll = reader.GetValue(4)


                    ' Anfang Proof Kriterien

                    If CInt(reader.GetValue(10)) = 0 Then
                        ' Field 10 is the minimum top diameter, and zero is an error. CInt on a
                        ' null field throws, which ends the whole check through the Catch with
                        ' False.
                        strba = strba & "FEHLER : Aufarbeitungszopf = " & reader.GetValue(10).ToString & vbCrLf
                        proofGut = False
                    End If

                    If CInt(reader.GetValue(10)) > CInt(reader.GetValue(12)) Then
                        strba = strba & "FEHLER : Aufarbeitungszopf Minimum > Maximum " & vbCrLf
                        proofGut = False
                    End If

                    ' Comparisons of top diameter against BHD are only hints, never change the
                    ' result, and are skipped when the form title is Modelldefinition. For
                    ' example, a minimum top diameter of 20 against a BHD minimum of 15 adds the
                    ' hint.
                    If CInt(reader.GetValue(10)) > CInt(reader.GetValue(9)) And Me.Text <> "Modelldefinition" Then
                        strba = strba & "HINWEIS : Aufarbeitungszopf > BHD " & vbCrLf
                    End If

                    ' This second hint compares the maximum top diameter with the BHD maximum and
                    ' reuses the same message text.
                    If CInt(reader.GetValue(12)) > CInt(reader.GetValue(11)) And Me.Text <> "Modelldefinition" Then
                        strba = strba & "HINWEIS : Aufarbeitungszopf > BHD " & vbCrLf
                    End If


                    If breadkind = True Then
                        ' The crown use share is checked only for rows whose Krone flag is set,
                        ' and a null value there is accepted.
                        If Not reader.IsDBNull(14) Then
                            If CInt(reader.GetValue(14)) < 0 Or CInt(reader.GetValue(14)) > 100 Then
                                strba = strba & "FEHLER : Kronen-Nutzungsgrad < 0 oder > 100 % " & vbCrLf
                                proofGut = False
                            End If
                        End If
                    End If

                    If CInt(reader.GetValue(5)) > CInt(reader.GetValue(11)) Then
                        strba = strba & "HINWEIS : X-Holz-lang BHD  > BHD-Maximum " & vbCrLf
                    End If

                    If CInt(reader.GetValue(6)) < 0 Or CInt(reader.GetValue(6)) > 100 Then
                        strba = strba & "FEHLER : X-Holz-Anteil < 0 oder > 100 %" & vbCrLf
                        proofGut = False
                    End If

                    ' A null X-Holz length is an error, while zero is allowed as long as the share
                    ' is zero too.
                    If reader.IsDBNull(7) Then
                        strba = strba & "FEHLER : Keine X-Holz-Angabe !" & vbCrLf
                        proofGut = False
                    Else
                        If CInt(reader.GetValue(7)) > 7 Then
                            strba = strba & "HINWEIS : X-Holz-Länge  > 7 m " & vbCrLf
                        End If

                        ' Length and share must be both zero or both set. For example, length 4
                        ' with share 0 adds the share error, and length 0 with share 30 adds the
                        ' length error.
                        If CInt(reader.GetValue(7)) > 0 Or CInt(reader.GetValue(6)) > 0 Then
                            If CInt(reader.GetValue(6)) = 0 Then
                                strba = strba & "FEHLER : X-Holz-Anteil = 0" & vbCrLf
                                proofGut = False
                            End If

                            If CInt(reader.GetValue(7)) = 0 Then
                                strba = strba & "FEHLER : X-Holz-Länge = 0" & vbCrLf
                                proofGut = False
                            End If
                        End If
                    End If

                    If CInt(reader.GetValue(8)) < 0 Or CInt(reader.GetValue(8)) > 100 Then
                        strba = strba & "FEHLER : Kronenbruch-Anteil < 0 oder > 100 %" & vbCrLf
                        proofGut = False
                    End If
                    ' Ende Proof Kriterien

                    ' Proof Baumarten-BHD  und Gütenstruktur


                    If DBConnection2.State = ConnectionState.Closed Then
                        ' The inner queries run on DBConnection2 and DBConnection3 because the
                        ' outer reader keeps DBConnection1 busy for its whole loop, and reader2 is
                        ' still open while reader3 executes.
                        DBConnection2.Open()
                    End If

                    ' Finds the BHD steps of this species and collective; every step found must
                    ' then have stem-quality rows of its own.
                    strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDBHD FROM M3GueteBHD " &
                         " WHERE ((IDHieb = ?)" &
                         " AND (IDBa = " & intBA.ToString & ")" &
                         " AND (IDKollektiv = " & intKoll.ToString & ")" &
                         ") ORDER BY IDBa, IDKollektiv"

                    sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2)
                    sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)

                    reader2 = sqlCommand.ExecuteReader
                    Dim sumAnt As Double

                    If reader2.HasRows Then
                        Do While reader2.Read
                            ' intBHD is overwritten here, so after proofGut it holds the last step
                            ' read, not the step chosen on the form.
                            intBHD = reader2.GetValue(3)

                            ' Anfang  Proof Stamm-Struktur
                            If DBConnection3.State = ConnectionState.Closed Then
                                DBConnection3.Open()
                            End If

                            ' Positions in reader3: 4 IDGueteKoll, 5 stem share, 6 quality 1, 7
                            ' length 1, 8 quality 2, 9 length 2, 10 quality 3.
                            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll, " &
                                      " StammAnt_pz, GueteID1, Laenge1_m, GueteID2, Laenge2_m, GueteID3 " &
                                      " FROM M3GueteStamm " &
                                      " WHERE ((IDHieb = ?)" &
                                      " AND (IDBa = " & intBA.ToString & ")" &
                                      " AND (IDKollektiv = " & intKoll.ToString &
                                      ") AND (IDBHD = " & intBHD.ToString & "))" &
                                      " ORDER BY IDBa, IDKollektiv, IDBHD, IDGueteKoll"


                            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection3)
                            sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)

                            reader3 = sqlCommand.ExecuteReader

                            If reader3.HasRows Then
                                ' Stem shares are summed per BHD step, so each step must reach 100
                                ' on its own.
                                sumAnt = 0
                                Do While reader3.Read
                                    sumAnt = sumAnt + CDbl(reader3.GetValue(5))

                                    ' The nesting checks the chain quality 1, length 1, quality 2,
                                    ' length 2, quality 3: a non-zero length needs a quality
                                    ' before and after it, and qualities must be filled from the
                                    ' first without gaps. For example, quality 1 set, length 1 =
                                    ' 4, length 2 = 0 and qualities 2 and 3 null lead to the
                                    ' length-without-follow-quality error for section 1.
                                    If reader3.GetValue(10) Is System.DBNull.Value Then
                                        ' With quality 3 missing, a non-zero length 2 is always an
                                        ' error; the nested checks then look for further faults in
                                        ' sections 2 and 1.
                                        If CInt(reader3.GetValue(9)) <> 0 Then
                                            strba = strba & "FEHLER : Länge ohne Folgegüte beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 3" & vbCrLf
                                            proofGut = False
                                            If reader3.GetValue(8) Is System.DBNull.Value Then
                                                strba = strba & "FEHLER : Länge ohne Güte beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 2" & vbCrLf
                                                proofGut = False
                                            Else
                                                If CInt(reader3.GetValue(7)) = 0 Then
                                                    If reader3.GetValue(6) Is System.DBNull.Value Then
                                                        strba = strba & "FEHLER : GüteEingaben ohne Lücken machen " & vbCrLf
                                                        proofGut = False
                                                    End If
                                                Else
                                                    If reader3.GetValue(6) Is System.DBNull.Value Then
                                                        strba = strba & "FEHLER : Länge ohne Güte beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 1" & vbCrLf
                                                        proofGut = False
                                                    End If
                                                End If

                                            End If

                                        Else
                                            ' Length 2 is zero here, so the record may end after
                                            ' quality 1 or after quality 2.
                                            If reader3.GetValue(8) Is System.DBNull.Value Then
                                                If CInt(reader3.GetValue(7)) = 0 Then
                                                    If reader3.GetValue(6) Is System.DBNull.Value Then
                                                        strba = strba & "FEHLER : Keine GüteEingaben beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 1" & vbCrLf
                                                        proofGut = False
                                                    End If
                                                Else
                                                    strba = strba & "FEHLER : Länge ohne Folgegüte beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 1" & vbCrLf
                                                    proofGut = False
                                                End If
                                            Else
                                                If CInt(reader3.GetValue(7)) = 0 Then
                                                    strba = strba & "FEHLER : GüteEingaben ohne Lücken machen " & vbCrLf
                                                    proofGut = False
                                                Else
                                                    If reader3.GetValue(6) Is System.DBNull.Value Then
                                                        strba = strba & "FEHLER : Länge ohne Güte beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 1" & vbCrLf
                                                        proofGut = False
                                                    End If
                                                End If
                                                ' This second test of quality 1 can add a
                                                ' missing-quality message on top of the message
                                                ' above for the same record.
                                                If reader3.GetValue(6) Is System.DBNull.Value Then
                                                    strba = strba & "FEHLER : Keine Güte-Angabe beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 1" & vbCrLf
                                                    proofGut = False
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' Quality 3 is present, so length 2 must be non-zero and
                                        ' quality 2 must be present; a zero length 2 is reported
                                        ' as a gap.
                                        If CInt(reader3.GetValue(9)) <> 0 Then

                                            If reader3.GetValue(8) Is System.DBNull.Value Then
                                                strba = strba & "FEHLER : Länge ohne Güte beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 2" & vbCrLf
                                                proofGut = False
                                            Else

                                                If CInt(reader3.GetValue(7)) = 0 Then
                                                    If reader3.GetValue(6) Is System.DBNull.Value Then
                                                        strba = strba & "FEHLER : GüteEingaben ohne Lücken machen  beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 2" & vbCrLf
                                                        proofGut = False
                                                    End If
                                                Else
                                                    If reader3.GetValue(6) Is System.DBNull.Value Then
                                                        strba = strba & "FEHLER : Länge ohne Güte beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 1" & vbCrLf
                                                        proofGut = False
                                                    End If
                                                End If
                                            End If
                                        Else
                                            strba = strba & "FEHLER : GüteEingaben ohne Lücke beim Kollektiv " & reader3.GetValue(4).ToString & " Abschnitt 1" & vbCrLf
                                            proofGut = False
                                        End If

                                    End If
                                Loop
                                ' Any sum other than 100 is reported here. For example, shares 60
                                ' and 30 give 90 and are flagged.
                                If sumAnt < 100 Or sumAnt > 100 Then
                                    strba = strba & "FEHLER : Stammholz-Stammanteile ergeben nicht 100 %" & vbCrLf
                                    proofGut = False
                                End If
                            Else
                                ' A BHD step without any stem-quality rows is an error.
                                strba = strba & "FEHLER : Keine Sth-Güte-Angaben" & vbCrLf
                                proofGut = False
                            End If
                            reader3.Close()
                            ' <<<<<<<<<<<<<<<<<<<<<  Ende Proof Güte-Stammholzstruktur

                        Loop
                    Else
                        ' Without BHD steps, no stem-quality checks can run, so both parts are
                        ' reported as missing.
                        strba = strba & "FEHLER : Keine BHD-Angaben und somit keine Sth-Güte-Angaben" & vbCrLf
                        proofGut = False
                    End If
                    ' reader2 is closed here so that DBConnection2 can run the industrial-wood
                    ' query next.
                    reader2.Close()


                    If DBConnection2.State = ConnectionState.Closed Then
                        DBConnection2.Open()
                    End If

                    ' Industrial-wood shares are checked once per species and collective, not per
                    ' BHD step, with the same exact-100 rule as the stem shares.
                    strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDGuete, STammAnt_pz FROM M3GueteIL " &
                              " WHERE ((IDHieb = ?)" &
                               " AND (IDBa = " & intBA.ToString & ")" &
                              " AND (IDKollektiv = " & intKoll.ToString &
                              ")) ORDER BY IDBa, IDKollektiv"

                    sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection2)
                    sqlCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
                    reader2 = sqlCommand.ExecuteReader
                    If reader2.HasRows Then
                        sumAnt = 0
                        Do While reader2.Read
                            sumAnt = sumAnt + CDbl(reader2.GetValue(4))
                        Loop

                        If sumAnt < 100 Or sumAnt > 100 Then
                            strba = strba & "FEHLER : Industrieholz-Anteile ergeben nicht 100 %" & vbCrLf
                            proofGut = False
                        End If
                    Else
                        strba = strba & "FEHLER : Keine IL-Güte-Angaben" & vbCrLf
                        proofGut = False
                    End If

                    reader2.Close()

                    ' Only rows that produced a message get a section. A row with only hints also
                    ' gets one, because hints alone do not make the result False.
                    If Not strba = "" Then
                        writestr = writestr & vbCrLf & "Baumart : " & reader.GetValue(2).ToString & vbCrLf & "Kollektiv : " & reader.GetValue(4).ToString & vbCrLf & strba
                    End If

                Loop
            Else
                ' Without any criteria rows for the felling, the list holds only this error.
                writestr = writestr & vbCrLf & "FEHLER : Keine AushaltungsKriterien und Güte-Angaben!!" & vbCrLf
                proofGut = False

            End If

            reader.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Any exception, including a cast of a null field, makes the result False, and
            ' writestr keeps only the sections appended before it.
            proofGut = False
        Finally
            ' Each reader is closed only if it exists and is still open, so leaving through the
            ' Catch does not keep one open.
            If reader3 IsNot Nothing AndAlso Not reader3.IsClosed Then reader3.Close()
            If reader2 IsNot Nothing AndAlso Not reader2.IsClosed Then reader2.Close()
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
        End Try

    End Function


#End Region

End Class
