' Reads tree-species (BaumartID) lists for a stand from the external series tables, copies a
' source felling (Hieb) with its dependent rows into a new Hieb for a series, and looks up highest
' IDs and a Hieb's survey type. GetBAListeCSV yields a comma-separated species list of the same
' shape that CopyModellhiebFuerSerie parses into its species filter, and ErhebungsartID values 1
' and 3 choose between the full-survey and estimate tables in both list readers. The list readers
' and GetErhebungsart run on the connections held in clsGlobal, while CopyModellhiebFuerSerie and
' GetLastID share DBConnection1 and the shared SQL text Lib_global.strsql. CopyModellhiebFuerSerie
' takes its new ID from GetLastID before it opens its transaction, then runs every insert through
' one command inside that transaction, so the copy is either fully committed or fully rolled back.
Partial Public Class clsDB

    ''' <summary>
    ''' Shared connection used by CopyModellhiebFuerSerie and GetLastID; it must be assigned before
    ''' either runs, because both read its State first.
    ''' </summary>
    Public Shared DBConnection1 As OleDb.OleDbConnection
    ''' <summary>
    ''' Shared reader filled and closed by GetLastID; the two list readers declare a local reader of
    ''' the same name that shadows this field.
    ''' </summary>
    Public Shared reader As System.Data.OleDb.OleDbDataReader
    ''' <summary>
    ''' Replaced by a new command on every GetLastID call.
    ''' </summary>
    Public Shared sqlCommand As OleDb.OleDbCommand


    ''' <summary>
    ''' Written into the Modell column of each Hieb created by CopyModellhiebFuerSerie; as a Short
    ''' field it is 0 until assigned.
    ''' </summary>
    Public Shared intFalse As Short
    
#Region "Getrenntliste"


    ''' <summary>
    ''' Returns the distinct BaumartIDs of one stand as text joined with ", "; for example, rows 3,
    ''' 7 and 12 give "3, 7, 12". Any ErhebungsartID other than 1 or 3 leaves the query empty and
    ''' returns an empty string.
    ''' </summary>
    Public Shared Function GetBAListeCSV(ByVal BestandKennung As String, ByVal ErhebungsartID As Short) As String

        Dim cmdHieb As New System.Data.OleDb.OleDbCommand
        Dim prmHieb As New System.Data.OleDb.OleDbParameter
        Dim reader As System.Data.OleDb.OleDbDataReader

        Dim strHoehen As String = String.Empty

        Dim zaehler As Integer = 0

        Dim varStrsql As String = String.Empty

        
        ' 1 reads the full-survey table M0SerienExternVoll and 3 reads the estimate table
        ' M0SerienExternSchaetzung; both have the same shape.
        Select Case ErhebungsartID
           
            Case 1
                varStrsql = "SELECT BaumartID " & _
                            "FROM M0SerienExternVoll " & _
                            "WHERE (((KennungBestand)= ? )) " & _
                            "GROUP BY BaumartID;"
            Case 3
                varStrsql = "SELECT BaumartID " & _
                            "FROM M0SerienExternSchaetzung " & _
                            "WHERE (((KennungBestand)= ? )) " & _
                            "GROUP BY BaumartID;"
        End Select

        ' The query runs only when one of the two cases above set the SQL text.
        If varStrsql IsNot String.Empty Then

            ' The work connection is opened on demand and left open for later callers.
            If Not clsGlobal.cnnDbWork.State = ConnectionState.Open Then clsGlobal.cnnDbWork.Open()

            cmdHieb.Connection = clsGlobal.cnnDbWork
            cmdHieb.CommandText = varStrsql

            Dim prmBestandKennung As System.Data.OleDb.OleDbParameter
            ' OleDb binds parameters by position to the ? markers, so the name is only a label;
            ' this single parameter fills the one marker in the WHERE clause.
            prmBestandKennung = cmdHieb.Parameters.Add("@KennungBestand", OleDb.OleDbType.VarWChar)
            prmBestandKennung.SourceColumn = "KennungBestand"
            prmBestandKennung.Value = BestandKennung

            ' GROUP BY makes each BaumartID appear once, but with no ORDER BY the order of the
            ' list is whatever the database returns.
            reader = cmdHieb.ExecuteReader
            If reader.HasRows Then
                Do While reader.Read

                    ' A NULL BaumartID adds nothing to the list.
                    If Not reader.IsDBNull(0) Then
                        ' The first value is written without a separator, so the result never
                        ' starts with ", ".
                        If strHoehen.Length = 0 Then
                            strHoehen = reader.GetValue(0)
                        Else
                            strHoehen = strHoehen & ", " & reader.GetValue(0).ToString
                        End If
                    End If

                    ' zaehler counts rows read, including skipped null rows. The separator depends
                    ' on whether a value is already in the list.
                    zaehler = zaehler + 1

                Loop
            End If
            ' The reader is closed before returning so the shared work connection can run its next
            ' command.
            reader.Close()
            cmdHieb = Nothing


        End If

        ' An empty string means no query was chosen, the stand has no rows, or every BaumartID was
        ' NULL.
        Return strHoehen

    End Function

    ''' <summary>
    ''' Returns a SortedList that maps BaumartID to KollektivID for one stand, read from the same
    ''' table that ErhebungsartID selects in GetBAListeCSV. The grouping is on the pair, so a
    ''' species with two collectives yields two rows with the same key, and SortedList.Add throws
    ''' ArgumentException on the second one.
    ''' </summary>
    Public Shared Function GetBAKollListeSerieExtern(ByVal BestandKennung As String, ByVal ErhebungsartID As Short) As SortedList

        Dim cmdHieb As New System.Data.OleDb.OleDbCommand
        Dim prmHieb As New System.Data.OleDb.OleDbParameter
        Dim reader As System.Data.OleDb.OleDbDataReader

        ' Both IDs are Int16, so the reader values are narrowed on assignment and a value above
        ' 32767 throws an overflow exception.
        Dim varBAID As Int16
        Dim varKollektivID As Int16

        Dim varStrsql As String = String.Empty

        ' The SortedList keeps its entries ordered by the boxed Int16 BaumartID keys.
        Dim lstKollekrive As New SortedList

        Select Case ErhebungsartID

            Case 1
                varStrsql = "SELECT M0SerienExternVoll.BaumartID, " &
                            "M0SerienExternVoll.KollektivID " &
                            " FROM M0SerienExternVoll " &
                            " WHERE(((M0SerienExternVoll.KennungBestand) = ? )) " &
                            " GROUP BY M0SerienExternVoll.BaumartID, M0SerienExternVoll.KollektivID ;"


            Case 3
                varStrsql = "SELECT M0SerienExternSchaetzung.BaumartID, " &
                            "M0SerienExternSchaetzung.KollektivID " &
                            " FROM M0SerienExternSchaetzung " &
                            " WHERE(((M0SerienExternSchaetzung.KennungBestand) = ? )) " &
                            " GROUP BY M0SerienExternSchaetzung.BaumartID, M0SerienExternSchaetzung.KollektivID ;"
        End Select

        If varStrsql IsNot String.Empty Then

            If Not clsGlobal.cnnDbWork.State = ConnectionState.Open Then clsGlobal.cnnDbWork.Open()

            cmdHieb.Connection = clsGlobal.cnnDbWork
            cmdHieb.CommandText = varStrsql

            Dim prmBestandKennung As System.Data.OleDb.OleDbParameter
            prmBestandKennung = cmdHieb.Parameters.Add("@KennungBestand", OleDb.OleDbType.VarWChar)
            prmBestandKennung.SourceColumn = "KennungBestand"
            prmBestandKennung.Value = BestandKennung

            reader = cmdHieb.ExecuteReader
            ' The Finally block closes the reader even when Add throws on a duplicate key, and the
            ' exception then reaches the caller.
            Try
                If reader.HasRows Then
                    Do While reader.Read

                        ' Rows with a NULL BaumartID are skipped because they cannot serve as a
                        ' key.
                        If Not reader.IsDBNull(0) Then
                            If Not reader.IsDBNull(0) Then
                                varBAID = reader.GetValue(0)
                                ' A NULL KollektivID is stored as 0, so each species that is kept
                                ' always gets a value.
                                If Not reader.IsDBNull(1) Then
                                    varKollektivID = reader.GetValue(1)
                                Else
                                    varKollektivID = 0
                                End If
                                lstKollekrive.Add(varBAID, varKollektivID)

                            End If

                        End If

                    Loop
                End If
            Finally
                reader.Close()
            End Try
            cmdHieb = Nothing

        End If

        ' The list is empty when ErhebungsartID is neither 1 nor 3 or when the stand has no rows.
        Return lstKollekrive


    End Function


