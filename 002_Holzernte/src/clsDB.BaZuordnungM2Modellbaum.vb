' Loads two sets of lookup data over OLE DB connections held in clsGlobal. ReadDef1BaZuordnung
' reads the Def1BaZuordnung rows from cnnDbHieb and spreads every column into its own shared
' Hashtable in clsGlobal, keyed by IDBa, so other code can look up one property per IDBa.
' ReadM2Modellbaum reads the M2ModellBaum rows for one IDHieb/IDBa/IDKollektiv key from cnnDbWork
' and turns each row into a clsGlobal.ModellBaum in the caller's ArrayList. It also reports the
' largest BHD and the summed Anzahl back through ByRef arguments. ReadM2Modellbaum reads
' clsGlobal.flagDBVersion82andHigher twice, once to pick the query and once to read the extra
' columns, so both steps agree only while the flag keeps its value during a call.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Public Class clsDB

    ''' <summary>
    ''' Rebuilds every per-IDBa lookup table in clsGlobal from a single query. The connection is
    ''' opened here when it is closed and is left open afterwards. Rows come back in ascending IDBa
    ''' order, but that order is lost once they are stored in the Hashtables.
    ''' </summary>
    Public Shared Sub ReadDef1BaZuordnung()
        Dim i As Integer

        'READ Dataset 

        Dim strSelect As String

        ' Each column named here is read by name in the loop below. Dropping a column from this
        ' list while keeping its Item call makes that call throw at run time.
        strSelect = "SELECT IDBa, Germ, Franz, Engl, NbLb , Krone, BDAT, Hoehenkurve, BHDKurve, Messzahl, " & _
                                  "EST1, EST2, Gewicht, mRdmBHD, EHolz, Formigkeit, Schaftform, AufarbeitungZopf, NVDerbholz, " & _
                                  "Astdurchmesser, Hoehenstufe, Rinde, WassergehaltLutro_PZ, WassergehaltFrisch_PZ, BWI " & _
                                  "FROM Def1BaZuordnung ORDER BY IDBa"

        Dim oleDbDataAdapterBACodes As New OleDbDataAdapter(strSelect, clsGlobal.cnnDbHieb)
        Dim dstBACodes As New DataSet("BACodes")
        Dim dttBACodes As DataTable
        Dim drowBACodes As DataRow
        Dim intIDBa As Short

        ' Only a Closed connection is opened. If the connection is in any other non-open state,
        ' the check below skips the fill. No table is then created, and the sub exits without
        ' touching the existing lookups.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        If clsGlobal.cnnDbHieb.State = ConnectionState.Open Then
            Try
                ' A failed fill is shown to the user and not rethrown, and the lookup tables are left as they were.
                oleDbDataAdapterBACodes.Fill(dstBACodes, "BACodes")
            Catch ex As Exception
                MsgBox("Dataset BACODES nicht gefüllt. " & ex.Message)
                Exit Sub
            End Try
        End If

        ' A query that returns no rows still creates the table from its schema. In that case the
        ' code goes on, and every lookup ends up empty rather than keeping its old entries.
        If dstBACodes.Tables("BACodes") Is Nothing Then
            Exit Sub
        End If

        ' The globals cleared here, the ones recreated below and the ones filled in the loop must
        ' stay in step. If a table were filled without being recreated first, it would keep its
        ' old keys, and the first Add of an existing IDBa would throw.
        If Not clsGlobal.ghtBAKrone Is Nothing Then
            clsGlobal.ghtBAKrone = Nothing
        End If
        If Not clsGlobal.ghtBABDAT Is Nothing Then
            clsGlobal.ghtBABDAT = Nothing
        End If
        If Not clsGlobal.ghtBAHoehenkurve Is Nothing Then
            clsGlobal.ghtBAHoehenkurve = Nothing
        End If
        If Not clsGlobal.ghtBABHDKurve Is Nothing Then
            clsGlobal.ghtBABHDKurve = Nothing
        End If
        If Not clsGlobal.ghtBAMesszahl Is Nothing Then
            clsGlobal.ghtBAMesszahl = Nothing
        End If
        If Not clsGlobal.ghtBAEST1 Is Nothing Then
            clsGlobal.ghtBAEST1 = Nothing
        End If
        If Not clsGlobal.ghtBAEST2 Is Nothing Then
            clsGlobal.ghtBAEST2 = Nothing
        End If
        If Not clsGlobal.ghtBAGewicht Is Nothing Then
            clsGlobal.ghtBAGewicht = Nothing
        End If
        If Not clsGlobal.ghtBAmRdmBHD Is Nothing Then
            clsGlobal.ghtBAmRdmBHD = Nothing
        End If
        If Not clsGlobal.ghtBAEHolz Is Nothing Then
            clsGlobal.ghtBAEHolz = Nothing
        End If
        If Not clsGlobal.ghtBABWI Is Nothing Then
            clsGlobal.ghtBABWI = Nothing
        End If
        If Not clsGlobal.ghtBAFormigkeit Is Nothing Then
            clsGlobal.ghtBAFormigkeit = Nothing
        End If
        If Not clsGlobal.ghtBASchaftform Is Nothing Then
            clsGlobal.ghtBASchaftform = Nothing
        End If
        If Not clsGlobal.ghtBAAufarbeitungsZopf Is Nothing Then
            clsGlobal.ghtBAAufarbeitungsZopf = Nothing
        End If
        If Not clsGlobal.ghtBANVDerbholz Is Nothing Then
            clsGlobal.ghtBANVDerbholz = Nothing
        End If
        If Not clsGlobal.ghtBAHoehenstufe Is Nothing Then
            clsGlobal.ghtBAHoehenstufe = Nothing
        End If
        If Not clsGlobal.ghtBAAstdurchmesser Is Nothing Then
            clsGlobal.ghtBAAstdurchmesser = Nothing
        End If
        If Not clsGlobal.ghtBARinde Is Nothing Then
            clsGlobal.ghtBARinde = Nothing
        End If
        If Not clsGlobal.ghtBAGerm Is Nothing Then
            clsGlobal.ghtBAGerm = Nothing
        End If
        If Not clsGlobal.ghtBAFranz Is Nothing Then
            clsGlobal.ghtBAFranz = Nothing
        End If
        If Not clsGlobal.ghtBAEngl Is Nothing Then
            clsGlobal.ghtBAEngl = Nothing
        End If
        If Not clsGlobal.ghtBANbLb Is Nothing Then
            clsGlobal.ghtBANbLb = Nothing
        End If
        If Not clsGlobal.ghtBAH2oGehaltLutro Is Nothing Then
            clsGlobal.ghtBAH2oGehaltLutro = Nothing
        End If
        If Not clsGlobal.ghtBAH2oGehaltFrisch Is Nothing Then
            clsGlobal.ghtBAH2oGehaltFrisch = Nothing
        End If
        ' Each successful load replaces every lookup table with an empty one, so no entries from an earlier
        ' load survive a reload.
        clsGlobal.ghtBAKrone = New Hashtable
        clsGlobal.ghtBABDAT = New Hashtable
        clsGlobal.ghtBAHoehenkurve = New Hashtable
        clsGlobal.ghtBABHDKurve = New Hashtable
        clsGlobal.ghtBAMesszahl = New Hashtable
        clsGlobal.ghtBAEST1 = New Hashtable
        clsGlobal.ghtBAEST2 = New Hashtable
        clsGlobal.ghtBAGewicht = New Hashtable
        clsGlobal.ghtBAmRdmBHD = New Hashtable
        clsGlobal.ghtBAEHolz = New Hashtable
        clsGlobal.ghtBABWI = New Hashtable
        clsGlobal.ghtBAFormigkeit = New Hashtable
        clsGlobal.ghtBASchaftform = New Hashtable
        clsGlobal.ghtBAAufarbeitungsZopf = New Hashtable
        clsGlobal.ghtBANVDerbholz = New Hashtable
        clsGlobal.ghtBAAstdurchmesser = New Hashtable
        clsGlobal.ghtBAHoehenstufe = New Hashtable
        clsGlobal.ghtBARinde = New Hashtable
        clsGlobal.ghtBAGerm = New Hashtable
        clsGlobal.ghtBAFranz = New Hashtable
        clsGlobal.ghtBAEngl = New Hashtable
        clsGlobal.ghtBANbLb = New Hashtable
        clsGlobal.ghtBAH2oGehaltLutro = New Hashtable
        clsGlobal.ghtBAH2oGehaltFrisch = New Hashtable

        dttBACodes = dstBACodes.Tables("BACodes")


        ' Unlike ReadM2Modellbaum, nothing here checks for DBNull. A null column is stored as
        ' DBNull.Value, and callers receive that object from the lookup.
        For i = 0 To dttBACodes.Rows.Count - 1

            drowBACodes = dttBACodes.Rows.Item(i)
            ' Option Strict Off lets the Object from the row narrow to Short implicitly. A null or
            ' out-of-range IDBa therefore throws here. The key is stored as a boxed Short, so a
            ' lookup must also use a Short: an Integer 5 is not equal to a Short 5 as a Hashtable
            ' key and finds nothing.
            intIDBa = drowBACodes.Item("IDBa")

            ' Hashtable.Add throws on a key it already holds. If IDBa repeats, the exception stops
            ' the load partway: tables earlier in the row already hold the entry, later ones do
            ' not, and later rows are never loaded.
            clsGlobal.ghtBAGerm.Add(intIDBa, drowBACodes.Item("Germ"))
            clsGlobal.ghtBAFranz.Add(intIDBa, drowBACodes.Item("Franz"))
            clsGlobal.ghtBAEngl.Add(intIDBa, drowBACodes.Item("Engl"))
            clsGlobal.ghtBANbLb.Add(intIDBa, drowBACodes.Item("NbLb"))

            clsGlobal.ghtBAKrone.Add(intIDBa, drowBACodes.Item("Krone"))
            clsGlobal.ghtBABDAT.Add(intIDBa, drowBACodes.Item("BDAT"))
            clsGlobal.ghtBAHoehenkurve.Add(intIDBa, drowBACodes.Item("Hoehenkurve"))
            clsGlobal.ghtBABHDKurve.Add(intIDBa, drowBACodes.Item("BHDKurve"))
            clsGlobal.ghtBAMesszahl.Add(intIDBa, drowBACodes.Item("Messzahl"))
            clsGlobal.ghtBAEST1.Add(intIDBa, drowBACodes.Item("EST1"))
            clsGlobal.ghtBAEST2.Add(intIDBa, drowBACodes.Item("EST2"))

            clsGlobal.ghtBAGewicht.Add(intIDBa, drowBACodes.Item("Gewicht"))

            clsGlobal.ghtBAmRdmBHD.Add(intIDBa, drowBACodes.Item("mRdmBHD"))

            clsGlobal.ghtBAEHolz.Add(intIDBa, drowBACodes.Item("EHolz"))
            clsGlobal.ghtBABWI.Add(intIDBa, drowBACodes.Item("BWI"))
            clsGlobal.ghtBAFormigkeit.Add(intIDBa, drowBACodes.Item("Formigkeit"))
            clsGlobal.ghtBASchaftform.Add(intIDBa, drowBACodes.Item("Schaftform"))
            clsGlobal.ghtBAAufarbeitungsZopf.Add(intIDBa, drowBACodes.Item("AufarbeitungZopf"))
            clsGlobal.ghtBANVDerbholz.Add(intIDBa, drowBACodes.Item("NVDerbholz"))
            clsGlobal.ghtBAAstdurchmesser.Add(intIDBa, drowBACodes.Item("Astdurchmesser"))
            clsGlobal.ghtBAHoehenstufe.Add(intIDBa, drowBACodes.Item("Hoehenstufe"))

            clsGlobal.ghtBARinde.Add(intIDBa, drowBACodes.Item("Rinde"))
            clsGlobal.ghtBAH2oGehaltLutro.Add(intIDBa, drowBACodes.Item("WassergehaltLutro_PZ"))
            clsGlobal.ghtBAH2oGehaltFrisch.Add(intIDBa, drowBACodes.Item("WassergehaltFrisch_PZ"))
        Next

        ' Only the local references are released. The connection stays open for later reads.
        oleDbDataAdapterBACodes = Nothing
        dstBACodes = Nothing

    End Sub


    'Modul : Vorrat2
    Public Shared Sub ReadM2Modellbaum(ByVal Key As clsGlobal.stcKeyKollektiv, ByRef arlModell As ArrayList, ByRef BHDmaximum As Short, ByRef AnzahlStaemme As Integer)

        ' Appends to arlModell without clearing it, so a caller that passes a list already in use
        ' gets the new trees added after the old ones. arlModell must already exist. BHDmaximum is
        ' only ever raised, never reset, so the value the caller passes in acts as a floor.
        Dim i As Integer
        Dim drowModellBaum As DataRow
        Dim ModellBaum As clsGlobal.ModellBaum
        Dim sqlCmd As OleDbCommand
        Dim prmSqlParameter As OleDbParameter
        Dim dttM2ModellBaum As DataTable
        Dim strSelect As String
        Dim oleDbDataAdapterM2ModellBaum As OleDbDataAdapter

        ' Only the count is reset. For example, if BHDmaximum comes in as 40 and the rows have BHD
        ' 32 and 38, it stays 40, while AnzahlStaemme restarts from 0.
        AnzahlStaemme = 0

        ' The work connection is opened on demand and left open after the sub returns.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        ' Sorting by BHD and then by height is what puts the trees into arlModell in ascending BHD
        ' order, with ties ordered by height.
        strSelect = "SELECT M2ModellBaum.IDHieb, M2ModellBaum.IDBa, " & _
                                "M2ModellBaum.IDKollektiv, M2ModellBaum.Id, M2ModellBaum.M2_Bhd_cmmR, " & _
                                "M2ModellBaum.M2_Anzahl, M2ModellBaum.M2_Hoehe_m, M2ModellBaum.M2_SL_m, " & _
                                "M2ModellBaum.M2_VolDerb_EfmmR, M2ModellBaum.M2_VolDerb_EfmoR, M2ModellBaum.M2_VolVorrat_Vfm, " & _
                                "M2ModellBaum.M2_D7_cmmR, M2ModellBaum.M2_VolBaum_EfmmR, M2ModellBaum.M2_Biomasse_kg, M2ModellBaum.M2_FormigkeitsZahl" & _
                    " FROM M2ModellBaum " & _
                         " WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?" & _
                         " ORDER BY M2_Bhd_cmmR ASC, M2_Hoehe_m ASC" & _
                         " ;"

        ' The extended query adds the _oA and biomass columns. The row reader below asks for those
        ' columns under the same flag. Asking for a column that was not selected throws, so this
        ' query and the reading block must change together.
        If clsGlobal.flagDBVersion82andHigher Then
            strSelect = "SELECT M2ModellBaum.IDHieb, M2ModellBaum.IDBa, " & _
                "M2ModellBaum.IDKollektiv, M2ModellBaum.Id, M2ModellBaum.M2_Bhd_cmmR, " & _
                "M2ModellBaum.M2_Anzahl, M2ModellBaum.M2_Hoehe_m, M2ModellBaum.M2_SL_m, " & _
                "M2ModellBaum.M2_VolDerb_EfmmR, M2ModellBaum.M2_VolDerb_EfmoR, M2ModellBaum.M2_VolVorrat_Vfm, " & _
                "M2ModellBaum.M2_D7_cmmR, M2ModellBaum.M2_VolBaum_EfmmR, M2ModellBaum.M2_Biomasse_kg, M2ModellBaum.M2_FormigkeitsZahl " & _
                ", M2ModellBaum.M2_Bhd_cmmR_oA, M2ModellBaum.M2_D7_cmmR_oA, M2ModellBaum.M2_VolVorrat_Vfm_oA, M2ModellBaum.M2_VolDerb_EfmmR_oA, M2ModellBaum.M2_VolDerb_EfmoR_oA " & _
                ", M2ModellBaum.M2_BiomasseKompartimente_kg, M2ModellBaum.M2_BiomasseStock_kg, M2ModellBaum.M2_BiomasseStockrinde_kg, M2ModellBaum.M2_BiomasseStockMitRinde_kg, M2ModellBaum.M2_BiomasseDerbGesamt_kg, M2ModellBaum.M2_BiomasseRindeDerbGesamt_kg, M2ModellBaum.M2_BiomasseDerbGesamtMitRinde_kg, M2ModellBaum.M2_BiomasseNichtDerbMitRinde_kg, M2ModellBaum.M2_BiomasseNadeln_kg" & _
                  " FROM M2ModellBaum " & _
                       " WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ?" & _
                       " ORDER BY M2_Bhd_cmmR ASC, M2_Hoehe_m ASC" & _
                       " ;"

        End If

        ' OLE DB binds the ? placeholders by position, not by name. The three parameters must
        ' therefore be added in the same order as the WHERE clause: IDHieb, then IDBa, then
        ' IDKollektiv. The @ names are only labels.
        sqlCmd = New OleDbCommand(strSelect, clsGlobal.cnnDbWork)
        prmSqlParameter = New OleDbParameter

        ' Parameters.Add returns the new parameter, so the same variable is reused to set each
        ' parameter's value.
        prmSqlParameter = sqlCmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmSqlParameter.SourceColumn = "IDHieb"
        prmSqlParameter.Value = Key.IdHieb

        prmSqlParameter = sqlCmd.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmSqlParameter.SourceColumn = "IDBa"
        prmSqlParameter.Value = Key.IdBa

        prmSqlParameter = sqlCmd.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        prmSqlParameter.SourceColumn = "IDKollektiv"
        prmSqlParameter.Value = Key.IdKollektiv

        oleDbDataAdapterM2ModellBaum = New OleDbDataAdapter(sqlCmd)
        dttM2ModellBaum = New DataTable("M2ModellBaum")

        ' If the connection did not open, nothing is read. arlModell is left as passed in, and
        ' AnzahlStaemme stays 0.
        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then

            ' The fill has no Try here, so a database error reaches the caller. This differs from
            ' ReadDef1BaZuordnung, which shows a message box instead.
            oleDbDataAdapterM2ModellBaum.Fill(dttM2ModellBaum)

            For i = 0 To dttM2ModellBaum.Rows.Count - 1
                drowModellBaum = dttM2ModellBaum.Rows.Item(i)

                ' A fresh ModellBaum for each row means a null column leaves that field at the
                ' value New gave it, not at a value from the previous row.
                ModellBaum = New clsGlobal.ModellBaum

                With ModellBaum
                    ' DataTable column lookup falls back to a case-insensitive match. That is why
                    ' "ID" finds the selected Id column and, further down, "M2_Formigkeitszahl"
                    ' finds M2_FormigkeitsZahl.
                    If Not IsDBNull(drowModellBaum.Item("ID")) Then
                        .Id = drowModellBaum.Item("ID")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("IDHieb")) Then
                        .Hieb = drowModellBaum.Item("IDHieb")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("IDBa")) Then
                        .Ba = drowModellBaum.Item("IDBa")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("IDKollektiv")) Then
                        .Kollektiv = drowModellBaum.Item("IDKollektiv")
                    End If

                    If Not IsDBNull(drowModellBaum.Item("M2_Bhd_cmmR")) Then
                        .Bhd = drowModellBaum.Item("M2_Bhd_cmmR")
                        ' The maximum is taken only over rows with a non-null BHD. If every row is
                        ' null, BHDmaximum keeps the value passed in. The assignment narrows to
                        ' Short implicitly.
                        If BHDmaximum < .Bhd Then
                            BHDmaximum = .Bhd
                        End If
                    End If

                    If Not IsDBNull(drowModellBaum.Item("M2_Anzahl")) Then
                        .Anzahl = drowModellBaum.Item("M2_Anzahl")
                    End If

                    If Not IsDBNull(drowModellBaum.Item("M2_Hoehe_m")) Then
                        .Hoehe = drowModellBaum.Item("M2_Hoehe_m")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("M2_SL_m")) Then
                        .SL = drowModellBaum.Item("M2_SL_m")
                    End If

                    If Not IsDBNull(drowModellBaum.Item("M2_VolDerb_EfmmR")) Then
                        .VolEfmmR = drowModellBaum.Item("M2_VolDerb_EfmmR")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("M2_VolDerb_EfmoR")) Then
                        .VolEfmoR = drowModellBaum.Item("M2_VolDerb_EfmoR")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("M2_VolVorrat_Vfm")) Then
                        .VolVfm = drowModellBaum.Item("M2_VolVorrat_Vfm")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("M2_D7_cmmR")) Then
                        .D7 = drowModellBaum.Item("M2_D7_cmmR")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("M2_VolBaum_EfmmR")) Then
                        .VolBaumEfmmR = drowModellBaum.Item("M2_VolBaum_EfmmR")
                    End If
                    If Not IsDBNull(drowModellBaum.Item("M2_Biomasse_kg")) Then
                        .Biomasse_kg = drowModellBaum.Item("M2_Biomasse_kg")
                    End If

                    If Not IsDBNull(drowModellBaum.Item("M2_Formigkeitszahl")) Then
                        .Formigkeitszahl = drowModellBaum.Item("M2_Formigkeitszahl")
                    End If

                    ' This must test the same flag that selected the extended query above.
                    ' Otherwise these Item calls ask for columns the table does not have.
                    If clsGlobal.flagDBVersion82andHigher Then
                        If Not IsDBNull(drowModellBaum.Item("M2_Bhd_cmmR_oA")) Then
                            .Bhd_oA = drowModellBaum.Item("M2_Bhd_cmmR_oA")
                        End If
                        If Not IsDBNull(drowModellBaum.Item("M2_D7_cmmR_oA")) Then
                            .D7_oA = drowModellBaum.Item("M2_D7_cmmR_oA")
                        End If
                        If Not IsDBNull(drowModellBaum.Item("M2_VolVorrat_Vfm_oA")) Then
                            .VolVfm_oA = drowModellBaum.Item("M2_VolVorrat_Vfm_oA")
                        End If
                        If Not IsDBNull(drowModellBaum.Item("M2_VolDerb_EfmmR_oA")) Then
                            .VolDerbEfmmR_oA = drowModellBaum.Item("M2_VolDerb_EfmmR_oA")
                        End If
                        If Not IsDBNull(drowModellBaum.Item("M2_VolDerb_EfmoR_oA")) Then
                            .VolDerbEfmoR_oA = drowModellBaum.Item("M2_VolDerb_EfmoR_oA")
                        End If
                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseKompartimente_kg")) Then
                            .BiomasseKompartimente_kg = drowModellBaum.Item("M2_BiomasseKompartimente_kg")
                        End If
                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseStock_kg")) Then
                            .BiomasseStock_kg = drowModellBaum.Item("M2_BiomasseStock_kg")
                        End If

                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseStockrinde_kg")) Then
                            .BiomasseStockrinde_kg = drowModellBaum.Item("M2_BiomasseStockrinde_kg")
                        End If

                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseStockMitRinde_kg")) Then
                            .BiomasseStockMitRinde_kg = drowModellBaum.Item("M2_BiomasseStockMitRinde_kg")
                        End If

                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseDerbGesamt_kg")) Then
                            .BiomasseDerbGesamt_kg = drowModellBaum.Item("M2_BiomasseDerbGesamt_kg")
                        End If

                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseRindeDerbGesamt_kg")) Then
                            .BiomasseRindeDerbGesamt_kg = drowModellBaum.Item("M2_BiomasseRindeDerbGesamt_kg")
                        End If


                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseDerbGesamtMitRinde_kg")) Then
                            .BiomasseDerbGesamtMitRinde_kg = drowModellBaum.Item("M2_BiomasseDerbGesamtMitRinde_kg")
                        End If

                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseNichtDerbMitRinde_kg")) Then
                            .BiomasseNichtDerbMitRinde_kg = drowModellBaum.Item("M2_BiomasseNichtDerbMitRinde_kg")
                        End If

                        If Not IsDBNull(drowModellBaum.Item("M2_BiomasseNadeln_kg")) Then
                            .BiomasseNadeln_kg = drowModellBaum.Item("M2_BiomasseNadeln_kg")
                        End If

                    End If

                End With
                ' Anzahl is summed over every row, including rows whose M2_Anzahl was null; those
                ' add whatever New left in Anzahl. For example, rows with Anzahl 3 and 5 give
                ' AnzahlStaemme = 8.
                AnzahlStaemme = AnzahlStaemme + ModellBaum.Anzahl
                ' Every row becomes an entry, even when all of its columns were null.
                arlModell.Add(ModellBaum)

            Next
            ' TrimToSize shrinks the list's capacity to its current count, which includes any
            ' entries the caller already had in it.
            arlModell.TrimToSize()


            dttM2ModellBaum = Nothing
            oleDbDataAdapterM2ModellBaum = Nothing
            sqlCmd = Nothing
        End If
    End Sub

End Class
