Imports Infragistics.Win.UltraWinGrid

Partial Public Class formKluppTrans
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' literal of the SQL text; for
    ''' example ab'c becomes ab''c.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Only checks that the text parses as a number in the invariant culture and then returns the
    ''' text unchanged. With NumberStyles.Float, "2021" and "1.5" pass, while "3,5" and an empty
    ''' string fail. The FormatException ends in writeHieb's Catch, so that row's write returns
    ''' False.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal value As String) As String
        Dim number As Double
        If Not Double.TryParse(value, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, number) Then
            Throw New FormatException()
        End If
        Return value
    End Function

    ''' <summary>
    ''' Writes the active grid row as a harvest and tags its file, diameter and height rows with the
    ''' harvest ID. The result starts True and becomes False only in the Catch. An exception stops
    ''' the remaining steps for this row, and the statements already run stay in the database.
    ''' </summary>
    Private Function writeHieb() As Boolean
        Try

            writeHieb = True

            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If

            ' intErh and intStich are changed below from the measured data, so they are saved here
            ' and restored in Finally. This keeps one row's values from carrying over to the next
            ' row.
            intErhtemp = intErh
            intStichtemp = intStich
            ' GROUP BY with HAVING gives one row per Aufnahme value for this Kennung and ZBaum.
            ' Only the first row read is used.
            strsql = "SELECT Aufnahme FROM ResKluppeBHD GROUP BY Bestand, Qualitaet, Aufnahme HAVING ((Bestand = '" & SqlText(ugrKlupp.ActiveRow.Cells("Kennung").Text) & "') AND (Qualitaet = '" & SqlText(ugrKlupp.ActiveRow.Cells("ZBaum").Text) & "'))"
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows = True Then
                reader.Read()
                ' An Aufnahme of 0 leaves the settings as they are. For Aufnahme 3, intErh is 3,
                ' intStich is 0 and intSchaetzart is 1. For Aufnahme 2, intStich is kept and
                ' intSchaetzart is 0. intSchaetzart is not restored in Finally.
                If CInt(reader.GetValue(0)) <> 0 Then
                    intErh = CInt(reader.GetValue(0))
                    If intErh = 1 Or intErh = 3 Then
                        intStich = 0
                    End If
                    intSchaetzart = 0
                    If intErh = 3 Then
                        intSchaetzart = 1
                    End If

                End If
            End If
            ' The reader is closed before the next command runs on the same connection, because an
            ' OleDbConnection serving an open reader is busy.
            reader.Close()

            ' The lookup by IDHieb1 from sethiebid decides the branch. The INSERT writes the
            ' harvest with the form's setting values, and the UPDATE rewrites only its descriptive
            ' fields.
            strsql = "SELECT IDHieb FROM M1HiebID WHERE IDHieb = " & ugrKlupp.ActiveRow.Cells("IDHieb1").Value
            If Not GetRecord(strsql) Then
                ' IDs come from the cells' Value, while FaName and FbName take the display Text of
                ' the same owner and parcel cells. WZKZ, M4_EnergieHolzFlag and Selbstwerber start
                ' at 0.
                strsql = "INSERT INTO M1HiebID " & _
                    "(IDHieb, Jahr, IDHerkunft,FaName, IDFBNummer, FbName, Hieb, Variante, Varinfo, " & _
                    " IDKalkulationsart, DringID, NutzartID, M2_ErhebungsartID, M2_StichprobeformID, M4_OptimierungsartID, " & _
                    " M4_SortierungsartID, StatusID, UID, Datenstand, WZKZ, M4_EnergieHolzFlag, Selbstwerber ) " & _
                    " SELECT  " & ugrKlupp.ActiveRow.Cells("IDHieb1").Value & ", " & _
                    SqlNumber(ugrKlupp.ActiveRow.Cells("Jahr").Text) & ", " & _
                    ugrKlupp.ActiveRow.Cells("IDHerkunft").Value & ", '" & _
                    SqlText(ugrKlupp.ActiveRow.Cells("IDHerkunft").Text) & "', " & _
                    ugrKlupp.ActiveRow.Cells("IDFBNummer").Value & ", '" & _
                    SqlText(ugrKlupp.ActiveRow.Cells("IDFBNummer").Text) & "', " & _
                    ugrKlupp.ActiveRow.Cells("Hieb").Value & ", " & _
                    SqlNumber(ugrKlupp.ActiveRow.Cells("Variante").Text) & ",'" & _
                    SqlText(ugrKlupp.ActiveRow.Cells("VarInfo").Text) & "', " & _
                    intKalk & ", " & _
                    intDring & ", " & _
                    intNutz & ", " & _
                    intErh & ", " & _
                    intStich & ", " & _
                    intOpt & ", " & _
                    intSort & ", " & _
                    intStatus & ", '" & _
                    SqlText(strUSER) & "','" & _
                    SqlText(ugrKlupp.ActiveRow.Cells("IDDatum").Text) & "',0,0,0"

                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                sqlCommand.ExecuteNonQuery()
            Else
                ' The setting columns (Kalkulationsart, Erhebungsart, Stichprobeform and so on)
                ' keep their stored values here. WZKZ is reset to 0.
                strsql = "UPDATE M1HiebID " & _
                "SET IDHieb = " & ugrKlupp.ActiveRow.Cells("IDHieb1").Value & ", " & _
                    "Jahr = " & SqlNumber(ugrKlupp.ActiveRow.Cells("Jahr").Text) & ", " & _
                    "IDHerkunft = " & ugrKlupp.ActiveRow.Cells("IDHerkunft").Value & ", " & _
                    "FaName = '" & SqlText(ugrKlupp.ActiveRow.Cells("IDHerkunft").Text) & "', " & _
                    "IDFBNummer = " & ugrKlupp.ActiveRow.Cells("IDFBNummer").Value & ", " & _
                    "FbName = '" & SqlText(ugrKlupp.ActiveRow.Cells("IDFBNummer").Text) & "', " & _
                    "Hieb =" & ugrKlupp.ActiveRow.Cells("Hieb").Value & ", " & _
                    "Variante =" & SqlNumber(ugrKlupp.ActiveRow.Cells("Variante").Text) & ", " & _
                    "Varinfo = '" & SqlText(ugrKlupp.ActiveRow.Cells("VarInfo").Text) & "', " & _
                    "Datenstand = '" & SqlText(ugrKlupp.ActiveRow.Cells("IDDATUM").Text) & "', " & _
                    "WZKZ = 0 " & _
            " WHERE IDHieb = " & ugrKlupp.ActiveRow.Cells("IDHieb1").Value

                sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
                sqlCommand.ExecuteNonQuery()
            End If

            ' An empty collective is written as 0.
            If ugrKlupp.ActiveRow.Cells("IDKollektiv").Value Is System.DBNull.Value Then
                intselKoll = 0
            Else
                intselKoll = CInt(ugrKlupp.ActiveRow.Cells("IDKollektiv").Value)
            End If

            ' Tags the file records of this row, matched by file name, Kennung and ZBaum, with the
            ' harvest, the collective and the time dtakt.
            strsql = "UPDATE M2Kluppdatei SET " & _
                     "M2Kluppdatei.IDHieb = " & ugrKlupp.ActiveRow.Cells("IDHieb1").Value & ", " & _
                     "M2Kluppdatei.IDKollektiv = " & intselKoll & ", " & _
                     "M2Kluppdatei.IDDatum = '" & dtakt & "' " & _
                     "WHERE (((M2Kluppdatei.Dateiname)= '" & SqlText(ugrKlupp.ActiveRow.Cells("Dateiname").Text.ToString) & "') AND " & _
                     "((M2Kluppdatei.Kennung)= '" & SqlText(ugrKlupp.ActiveRow.Cells("Kennung").Text.ToString) & "') AND " & _
                     "((M2Kluppdatei.ZBaum)= '" & SqlText(ugrKlupp.ActiveRow.Cells("ZBaum").Text.ToString) & "'))"

            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.ExecuteNonQuery()


            ' Copies BAIDT into IDBa and converts diameters, so 345 mm becomes 34.5 cm.
            strsql = "UPDATE ResKluppeBHD SET " & _
                     "ResKluppeBHD.IDHieb = " & ugrKlupp.ActiveRow.Cells("IDHieb1").Value & ", " & _
                     "ResKluppeBHD.IDKollektiv = " & intselKoll & ", " & _
                     "ResKluppeBHD.IDBA = ResKluppeBHD.BAIDT " & _
                     "," & _
                     " ResKluppeBHD.BHD_cm = ResKluppeBHD.BHD_mm/10 " & _
                     " WHERE " & _
                         "((ResKluppeBHD.Bestand)= '" & SqlText(ugrKlupp.ActiveRow.Cells("Kennung").Text.ToString) & "')"

            ' Only with strZBaum "YES" is the update limited to this ZBaum quality. Otherwise
            ' every diameter row of the Kennung gets this harvest ID, and the last grid row with
            ' that Kennung wins.
            If strZBaum = "YES" Then
                strsql = strsql & " AND (ResKluppeBHD.Qualitaet)='" & SqlText(ugrKlupp.ActiveRow.Cells("ZBaum").Text.ToString) & "'"
            End If
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.ExecuteNonQuery()

            ' Heights are matched by Bestand alone, whatever strZBaum is.
            strsql = "UPDATE ResKluppeHoehe SET " & _
                      "ResKluppeHoehe.IDHieb = " & ugrKlupp.ActiveRow.Cells("IDHieb1").Value & ", " & _
                      "ResKluppeHoehe.IDKollektiv = " & intselKoll & ", " & _
                     "ResKluppeHoehe.IDBA = ResKluppeHoehe.BAIDT " & _
                     "WHERE ((ResKluppeHoehe.Bestand)= '" & SqlText(ugrKlupp.ActiveRow.Cells("Kennung").Text.ToString) & "')"
            sqlCommand = New OleDb.OleDbCommand(strsql, DBConnection1)
            sqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
            writeHieb = False
        Finally
            ' Runs on success and failure alike. It also closes a reader that an exception left
            ' open.
            intErh = intErhtemp
            intStich = intStichtemp
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()

        End Try
    End Function

    ''' <summary>
    ''' Returns False if any row failed, but the loop still writes all later rows.
    ''' </summary>
    Public Function writeKlupp() As Boolean

        writeKlupp = True

        Try

            If ugrKlupp.Rows.Count > 0 Then

                i = 0

                ' Rows.Count is read again on each pass.
                Do While ugrKlupp.Rows.Count >= i + 1

                    ' sethiebid and writeHieb both read ActiveRow, so each row is made active
                    ' before they run.
                    ugrKlupp.ActiveRow = ugrKlupp.Rows(i)

                    ' Rows without an owner are skipped and get no harvest ID.
                    If ugrKlupp.ActiveRow.Cells("IDHerkunft").Value IsNot DBNull.Value Then
                        sethiebid()

                        If Not writeHieb() Then writeKlupp = False

                    End If

                    i += 1
                Loop

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            writeKlupp = False
        End Try

    End Function


End Class