#End Region


#Region "Hiebe übertragen auf Revier/Bestandsliste"


    ' CopyModellhiebFuerRevier / Serie
    Public Shared Function CopyModellhiebFuerSerie(ByVal shtIdSerie As Short, ByVal intQuellHiebID As Integer,
                                                   ByVal FlagMitGueteangaben As Boolean, ByVal FlagExternVollerhebung As Boolean,
                                                   ByVal strBAListeCSV As String,
                                                   ByVal shtKalkulationsArtID As Short) As Integer


        ' Returns the new IDHieb, or -1 when any statement fails and the whole copy is rolled
        ' back. Child rows are copied only for the species in strBAListeCSV, except M6Teilarbeit
        ' and M4EnergieHolzNutzung, which use other filters.
        Dim intZielHiebID As Integer = 0
        ' The new ID is the current maximum plus one; for example, a maximum of 57 gives 58, and
        ' an empty table gives 0 + 1 = 1. The call has to come before BeginTransaction, because
        ' OleDb refuses to run a command without a transaction on a connection that has a pending
        ' one, and GetLastID's command has none.
        intZielHiebID = GetLastID("IDHieb", "M1HiebID") + 1

        'Analog Copy M0SerieID, aber auch analog CopyModellhiebFuerRevier bis auf 
        '    - IDKalkulationsArtID (wird jetzt als Parameter übergeblen!)
        '    - Modell      - 1 (True oder aber bewusst ohne Aktualisierung)
        '    - ModellHiebID = Basis IDHieb / (schon vorhanden)

        '    - SerieSortKZ  = 1 / 0


        ' Nur für die entsprechenden IDBa Aktivität beim Copy:
        ' M2BaInfo , M2BaKollInfo , M3GueteBHD , M3GueteStamm  , M3GueteIL , M4Los , M5Holzpreise ,
        ' M5KLPreise, M5LosWert, M5ZuAbschlag
        '
        ' alle Bestände   M4EnergieHolzNutzung 


        ' Baumarten-Liste nur aus Zahlen aufbauen
        Dim lstBAIDs As New List(Of String)
        ' A Nothing list leaves lstBAIDs empty.
        If strBAListeCSV IsNot Nothing Then
            ' Each part is trimmed and must parse as an Integer; for example, "3, 7, x" keeps 3
            ' and 7 and drops x.
            For Each strTeil As String In strBAListeCSV.Split(","c)
                Dim intBAID As Integer
                ' Storing the parsed number instead of the raw text normalises entries, so " 007"
                ' becomes "7".
                If Integer.TryParse(strTeil.Trim, intBAID) Then lstBAIDs.Add(CStr(intBAID))
            Next
        End If
        ' The cleaned list is rejoined with ", ", so every IN clause below receives only digits,
        ' commas and spaces, or NULL when no ID is left, which matches no row.
        strBAListeCSV = If(lstBAIDs.Count > 0, String.Join(", ", lstBAIDs), "NULL")


        Dim mytransaction As OleDb.OleDbTransaction
        Dim mycommand As OleDb.OleDbCommand

        ' The copy runs on DBConnection1 and not on the clsGlobal connections used by the list
        ' readers.
        If Not DBConnection1.State = ConnectionState.Open Then DBConnection1.Open()

        ' All inserts below share this transaction, so the new Hieb and its child rows appear
        ' together or not at all.
        mytransaction = DBConnection1.BeginTransaction
        ' One command is reused for every statement, and it is tied to the transaction as OleDb
        ' requires.
        mycommand = DBConnection1.CreateCommand()
        mycommand.Transaction = mytransaction

        Try


            ' Modellhieb anfügen an die Tabelle M1HiebID
            ' kein Modellhieb mehr
            ' Sept 2009 Modell und ModellsortierungsID ( SerieSortKZ)
            Lib_global.strsql = _
                      "INSERT INTO M1HiebID ( " &
                      "IDHieb, IDHerkunft, IDFBNummer, Jahr, Hieb, Variante, IDKalkulationsart, VarInfo, " &
                      "Datenstand, FaName, FbName, Betriebsklasse, Distr, Abt, Be, Teilflaeche, Revier, DringID, " &
                      "NutzartID, Hiebsflaeche_ha, Selbstwerber, M2_ErhebungsArtID, M2_AnzProbe, M2_StichprobeFormID, M2_Groesse, " &
                      "M4_OptimierungsartID, M4_SortierungsartID, M4_EnergieHolzFlag, WZKZ, UID, GesperrtU, StatusID, IDHiebsblock, " &
                      "EinKZ, changeable, BPKZ, " &
                      "Modell, ModellHiebID, ModellKennung, ModellSortierung, SerieSortKZ " &
                      ") " &
                      "SELECT " & intZielHiebID & ", " &
                      "M1HiebID.IDHerkunft, M1HiebID.IDFBNummer, M1HiebID.Jahr, M1HiebID.Hieb, M1HiebID.Variante, " & CStr(shtKalkulationsArtID) & ", M1HiebID.VarInfo, " &
                      "M1HiebID.Datenstand, M1HiebID.FaName, M1HiebID.FbName, M1HiebID.Betriebsklasse, M1HiebID.Distr, M1HiebID.Abt, M1HiebID.Be, M1HiebID.Teilflaeche, M1HiebID.Revier, M1HiebID.DringID, " &
                      "M1HiebID.NutzartID, M1HiebID.Hiebsflaeche_ha, M1HiebID.Selbstwerber, M1HiebID.M2_ErhebungsArtID, M1HiebID.M2_AnzProbe, M1HiebID.M2_StichprobeFormID, M1HiebID.M2_Groesse, " &
                      "M1HiebID.M4_OptimierungsartID, M1HiebID.M4_SortierungsartID, M1HiebID.M4_EnergieHolzFlag, M1HiebID.WZKZ, M1HiebID.UID, M1HiebID.GesperrtU, M1HiebID.StatusID, M1HiebID.IDHiebsblock, " &
                      "0, " & intTrue & ", M1HiebID.BPKZ, " &
                      "" & intFalse & ", " & intQuellHiebID & ", M1HiebID.ModellKennung, M1HiebID.ModellSortierung, " & shtIdSerie & " " &
                      "FROM M1HiebID " &
                      "WHERE ((M1HiebID.IDHieb)= " & intQuellHiebID & ") ;"
            ' Copies the source Hieb row under the new ID, with the calculation type taken from
            ' the parameter, EinKZ set to 0, changeable set to intTrue, Modell set to intFalse,
            ' ModellHiebID set to the source ID and SerieSortKZ set to the series ID. If the
            ' source ID does not exist, nothing is inserted and no error is raised, so every later
            ' copy also finds no rows, the transaction commits, and the new ID is still returned.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            'M2BaInfo
            Lib_global.strsql = "INSERT INTO M2BaInfo ( IDHieb, IDBa, Bemerkung, Datenstand, fmSTH, fmRest, WZGes, Gesamt_Stck, mBHDArith_cmmR ) " &
                      "SELECT " & intZielHiebID & ", " &
                      "M2BaInfo.IDBa, M2BaInfo.Bemerkung, M2BaInfo.Datenstand, M2BaInfo.fmSTH, M2BaInfo.fmRest, M2BaInfo.WZGes, M2BaInfo.Gesamt_Stck, M2BaInfo.mBHDArith_cmmR " &
                      "FROM M2BaInfo " &
                      "WHERE ((M2BaInfo.IDHieb) = " & intQuellHiebID & ") " &
                      "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Species-level totals are copied only for the IDs left in the cleaned list; the NULL
            ' list copies none.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            ' For an external full survey only the key columns and FStufeID and BHDAbrundenID of
            ' M2BaKollInfo are copied; otherwise the full set of collective measurement and
            ' grading columns is copied. Both statements use the same species filter.
            If FlagExternVollerhebung Then
                ' für Serie nur aus Baumartenbestand
                ' Kolektive werden aus baumaent übernommen , voreingestellt carit ?!
                Lib_global.strsql = "INSERT INTO M2BaKollInfo (IDHieb, IDBa, IDKollektiv, FStufeID, BHDAbrundenID) " &
                      "SELECT " & intZielHiebID & ", " &
                      " M2BaKollInfo.IDBa, M2BaKollInfo.IDKollektiv, M2BaKollInfo.FStufeID, BHDAbrundenID " &
                      "FROM M2BaKollInfo " &
                      "WHERE ((M2BaKollInfo.IDHieb) = " & intQuellHiebID & ") " &
                      "AND (IDBa IN(" & strBAListeCSV & ")) ; "


            Else


                Lib_global.strsql = "INSERT INTO M2BaKollInfo ( " &
                                    "IDHieb, IDBa, IDKollektiv, EKluppe, SchaetzartID, VerteilungsbreiteID, KurvenNr, BHDVonBis, BHDAbrundenID, HoehenArtID, mBHD_cmmR, mHoehe_m, HStufeID, FStufeID, " &
                                    "SLaenge, EinheitSLID, Aushieb, EinheitAushiebID, MessHoehe_m, M3_XholzBHD_cmmR, M3_XholzAnteil_pz, M3_XholzLaenge_m, M3_KbruchAnt_pz, M3_AzopfMin_cmmR, M3_AzopfMax_cmmR, M3_TLaenge_m, M3_BHDMin_cmmR, M3_BHDMax_cmmR, M3_KroneNutz_pz, " &
                                    "M3_GueteLaengeID, BHDvon, BHDbis " &
                                    ") " &
                                    "SELECT " & intZielHiebID & ", " &
                                    " M2BaKollInfo.IDBa, M2BaKollInfo.IDKollektiv, M2BaKollInfo.EKluppe, M2BaKollInfo.SchaetzartID, M2BaKollInfo.VerteilungsbreiteID, M2BaKollInfo.KurvenNr, M2BaKollInfo.BHDVonBis, " &
                                    "M2BaKollInfo.BHDAbrundenID, M2BaKollInfo.HoehenArtID, M2BaKollInfo.mBHD_cmmR, M2BaKollInfo.mHoehe_m, M2BaKollInfo.HStufeID, M2BaKollInfo.FStufeID, " &
                                    "M2BaKollInfo.SLaenge, M2BaKollInfo.EinheitSLID, M2BaKollInfo.Aushieb, M2BaKollInfo.EinheitAushiebID, M2BaKollInfo.MessHoehe_m, M2BaKollInfo.M3_XholzBHD_cmmR, M2BaKollInfo.M3_XholzAnteil_pz, M2BaKollInfo.M3_XholzLaenge_m,M2BaKollInfo.M3_KbruchAnt_pz, M2BaKollInfo.M3_AzopfMin_cmmR, M2BaKollInfo.M3_AzopfMax_cmmR, M2BaKollInfo.M3_TLaenge_m, M2BaKollInfo.M3_BHDMin_cmmR, M2BaKollInfo.M3_BHDMax_cmmR, M2BaKollInfo.M3_KroneNutz_pz, " &
                                    "M2BaKollInfo.M3_GueteLaengeID, M2BaKollInfo.BHDvon, M2BaKollInfo.BHDbis " &
                                    "FROM M2BaKollInfo " &
                                    "WHERE ((M2BaKollInfo.IDHieb) = " & intQuellHiebID & ") " &
                                     "AND (IDBa IN(" & strBAListeCSV & ")) ; "

            End If

            ' Runs whichever of the two M2BaKollInfo statements was chosen above.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()


            ' The BHD and stem grading tables are copied only when FlagMitGueteangaben is False.
            If Not FlagMitGueteangaben Then

                'M3GueteBHD
                Lib_global.strsql = "INSERT INTO M3GueteBHD ( IDHieb, IDBa, IDKollektiv, IDBHD, IDHerkunft, IDGQual ) " &
                                         "SELECT " & intZielHiebID & ", " &
                                         "M3GueteBHD.IDBa, M3GueteBHD.IDKollektiv, M3GueteBHD.IDBHD, M3GueteBHD.IDHerkunft, M3GueteBHD.IDGQual " &
                                         "FROM M3GueteBHD " &
                                         "WHERE ((M3GueteBHD.IDHieb)= " & intQuellHiebID & ") " &
                                          "AND (IDBa IN(" & strBAListeCSV & ")) ; "
                mycommand.CommandText = Lib_global.strsql
                mycommand.ExecuteNonQuery()


                'M3GueteStamm
                Lib_global.strsql = "INSERT INTO M3GueteStamm ( IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll, StammAnt_pz, GueteID1, Laenge1_m, GueteID2, Laenge2_m, GueteID3 ) " &
                                    "SELECT  " & intZielHiebID & ", " &
                                    " M3GueteStamm.IDBa, M3GueteStamm.IDKollektiv, M3GueteStamm.IDBHD, M3GueteStamm.IDGueteKoll, M3GueteStamm.StammAnt_pz, M3GueteStamm.GueteID1, M3GueteStamm.Laenge1_m, M3GueteStamm.GueteID2, M3GueteStamm.Laenge2_m, M3GueteStamm.GueteID3 " &
                                    "FROM M3GueteStamm " &
                                    "WHERE ((M3GueteStamm.IDHieb) = " & intQuellHiebID & ") " &
                                     "AND (IDBa IN(" & strBAListeCSV & ")) ; "
                mycommand.CommandText = Lib_global.strsql
                mycommand.ExecuteNonQuery()

            End If

            'M3GueteIL
            Lib_global.strsql = "INSERT INTO M3GueteIL ( IDHieb, IDBa, IDKollektiv, IDGuete, StammAnt_pz, IDHerkunft, IDGQual ) " &
                                "SELECT  " & intZielHiebID & ", " &
                                "M3GueteIL.IDBa, M3GueteIL.IDKollektiv, M3GueteIL.IDGuete, M3GueteIL.StammAnt_pz, M3GueteIL.IDHerkunft, M3GueteIL.IDGQual " &
                                "FROM M3GueteIL " &
                                "WHERE ((M3GueteIL.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Unlike the two grading tables above, M3GueteIL is copied whatever
            ' FlagMitGueteangaben is.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            'M4EnergieHolzNutzung
            Dim strBAGrListeCSV As String = "1,2"
            ' This table is keyed by species group, so it is filtered by the fixed groups 1 and 2
            ' rather than by the species list, and the same groups are copied for every call.
            Lib_global.strsql = "INSERT INTO M4EnergieHolzNutzung ( IDHieb, IDBaGr, DerbholzNutz_pz, ReisigNutz_pz, Dmax_cmmR ) " &
                       "SELECT " & intZielHiebID & ", " &
                       "M4EnergieHolzNutzung.IDBaGr, M4EnergieHolzNutzung.DerbholzNutz_pz, M4EnergieHolzNutzung.ReisigNutz_pz, M4EnergieHolzNutzung.Dmax_cmmR " &
                       "FROM M4EnergieHolzNutzung " &
                       "WHERE ((M4EnergieHolzNutzung.IDHieb) = " & intQuellHiebID & ") " &
                       "AND (IDBaGr IN(" & strBAGrListeCSV & ")) ; "
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()


            'M4Los
            Lib_global.strsql = "INSERT INTO M4Los ( IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, " &
                                "Prioritaet, GuetevonID, GueteBisID, NaechstAbschnittGute, " &
                                "Klammerstamm, Baumfallende, KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezGrID, ZugabeWert, ZugabeEinheit, ZugabeMin_cm, LaengeRund_m, " &
                                "BHDMin_cm, BHDMax_cm, DmDzmRind, DfMin_cm, DfMax_cm, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, Mittenring, Vermessen, " &
                                "Abgelaengt, Gesetzt, Abgelegt, EinheitMengeID, MengeMin, MengeMax, IDSortiment " &
                                ") " &
                                "SELECT " & intZielHiebID & ", M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, M4Los.HKSSorteID, " &
                                "M4Los.Prioritaet, M4Los.GuetevonID, M4Los.GueteBisID, M4Los.NaechstAbschnittGute, " &
                                "M4Los.Klammerstamm, M4Los.Baumfallende, M4Los.KranBaum, M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm, M4Los.LaengeRund_m, " &
                                "M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, M4Los.DfMin_cm, M4Los.DfMax_cm, M4Los.DmMin_cm, M4Los.DmMax_cm, M4Los.DzMin_cm, M4Los.DzMax_cm, M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, " &
                                "M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, M4Los.MengeMax, M4Los.IDSortiment " &
                                "FROM M4Los " &
                                "WHERE ((M4Los.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Lots are copied per species and collective, and the price and value tables below use
            ' the same species filter.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()


            'M5Holzpreise
            Lib_global.strsql = "INSERT INTO M5Holzpreise ( IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Sortiment, Kaeufer, EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, Vol_EfmoR, Vol_EfmmR, IDPreis ) " & _
                                "SELECT " & intZielHiebID & ", M5Holzpreise.IDBa, M5Holzpreise.IDKollektiv, M5Holzpreise.IDLosNr, M5Holzpreise.IDGuete, M5Holzpreise.Sortiment, M5Holzpreise.Kaeufer, M5Holzpreise.EinheitMengeID, M5Holzpreise.EinheitErloesID, M5Holzpreise.FlagDPreis, M5Holzpreise.Dpreis, M5Holzpreise.Skonto_pz, M5Holzpreise.MwSt_pz, M5Holzpreise.Vol_EfmoR, M5Holzpreise.Vol_EfmmR, M5Holzpreise.IDPreis " & _
                                "FROM M5Holzpreise " & _
                                "WHERE ((M5Holzpreise.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Wood prices are copied for the same species set as the lots above.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()


            'M5KLPreise
            Lib_global.strsql = "INSERT INTO M5KLPreise ( IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, HKSKlID, Vol_EfmoR, Vol_EfmmR, Preis ) " &
                                "SELECT " & intZielHiebID & ", M5KLPreise.IDBa, M5KLPreise.IDKollektiv, M5KLPreise.IDLosNr, M5KLPreise.IDGuete, M5KLPreise.HKSKlID, M5KLPreise.Vol_EfmoR, M5KLPreise.Vol_EfmmR, M5KLPreise.Preis " &
                                "FROM M5KLPreise " &
                                "WHERE ((M5KLPreise.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Class prices are copied for the same species set.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            'M5LosWert
            Lib_global.strsql = "INSERT INTO M5LosWert ( IDHieb, IDBa, IDKollektiv, IDGuete, Laenge_cm, Dmin_mm, Dmax_mm, WertOptimierung ) " &
                                "SELECT " & intZielHiebID & ", M5LosWert.IDBa, M5LosWert.IDKollektiv, M5LosWert.IDGuete, M5LosWert.Laenge_cm, M5LosWert.Dmin_mm, M5LosWert.Dmax_mm, M5LosWert.WertOptimierung " &
                                "FROM M5LosWert " &
                                "WHERE ((M5LosWert.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Lot values are copied for the same species set.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            'M5ZuAbschlag
            Lib_global.strsql = "INSERT INTO M5ZuAbschlag ( IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, IDZuAb, Abschlag ) " &
                                "SELECT " & intZielHiebID & ", M5ZuAbschlag.IDBa, M5ZuAbschlag.IDKollektiv, M5ZuAbschlag.IDLosNr, M5ZuAbschlag.IDGuete, M5ZuAbschlag.IDZuAb, M5ZuAbschlag.Abschlag " &
                                "FROM M5ZuAbschlag " &
                                "WHERE ((M5ZuAbschlag.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Surcharges and deductions are copied for the same species set.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()


            'M6Teilarbeit
            Lib_global.strsql = "INSERT INTO M6Teilarbeit ( IDHieb, IDTeilarbeit, TeilarbeitArtID, LohnformID, EinsatzID, Flaechenanteil_pz, BegrenzungsartID, " &
                                "Begrenzung, BaID, LNK_pz, Rotte, UnternehmerZu_pz, MwSt_pz, ESTSeilZeitWerkzeug_EURh, ESTSeilGarantieLohn_EURh, " &
                                "ESTSeilVerdienstGrenze_EURh, ESTSeilGfaktArbeiter_CtMin, ESTSeilGfaktMS_CtMin, ESTSeilZeitgrad_pz, SeilZeitMietsatz_EURMAS, " &
                                "ZeitStckMaschineID, ZeitStckBezugID, ZeitStckBezug_Wert, ZeitStckZuschlag_pz, ESTSockellohn_EURh, ESTZuschlagA_pz, ESTVorliefEntfIL_m, " &
                                "ESTVorliefEntfIS_m, ESTStosslaengeIS_m, ESTEntrindetManuell, ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, " &
                                "ESTEntrindausserSaft_pz, ESTEntrindnachtraeglich_pz, ESTZuschlagSth_pz, SeilTarifID, SeilRueckEntf, SeilKorrFakt, SeilZuschlagAodArb, SeilZuschlagBodMS, " &
                                "StckTarifID, StckEinheitID, StckAnzahl, StckLohnKosten, StckSachkosten, MwSt, StckDauer_h, ZeitFASproMAS, ZeitTarifID, " &
                                "ZeitEinheitID, ZeitAnzahl, ZeitLeistungMaschine, ZeitArbZeit, ZeitMSZeit, ZeitESTLohn_EURh, ZeitESTMSSatz_EURh, ZeitSonstKosten_EUR ) " &
                                "SELECT " & intZielHiebID & ", M6Teilarbeit.IDTeilarbeit, M6Teilarbeit.TeilarbeitArtID, M6Teilarbeit.LohnformID, M6Teilarbeit.EinsatzID, " &
                                "M6Teilarbeit.Flaechenanteil_pz, M6Teilarbeit.BegrenzungsartID, M6Teilarbeit.Begrenzung, M6Teilarbeit.BaID, M6Teilarbeit.LNK_pz, M6Teilarbeit.Rotte, M6Teilarbeit.UnternehmerZu_pz, M6Teilarbeit.MwSt_pz, M6Teilarbeit.ESTSeilZeitWerkzeug_EURh, M6Teilarbeit.ESTSeilGarantieLohn_EURh, M6Teilarbeit.ESTSeilVerdienstGrenze_EURh, M6Teilarbeit.ESTSeilGfaktArbeiter_CtMin, M6Teilarbeit.ESTSeilGfaktMS_CtMin, M6Teilarbeit.ESTSeilZeitgrad_pz, M6Teilarbeit.SeilZeitMietsatz_EURMAS, M6Teilarbeit.ZeitStckMaschineID, M6Teilarbeit.ZeitStckBezugID, M6Teilarbeit.ZeitStckBezug_Wert, M6Teilarbeit.ZeitStckZuschlag_pz, " &
                                "M6Teilarbeit.ESTSockellohn_EURh, M6Teilarbeit.ESTZuschlagA_pz, M6Teilarbeit.ESTVorliefEntfIL_m, M6Teilarbeit.ESTVorliefEntfIS_m, " &
                                "M6Teilarbeit.ESTStosslaengeIS_m, M6Teilarbeit.ESTEntrindetManuell, M6Teilarbeit.ESTEntrindAbKlasseID, M6Teilarbeit.ESTEntrindimSaft_pz, M6Teilarbeit.ESTEntrindausserSaft_pz, M6Teilarbeit.ESTEntrindnachtraeglich_pz, M6Teilarbeit.ESTZuschlagSth_pz, M6Teilarbeit.SeilTarifID, M6Teilarbeit.SeilRueckEntf, M6Teilarbeit.SeilKorrFakt, M6Teilarbeit.SeilZuschlagAodArb, M6Teilarbeit.SeilZuschlagBodMS, M6Teilarbeit.StckTarifID, M6Teilarbeit.StckEinheitID, M6Teilarbeit.StckAnzahl, M6Teilarbeit.StckLohnKosten, M6Teilarbeit.StckSachkosten, M6Teilarbeit.MwSt, M6Teilarbeit.StckDauer_h, M6Teilarbeit.ZeitFASproMAS, M6Teilarbeit.ZeitTarifID, M6Teilarbeit.ZeitEinheitID, M6Teilarbeit.ZeitAnzahl, M6Teilarbeit.ZeitLeistungMaschine, M6Teilarbeit.ZeitArbZeit, M6Teilarbeit.ZeitMSZeit, M6Teilarbeit.ZeitESTLohn_EURh, M6Teilarbeit.ZeitESTMSSatz_EURh, M6Teilarbeit.ZeitSonstKosten_EUR " &
                                "FROM M6Teilarbeit " &
                                "WHERE ((M6Teilarbeit.IDHieb) = " & intQuellHiebID & ") ;"
            ' M6Teilarbeit has no species filter, so every partial work of the source Hieb is
            ' copied, including rows whose BaID is outside the list.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            'M6TeilarbeitLos
            Lib_global.strsql = "INSERT INTO M6TeilarbeitLos ( IDHieb, IDTeilarbeit, IDBa, IDKollektiv, IDLosNr ) " &
                                "SELECT " & intZielHiebID & ", M6TeilarbeitLos.IDTeilarbeit, M6TeilarbeitLos.IDBa, M6TeilarbeitLos.IDKollektiv, M6TeilarbeitLos.IDLosNr " &
                                "FROM M6TeilarbeitLos " &
                                "WHERE ((M6TeilarbeitLos.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Lot links are filtered by species, so partial works copied above can end up without
            ' lot links for species that were left out.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            'M6ZuschlagBaumESTuKSV
            Lib_global.strsql = "INSERT INTO M6ZuschlagBaumESTuKSV ( IDHieb, IDTeilarbeit, IDBa, Entrindet, Hoehenstufe, SummeZuschlagB ) " &
                                "SELECT " & intZielHiebID & ", M6ZuschlagBaumESTuKSV.IDTeilarbeit, M6ZuschlagBaumESTuKSV.IDBa, M6ZuschlagBaumESTuKSV.Entrindet, " &
                                "M6ZuschlagBaumESTuKSV.Hoehenstufe, M6ZuschlagBaumESTuKSV.SummeZuschlagB " &
                                "FROM M6ZuschlagBaumESTuKSV " &
                                "WHERE ((M6ZuschlagBaumESTuKSV.IDHieb) = " & intQuellHiebID & ") " &
                                 "AND (IDBa IN(" & strBAListeCSV & ")) ; "
            ' Per-tree surcharges are filtered by the same species list.
            mycommand.CommandText = Lib_global.strsql
            mycommand.ExecuteNonQuery()

            'M6ESTStuecksaetze: die Stücksätze der EST-Teilarbeiten
            mycommand.CommandText = "INSERT INTO M6ESTStuecksaetze ( IDHieb, IDTeilarbeit, KostenartID, EinheitID, AnzahlEinheit, LohnKosten, Sachkosten, Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte, LNK_pz ) " &
                                    "SELECT ?, IDTeilarbeit, KostenartID, EinheitID, AnzahlEinheit, LohnKosten, Sachkosten, Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte, LNK_pz " &
                                    "FROM M6ESTStuecksaetze WHERE IDHieb = ? ;"
            ' These are the only bound parameters on the reused command; positional binding means
            ' the new ID has to be added first, for the ? in the SELECT, and the source ID second,
            ' for the ? in the WHERE. Any statement run on mycommand after this one would still
            ' carry both parameters.
            mycommand.Parameters.AddWithValue("@IDHiebNeu", intZielHiebID)
            mycommand.Parameters.AddWithValue("@IDHieb", intQuellHiebID)
            mycommand.ExecuteNonQuery()

            ' Commit runs only after every insert has succeeded.
            mytransaction.Commit()

        Catch ex As Exception
            ' The error is shown in a message box and is not passed on, so callers learn of the
            ' failure only from the -1 result.
            MsgBox(ex.Message)

            ' The rollback also removes the inserted M1HiebID row, so no partial Hieb remains.
            mytransaction.Rollback()

            intZielHiebID = -1

        Finally

           

        End Try

        ' Returns the new IDHieb after a commit, or -1 after a rollback.
        Return intZielHiebID


    End Function

