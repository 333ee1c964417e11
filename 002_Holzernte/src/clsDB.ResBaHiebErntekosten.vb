' Aggregates a harvest's results per species into ResBaHieb, fills the volume-share percentages of
' ResSorterloes, and reads cost sums for harvest and for lots. Every member works through shared
' connections (cnnDbHieb, and cnnDbWork for M6ResKosten), opening them when closed and never
' closing them. The write paths load rows with an OleDbDataAdapter, change them in a DataSet and
' call Update, so an OleDbCommandBuilder generates the INSERT or UPDATE statements. In
' InsertEditResBaHieb_SerieVollerhebung, step 2 inserts the species row and steps 3 to 5 edit that
' row, so for a given harvest step 2 must run first. Option Strict Off permits the late-bound
' component calls and the implicit Object-to-Single conversions used here.
Option Strict Off
Option Explicit On

Partial Public Class clsDB

#Region "Partial clsDb: Umsetzung Struktur HWB02 (2013 / 2014)"
    ''' <summary>
    ''' The loop runs once per row that ReadResBaKollHieb_SerieVollerhebung puts into dtTmp. It
    ''' reads that row's Sum* and mean columns and writes the part selected by intMenueNr into the
    ''' ResBaHieb row for the same harvest and species.
    ''' </summary>
    Public Shared Sub InsertEditResBaHieb_SerieVollerhebung(ByVal intMenueNr As Short, ByVal intHiebID As Integer, ByVal shtBa As Short)
        Dim strSQL As String
        Dim dtTmp As DataTable = Nothing
        Dim objDataRow As DataRow

        ' dtTmp starts as Nothing and is used only after this call fills it. The passed shtBa
        ' serves only as this read's filter, because the loop overwrites it.
        ReadResBaKollHieb_SerieVollerhebung(intHiebID, shtBa, dtTmp)

        For i As Integer = 0 To dtTmp.Rows.Count - 1
            ' The check sits inside the loop, so every iteration starts with the shared connection
            ' open. Nothing in this method closes it.
            If cnnDbHieb.State = ConnectionState.Closed Then
                cnnDbHieb.Open()
            End If
            objDataRow = dtTmp.Rows(i)
            ' From here on shtBa is this row's species. The query parameter, the height-level
            ' lookup and the conversion-factor inputs in the later cases all use it.
            shtBa = CType(objDataRow("IDBa"), Short)


            strSQL = "SELECT ResBaHieb.IDHieb, ResBaHieb.IDBa, ResBaHieb.Stichprobe_Stck, ResBaHieb.Gesamt_Stck, ResBaHieb.mBHDArith_cmmR, ResBaHieb.mBHDGrundfl_cmmR, ResBaHieb.mHoehe_m, ResBaHieb.mAstfreieSL_m, ResBaHieb.mVolVorrat_Vfm, ResBaHieb.mAZopf_cmmR, ResBaHieb.HStufeID, ResBaHieb.FStufeID, ResBaHieb.FormigkeitsZahl, ResBaHieb.VolVorrat_Vfm, ResBaHieb.VolDerb_EfmoR, ResBaHieb.VolDerb_EfmmR, ResBaHieb.VolAzopf_EfmoR, ResBaHieb.VolAZopf_EfmmR, ResBaHieb.VolSorte_EfmoR, ResBaHieb.VolSorte_EfmmR, ResBaHieb.VolNVDerb_EfmoR, ResBaHieb.VolNVDerb_EfmmR, ResBaHieb.VolBaum_EfmmR, ResBaHieb.Biomasse_kg, ResBaHieb.NettoErloes, ResBaHieb.MwSt_Euro, ResBaHieb.Skonto, ResBaHieb.BruttoErloes, ResBaHieb.Kosten, ResBaHieb.KostenFreierErloes, ResBaHieb.EHolzVol_EfmmR, ResBaHieb.EHolzRestVol_EfmmR, ResBaHieb.EHolzNettoErloes, ResBaHieb.EHolzMwSt, ResBaHieb.EHolzSkonto, ResBaHieb.EHolzBruttoErloes, ResBaHieb.EHolzKosten, ResBaHieb.EHolzKostenFreierErloes, ResBaHieb.Datum, ResBaHieb.ProgDatum, ResBaHieb.ProgVersion, ResBaHieb.BaFremdID, ResBaHieb.WZProz, ResBaHieb.AbschlagPZ, ResBaHieb.WZNetto, ResBaHieb.EHolzVol_SrmmR, ResBaHieb.EHolzErloesProEfmE, ResBaHieb.EHolzKostenProEfmE, ResBaHieb.EHolzErloesProSrmE, ResBaHieb.EHolzKostenProSrmE FROM ResBaHieb WHERE IDHieb = ? AND IDBa = ? ;"
            ' When the flag is set, the select list adds nine Biomasse component columns. Case 2
            ' writes those columns under the same flag, so the two checks must stay in step, or
            ' the column writes fail.
            If flagDBVersion82andHigher Then
                strSQL = "SELECT ResBaHieb.IDHieb, ResBaHieb.IDBa, ResBaHieb.Stichprobe_Stck, ResBaHieb.Gesamt_Stck, ResBaHieb.mBHDArith_cmmR, ResBaHieb.mBHDGrundfl_cmmR, ResBaHieb.mHoehe_m, ResBaHieb.mAstfreieSL_m, ResBaHieb.mVolVorrat_Vfm, ResBaHieb.mAZopf_cmmR, ResBaHieb.HStufeID, ResBaHieb.FStufeID, ResBaHieb.FormigkeitsZahl, ResBaHieb.VolVorrat_Vfm, ResBaHieb.VolDerb_EfmoR, ResBaHieb.VolDerb_EfmmR, ResBaHieb.VolAzopf_EfmoR, ResBaHieb.VolAZopf_EfmmR, ResBaHieb.VolSorte_EfmoR, ResBaHieb.VolSorte_EfmmR, ResBaHieb.VolNVDerb_EfmoR, ResBaHieb.VolNVDerb_EfmmR, ResBaHieb.VolBaum_EfmmR, ResBaHieb.Biomasse_kg, ResBaHieb.BiomasseKomp_kg, ResBaHieb.BiomasseStock_kg, ResBaHieb.BiomasseStockrinde_kg, ResBaHieb.BiomasseStockMitRinde_kg, ResBaHieb.BiomasseDerbGesamt_kg, ResBaHieb.BiomasseRindeDerbGesamt_kg, ResBaHieb.BiomasseDerbGesamtMitRinde_kg, ResBaHieb.BiomasseNichtDerbMitRinde_kg, ResBaHieb.BiomasseNadeln_kg, ResBaHieb.NettoErloes, ResBaHieb.MwSt_Euro, ResBaHieb.Skonto, ResBaHieb.BruttoErloes, ResBaHieb.Kosten, ResBaHieb.KostenFreierErloes, ResBaHieb.EHolzVol_EfmmR, ResBaHieb.EHolzRestVol_EfmmR, ResBaHieb.EHolzNettoErloes, ResBaHieb.EHolzMwSt, ResBaHieb.EHolzSkonto, ResBaHieb.EHolzBruttoErloes, ResBaHieb.EHolzKosten, ResBaHieb.EHolzKostenFreierErloes, ResBaHieb.Datum, ResBaHieb.ProgDatum, ResBaHieb.ProgVersion, ResBaHieb.BaFremdID, ResBaHieb.WZProz, ResBaHieb.AbschlagPZ, ResBaHieb.WZNetto, ResBaHieb.EHolzVol_SrmmR, ResBaHieb.EHolzErloesProEfmE, ResBaHieb.EHolzKostenProEfmE, ResBaHieb.EHolzErloesProSrmE, ResBaHieb.EHolzKostenProSrmE FROM ResBaHieb WHERE IDHieb = ? AND IDBa = ? ;"
            End If


            Dim cmdDb As New OleDb.OleDbCommand(strSQL, cnnDbHieb)
            Dim cmdPar As New OleDb.OleDbParameter

            ' OleDb binds ? placeholders by position, not by name, so the parameters must be added
            ' in the order IDHieb, then IDBa.
            cmdPar = cmdDb.Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
            cmdPar.SourceColumn = "IDHieb"
            cmdPar.Value = intHiebID

            cmdPar = cmdDb.Parameters.Add("@IDBa", OleDb.OleDbType.SmallInt)
            cmdPar.SourceColumn = "IDBa"
            cmdPar.Value = shtBa

            Dim daDb As New OleDb.OleDbDataAdapter(cmdDb)
            Dim dsDb As New DataSet
            If cnnDbHieb.State = ConnectionState.Open Then
                dsDb.Clear()
                daDb.Fill(dsDb, "ResBaHiebSerieVoll")
                ' The builder derives the INSERT and UPDATE commands from the SELECT above.
                ' Building an UPDATE needs a key or unique column in that result.
                Dim cbd As New OleDb.OleDbCommandBuilder(daDb)

                ' Case 2 adds a new row. Cases 3 to 5 edit Rows(0), the row that the select
                ' returned, so they require case 2 to have stored that row earlier for this
                ' harvest and species.
                Select Case intMenueNr
                    Case 2 'Baumart-Info
                        Dim drNew As DataRow
                        Dim cntGesamt_Stck As Integer

                        drNew = dsDb.Tables("ResBaHiebSerieVoll").NewRow
                        drNew("IDHieb") = intHiebID
                        drNew("IDBa") = objDataRow("IDBa")
                        drNew("Stichprobe_Stck") = objDataRow("SumStichprobe_Stck")
                        cntGesamt_Stck = objDataRow("SumGesamt_Stck")
                        drNew("Gesamt_Stck") = cntGesamt_Stck
                        ' Means are computed only for a positive tree count. With zero trees the
                        ' mean columns are left unset, but the sums below are still copied.
                        If cntGesamt_Stck > 0 Then
                            Dim dblTmp As Double
                            dblTmp = objDataRow("mBHDArith")
                            ' The source column holds a sum over all trees. It is divided by the
                            ' count and rounded to one decimal with round-half-to-even. Example:
                            ' 1250 over 40 trees gives 31.25, which is stored as 31.2.
                            drNew("mBhdArith_cmmR") = Math.Round((CType(objDataRow("mBHDArith"), Single) / cntGesamt_Stck), 1)
                            ' The source value is divided by the count before the square root is
                            ' taken, so it acts as a sum of squared diameters. Example: 4000 over
                            ' 4 trees gives sqrt(1000), about 31.6.
                            drNew("mBhdGrundfl_cmmR") = Math.Round(Math.Sqrt(CType(objDataRow("mBHDGrundfl"), Single) / cntGesamt_Stck), 1)
                            drNew("mHoehe_m") = Math.Round((CType(objDataRow("mHoehe"), Single) / cntGesamt_Stck), 1)
                            drNew("mAstfreieSL_m") = Math.Round((CType(objDataRow("mAstfreieSL"), Single) / cntGesamt_Stck), 1)
                            ' Mean volume per tree is kept to two decimals. Example: 18.5 over 40
                            ' trees gives 0.4625, stored as 0.46.
                            drNew("mVolVorrat_Vfm") = Math.Round((CType(objDataRow("SumVolVorrat_Vfm"), Single) / cntGesamt_Stck), 2)
                        End If
                        drNew("VolVorrat_Vfm") = objDataRow("SumVolVorrat_Vfm")
                        drNew("VolDerb_EfmoR") = objDataRow("SumVolDerb_EfmoR")
                        drNew("VolDerb_EfmmR") = objDataRow("SumVolDerb_EfmmR")
                        drNew("VolBaum_EfmmR") = objDataRow("SumVolBaum_EfmmR")
                        drNew("Biomasse_kg") = objDataRow("SumBiomasse_kg")
                        If flagDBVersion82andHigher Then
                            drNew("BiomasseKomp_kg") = objDataRow("SumBiomasseKomp_kg")
                            drNew("BiomasseStock_kg") = objDataRow("SumBiomasseStock_kg")
                            drNew("BiomasseStockrinde_kg") = objDataRow("SumBiomasseStockrinde_kg")
                            drNew("BiomasseStockMitRinde_kg") = objDataRow("SumBiomasseStockMitRinde_kg")
                            drNew("BiomasseDerbGesamt_kg") = objDataRow("SumBiomasseDerbGesamt_kg")
                            drNew("BiomasseRindeDerbGesamt_kg") = objDataRow("SumBiomasseRindeDerbGesamt_kg")
                            drNew("BiomasseDerbGesamtMitRinde_kg") = objDataRow("SumBiomasseDerbGesamtMitRinde_kg")
                            drNew("BiomasseNichtDerbMitRinde_kg") = objDataRow("SumBiomasseNichtDerbMitRinde_kg")
                            drNew("BiomasseNadeln_kg") = objDataRow("SumBiomasseNadeln_kg")
                        End If
                        ' With a single collective, its stored height level is taken over
                        ' unchanged. With several collectives, the level is recomputed from the
                        ' combined means just written.
                        If CInt(objDataRow("AnzKoll")) = 1 Then
                            drNew("HStufeID") = objDataRow("IdHStufe")
                        Else
                            Dim objHoehenKomp As Object = New Object
                            ' The component is late-bound. If it is Nothing, HStufeID stays unset.
                            ' When the tree count is 0, the two means passed to it are DBNull.
                            objHoehenKomp = GetHoehenkurvenKomponente()
                            If Not objHoehenKomp Is Nothing Then
                                drNew("HStufeID") = objHoehenKomp.GetHoehenStufe(ghtBAHoehenstufe.Item(shtBa), drNew("mBhdGrundfl_cmmR"), drNew("mHoehe_m"))
                                objHoehenKomp = Nothing
                            End If
                        End If
                        ' The form level follows the same rule, recomputed from the mean form
                        ' factor, and only when the tree count is above 0 and the sum is not null.
                        If CInt(objDataRow("AnzKoll")) = 1 Then
                            drNew("FStufeID") = objDataRow("IdFStufe")
                        Else
                            Dim objFormZahlKomp As Object = GetFormQ03Komponente()
                            If Not objFormZahlKomp Is Nothing Then
                                If cntGesamt_Stck > 0 AndAlso Not TypeOf objDataRow("SumFormigkeitsZahl") Is DBNull Then
                                    ' The mean form factor is the sum divided by the count. The
                                    ' result is passed on without rounding.
                                    drNew("FStufeID") = objFormZahlKomp.GetFormstufe(CType(objDataRow("SumFormigkeitsZahl"), Single) / cntGesamt_Stck)
                                End If
                            End If
                        End If
                        If cntGesamt_Stck > 0 Then
                            If Not TypeOf objDataRow("SumFormigkeitsZahl") Is DBNull Then
                                ' The same unrounded mean form factor is also stored, so
                                ' FormigkeitsZahl and FStufeID come from one value.
                                drNew("FormigkeitsZahl") = CType(objDataRow("SumFormigkeitsZahl"), Single) / cntGesamt_Stck
                            End If
                        End If
                        ' The row stays in the Added state until Update below turns it into an
                        ' INSERT.
                        dsDb.Tables("ResBaHiebSerieVoll").Rows.Add(drNew)

                    Case 3 'Zopf
                        ' The mean top diameter is the sum divided by the count, to two decimals.
                        ' It is skipped when the count is NULL or 0, while the two volume sums are
                        ' still copied.
                        With dsDb.Tables("ResBaHiebSerieVoll").Rows(0)
                            .BeginEdit()
                            If Not TypeOf objDataRow("SumGesamt_Stck") Is DBNull Then
                                If CType(objDataRow("SumGesamt_Stck"), Single) > 0 Then
                                    .Item("mAZopf_cmmR") = Math.Round((CType(objDataRow("mAZopf"), Single) / CType(objDataRow("SumGesamt_Stck"), Single)), 2)
                                End If
                            End If
                            .Item("VolAZopf_EfmoR") = objDataRow("SumVolAZopf_EfmoR")
                            .Item("VolAZopf_EfmmR") = objDataRow("SumVolAZopf_EfmmR")
                            .EndEdit()
                        End With

                    Case 4 'Sortenvolumen
                        With dsDb.Tables("ResBaHiebSerieVoll").Rows(0)
                            Dim shtBaNb As Short
                            Dim shtBaGew As Short
                            Dim shtBaH2oGehaltFrisch As Short
                            Dim shtBaH2oGehaltLutro As Short
                            Dim sngUmrechFaktor As Single
                            .BeginEdit()
                            .Item("VolSorte_EfmoR") = objDataRow("SumVolSorte_EfmoR")
                            .Item("VolSorte_EfmmR") = objDataRow("SumVolSorte_EfmmR")
                            .Item("VolNVDerb_EfmoR") = objDataRow("SumVolNVDerb_EfmoR")
                            .Item("VolNVDerb_EfmmR") = objDataRow("SumVolNVDerb_EfmmR")
                            .Item("EHolzVol_EfmmR") = objDataRow("SumEHolzVol_EfmmR")
                            .Item("EHolzRestVol_EfmmR") = objDataRow("SumEHolzRestVol_EfmmR")
                            ' These species properties are the inputs to the conversion factor.
                            ' The constants 6 and 7 are passed unchanged.
                            shtBaNb = FnGetNbLbCode(CShort(shtBa))
                            shtBaGew = CShort(ghtBAGewicht(CShort(shtBa)))
                            shtBaH2oGehaltFrisch = CShort(ghtBAH2oGehaltFrisch(CShort(shtBa)))
                            shtBaH2oGehaltLutro = CShort(ghtBAH2oGehaltLutro(CShort(shtBa)))
                            sngUmrechFaktor = FnGetUmrechFaktor(CShort(6), CShort(7), shtBaNb, shtBaGew, shtBaH2oGehaltFrisch, shtBaH2oGehaltLutro)
                            ' The stored value is the summed volume multiplied by the factor.
                            ' Example: 10 × 2.5 = 25.
                            .Item("EHolzVol_SrmmR") = CType(objDataRow("SumEHolzVol_EfmmR"), Single) * sngUmrechFaktor
                            .EndEdit()
                        End With
                    Case 5 'Ernte-Erlöse
                        With dsDb.Tables("ResBaHiebSerieVoll").Rows(0)
                            .BeginEdit()
                            .Item("NettoErloes") = objDataRow("SumNettoErloes")
                            .Item("BruttoErloes") = objDataRow("SumBruttoErloes")
                            .Item("MwSt_Euro") = objDataRow("SumMwSt")
                            .Item("Skonto") = objDataRow("SumSkonto")
                            .Item("EHolzNettoErloes") = objDataRow("SumEHolzNettoErloes")
                            .Item("EHolzBruttoErloes") = objDataRow("SumEHolzBruttoErloes")
                            .Item("EHolzMwSt") = objDataRow("SumEHolzMwSt")
                            .Item("EHolzSkonto") = objDataRow("SumEHolzSkonto")
                            .EndEdit()
                        End With

                    ' Case 6, like any other menu number, leaves the row unchanged, so the Update
                    ' below has nothing to send.
                    Case 6 'keine leistungsabhängige Ernte Kosten
                End Select
                ' One call sends every change: the Added row from case 2 as an INSERT, and the
                ' edited Rows(0) as an UPDATE.
                daDb.Update(dsDb, "ResBaHiebSerieVoll")
            End If
            ' Adapter, command and DataSet are released on each pass, but the connection stays
            ' open.
            daDb = Nothing
            cmdDb = Nothing
            dsDb = Nothing
        Next

    End Sub
#End Region

#Region "Partial clsDb: ErntekostenEholz"
    ''' <summary>
    ''' Sums the costs of sub-works with TeilarbeitArtID above 100 for one harvest and species. No
    ''' row or a NULL sum returns 0.
    ''' </summary>
    Public Shared Function GetErntekostenEHolz(ByVal intHiebID As Integer,
                                               ByVal shtBaID As Short) _
                                               As Single
        Dim cmdDb As OleDb.OleDbCommand
        Dim cmdPar As New OleDb.OleDbParameter
        Dim drDb As OleDb.OleDbDataReader
        Dim strSQL As String
        Dim sngRueckgabe As Single = 0

        ' Only species with an entry in Def1BaZuordnung contribute, because of the inner join.
        ' Grouping by Germ and BaID can give several rows for the one species, and only the first
        ' row is read below.
        strSQL = "SELECT Sum(ResKostzeit.Kosten) AS SummevonKosten " &
                 "FROM M6Teilarbeit INNER JOIN (ResKostzeit INNER JOIN Def1BaZuordnung ON " &
                     "ResKostzeit.BaID = Def1BaZuordnung.IDBa) " &
                     "ON (M6Teilarbeit.IDTeilarbeit = ResKostzeit.IDTeilarbeit) AND (M6Teilarbeit.IDHieb = ResKostzeit.IDHieb) " &
                 "WHERE (((M6Teilarbeit.IDHieb)= ? ) AND ((M6Teilarbeit.TeilarbeitArtID)>100) AND ((ResKostzeit.BaID)= ? )) " &
                 "GROUP BY Def1BaZuordnung.Germ, ResKostzeit.BaID;"

        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If
        cmdDb = New OleDb.OleDbCommand(strSQL, cnnDbHieb)
        cmdPar = cmdDb.Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
        cmdPar.SourceColumn = "IDHieb"
        cmdPar.Value = intHiebID
        cmdPar = cmdDb.Parameters.Add("@BaID", OleDb.OleDbType.SmallInt)
        cmdPar.SourceColumn = "BaID"
        cmdPar.Value = shtBaID
        ' If the connection is not open at this point, the function returns 0.
        If cnnDbHieb.State = ConnectionState.Open Then
            cmdDb.Connection = cnnDbHieb
            cmdDb.CommandText = strSQL
            drDb = cmdDb.ExecuteReader
            If drDb.Read() AndAlso Not drDb.IsDBNull(0) Then
                ' GetValue returns an Object. It is narrowed to Single implicitly.
                sngRueckgabe = drDb.GetValue(0)
            End If
            If Not drDb Is Nothing AndAlso Not drDb.IsClosed Then
                drDb.Close()
            End If
        End If
        GetErntekostenEHolz = sngRueckgabe
    End Function
#End Region

#Region "Partial clsDb: M2BaKollInfo"
    ''' <summary>
    ''' Returns one row per species and collective pair of the harvest. The result is Nothing unless
    ''' the connection is open when Fill is reached.
    ''' </summary>
    Public Shared Function GetBAKollektive(ByVal HiebID As Integer) As DataTable
        Dim dtRet As DataTable = Nothing
        Dim strSQL As String
        Dim cmdDB As New OleDb.OleDbCommand
        Dim cmdPar As New OleDb.OleDbParameter
        Dim daDB As OleDb.OleDbDataAdapter

        strSQL = "SELECT IDBa, IDKollektiv FROM M2BaKollInfo WHERE IDHieb = ? ;"

        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If

        cmdDB.Connection = cnnDbHieb
        cmdDB.CommandText = strSQL

        cmdPar = cmdDB.Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
        cmdPar.SourceColumn = "IDHieb"
        cmdPar.Value = HiebID

        daDB = New OleDb.OleDbDataAdapter(cmdDB)

        If cnnDbHieb.State = ConnectionState.Open Then
            dtRet = New DataTable
            daDB.Fill(dtRet)
        End If

        GetBAKollektive = dtRet

    End Function
    ''' <summary>
    ''' Runs the same query as GetBAKollektive but appends the values into lists that the caller
    ''' creates and owns. Existing entries are kept.
    ''' </summary>
    Public Shared Sub ReadBAKollektive(ByVal HiebID As Integer, ByRef arlBaumart As ArrayList, ByRef arlKollektiv As ArrayList)
        Dim strSQL As String
        Dim dr As OleDb.OleDbDataReader
        Dim cmdDB As New OleDb.OleDbCommand
        Dim cmdPar As New OleDb.OleDbParameter


        strSQL = "SELECT IDBa, IDKollektiv " &
                 " FROM M2BaKollInfo" &
                 " WHERE IDHieb = ? ;"

        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If

        cmdDB.Connection = cnnDbHieb
        cmdDB.CommandText = strSQL

        cmdPar = cmdDB.Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
        cmdPar.SourceColumn = "IDHieb"
        cmdPar.Value = HiebID


        dr = cmdDB.ExecuteReader

        If dr.HasRows Then
            Do While dr.Read
                ' GetInt16 requires both columns to be SmallInt. Each list skips its own NULLs, so
                ' the two lists line up index by index only while neither column is NULL.
                If Not dr.IsDBNull(0) Then arlBaumart.Add(dr.GetInt16(0))
                If Not dr.IsDBNull(1) Then arlKollektiv.Add(dr.GetInt16(1))
            Loop
        End If
        ' aufräumen
        If Not dr Is Nothing Then
            If Not dr.IsClosed Then dr.Close()
            dr = Nothing
        End If
        If Not cmdPar Is Nothing Then cmdPar = Nothing
        If Not cmdDB Is Nothing Then cmdDB = Nothing
    End Sub

#End Region

#Region "Partial clsDb: SortenErlösanteil  als Liste in SorterLos"
    ''' <summary>
    ''' For each ResSorterloes row of the harvest, stores its volume as a percentage of its lot
    ''' total and of the total for its species and collective.
    ''' </summary>
    Public Shared Sub EditResSorterloes(ByVal intHiebID As Integer)
        Dim strSQL As String
        ' Both lookup tables are loaded before the rows are edited. They must contain the columns
        ' that the Select filters and Item reads below use.
        Dim dtResGesamtderbholz As DataTable = GetGesamtderbholz(intHiebID)
        Dim dtResLos As DataTable = GetLosVolumenEfmoR(intHiebID)
        Dim strWhere As String
        Dim curBA As Short
        Dim curKollektiv As Short
        Dim LosID As Short
        Dim sngLosVolEfmoR As Single
        Dim sngBAVolEfmoR As Single

        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If
        strSQL = "SELECT ResSorterloes.IDHieb, ResSorterloes.IDBa, ResSorterloes.IDKollektiv, ResSorterloes.IDLosNr, ResSorterloes.Prioritaet, ResSorterloes.GueteID, ResSorterloes.HKSKlasseID, ResSorterloes.ESTKlasseID, ResSorterloes.Anzahl, ResSorterloes.mDm_cmoR, ResSorterloes.mLaenge_m, ResSorterloes.Vol_EfmoR, ResSorterloes.EinheitMengeID, ResSorterloes.PreisBetrag, ResSorterloes.NettoErloes, ResSorterloes.MwSt_Euro, ResSorterloes.Skonto, ResSorterloes.BruttoErloes, ResSorterloes.ResMesszahl, ResSorterloes.Vol_EfmmR, ResSorterloes.Vol_RmmR, ResSorterloes.Vol_RmoR, ResSorterloes.Vol_SrmmR, ResSorterloes.Gewicht_tatro, ResSorterloes.Gewicht_tlutro, ResSorterloes.Gewicht_tfrisch, ResSorterloes.Heizwert_kWh, ResSorterloes.HKSSorteID, ResSorterloes.Abschlagpz, ResSorterloes.WZNetto, ResSorterloes.SortenAnteilLos_pz, ResSorterloes.SortenAnteilGesamt_pz" &
                        " FROM ResSorterloes" &
                        " WHERE IDHieb = ? ;"

        ' --------  Vorsicht, Datenbankzugriff kann für andere Anwender nicht gesperrt werden,
        Dim cmdDb As New OleDb.OleDbCommand(strSQL, cnnDbHieb)
        Dim cmdPar As New OleDb.OleDbParameter

        cmdPar = cmdDb.Parameters.Add("@IDHieb", OleDb.OleDbType.Integer)
        cmdPar.SourceColumn = "IDHieb"
        cmdPar.Value = intHiebID

        Dim daDb As New OleDb.OleDbDataAdapter(cmdDb)
        Dim dsDb As New DataSet

        If cnnDbHieb.State = ConnectionState.Open Then

            dsDb.Clear()
            daDb.Fill(dsDb, "ResSorterloes")
            Dim cb As New OleDb.OleDbCommandBuilder(daDb)

            For Each drResSorterloes As DataRow In dsDb.Tables("ResSorterloes").Rows
                sngLosVolEfmoR = 0
                sngBAVolEfmoR = 0
                ' The key variables are declared outside the loop. When a key column is NULL, the
                ' value from the previous row is reused.
                If Not IsDBNull(drResSorterloes("IDBa")) Then curBA = CType(drResSorterloes("IDBa"), Short)
                If Not IsDBNull(drResSorterloes("IDKollektiv")) Then curKollektiv = drResSorterloes("IDKollektiv")
                If Not IsDBNull(drResSorterloes("IDLosNr")) Then LosID = drResSorterloes("IDLosNr")
                ' The filter values are Short.ToString, so the DataTable.Select expression needs
                ' no quoting.
                strWhere = "IDBa=" & curBA.ToString & " AND " &
                           "IDKollektiv=" & curKollektiv.ToString & " AND " &
                           "IDLosNr=" & LosID.ToString
                ' A matching lot row is required, because element 0 is read without a count check.
                Dim drEditArr As DataRow() = dtResLos.Select(strWhere)
                If Not IsDBNull(drEditArr(0).Item("SummevonVol_EfmoR")) Then sngLosVolEfmoR = drEditArr(0).Item("SummevonVol_EfmoR")

                strWhere = "IDBa=" & curBA.ToString & " AND " &
                           "IDKollektiv=" & curKollektiv.ToString
                Dim drEditAr As DataRow() = dtResGesamtderbholz.Select(strWhere)
                If Not IsDBNull(drEditAr(0).Item("VolGesamtderbholz_EfmoR")) Then sngBAVolEfmoR = drEditAr(0).Item("VolGesamtderbholz_EfmoR")

                drResSorterloes.BeginEdit()
                ' A zero lot total leaves the share unchanged. Example: 12 out of a lot total of
                ' 48 gives 25.
                If Not sngLosVolEfmoR = 0 Then
                    drResSorterloes.Item("SortenAnteilLos_pz") = 100 * CType(drResSorterloes.Item("Vol_EfmoR"), Single) / sngLosVolEfmoR
                End If

                If Not sngBAVolEfmoR = 0 Then
                    ' The share in the species and collective total works the same way. Example:
                    ' 12 out of 240 gives 5.
                    drResSorterloes.Item("SortenAnteilGesamt_pz") = 100 * CType(drResSorterloes.Item("Vol_EfmoR"), Single) / sngBAVolEfmoR
                End If

                drResSorterloes.EndEdit()
                ' Update runs inside the loop. Each call writes only the rows changed since the
                ' previous call, here the row just edited.
                daDb.Update(dsDb, "ResSorterloes")
            Next
        End If
        daDb = Nothing
        cmdDb = Nothing
        dsDb = Nothing

    End Sub

#End Region

#Region "Partial clsDb: M6ResKostenSum"
    ''' <summary>
    ''' Reads through cnnDbWork rather than cnnDbHieb. Rows are matched on species and HKS sort. The
    ''' lot filter applies only when the sort ID is below 4, and sort 4 rows ignore the lot.
    ''' </summary>
    Public Shared Function ReadM6ResKostenSum(ByVal shtOptiArt As Short, ByVal shtBA As Short, ByVal shtHksSorteID As Short, ByVal shtLosNrID As Short, ByVal shtHKSKlasseID As Short) As Single
        Dim strSQL As String
        Dim dr As OleDb.OleDbDataReader
        Dim cmdDB As New OleDb.OleDbCommand
        Dim cmdPar As New OleDb.OleDbParameter
        Dim sngRueckgabe As Single

        strSQL = "SELECT Sum(M6ResKosten.Kosten_EUR) AS SummevonKosten_EUR" &
                 " FROM M6ResKosten" &
                 " WHERE M6ResKosten.BaumartID= ?" &
                 " AND M6ResKosten.HksSorteID= ?" &
                 " AND ((M6ResKosten.HksSorteID < 4 AND M6ResKosten.LosNrID= ? )" &
                 " OR M6ResKosten.HksSorteID= 4 )"

        ' An OptiArt of 2 drops the class filter. Any other value also includes rows whose
        ' HksKlasseID is NULL.
        If Not shtOptiArt = 2 Then
            strSQL = strSQL & " AND (M6ResKosten.HksKlasseID = ? OR M6ResKosten.HksKlasseID IS NULL);"
        End If

        If cnnDbWork.State = ConnectionState.Closed Then
            cnnDbWork.Open()
        End If

        cmdDB.Connection = cnnDbWork
        cmdDB.CommandText = strSQL

        cmdPar = cmdDB.Parameters.Add("@BaumartID", OleDb.OleDbType.SmallInt)
        cmdPar.SourceColumn = "BaumartID"
        cmdPar.Value = shtBA

        cmdPar = cmdDB.Parameters.Add("@HksSorteID", OleDb.OleDbType.SmallInt)
        cmdPar.SourceColumn = "HksSorteID"
        cmdPar.Value = shtHksSorteID

        ' LosNrID is always bound, because its placeholder is always in the SQL, even when sort 4
        ' makes the lot irrelevant.
        cmdPar = cmdDB.Parameters.Add("@LosNrID", OleDb.OleDbType.SmallInt)
        cmdPar.SourceColumn = "LosNrID"
        cmdPar.Value = shtLosNrID

        ' This parameter is added only together with its placeholder, so the positional count
        ' stays equal to the number of ? in the SQL.
        If Not shtOptiArt = 2 Then
            cmdPar = cmdDB.Parameters.Add("@HksKlasseID", OleDb.OleDbType.SmallInt)
            cmdPar.SourceColumn = "HksKlasseID"
            cmdPar.Value = shtHKSKlasseID
        End If

        dr = cmdDB.ExecuteReader

        If dr.HasRows Then
            dr.Read()
            If Not dr.IsDBNull(0) Then
                sngRueckgabe = dr.GetValue(0)
            End If
        End If

        ' aufräumen
        If Not dr Is Nothing Then
            If Not dr.IsClosed Then dr.Close()
            dr = Nothing
        End If
        If Not cmdPar Is Nothing Then cmdPar = Nothing
        If Not cmdDB Is Nothing Then cmdDB = Nothing
        ' The result is rounded to two decimals. It is 0 when there are no rows or the sum is
        ' NULL, because sngRueckgabe starts at 0.
        ReadM6ResKostenSum = Math.Round(sngRueckgabe, 2)
    End Function
#End Region

End Class
