' Transfers caliper measurements from the result tables ResKluppeBHD and ResKluppeHoehe into
' M2BaInfo, M2BaKollInfo, M2BHD and M2Hoehe, and lets the user print or export the transfer grid
' ugrKlupp. writeBaInfo runs six passes in a fixed order: it reads each source query on
' DBConnection2, does per-row lookups on DBConnection3, and writes on DBConnection1. Because
' lookups and writes run while a reader is still open on another connection, the three connections
' must stay separate. The later M2BaKollInfo and M2Hoehe passes rely on rows and form fields
' (intEHSL, intFStufe, intHoehArt, intIDBHD) set by the earlier passes.
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Microsoft.VisualBasic.FileIO
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formKluppTrans
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when all passes finish and False after any exception, which is shown in a
    ''' message box. There is no transaction, so rows written before a failure stay in the database.
    ''' </summary>
    Public Function writeBaInfo() As Boolean

        ' Used for the Krone lookup in Def1BaZuordnung and later for finding the highest existing
        ' IDBHD in M2Hoehe.
        Dim drrowBa As OleDbDataReader
        ' Used for the IDFormigkeit lookup on DBConnection3 while drrowSite is still open on
        ' DBConnection2.
        Dim drrowBaZot As OleDbDataReader
        Dim drrowSite As OleDbDataReader
        ' Stays True unless the Catch block sets it to False.
        Dim Ergebnis As Boolean = True
        ' Kluppe Daten in BaInfo übertragen

        Try

        ' Connection 1 is opened only if it is closed, and the Finally block leaves it open.
        If clsDB.DBConnection1.State = ConnectionState.Closed Then
            clsDB.DBConnection1.Open()
        End If

        ' Connections 2 and 3 are opened without a state check, so they must be closed on entry.
        ' If either is already open, Open throws and the method returns False before writing
        ' anything.
        clsDB.DBConnection2.Open()
        clsDB.DBConnection3.Open()

        ' Pass 1 gets each distinct (IDHieb, IDBA) pair that has diameter results.
        Lib_global.strsql = "  SELECT ResKluppeBHD.IDHieb, ResKluppeBHD.IDBA " & _
        "FROM ResKluppeBHD " & _
        "GROUP BY ResKluppeBHD.IDHieb, ResKluppeBHD.IDBA"

        ' An OleDbConnection serving an open data reader can do nothing else, so the source
        ' readers use connection 2 and all writes go through connection 1.
        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection2)

        drrowSite = clsDB.sqlCommand.ExecuteReader

        If drrowSite.HasRows Then
            While drrowSite.Read()
                ' Pairs with a zero IDHieb or IDBA are skipped. A DBNull in either column makes
                ' CInt throw, which ends the whole method through the Catch block.
                If CInt(drrowSite.GetValue(0)) <> 0 AndAlso CInt(drrowSite.GetValue(1)) <> 0 Then
                    Lib_global.strsql = "SELECT IDHieb, IDBA " & _
                    "FROM M2BaInfo " & _
                    "WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & " AND IDBa = " & CStr(drrowSite.GetValue(1))
                    ' The result of GetRecord for this lookup decides the branch: False inserts a
                    ' new M2BaInfo row, anything else updates the existing one.
                    If Lib_global.GetRecord(Lib_global.strsql) = False Then

                        ' The values are inserted as literals with an INSERT … SELECT that has no
                        ' FROM clause. Lib_global.dtakt is written as quoted text into Datenstand.
                        Lib_global.strsql = "INSERT INTO M2BaInfo ( IDHieb, IDBa, Bemerkung, Datenstand )  SELECT " & CStr(drrowSite.GetValue(0)) & _
                         ", " & CStr(drrowSite.GetValue(1)) & ", " & "'Kluppe','" & Lib_global.dtakt & "'"
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                        clsDB.sqlCommand.ExecuteNonQuery()
                    Else
                        ' Rerunning the transfer does not add duplicates. It only re-marks an
                        ' existing pair and refreshes its Datenstand.
                        Lib_global.strsql = "UPDATE M2BaInfo SET Bemerkung = 'Kluppe' , Datenstand = '" & Lib_global.dtakt & "' WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & _
                        " AND IDBA = " & CStr(drrowSite.GetValue(1))
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                        clsDB.sqlCommand.ExecuteNonQuery()
                    End If
                End If

            End While
        End If

        drrowSite.Close()

        ' Pass 2 repeats pass 1 for the height results, so pairs found only in ResKluppeHoehe also
        ' get an M2BaInfo row. Pairs present in both tables are inserted in pass 1 and updated
        ' here.
        Lib_global.strsql = "  SELECT ResKluppeHoehe.IDHieb, ResKluppeHoehe.IDBA " & _
        "FROM ResKluppeHoehe " & _
        "GROUP BY ResKluppeHoehe.IDHieb, ResKluppeHoehe.IDBA"

        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection2)

        drrowSite = clsDB.sqlCommand.ExecuteReader

        If drrowSite.HasRows Then
            While drrowSite.Read()
                If CInt(drrowSite.GetValue(0)) <> 0 AndAlso CInt(drrowSite.GetValue(1)) <> 0 Then
                    Lib_global.strsql = "SELECT IDHieb, IDBA " & _
                    "FROM M2BaInfo " & _
                    "WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & " AND IDBa = " & CStr(drrowSite.GetValue(1))
                    If Lib_global.GetRecord(Lib_global.strsql) = False Then

                        Lib_global.strsql = "INSERT INTO M2BaInfo ( IDHieb, IDBa, Bemerkung, Datenstand )  SELECT " & CStr(drrowSite.GetValue(0)) & _
                         ", " & CStr(drrowSite.GetValue(1)) & ", " & "'Kluppe','" & Lib_global.dtakt & "'"
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                        clsDB.sqlCommand.ExecuteNonQuery()
                    Else
                        Lib_global.strsql = "UPDATE M2BaInfo SET Bemerkung = 'KLuppe' , Datenstand = '" & Lib_global.dtakt & "' WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & _
                        " AND IDBA = " & CStr(drrowSite.GetValue(1))
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                        clsDB.sqlCommand.ExecuteNonQuery()
                    End If
                End If
            End While
        End If
        ' drrowSite is reused for every pass, so it has to be closed before the next ExecuteReader
        ' assigns it again.
        drrowSite.Close()

        '############ M2BaKollinfo updaten

        Lib_global.strsql = "  SELECT ResKluppeBHD.IDHieb, ResKluppeBHD.IDBA, ResKluppeBHD.IDKollektiv " & _
        "FROM ResKluppeBHD " & _
        "GROUP BY ResKluppeBHD.IDHieb, ResKluppeBHD.IDBA, ResKluppeBHD.IDKollektiv"

        ' Pass 3 creates one M2BaKollInfo row per (IDHieb, IDBA, IDKollektiv) found in the
        ' diameter results, using the form's current setting fields.
        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection2)

        drrowSite = clsDB.sqlCommand.ExecuteReader

        If drrowSite.HasRows Then
            While drrowSite.Read()
                ' The zero checks are nested so that both lookups and the insert run only when
                ' IDHieb and IDBA are nonzero. IDKollektiv is not checked.
                If CInt(drrowSite.GetValue(0)) <> 0 Then
                    If CInt(drrowSite.GetValue(1)) <> 0 Then
                        ' The two string parts join to the table name IniM0Formigkeit. If no row
                        ' matches, intFStufe keeps the value from the previous combination or from
                        ' the form.
                        Lib_global.strsql = "Select IDFormigkeit FROM IniM" & "0Formigkeit WHERE (IDBa = " & CStr(drrowSite.GetValue(1)) & ")"
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection3)
                        drrowBaZot = clsDB.sqlCommand.ExecuteReader
                        If drrowBaZot.HasRows Then
                            drrowBaZot.Read()
                            intFStufe = drrowBaZot.GetValue(0)
                        End If
                        drrowBaZot.Close()
                        ' When this species has a Krone value of 0, intEHSL is forced to 0 for
                        ' this insert only. The prior value is saved first in intEHSLtemp.
                        Lib_global.strsql = "Select Krone FROM Def1BaZuordnung WHERE (IDBa = " + CStr(drrowSite.GetValue(1)) + ")"
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection3)
                        drrowBa = clsDB.sqlCommand.ExecuteReader
                        If drrowBa.HasRows Then
                            drrowBa.Read()
                            intEHSLtemp = intEHSL
                            If CInt(drrowBa.GetValue(0)) = 0 Then
                                intEHSL = 0
                            End If
                        End If
                        drrowBa.Close()
                        Lib_global.strsql = "SELECT IDHieb, IDBA, IDKollektiv " & _
                        "FROM M2BaKollInfo " & _
                        "WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & " AND IDBa = " & CStr(drrowSite.GetValue(1)) & " AND IDKollektiv = " & CStr(drrowSite.GetValue(2))
                        ' Only missing combinations are inserted, so existing M2BaKollInfo rows
                        ' keep their settings and are not overwritten here.
                        If Lib_global.GetRecord(Lib_global.strsql) = False Then

                            ' The last two columns, EKluppe and MessHoehe_m, always receive the
                            ' constants -1 and 1.3 as written. The other setting columns take the
                            ' form's integer fields.
                            Lib_global.strsql = "INSERT INTO M2BaKollInfo (IDHieb, IDBa, IDKollektiv, SchaetzartID, VerteilungsbreiteID, BHDAbrundenID, HoehenArtID, " & _
                                     "HStufeID, FStufeID, EinheitSLID, EinheitAushiebID, M3_GueteLaengeID, EKluppe,MessHoehe_m) " & _
                             " SELECT " & CStr(drrowSite.GetValue(0)) & ", " & _
                            CStr(drrowSite.GetValue(1)) & "," & _
                            CStr(drrowSite.GetValue(2)) & "," & _
                            intSchaetzart & "," & _
                            intVertBreit & "," & _
                            intBHDRund & "," & _
                            intHoehArt & "," & _
                            intHStufetemp & "," & _
                            intFStufe & "," & _
                            intEHSL & "," & _
                            intEHAushieb & "," & _
                            intGTLang & ", -1,1.3"
                            clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                            clsDB.sqlCommand.ExecuteNonQuery()
                        End If
                    End If
                    ' Restores intEHSL from intEHSLtemp after the possible zeroing above. Without
                    ' a Def1BaZuordnung row, intEHSLtemp still holds whatever an earlier row
                    ' stored.
                    intEHSL = intEHSLtemp
                End If
            End While
        End If

        drrowSite.Close()
        ' Pass 4 does the same for combinations that appear in the height results, so a collective
        ' measured only for heights still gets an M2BaKollInfo row.
        Lib_global.strsql = "  SELECT ResKluppeHoehe.IDHieb, ResKluppeHoehe.IDBA, ResKluppeHoehe.IDKollektiv " & _
        "FROM ResKluppeHoehe " & _
        "GROUP BY ResKluppeHoehe.IDHieb, ResKluppeHoehe.IDBA, ResKluppeHoehe.IDKollektiv"

        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection2)

        drrowSite = clsDB.sqlCommand.ExecuteReader

        If drrowSite.HasRows Then
            While drrowSite.Read()
                If CInt(drrowSite.GetValue(0)) <> 0 Then
                    If CInt(drrowSite.GetValue(1)) <> 0 Then
                        ' Same lookup as in pass 3. intFStufe may carry over from the previous row
                        ' when this species has no entry.
                        Lib_global.strsql = "Select IDFormigkeit FROM IniM" & "0Formigkeit WHERE (IDBa = " & CStr(drrowSite.GetValue(1)) & ")"
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection3)
                        drrowBaZot = clsDB.sqlCommand.ExecuteReader
                        If drrowBaZot.HasRows Then
                            drrowBaZot.Read()
                            intFStufe = drrowBaZot.GetValue(0)
                        End If
                        drrowBaZot.Close()
                        Lib_global.strsql = "Select Krone FROM Def1BaZuordnung WHERE (IDBa = " + CStr(drrowSite.GetValue(1)) + ")"
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection3)
                        drrowBa = clsDB.sqlCommand.ExecuteReader
                        If drrowBa.HasRows Then
                            drrowBa.Read()
                            ' Saves intEHSL before it may be forced to 0, so the form's value can
                            ' be restored after this row.
                            intEHSLtemp = intEHSL
                            If CInt(drrowBa.GetValue(0)) = 0 Then
                                intEHSL = 0
                            End If
                        End If
                        drrowBa.Close()
                        Lib_global.strsql = "SELECT IDHieb, IDBA, IDKollektiv " & _
                        "FROM M2BaKollInfo " & _
                        "WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & " AND IDBa = " & CStr(drrowSite.GetValue(1)) & " AND IDKollektiv = " & CStr(drrowSite.GetValue(2))
                        ' Combinations already inserted in pass 3 are found here and skipped.
                        If Lib_global.GetRecord(Lib_global.strsql) = False Then
                            Lib_global.strsql = "INSERT INTO M2BaKollInfo (IDHieb, IDBa, IDKollektiv, SchaetzartID, VerteilungsbreiteID, BHDAbrundenID, " +
                                "HoehenArtID, HStufeID, FStufeID, EinheitSLID, EinheitAushiebID, " +
                                "M3_GueteLaengeID, EKluppe, MessHoehe_m) " & _
                         " SELECT " & CStr(drrowSite.GetValue(0)) & ", " & _
                        CStr(drrowSite.GetValue(1)) & "," & _
                        CStr(drrowSite.GetValue(2)) & "," & _
                        intSchaetzart & "," & _
                        intVertBreit & "," & _
                        intBHDRund & "," & _
                        intHoehArt & "," & _
                        intHStufetemp & "," & _
                        intFStufe & "," & _
                        intEHSL & "," & _
                        intEHAushieb & "," & _
                        intGTLang & ", -1, 1.3"
                            clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                            clsDB.sqlCommand.ExecuteNonQuery()
                        End If
                    End If
                    ' Restores intEHSL for the next combination, as in pass 3.
                    intEHSL = intEHSLtemp
                End If
            End While
        End If
        drrowSite.Close()

        ' Pass 5 counts trees per diameter class. For example, three rows with BHD_cm 32 for Hieb
        ' 5, BA 2 and Kollektiv 1 become one row with Anzahl 3.
        Lib_global.strsql = "SELECT IDHieb, IDBA, IDKollektiv, BHD_cm, Count(BHD_cm) AS Anzahl " & _
                " FROM ResKluppeBHD" & _
            " GROUP BY IDHieb, IDBA, IDKollektiv, BHD_cm" & _
            " ORDER BY IDHieb, IDBA, IDKollektiv, BHD_cm "

        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection2)

        drrowSite = clsDB.sqlCommand.ExecuteReader

        If drrowSite.HasRows Then
            While drrowSite.Read()
                If CInt(drrowSite.GetValue(0)) <> 0 Then
                    If CInt(drrowSite.GetValue(1)) <> 0 Then
                        ' Rows with a zero diameter are not transferred.
                        If CInt(drrowSite.GetValue(3)) <> 0 Then
                            ' Only M2BHD rows with AstfreieSL_m = 0 are matched, so rows with
                            ' another AstfreieSL_m value are neither updated nor counted.
                            Lib_global.strsql = "SELECT IDHieb, IDBA, IDKollektiv, BHD_cmmR " & _
                            "FROM M2BHD " & _
                            "WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & "AND IDBa = " & CStr(drrowSite.GetValue(1)) & _
                            "AND IDKollektiv = " & CStr(drrowSite.GetValue(2)) & _
                            "AND BHD_cmmR = " & CStr(drrowSite.GetValue(3)) & "AND AstfreieSL_m = 0 "
                            If Lib_global.GetRecord(Lib_global.strsql) = False Then
                                ' A new diameter class is inserted with AstfreieSL_m 0 and the
                                ' counted Anzahl.
                                Lib_global.strsql = "INSERT INTO M2BHD ( IDHieb, IDBa, IDKollektiv, BHD_cmmR, AstfreieSL_m, Anzahl ) SELECT " & _
                                CStr(drrowSite.GetValue(0)) & ", " & _
                                CStr(drrowSite.GetValue(1)) & ", " & _
                                CStr(drrowSite.GetValue(2)) & ", " & _
                                CStr(drrowSite.GetValue(3)) & ", 0, " & _
                                CStr(drrowSite.GetValue(4))
                                clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)
                                clsDB.sqlCommand.ExecuteNonQuery()
                            Else
                                ' An existing class gets the new count added to it. For example,
                                ' Anzahl 4 plus 3 becomes 7, so running the transfer twice on the
                                ' same results adds the counts twice.
                                Lib_global.strsql = "UPDATE M2BHD SET Anzahl = Anzahl + " & CStr(drrowSite.GetValue(4)) & _
                                " WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & "AND IDBa = " & CStr(drrowSite.GetValue(1)) & _
                                " AND IDKollektiv = " & CStr(drrowSite.GetValue(2)) & _
                                "AND BHD_cmmR = " & CStr(drrowSite.GetValue(3)) & " AND AstfreieSL_m = 0 "
                                clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                                clsDB.sqlCommand.ExecuteNonQuery()
                            End If
                        End If
                    End If
                End If
            End While
        End If
        drrowSite.Close()

        ' These hold the current (IDHieb, IDBA, IDKollektiv) group. Because the query below
        ' excludes IDHieb 0, the first row always starts a new group.
        Dim IdHieb As Integer = 0
        Dim IdBa As Integer = 0
        Dim IdKoll As Integer = 0

        ' Pass 6 handles individual height records. The ORDER BY keeps each collective's rows
        ' together, which the group-change test below relies on.
        Lib_global.strsql = "SELECT IDHIEB, IDBA, IDKollektiv, Hoehenart, BHD_mm, Hoehe_mT, Formart " & _
            " FROM ResKLuppeHoehe" & _
            " WHERE (IDHieb <> 0 )" & _
            " ORDER BY IDHIEB, IDBA, IDKollektiv "

        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection2)

        drrowSite = clsDB.sqlCommand.ExecuteReader

        If drrowSite.HasRows Then
            While drrowSite.Read()
                ' On a group change the per-tree numbering restarts at 1, and the collective's
                ' height settings are updated once, from the first row of the group.
                If IdHieb <> CInt(drrowSite.GetValue(0)) Or IdBa <> CInt(drrowSite.GetValue(1)) Or IdKoll <> CInt(drrowSite.GetValue(2)) Then
                    ' Keine Höhen-Bhd Info vorhanden
                    intIDBHD = 1
                    IdHieb = drrowSite.GetValue(0)
                    IdBa = drrowSite.GetValue(1)
                    IdKoll = drrowSite.GetValue(2)
                    Lib_global.strsql = "SELECT IDHieb, IDBA, IDKollektiv " & _
                            "FROM M2BaKollInfo " & _
                            " WHERE IDHieb = " & CStr(drrowSite.GetValue(0)) & " AND IDBa = " & CStr(drrowSite.GetValue(1)) & _
                            " AND IDKollektiv = " & CStr(drrowSite.GetValue(2))
                    ' The height type is written only when the collective already exists in
                    ' M2BaKollInfo, which passes 3 and 4 ensure for nonzero IDs.
                    If Lib_global.GetRecord(Lib_global.strsql) Then

                        ' The first row's Hoehenart code picks the HoehenartID: F gives 2 and
                        ' copies Formart into HStufeID, M gives 3 and copies Hoehe_mT into
                        ' mHoehe_m, and H gives 1. The chosen value also stays in intHoehArt.
                        Select Case CStr(drrowSite.GetValue(3))
                            Case "F"
                                intHoehArttemp = intHoehArt
                                intHoehArt = 2
                                Lib_global.strsql = "UPDATE M2BaKollInfo SET HoehenartID =  " & _
                                   intHoehArt & ",HStufeID = " & drrowSite.GetValue(6).ToString()
                            Case "M"
                                intHoehArttemp = intHoehArt
                                intHoehArt = 3
                                Lib_global.strsql = "UPDATE M2BaKollInfo SET HoehenartID = " & _
                                 intHoehArt & ", mHoehe_m = " & drrowSite.GetValue(5).ToString()
                            Case "H"
                                intHoehArttemp = intHoehArt
                                intHoehArt = 1
                                Lib_global.strsql = "UPDATE M2BaKollInfo SET HoehenartID = " & _
                                  intHoehArt
                        End Select

                        ' The same WHERE clause is appended to whichever UPDATE text the Select
                        ' Case built.
                        Lib_global.strsql = Lib_global.strsql & _
                                    " WHERE IDHieb = " & drrowSite.GetValue(0).ToString() & _
                                    " AND IDBa = " & drrowSite.GetValue(1).ToString() & _
                                    " AND IDKollektiv = " & drrowSite.GetValue(2).ToString()
                        clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                        clsDB.sqlCommand.ExecuteNonQuery()

                        ' For H groups, numbering continues after existing heights instead of
                        ' restarting.
                        If CStr(drrowSite.GetValue(3)) = "H" Then

                            ' bei Aushieb übernehmen
                            Lib_global.strsql = "SELECT IDHieb, IDBA, IDKollektiv, IDBHD" & _
                                        " FROM M2Hoehe  WHERE (IDHieb = " & _
                                        CStr(drrowSite.GetValue(0)) & " AND IDBa = " & CStr(drrowSite.GetValue(1)) & _
                                        " AND IDKollektiv = " & CStr(drrowSite.GetValue(2)) & _
                                        " ) ORDER BY IDHieb DESC, IDBA DESC, IDKollektiv DESC, IDBHD DESC"

                            clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection3)

                            drrowBa = clsDB.sqlCommand.ExecuteReader

                            If drrowBa.HasRows Then
                                drrowBa.Read()
                                intIDBHD = CInt(drrowBa.GetValue(3)) + 1
                            End If
                            drrowBa.Close()
                        End If
                    End If
                End If
                ' Each row is checked on its own, so only H rows are stored as single heights. F
                ' and M rows only set the collective's height type.
                If CStr(drrowSite.GetValue(3)) = "H" Then

                    ' The database divides the diameter by 10 before storing it in BHD_cmmR, so a
                    ' BHD_mm of 325 is stored as 32.5.
                    Lib_global.strsql = "INSERT INTO M2Hoehe ( IDHieb, IDBa, IDKollektiv, IDBHD, BHD_cmmR, Hoehe_m ) SELECT " & CStr(drrowSite.GetValue(0)) & ", " & _
                        CStr(drrowSite.GetValue(1)) & ", " & _
                        CStr(drrowSite.GetValue(2)) & "," & _
                        intIDBHD & ", (" & CStr(drrowSite.GetValue(4)) & "/10)," & _
                     CStr(drrowSite.GetValue(5))
                    clsDB.sqlCommand = New OleDbCommand(Lib_global.strsql, clsDB.DBConnection1)

                    clsDB.sqlCommand.ExecuteNonQuery()
                    ' Moves to the next tree number within the group. The counter is reset only at
                    ' the next group change.
                    intIDBHD = intIDBHD + 1
                End If
            End While
        End If
        drrowSite.Close()

        Catch ex As Exception
            ' Any failure, including a CInt on DBNull or a failed SQL statement, ends the
            ' remaining passes.
            MsgBox(ex.Message)
            Ergebnis = False
        Finally
            ' Closing connections 2 and 3 here lets the next call open them again, because they
            ' are opened without a state check.
            clsDB.DBConnection2.Close()
            clsDB.DBConnection3.Close()
        End Try

        Return Ergebnis

    End Function

    ''' <summary>
    ''' Sets up the print preview for the transfer log: the grid width is fitted onto one page, and
    ''' the header shows the file name from txtfilename and Lib_global.strDate.
    ''' </summary>
    Private Sub ugrKlupp_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrKlupp.InitializePrintPreview

        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1 ' zoom to 100%
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Protokoll Zuordnung Kluppenkennsatz -> Adresse in IROM   " & Chr(13) & Chr(10) & _
                                                    " für Datei " & txtfilename.Text.ToString() & "       am " & Lib_global.strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 60
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' The grid replaces the <#> token with the current page number.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        ' Clipping is forced on so that cell text cannot draw beyond its cell on the printed page.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName = "KluppenZuordnung"

    End Sub

    ''' <summary>
    ''' Opens the print preview of ugrKlupp with a white background for printing.
    ''' </summary>
    Private Sub btnPrintKluppTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintKluppTrans.Click

        Try

            ugrKlupp.DisplayLayout.Appearance.BackColor = Color.White
            ugrKlupp.PrintPreview()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even after an error. ResetAppearance clears the whole DisplayLayout appearance,
            ' not only the background colour set above.
            ugrKlupp.DisplayLayout.ResetAppearance()
        End Try

    End Sub
    ''' <summary>
    ''' Exports the grid to KluppenTransfer.xls in clsDB.strEXCELExportPath. Any export error, such
    ''' as a missing folder, is only shown in a message box.
    ''' </summary>
    Private Sub btnExcelKluppTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcelKluppTrans.Click
        Try

            UltraGridExcelExporter1.Export(ugrKlupp, clsDB.strEXCELExportPath + "\KluppenTransfer.xls")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
