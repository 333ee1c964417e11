' Writes per-species harvest results into the ResBaHieb table, built from aggregated collective
' data. ReadResBaKollHieb supplies aggregate rows for the harvest, each carrying an IDBa and Sum*
' columns. For each row the code selects the matching ResBaHieb record over the shared connection
' cnnDbHieb, lets an OleDbCommandBuilder derive the write commands, and changes the filled data
' according to the menu number. Menu 2 inserts a new record, while menus 3, 4 and 5 edit the
' existing one, so menu 2 must have run first for the same harvest and IDBa. Both the column list
' and the biomass fields depend on flagDBVersion82andHigher.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports System.Math

Partial Public Class clsDB

    ''' <summary>
    ''' intMenueNr chooses which group of columns is written: 2 to 6 are handled, and any other
    ''' value writes nothing. intHiebID is used both to read the aggregates and in the WHERE clause.
    ''' The connection is opened on demand and stays open when the method returns.
    ''' </summary>
    Public Shared Sub InsertEditResBaHieb(ByVal intMenueNr As Short,
                 ByVal intHiebID As Integer)

        Dim strSQL As String            'SQL-Statement
        Dim intIndex As Integer

        ' Starts as Nothing and must be filled by ReadResBaKollHieb, since the loop below reads
        ' its Rows directly.
        Dim dtResKoll As DataTable = Nothing
        Call ReadResBaKollHieb(intHiebID, dtResKoll)

        With dtResKoll
            Dim drResKoll As DataRow
            ' One pass per aggregate row, each with its own command, adapter and dataset, so every
            ' IDBa is read and written separately. An empty table leaves the database unchanged.
            For intIndex = 0 To (.Rows.Count - 1)
                '--- DB-Connection öffnen, falls sie noch nicht geöffnet ist
                If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

                drResKoll = .Rows(intIndex)
                ' Converted to Short so it matches the SmallInt parameter below and the Short keys
                ' of the per-species lookups in menu 4.
                Dim iIDBa As Short = CType(drResKoll.Item("IDBa"), Short)

                'SQL-String definieren
                strSQL = "SELECT ResBaHieb.IDHieb, ResBaHieb.IDBa, ResBaHieb.Stichprobe_Stck, ResBaHieb.Gesamt_Stck," &
                        " ResBaHieb.mBHDArith_cmmR, ResBaHieb.mBHDGrundfl_cmmR," &
                        " ResBaHieb.mHoehe_m, ResBaHieb.mAstfreieSL_m, ResBaHieb.mVolVorrat_Vfm, ResBaHieb.mAZopf_cmmR," &
                        " ResBaHieb.HStufeID, ResBaHieb.FStufeID, ResBaHieb.FormigkeitsZahl," &
                        " ResBaHieb.VolVorrat_Vfm, ResBaHieb.VolDerb_EfmoR, ResBaHieb.VolDerb_EfmmR," &
                        " ResBaHieb.VolAzopf_EfmoR, ResBaHieb.VolAZopf_EfmmR, ResBaHieb.VolSorte_EfmoR," &
                        " ResBaHieb.VolSorte_EfmmR, ResBaHieb.VolNVDerb_EfmoR, ResBaHieb.VolNVDerb_EfmmR," &
                        " ResBaHieb.VolBaum_EfmmR, ResBaHieb.Biomasse_kg," &
                        " ResBaHieb.NettoErloes, ResBaHieb.MwSt_Euro, ResBaHieb.Skonto, ResBaHieb.BruttoErloes," &
                        " ResBaHieb.Kosten, ResBaHieb.KostenFreierErloes," &
                        " ResBaHieb.EHolzVol_EfmmR, ResBaHieb.EHolzRestVol_EfmmR, ResBaHieb.EHolzNettoErloes," &
                        " ResBaHieb.EHolzMwSt, ResBaHieb.EHolzSkonto, ResBaHieb.EHolzBruttoErloes," &
                        " ResBaHieb.EHolzKosten, ResBaHieb.EHolzKostenFreierErloes, ResBaHieb.Datum," &
                        " ResBaHieb.ProgDatum, ResBaHieb.ProgVersion, ResBaHieb.BaFremdID," &
                        " ResBaHieb.WZProz, ResBaHieb.AbschlagPZ, ResBaHieb.WZNetto," &
                        " ResBaHieb.EHolzVol_SrmmR, ResBaHieb.EHolzErloesProEfmE, ResBaHieb.EHolzKostenProEfmE, ResBaHieb.EHolzErloesProSrmE, ResBaHieb.EHolzKostenProSrmE" &
                        " FROM ResBaHieb" &
                        " WHERE IDHieb = ? AND IDBa = ? ;"

                'Biomassennfelder nur ab DB 3.0 (82)
                If flagDBVersion82andHigher Then
                    ' The extended query adds the biomass component columns. Menu 2 writes those
                    ' columns under the same flag, so both checks must agree, because assigning a
                    ' column the fill did not return would fail.
                    strSQL = "SELECT  ResBaHieb.IDHieb, ResBaHieb.IDBa, ResBaHieb.Stichprobe_Stck, ResBaHieb.Gesamt_Stck," &
                        " ResBaHieb.mBHDArith_cmmR, ResBaHieb.mBHDGrundfl_cmmR," &
                        " ResBaHieb.mHoehe_m, ResBaHieb.mAstfreieSL_m, ResBaHieb.mVolVorrat_Vfm, ResBaHieb.mAZopf_cmmR," &
                        " ResBaHieb.HStufeID, ResBaHieb.FStufeID, ResBaHieb.FormigkeitsZahl," &
                        " ResBaHieb.VolVorrat_Vfm, ResBaHieb.VolDerb_EfmoR, ResBaHieb.VolDerb_EfmmR," &
                        " ResBaHieb.VolAzopf_EfmoR, ResBaHieb.VolAZopf_EfmmR, ResBaHieb.VolSorte_EfmoR," &
                        " ResBaHieb.VolSorte_EfmmR, ResBaHieb.VolNVDerb_EfmoR, ResBaHieb.VolNVDerb_EfmmR," &
                        " ResBaHieb.VolBaum_EfmmR," &
                        " ResBaHieb.NettoErloes, ResBaHieb.MwSt_Euro, ResBaHieb.Skonto, ResBaHieb.BruttoErloes," &
                        " ResBaHieb.Kosten, ResBaHieb.KostenFreierErloes," &
                        " ResBaHieb.EHolzVol_EfmmR, ResBaHieb.EHolzRestVol_EfmmR, ResBaHieb.EHolzNettoErloes," &
                        " ResBaHieb.EHolzMwSt, ResBaHieb.EHolzSkonto, ResBaHieb.EHolzBruttoErloes," &
                        " ResBaHieb.EHolzKosten, ResBaHieb.EHolzKostenFreierErloes, ResBaHieb.Datum," &
                        " ResBaHieb.ProgDatum, ResBaHieb.ProgVersion, ResBaHieb.BaFremdID," &
                        " ResBaHieb.WZProz, ResBaHieb.AbschlagPZ, ResBaHieb.WZNetto," &
                        " ResBaHieb.EHolzVol_SrmmR, ResBaHieb.EHolzErloesProEfmE, ResBaHieb.EHolzKostenProEfmE, ResBaHieb.EHolzErloesProSrmE, ResBaHieb.EHolzKostenProSrmE," &
                        " ResBaHieb.Biomasse_kg, ResBaHieb.BiomasseKomp_kg," &
                        " ResBaHieb.BiomasseStock_kg, ResBaHieb.BiomasseStockrinde_kg, ResBaHieb.BiomasseStockMitRinde_kg," &
                        " ResBaHieb.BiomasseDerbGesamt_kg, ResBaHieb.BiomasseRindeDerbGesamt_kg, ResBaHieb.BiomasseDerbGesamtMitRinde_kg," &
                        " ResBaHieb.BiomasseNichtDerbMitRinde_kg, ResBaHieb.BiomasseNadeln_kg" &
                        " FROM ResBaHieb" &
                        " WHERE IDHieb = ? AND IDBa = ? ;"
                End If

                'SQL-Befehlsobjekt erzeugen
                Dim cmdDb As New OleDbCommand(strSQL, cnnDbHieb)
                Dim prmDb As New OleDbParameter

                'Parameter hinzufügen - IDHieb
                'Hinweis: OLEDB kennt keine Paramter. "?" entspricht aber dem
                'nachfolgenden Parameter in der Parameter-Auflistung.
                prmDb = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
                ' The order of the two Add calls must match the order of the ? marks (IDHieb
                ' first, then IDBa). Swapping them would bind the IDBa value to IDHieb.
                prmDb.SourceColumn = "IDHieb"
                prmDb.Value = intHiebID

                'Parameter - IDBa
                prmDb = cmdDb.Parameters.Add("@IDBa", OleDbType.SmallInt)
                prmDb.SourceColumn = "IDBa"
                prmDb.Value = iIDBa

                'Data Adapter
                Dim dadHiebe As New OleDbDataAdapter(cmdDb)

                'Dataset definieren und Tabelle Hiebe füllen
                Dim dstHiebe As New DataSet
                ' If the connection could not be opened, this IDBa is skipped without a fill or an
                ' update, and the loop continues.
                If cnnDbHieb.State = ConnectionState.Open Then
                    dstHiebe.Clear()
                    dadHiebe.Fill(dstHiebe, "ResBaHieb")

                    ' The builder is never used by name, but creating it registers it with the
                    ' adapter. Update depends on this to get INSERT and UPDATE commands generated
                    ' from the SELECT, and generating UPDATE needs key information in the selected
                    ' columns.
                    Dim cmdDbBilder As New OleDbCommandBuilder(dadHiebe)
                    ' Each menu number writes only its own columns. Values written by other menus
                    ' stay as they are in the database.
                    Select Case intMenueNr
                        Case 2 'Bestandeskollektive
                            'Ressourcen-Kopfdatei und Boden
                            Dim nrGesamt_Stck As Integer
                            ' Menu 2 always adds a new row and does not edit any row the fill
                            ' returned.
                            Dim drNeu As DataRow = dstHiebe.Tables("ResBaHieb").NewRow

                            drNeu("IDHieb") = intHiebID
                            drNeu("IDBa") = drResKoll.Item("IDBa")
                            drNeu("Stichprobe_Stck") = drResKoll.Item("SumStichprobe_Stck")

                            nrGesamt_Stck = CInt(drResKoll("SumGesamt_Stck"))
                            drNeu("Gesamt_Stck") = nrGesamt_Stck
                            ' With a zero count, all mean columns are left unset (DBNull) instead
                            ' of dividing by zero.
                            If nrGesamt_Stck > 0 Then
                                Dim nrWert As Double = CDbl(drResKoll.Item("mBHDArith"))
                                ' The arithmetic mean diameter is the diameter sum divided by the
                                ' tree count, rounded to one decimal. Example: 130 over 4 trees
                                ' gives 32.5.
                                drNeu("mBhdArith_cmmR") = Round(CSng(drResKoll.Item("mBHDArith")) / nrGesamt_Stck, 1)
                                ' This mean is the square root of the aggregated value divided by
                                ' the count. Example: 1600 over 4 trees gives Sqrt(400) = 20.0.
                                drNeu("mBhdGrundfl_cmmR") = Round(Sqrt(CSng(drResKoll.Item("mBHDGrundfl")) / nrGesamt_Stck), 1)
                                drNeu("mHoehe_m") = Round(CSng(drResKoll.Item("mHoehe")) / nrGesamt_Stck, 1)
                                drNeu("mAstfreieSL_m") = Round(CSng(drResKoll.Item("mAstfreieSL")) / nrGesamt_Stck, 1)
                                ' Mean stand volume per tree is rounded to two decimals, unlike
                                ' the one-decimal diameter and height means.
                                drNeu("mVolVorrat_Vfm") = Round(CSng(drResKoll.Item("SumVolVorrat_Vfm")) / nrGesamt_Stck, 2)
                            End If
                            drNeu("VolVorrat_Vfm") = drResKoll.Item("SumVolVorrat_Vfm")
                            drNeu("VolDerb_EfmoR") = drResKoll.Item("SumVolDerb_EfmoR")
                            drNeu("VolDerb_EfmmR") = drResKoll.Item("SumVolDerb_EfmmR")
                            drNeu("VolBaum_EfmmR") = drResKoll.Item("SumVolBaum_EfmmR")

                            ' Biomasse_kg is in both query variants, so it is written regardless
                            ' of the database flag.
                            drNeu("Biomasse_kg") = drResKoll.Item("SumBiomasse_kg")

                            If flagDBVersion82andHigher Then
                                drNeu("BiomasseKomp_kg") = drResKoll.Item("SumBiomasseKomp_kg")
                                drNeu("BiomasseStock_kg") = drResKoll.Item("SumBiomasseStock_kg")
                                drNeu("BiomasseStockrinde_kg") = drResKoll.Item("SumBiomasseStockrinde_kg")
                                drNeu("BiomasseStockMitRinde_kg") = drResKoll.Item("SumBiomasseStockMitRinde_kg")
                                drNeu("BiomasseDerbGesamt_kg") = drResKoll.Item("SumBiomasseDerbGesamt_kg")
                                drNeu("BiomasseRindeDerbGesamt_kg") = drResKoll.Item("SumBiomasseRindeDerbGesamt_kg")
                                drNeu("BiomasseDerbGesamtMitRinde_kg") = drResKoll.Item("SumBiomasseDerbGesamtMitRinde_kg")
                                drNeu("BiomasseNichtDerbMitRinde_kg") = drResKoll.Item("SumBiomasseNichtDerbMitRinde_kg")
                                drNeu("BiomasseNadeln_kg") = drResKoll.Item("SumBiomasseNadeln_kg")
                            End If

                            ' With exactly one collective, its height class is copied unchanged.
                            ' With several, the class is recomputed from the combined means.
                            If CInt(drResKoll.Item("AnzKoll")) = 1 Then
                                drNeu("HStufeID") = drResKoll.Item("IdHStufe")
                            Else
                                Dim objHKKomp As Object = New Object
                                objHKKomp = GetHoehenkurvenKomponente()
                                If Not objHKKomp Is Nothing Then
                                    ' The component is held as Object, so GetHoehenStufe is
                                    ' resolved by late binding at run time. It receives the
                                    ' per-species lookup value and the mean diameter and height
                                    ' just stored in drNeu, so those assignments must come first.
                                    ' If no component is returned, HStufeID stays unset.
                                    drNeu("HStufeID") = objHKKomp.GetHoehenStufe(
                                                     ghtBAHoehenstufe(iIDBa),
                                                     drNeu("mBhdGrundfl_cmmR"), drNeu("mHoehe_m"))
                                    objHKKomp = Nothing
                                End If
                            End If

                            ' Same rule as for the height class: one collective copies IdFStufe,
                            ' and several recompute the class through the form component.
                            If CInt(drResKoll.Item("AnzKoll")) = 1 Then
                                drNeu("FStufeID") = drResKoll.Item("IdFStufe")
                            Else
                                Dim objFKKomp As Object = GetFormQ03Komponente()
                                If Not objFKKomp Is Nothing Then
                                    ' The form class is recomputed from the mean form factor,
                                    ' which is the form-factor sum divided by the tree count. The
                                    ' count guard prevents a division by zero, and a DBNull sum
                                    ' leaves the class unset.
                                    If nrGesamt_Stck > 0 AndAlso Not (TypeOf drResKoll.Item("SumFormigkeitsZahl") Is DBNull) Then drNeu("FStufeID") = _
                                             objFKKomp.GetFormstufe(CSng(drResKoll.Item("SumFormigkeitsZahl")) / nrGesamt_Stck)
                                End If
                            End If

                            ' Stored without rounding. Example: a sum of 2.6 over 5 trees stores
                            ' 0.52.
                            If nrGesamt_Stck > 0 AndAlso Not (TypeOf drResKoll.Item("SumFormigkeitsZahl") Is DBNull) Then
                                drNeu("FormigkeitsZahl") = CSng(drResKoll.Item("SumFormigkeitsZahl")) / nrGesamt_Stck
                            End If

                            ' Adding the row marks it as Added, so the Update call below issues an
                            ' INSERT for it.
                            dstHiebe.Tables("ResBaHieb").Rows.Add(drNeu)

                        Case 3 'Aufton
                            'Ressourcen-Kopfdatei und Boden
                            Dim drResHieb As DataRow = dstHiebe.Tables("ResBaHieb").Rows(0)

                            ' BeginEdit and EndEdit bracket the changes, and EndEdit leaves the
                            ' row Modified so that Update sends an UPDATE.
                            drResHieb.BeginEdit()

                            ' Guards against both DBNull and a zero count. In either case
                            ' mAZopf_cmmR keeps its stored value, while the two volume columns
                            ' below are still overwritten.
                            If Not (TypeOf drResKoll.Item("SumGesamt_Stck") Is DBNull) AndAlso CSng(drResKoll.Item("SumGesamt_Stck")) > 0 Then
                                ' The mean top diameter is rounded to two decimals. Example: 90
                                ' over 4 trees gives 22.5.
                                drResHieb("mAZopf_cmmR") = Round(CSng(drResKoll.Item("mAZopf")) / CSng(drResKoll.Item("SumGesamt_Stck")), 2)
                            End If
                            drResHieb("VolAZopf_EfmoR") = drResKoll.Item("SumVolAZopf_EfmoR")
                            drResHieb("VolAZopf_EfmmR") = drResKoll.Item("SumVolAZopf_EfmmR")
                            drResHieb.EndEdit()

                        Case 4 'V(aus)BaScheider
                            'Ressourcen-Kopfdatei und Boden
                            Dim drResHieb As DataRow = dstHiebe.Tables("ResBaHieb").Rows(0)

                            drResHieb.BeginEdit()

                            drResHieb("VolSorte_EfmoR") = drResKoll.Item("SumVolSorte_EfmoR")
                            drResHieb("VolSorte_EfmmR") = drResKoll.Item("SumVolSorte_EfmmR")
                            drResHieb("VolNVDerb_EfmoR") = drResKoll.Item("SumVolNVDerb_EfmoR")
                            drResHieb("VolNVDerb_EfmmR") = drResKoll.Item("SumVolNVDerb_EfmmR")

                            drResHieb("EHolzVol_EfmmR") = drResKoll.Item("SumEHolzVol_EfmmR")
                            drResHieb("EHolzRestVol_EfmmR") = drResKoll.Item("SumEHolzRestVol_EfmmR")

                            'EfmmRVol in SrmmR umrechnen: Entwässerung braucht Srm wg Gewicht
                            Dim iIDNb As Short = FnGetNbLbCode(iIDBa)
                            ' Per-species lookup tables are keyed by the IDBa value, and each
                            ' result is cast to Short for the conversion call.
                            Dim iIDBaGew As Short = CShort(ghtBAGewicht(iIDBa))
                            Dim iIDBaH2oFrisch As Short = CShort(ghtBAH2oGehaltFrisch(iIDBa))
                            Dim iIDBaH2oLutro As Short = CShort(ghtBAH2oGehaltLutro(iIDBa))

                            Const cnUMRfm As Short = 6           'Überschussholz
                            Const cnUMRsrm As Short = 7

                            ' Conversion factor from unit code 6 to unit code 7, depending on the
                            ' species codes looked up above.
                            Dim fUMFaktor As Single = FnGetUmrechFaktor(cnUMRfm, cnUMRsrm, iIDNb, iIDBaGew, iIDBaH2oFrisch, iIDBaH2oLutro)

                            ' The converted volume is the summed volume multiplied by the factor.
                            ' If the factor were 2, a sum of 12 would store 24. A DBNull sum makes
                            ' CSng throw here.
                            drResHieb("EHolzVol_SrmmR") = CSng(drResKoll("SumEHolzVol_EfmmR")) * fUMFaktor

                            drResHieb.EndEdit()

                        Case 5 'Erlöse
                            'RessourcenKopfdatei aktualisieren
                            Dim drResHieb As DataRow = dstHiebe.Tables("ResBaHieb").Rows(0)

                            drResHieb.BeginEdit()

                            ' Revenue sums are copied as delivered, so a DBNull sum overwrites the
                            ' stored value with DBNull.
                            drResHieb("NettoErloes") = drResKoll.Item("SumNettoErloes")
                            drResHieb("BruttoErloes") = drResKoll.Item("SumBruttoErloes")
                            drResHieb("MwSt_Euro") = drResKoll.Item("SumMwSt")
                            drResHieb("Skonto") = drResKoll.Item("SumSkonto")

                            drResHieb("EHolzNettoErloes") = drResKoll.Item("SumEHolzNettoErloes")
                            drResHieb("EHolzBruttoErloes") = drResKoll.Item("SumEHolzBruttoErloes")
                            drResHieb("EHolzMwSt") = drResKoll.Item("SumEHolzMwSt")
                            drResHieb("EHolzSkonto") = drResKoll.Item("SumEHolzSkonto")

                            drResHieb.EndEdit()

                        ' Nothing is changed here, so the Update below finds no pending rows and
                        ' sends nothing for this menu.
                        Case 6 'Kosten-nicht benötigt, wird vorher aktualisiert

                    End Select

                    ' Sends all Added and Modified rows of the table through the builder's
                    ' commands. This happens once per IDBa, inside the loop.
                    dadHiebe.Update(dstHiebe, "ResBaHieb")

                End If
                ' Only the local references are released. The shared connection cnnDbHieb stays
                ' open for the next pass and for later callers.
                dadHiebe = Nothing
                cmdDb = Nothing
                dstHiebe = Nothing

            Next

        End With
    End Sub

End Class