#End Region


    ''' <summary>
    ''' Returns the highest value of column strID in table strTabelle, or 0 when the table is empty
    ''' or the maximum is NULL. Both names are placed directly into the SQL text, so they must be
    ''' plain column and table names; the command and reader are kept in the shared fields.
    ''' </summary>
    Public Shared Function GetLastID(ByVal strID As String, ByVal strTabelle As String) As Integer

        Dim lngID As Integer = 0

        'Verbindung zur Datenbank herstellen
        If Not DBConnection1.State = ConnectionState.Open Then DBConnection1.Open()

        'SQL-String zur Ermittlung der IDHieb
        Lib_global.strsql = "SELECT Max(" & strID & ") AS HIGHEST FROM " & strTabelle & " ORDER BY Max(" & strID & ")"

        'Command - Objekt definieren
        sqlCommand = New System.Data.OleDb.OleDbCommand(Lib_global.strsql, DBConnection1)

        'Reader - Objekt definieren
        reader = sqlCommand.ExecuteReader()

        ' Reader lesen
        reader.Read()
        ' Max over an empty table still returns one row whose value is NULL, which leaves the
        ' result at 0.
        If Not reader.IsDBNull(0) Then
            ' The value is converted implicitly to Integer.
            lngID = reader.GetValue(0)
        End If
        ' The reader is closed so that DBConnection1 can run further commands, including the
        ' transaction in CopyModellhiebFuerSerie.
        reader.Close()

        ' Callers add 1 to this value to get a new ID, as CopyModellhiebFuerSerie does.
        Return lngID

    End Function


    ''' <summary>
    ''' Reads M2_ErhebungsArtID for one Hieb over the clsGlobal Hieb connection, and returns 0 when
    ''' the Hieb is missing or the value is NULL. The values 1 and 3 are the ones the two list
    ''' readers accept.
    ''' </summary>
    Public Shared Function GetErhebungsart(ByVal HiebId As Integer) As Short
        Dim cmdHieb As New OleDb.OleDbCommand
        Dim prmHieb As New OleDb.OleDbParameter


        Dim varErhebungsart As Short = 0
        Dim varSQL As String
        Dim resHieb As OleDb.OleDbDataReader

        varSQL = "SELECT M1HiebID.M2_ErhebungsArtID " & _
                  "FROM M1HiebID " & _
                  "WHERE (((M1HiebID.IDHieb)= ? ));"
        ' The Hieb connection is opened on demand and left open.
        If Not clsGlobal.cnnDbHieb.State = ConnectionState.Open Then clsGlobal.cnnDbHieb.Open()

        cmdHieb.Connection = clsGlobal.cnnDbHieb
        cmdHieb.CommandText = varSQL

        Dim prmIDHieb As OleDb.OleDbParameter
        ' The parameter is typed Integer to match IDHieb, and it binds to the single ? by
        ' position.
        prmIDHieb = cmdHieb.Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
        prmIDHieb.SourceColumn = "IDHieb"
        prmIDHieb.Value = HiebId
        resHieb = cmdHieb.ExecuteReader

        ' Only the first returned row is read.
        If resHieb.HasRows Then
            resHieb.Read()
            If Not resHieb.IsDBNull(0) Then
                ' The value is narrowed to Short on assignment.
                varErhebungsart = resHieb.GetValue(0)
            End If

        End If
        ' The reader is closed before returning so the Hieb connection stays free for the next
        ' command.
        resHieb.Close()

        Return varErhebungsart

    End Function


End Class
