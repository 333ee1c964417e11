' Reads harvest reference data and results through the shared connection cnnDbHieb, which the
' methods open when they find it closed and never close themselves. The four Get functions each
' run a fixed query through an OleDbDataReader and fold every row into a new Hashtable. The Read
' subs either fill a caller's DataTable through an OleDbDataAdapter or copy column values into a
' structure passed ByRef; ReadM4SortenStueckMitOptiWert only builds its query and hands it to
' ReadM4SortenStueck. Every query uses positional ? placeholders, so parameters must be added in
' the same order as they appear in the SQL text. Two result queries switch to a wider column set
' when clsGlobal.flagDBVersion82andHigher is set.
Imports System.Data.OleDb


Partial Public Class clsDB

#Region "Holzernte - Tabellen Def1BAGueteSCHAFT, Def1BASchnittstelle  - Read"

    ''' <summary>
    ''' Builds a map from IDBaumartFremd to IDBaumartHolzernte for one code group. For example, rows
    ''' (3, 12) and (5, 12) give {3 → 12, 5 → 12}. Values may repeat but keys may not, and a group
    ''' without rows gives an empty Hashtable rather than Nothing.
    ''' </summary>
    Public Shared Function GetBACodeListeHolzernte( _
                                           ByVal BACodeGruppeID As Short _
                                           ) As Hashtable

        Dim HsBaNr As New Hashtable
        Dim BaNr As Short
        Dim BaID As Short
        Dim sCmd As String
        Dim ReaderM2 As OleDbDataReader
        Dim cmS As New OleDbCommand
        Dim prmS As New OleDbParameter

        ' The ORDER BY does not carry into the result, because a Hashtable does not keep insertion
        ' order when enumerated.
        sCmd = "SELECT IDBaumartFremd, IDBaumartHolzernte " & _
             "FROM Def1BASchnittstellen " & _
             "WHERE IDCodeGruppe = ? " & _
             " ORDER BY IDBaumartFremd"

        ' The connection is opened only when it is Closed, and it is left open afterwards, so
        ' later calls reuse it.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmS.Connection = clsGlobal.cnnDbHieb
        cmS.CommandText = sCmd

        ' OleDb binds ? placeholders by position, so the name "@IDCodeGruppe" is only a label.
        ' SourceColumn matters only when a DataAdapter uses the command to write changes back.
        prmS = cmS.Parameters.Add("@IDCodeGruppe", OleDbType.SmallInt)
        prmS.SourceColumn = "IDCodeGruppe"
        prmS.Value = BACodeGruppeID

        ReaderM2 = cmS.ExecuteReader

        Try

            If ReaderM2.HasRows Then
                While ReaderM2.Read = True
                    ' Both values are reset for each row, so a NULL column yields 0 instead of the
                    ' previous row's value.
                    BaNr = 0
                    BaID = 0
                    If ReaderM2.IsDBNull(0) = False Then
                        ' GetInt16 does no conversion: the column must be a SmallInt, otherwise
                        ' the reader throws InvalidCastException.
                        BaNr = ReaderM2.GetInt16(0)
                    End If
                    If ReaderM2.IsDBNull(1) = False Then
                        BaID = ReaderM2.GetInt16(1)
                    End If

                    ' Hashtable.Add throws ArgumentException on a duplicate key. Two rows with the
                    ' same IDBaumartFremd therefore end the read with an exception, and so do two
                    ' rows with NULL there, since both become 0. The Finally block below still
                    ' runs.
                    HsBaNr.Add(BaNr, BaID)

                End While
            End If

            GetBACodeListeHolzernte = HsBaNr

        Finally
            ' Runs on success and on exception and closes the reader. Setting the locals to
            ' Nothing only drops the references; the connection stays open.
            If ReaderM2 IsNot Nothing Then If ReaderM2.IsClosed = False Then ReaderM2.Close()
            If ReaderM2 IsNot Nothing Then ReaderM2 = Nothing
            If cmS IsNot Nothing Then cmS = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Maps each quality class ID from Def1GueteKlassen, including ID 0, to its name. A NULL name
    ''' becomes String.Empty, a NULL ID becomes 0, and a repeated ID makes Add throw.
    ''' </summary>
    Public Shared Function GetGueteKlassenListe() As Hashtable

        Dim HsKlasse As New Hashtable
        Dim KlNr As Short
        Dim KlName As String
        Dim sCmd As String
        Dim ReaderM2 As OleDbDataReader
        Dim cmS As New OleDbCommand

        sCmd = "SELECT IDGuete, Guete " & _
            "FROM Def1GueteKlassen " & _
            "WHERE IDGuete >= 0 " & _
            "ORDER BY IDGuete"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmS.Connection = clsGlobal.cnnDbHieb
        cmS.CommandText = sCmd

        ReaderM2 = cmS.ExecuteReader

        ' With no rows the loop is skipped and the empty Hashtable is returned.
        If ReaderM2.HasRows Then
            While ReaderM2.Read = True
                KlNr = 0
                KlName = String.Empty
                If ReaderM2.IsDBNull(0) = False Then
                    KlNr = ReaderM2.GetInt16(0)
                End If
                If ReaderM2.IsDBNull(1) = False Then
                    KlName = ReaderM2.GetString(1)
                End If

                HsKlasse.Add(KlNr, KlName)

            End While
        End If

        GetGueteKlassenListe = HsKlasse

        ' The reader is closed here, after the loop has finished; the connection remains open for
        ' the next query.
        If ReaderM2 IsNot Nothing Then If ReaderM2.IsClosed = False Then ReaderM2.Close()
        If ReaderM2 IsNot Nothing Then ReaderM2 = Nothing
        If cmS IsNot Nothing Then cmS = Nothing

    End Function

    ''' <summary>
    ''' Works like GetGueteKlassenListe but reads HKS classes with IDHKSKl &gt; 0. Class 0 is
    ''' therefore left out here, while GetListeHKSKlassenNameAlsKey includes it.
    ''' </summary>
    Public Shared Function GetListeHKSKlassen() As Hashtable

        Dim HsKlasse As New Hashtable
        Dim KlNr As Short
        Dim KlName As String
        Dim sCmd As String
        Dim ReaderM2 As OleDbDataReader
        Dim cmS As New OleDbCommand

        sCmd = "SELECT IDHKSKl, HKSKlName " & _
            "FROM Def1KlasseHKS " & _
            "WHERE IDHKSKl > 0 " & _
            "ORDER BY IDHKSKl"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmS.Connection = clsGlobal.cnnDbHieb
        cmS.CommandText = sCmd

        ReaderM2 = cmS.ExecuteReader

        If ReaderM2.HasRows Then
            While ReaderM2.Read = True
                KlNr = 0
                KlName = String.Empty
                If ReaderM2.IsDBNull(0) = False Then
                    KlNr = ReaderM2.GetInt16(0)
                End If
                If ReaderM2.IsDBNull(1) = False Then
                    KlName = ReaderM2.GetString(1)
                End If

                HsKlasse.Add(KlNr, KlName)

            End While
        End If

        GetListeHKSKlassen = HsKlasse

        If ReaderM2 IsNot Nothing Then If ReaderM2.IsClosed = False Then ReaderM2.Close()
        If ReaderM2 IsNot Nothing Then ReaderM2 = Nothing
        If cmS IsNot Nothing Then cmS = Nothing

    End Function
    ''' <summary>
    ''' Inverse map of the HKS classes, from name to ID, including class 0. Names must be unique: a
    ''' repeated name, or two NULL names (both become String.Empty), makes Add throw. Lookups
    ''' compare keys with the Hashtable's default string equality, which is case-sensitive.
    ''' </summary>
    Public Shared Function GetListeHKSKlassenNameAlsKey() As Hashtable

        Dim HsKlasse As New Hashtable
        Dim KlNr As Short
        Dim KlName As String
        Dim sCmd As String
        Dim ReaderM2 As OleDbDataReader
        Dim cmS As New OleDbCommand

        sCmd = "SELECT IDHKSKl, HKSKlName " & _
            "FROM Def1KlasseHKS " & _
            "WHERE IDHKSKl >= 0 " & _
            "ORDER BY IDHKSKl"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmS.Connection = clsGlobal.cnnDbHieb
        cmS.CommandText = sCmd

        ReaderM2 = cmS.ExecuteReader
        Try

            If ReaderM2.HasRows Then
                While ReaderM2.Read = True
                    KlNr = 0
                    KlName = String.Empty
                    If ReaderM2.IsDBNull(0) = False Then
                        KlNr = ReaderM2.GetInt16(0)
                    End If
                    If ReaderM2.IsDBNull(1) = False Then
                        KlName = ReaderM2.GetString(1)
                    End If

                    HsKlasse.Add(KlName, KlNr)

                End While
            End If

            GetListeHKSKlassenNameAlsKey = HsKlasse

        Finally
            If ReaderM2 IsNot Nothing Then If ReaderM2.IsClosed = False Then ReaderM2.Close()
            If ReaderM2 IsNot Nothing Then ReaderM2 = Nothing
            If cmS IsNot Nothing Then cmS = Nothing
        End Try

    End Function
#End Region

#Region "ResSortErloes-Tabellen:   Read"
    ''' <summary>
    ''' Sums the M4Sortenstueck pieces of one hieb per lot, species, collective, HKS class, quality
    ''' and HKS sort. The HAVING on the grouped IDHieb column filters like a WHERE would. Each
    ''' record counts BaumNrAnzahl * AnzahlStueck times, and the measures are summed with that
    ''' weight. For example, DmoR 30 on 2 trees with 3 pieces each adds 6 to Stueck and 180 to
    ''' DmoRSum. OptiWertSum is further weighted by Vol_EfmoR. The query text, intHiebID and
    ''' tblM4Res are passed on to ReadM4SortenStueck.
    ''' </summary>
    Public Shared Sub ReadM4SortenStueckMitOptiWert(ByVal intHiebID As Integer, _
                                                    ByRef tblM4Res As DataTable)
        '
        ' --------------------
        ' lesen M4 ResSortErloes der Lose eines Hiebes
        ' --------------------
        '

        ReadM4SortenStueck("SELECT LosNr, IDBa, IDHieb, IDKollektiv, " &
                    "HKSKlasse, Guete, HksSorteID, " &
                    "SUM(BaumNrAnzahl * AnzahlStueck) AS Stueck, " &
                    "SUM(DmoR * (BaumNrAnzahl * AnzahlStueck)) AS DmoRSum, " &
                    "SUM(DmmR * (BaumNrAnzahl * AnzahlStueck)) AS DmmRSum, " &
                    "SUM(DzmR * (BaumNrAnzahl * AnzahlStueck)) AS DzmRSum, " &
                    "SUM(DzoR * (BaumNrAnzahl * AnzahlStueck)) AS DzoRSum, " &
                    "SUM(Laenge * (BaumNrAnzahl * AnzahlStueck)) AS LaengeSum, " &
                    "SUM(Vol_EfmmR * (BaumNrAnzahl * AnzahlStueck)) AS Volum_mRSum, " &
                    "SUM(Vol_EfmoR * (BaumNrAnzahl * AnzahlStueck)) AS Volum_oRSum, " &
                    "SUM(OptiWert *(BaumNrAnzahl * AnzahlStueck) * Vol_EfmoR ) AS OptiWertSum " &
                    " FROM         M4Sortenstueck GROUP BY LosNr, IDBa, " &
                    "IDHieb, IDKollektiv, HKSKlasse, Guete, HksSorteID " &
                    "HAVING      (IDHieb = ? ) " &
                    "ORDER BY IDHieb, IDKollektiv, IDBa, LosNr, Guete DESC, HKSKlasse;", intHiebID, tblM4Res)

    End Sub
#End Region

#Region "M4EnergieholzNutzung - Tabellen:   Read"
    ''' <summary>
    ''' Copies the Derbholz and Reisig percentages and Dmax for one hieb and species group into
    ''' oEnergieHolz. A field is written only when its column is non-NULL. With no matching row, or
    ''' with a NULL column, the structure keeps the values the caller passed in. When several rows
    ''' match, the last row read wins.
    ''' </summary>
    Public Shared Sub ReadM4EnergieholzNutzung(ByVal intHiebId As Integer, _
                                               ByVal shtIdBaGruppe As Short, _
                                               ByRef oEnergieHolz As clsGlobal.stcEnergieHolzNutz)


        Dim dr As OleDbDataReader
        Dim sCmd As String
        Dim cmS As New OleDbCommand
        Dim prmS As New OleDbParameter

        sCmd = "SELECT DerbholzNutz_Pz, ReisigNutz_Pz, Dmax_cmmR " & _
            "FROM M4EnergieholzNutzung " & _
            "WHERE IDHieb = ? AND IDBaGr = ?  " & _
            "ORDER BY IDBaGr"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then
            clsGlobal.cnnDbHieb.Open()
        End If

        cmS.Connection = clsGlobal.cnnDbHieb
        cmS.CommandText = sCmd


        ' Parameters are added in the order of the ? placeholders: IDHieb first, then IDBaGr.
        prmS = cmS.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmS.SourceColumn = "IDHieb"
        prmS.Value = intHiebId


        prmS = cmS.Parameters.Add("@IDBaGr", OleDbType.SmallInt)
        prmS.SourceColumn = "IDBaGr"
        prmS.Value = shtIdBaGruppe

        dr = cmS.ExecuteReader

        If dr.HasRows Then
            While dr.Read = True

                ' GetInt16 requires SmallInt columns; other column types throw
                ' InvalidCastException rather than being converted.
                If dr.IsDBNull(0) = False Then
                    oEnergieHolz.DerbholzNutzung = dr.GetInt16(0)
                End If

                If dr.IsDBNull(1) = False Then
                    oEnergieHolz.ReisigNutzung = dr.GetInt16(1)
                End If

                If dr.IsDBNull(2) = False Then
                    oEnergieHolz.Dmax = dr.GetInt16(2)
                End If
            End While
        End If

        ' Only the reader is closed here; the connection stays open for later calls.
        If dr.IsClosed = False Then dr.Close()
        If dr IsNot Nothing Then dr = Nothing
        If prmS IsNot Nothing Then prmS = Nothing

    End Sub
#End Region

#Region "Holzernte - Tabelle ResBaKollHieb - Read"
    ''' <summary>
    ''' Aggregates ResBaKollHieb for one hieb and one species. GROUP BY IDHieb, IDBa with both keys
    ''' fixed in HAVING yields a single row, or none if no record matches. tblM2ResBaKoll is
    ''' replaced by a new DataTable holding that result.
    ''' </summary>
    Public Shared Sub ReadResBaKollHieb_SerieVollerhebung(ByVal intHiebID As Integer, _
                                   ByVal shtBa As Short, _
                                   ByRef tblM2ResBaKoll As DataTable)

        ' --------------------
        ' lesen BA-Ergebnisse eines Hiebes
        ' --------------------

        Dim prmS As New OleDbParameter
        Dim cmRead As OleDbCommand
        Dim daRead As OleDbDataAdapter

        ' Last() takes HStufeID and FStufeID from the last record of the group, so mixed stages
        ' are not averaged. Each m-column is a stem-count-weighted sum: 10 trees at 20 m and 30 at
        ' 24 m give mHoehe = 200 + 720 = 920 and SumGesamt_Stck = 40, which is 23 m after
        ' division. mBHDGrundfl sums d² · n: diameters 30 and 40 with the same counts give 9000 +
        ' 48000 = 57000. Dividing by 40 gives 1425, whose root is about 37.7 cm.
        Dim strCmd As String = "SELECT IdBa, " &
            "Sum(Stichprobe_Stck) AS [SumStichprobe_Stck], " &
            " Count(IdKollektiv) AS [AnzKoll],  " &
            " Last(HStufeID) AS [IdHStufe],  " &
            " Last(FStufeID) AS [IdFStufe],  " &
            " Sum(FormigkeitsZahl * Gesamt_Stck) AS [SumFormigkeitsZahl],  " &
            " Sum(Gesamt_Stck) AS [SumGesamt_Stck],  " &
            " Sum(VolVorrat_Vfm) AS [SumVolVorrat_Vfm],  " &
            " Sum(VolDerb_EfmoR) AS [SumVolDerb_EfmoR],  " &
            " Sum(VolDerb_EfmmR) AS [SumVolDerb_EfmmR], " &
            " Sum(VolAzopf_EfmoR) AS [SumVolAzopf_EfmoR], " &
            " Sum(VolAzopf_EfmmR) AS [SumVolAzopf_EfmmR],  " &
            " Sum(VolSorte_EfmoR) AS [SumVolSorte_EfmoR],  " &
            " Sum(VolSorte_EfmmR) AS [SumVolSorte_EfmmR], " &
            " Sum(VolNvDerb_EfmoR) AS [SumVolNvDerb_EfmoR],  " &
            " Sum(VolNvDerb_EfmmR) AS [SumVolNvDerb_EfmmR],  " &
            " Sum(VolBaum_EfmmR) AS [SumVolBaum_EfmmR],   " &
            " Sum(Biomasse_kg) AS [SumBiomasse_kg],   " &
            " Sum(NettoErloes) AS [SumNettoErloes], " &
            " Sum(BruttoErloes) AS [SumBruttoErloes],  " &
            " Sum(MwSt_Euro) AS [SumMwSt],  " &
            " Sum(Skonto) AS [SumSkonto], " &
            " Sum(Kosten) AS [SumKosten], " &
            " Sum(KostenfreierErloes) AS [SumKostenfreierErloes],  " &
            " Sum(EHolzVol_EfmmR) AS [SumEHolzVol_EfmmR], " &
            " Sum(EHolzRestVol_EfmmR) AS [SumEHolzRestVol_EfmmR],  " &
            " Sum(EHolzNettoErloes) AS [SumEHolzNettoErloes],  " &
            " Sum(EHolzBruttoErloes) AS [SumEHolzBruttoErloes],  " &
            " Sum(EHolzMwSt) AS [SumEHolzMwSt], " &
            " Sum(EHolzSkonto) AS [SumEHolzSkonto],  " &
            " Sum(EHolzKosten) AS [SumEHolzKosten],  " &
            " Sum(EHolzKostenfreierErloes) AS [SumEHolzKostenfreierErloes], " &
            " Sum(mBHDArith_cmmR * Gesamt_Stck) AS [mBHDArith],  " &
            " Sum(mBHDGrundfl_cmmR * mBHDGrundfl_cmmR * Gesamt_Stck) AS [mBHDGrundfl],  " &
            " Sum(mHoehe_m * Gesamt_Stck) AS [mHoehe],  " &
            " Sum(mAstfreieSL_m * Gesamt_Stck) AS [mAstfreieSL], " &
            " Sum(mAZopf_cmmR * Gesamt_Stck) AS [mAZopf] " &
            "FROM ResBaKollHieb GROUP BY  IDHieb, IDBa " &
            "HAVING IDHieb = ? AND IDBa = ?  ;"

        ' This variant adds SumBiomasseKomp_kg and the compartment sums. Code that reads the table
        ' must not assume these columns exist when the flag is off.
        If clsGlobal.flagDBVersion82andHigher Then
            ' This query keeps the columns of the first one, with the biomass compartment sums
            ' inserted right after SumBiomasse_kg. Column positions after that point shift, so
            ' only access by column name stays stable across both variants.
            strCmd = "SELECT IdBa, " &
            "Sum(Stichprobe_Stck) AS [SumStichprobe_Stck], " &
            " Count(IdKollektiv) AS [AnzKoll],  " &
            " Last(HStufeID) AS [IdHStufe],  " &
            " Last(FStufeID) AS [IdFStufe],  " &
            " Sum(FormigkeitsZahl * Gesamt_Stck) AS [SumFormigkeitsZahl],  " &
            " Sum(Gesamt_Stck) AS [SumGesamt_Stck],  " &
            " Sum(VolVorrat_Vfm) AS [SumVolVorrat_Vfm],  " &
            " Sum(VolDerb_EfmoR) AS [SumVolDerb_EfmoR],  " &
            " Sum(VolDerb_EfmmR) AS [SumVolDerb_EfmmR], " &
            " Sum(VolAzopf_EfmoR) AS [SumVolAzopf_EfmoR], " &
            " Sum(VolAzopf_EfmmR) AS [SumVolAzopf_EfmmR], " &
            " Sum(VolSorte_EfmoR) AS [SumVolSorte_EfmoR], " &
            " Sum(VolSorte_EfmmR) AS [SumVolSorte_EfmmR], " &
            " Sum(VolNvDerb_EfmoR) AS [SumVolNvDerb_EfmoR], " &
            " Sum(VolNvDerb_EfmmR) AS [SumVolNvDerb_EfmmR], " &
            " Sum(VolBaum_EfmmR) AS [SumVolBaum_EfmmR], " &
            " Sum(Biomasse_kg) AS [SumBiomasse_kg], " &
            " Sum(BiomasseKomp_kg) AS [SumBiomasseKomp_kg], " &
            " Sum(BiomasseStock_kg) AS [SumBiomasseStock_kg], " &
            " Sum(BiomasseStockrinde_kg) AS [SumBiomasseStockrinde_kg], " &
            " Sum(BiomasseStockMitRinde_kg) AS [SumBiomasseStockMitRinde_kg], " &
            " Sum(BiomasseDerbGesamt_kg) AS [SumBiomasseDerbGesamt_kg], " &
            " Sum(BiomasseRindeDerbGesamt_kg) AS [SumBiomasseRindeDerbGesamt_kg], " &
            " Sum(BiomasseDerbGesamtMitRinde_kg) AS [SumBiomasseDerbGesamtMitRinde_kg], " &
            " Sum(BiomasseNichtDerbMitRinde_kg) AS [SumBiomasseNichtDerbMitRinde_kg], " &
            " Sum(BiomasseNadeln_kg) AS [SumBiomasseNadeln_kg], " &
            " Sum(NettoErloes) AS [SumNettoErloes], " &
            " Sum(BruttoErloes) AS [SumBruttoErloes], " &
            " Sum(MwSt_Euro) AS [SumMwSt], " &
            " Sum(Skonto) AS [SumSkonto], " &
            " Sum(Kosten) AS [SumKosten], " &
            " Sum(KostenfreierErloes) AS [SumKostenfreierErloes], " &
            " Sum(EHolzVol_EfmmR) AS [SumEHolzVol_EfmmR], " &
            " Sum(EHolzRestVol_EfmmR) AS [SumEHolzRestVol_EfmmR], " &
            " Sum(EHolzNettoErloes) AS [SumEHolzNettoErloes], " &
            " Sum(EHolzBruttoErloes) AS [SumEHolzBruttoErloes], " &
            " Sum(EHolzMwSt) AS [SumEHolzMwSt], " &
            " Sum(EHolzSkonto) AS [SumEHolzSkonto], " &
            " Sum(EHolzKosten) AS [SumEHolzKosten], " &
            " Sum(EHolzKostenfreierErloes) AS [SumEHolzKostenfreierErloes], " &
            " Sum(mBHDArith_cmmR * Gesamt_Stck) AS [mBHDArith],  " &
            " Sum(mBHDGrundfl_cmmR * mBHDGrundfl_cmmR * Gesamt_Stck) AS [mBHDGrundfl],  " &
            " Sum(mHoehe_m * Gesamt_Stck) AS [mHoehe],  " &
            " Sum(mAstfreieSL_m * Gesamt_Stck) AS [mAstfreieSL], " &
            " Sum(mAZopf_cmmR * Gesamt_Stck) AS [mAZopf] " &
            "FROM ResBaKollHieb GROUP BY  IDHieb, IDBa " &
            "HAVING IDHieb = ? AND IDBa = ?  ;"
        End If
        ' The connection is opened before the fill. Because it is already open, the adapter leaves
        ' it open after Fill.
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()


        cmRead = New OleDbCommand(strCmd, cnnDbHieb)

        ' Parameters are added in placeholder order: IDHieb, then IDBa.
        prmS = cmRead.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmS.SourceColumn = "IDHieb"
        prmS.Value = intHiebID

        prmS = cmRead.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmS.SourceColumn = "IDBa"
        prmS.Value = shtBa

        daRead = New OleDbDataAdapter(cmRead)

        ' If the connection is not open, no new table is created and tblM2ResBaKoll stays as the
        ' caller passed it.
        If cnnDbHieb.State = ConnectionState.Open Then
            tblM2ResBaKoll = New DataTable
            daRead.Fill(tblM2ResBaKoll)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same aggregation as ReadResBaKollHieb_SerieVollerhebung, but over all species of
    ''' the hieb, so the result has one row per IdBa.
    ''' </summary>
    Public Shared Sub ReadResBaKollHieb(ByVal intHiebID As Integer, _
                                        ByRef tblM2ResBaKoll As DataTable)

        ' --------------------
        ' lesen BA-Ergebnisse eines Hiebes
        ' --------------------

        Dim prmS As New OleDbParameter
        Dim cmRead As OleDbCommand
        Dim daRead As OleDbDataAdapter

        Dim strCmd As String = "SELECT IdBa, " & _
        "Sum(Stichprobe_Stck) AS [SumStichprobe_Stck], " & _
        " Count(IdKollektiv) AS [AnzKoll],  " & _
        " Last(HStufeID) AS [IdHStufe],  " & _
        " Last(FStufeID) AS [IdFStufe],  " & _
        " Sum(FormigkeitsZahl * Gesamt_Stck) AS [SumFormigkeitsZahl],  " & _
        " Sum(Gesamt_Stck) AS [SumGesamt_Stck],  " & _
        " Sum(VolVorrat_Vfm) AS [SumVolVorrat_Vfm],  " & _
        " Sum(VolDerb_EfmoR) AS [SumVolDerb_EfmoR],  " & _
        " Sum(VolDerb_EfmmR) AS [SumVolDerb_EfmmR], " & _
        " Sum(VolAzopf_EfmoR) AS [SumVolAzopf_EfmoR], " & _
        " Sum(VolAzopf_EfmmR) AS [SumVolAzopf_EfmmR],  " & _
        " Sum(VolSorte_EfmoR) AS [SumVolSorte_EfmoR],  " & _
        " Sum(VolSorte_EfmmR) AS [SumVolSorte_EfmmR], " & _
        " Sum(VolNvDerb_EfmoR) AS [SumVolNvDerb_EfmoR],  " & _
        " Sum(VolNvDerb_EfmmR) AS [SumVolNvDerb_EfmmR],  " & _
        " Sum(VolBaum_EfmmR) AS [SumVolBaum_EfmmR],   " & _
        " Sum(Biomasse_kg) AS [SumBiomasse_kg],   " & _
        " Sum(NettoErloes) AS [SumNettoErloes], " & _
        " Sum(BruttoErloes) AS [SumBruttoErloes],  " & _
        " Sum(MwSt_Euro) AS [SumMwSt],  " & _
        " Sum(Skonto) AS [SumSkonto], " & _
        " Sum(Kosten) AS [SumKosten], " & _
        " Sum(KostenfreierErloes) AS [SumKostenfreierErloes],  " & _
        " Sum(EHolzVol_EfmmR) AS [SumEHolzVol_EfmmR], " & _
        " Sum(EHolzRestVol_EfmmR) AS [SumEHolzRestVol_EfmmR],  " & _
        " Sum(EHolzNettoErloes) AS [SumEHolzNettoErloes],  " & _
        " Sum(EHolzBruttoErloes) AS [SumEHolzBruttoErloes],  " & _
        " Sum(EHolzMwSt) AS [SumEHolzMwSt], " & _
        " Sum(EHolzSkonto) AS [SumEHolzSkonto],  " & _
        " Sum(EHolzKosten) AS [SumEHolzKosten],  " & _
        " Sum(EHolzKostenfreierErloes) AS [SumEHolzKostenfreierErloes], " & _
        " Sum(mBHDArith_cmmR * Gesamt_Stck) AS [mBHDArith],  " & _
        " Sum(mBHDGrundfl_cmmR * mBHDGrundfl_cmmR * Gesamt_Stck) AS [mBHDGrundfl],  " & _
        " Sum(mHoehe_m * Gesamt_Stck) AS [mHoehe],  " & _
        " Sum(mAstfreieSL_m * Gesamt_Stck) AS [mAstfreieSL], " & _
        " Sum(mAZopf_cmmR * Gesamt_Stck) AS [mAZopf] " & _
        "FROM ResBaKollHieb GROUP BY  IDHieb, IDBa " & _
        "HAVING IDHieb = ? ;"

        If clsGlobal.flagDBVersion82andHigher Then
            ' In this variant SumBiomasse_kg and the compartment sums come after the weighted
            ' m-columns. The column order therefore differs both from the default query here and
            ' from the wider query in ReadResBaKollHieb_SerieVollerhebung.
            strCmd = "SELECT IdBa, " &
            "Sum(Stichprobe_Stck) AS [SumStichprobe_Stck], " &
            "Count(IdKollektiv) AS [AnzKoll], " &
            "Last(HStufeID) AS [IdHStufe], " &
            "Last(FStufeID) AS [IdFStufe], " &
            "Sum(FormigkeitsZahl * Gesamt_Stck) AS [SumFormigkeitsZahl], " &
            "Sum(Gesamt_Stck) AS [SumGesamt_Stck], " &
            "Sum(VolVorrat_Vfm) AS [SumVolVorrat_Vfm], " &
            "Sum(VolDerb_EfmoR) AS [SumVolDerb_EfmoR], " &
            "Sum(VolDerb_EfmmR) AS [SumVolDerb_EfmmR], " &
            "Sum(VolAzopf_EfmoR) AS [SumVolAzopf_EfmoR], " &
            "Sum(VolAzopf_EfmmR) AS [SumVolAzopf_EfmmR], " &
            "Sum(VolSorte_EfmoR) AS [SumVolSorte_EfmoR], " &
            "Sum(VolSorte_EfmmR) AS [SumVolSorte_EfmmR], " &
            "Sum(VolNvDerb_EfmoR) AS [SumVolNvDerb_EfmoR], " &
            "Sum(VolNvDerb_EfmmR) AS [SumVolNvDerb_EfmmR], " &
            "Sum(VolBaum_EfmmR) AS [SumVolBaum_EfmmR], " &
            "Sum(NettoErloes) AS [SumNettoErloes], " &
            "Sum(BruttoErloes) AS [SumBruttoErloes], " &
            "Sum(MwSt_Euro) AS [SumMwSt], " &
            "Sum(Skonto) AS [SumSkonto], " &
            "Sum(Kosten) AS [SumKosten], " &
            "Sum(KostenfreierErloes) AS [SumKostenfreierErloes], " &
            "Sum(EHolzVol_EfmmR) AS [SumEHolzVol_EfmmR], " &
            "Sum(EHolzRestVol_EfmmR) AS [SumEHolzRestVol_EfmmR], " &
            "Sum(EHolzNettoErloes) AS [SumEHolzNettoErloes], " &
            "Sum(EHolzBruttoErloes) AS [SumEHolzBruttoErloes], " &
            "Sum(EHolzMwSt) AS [SumEHolzMwSt], " &
            "Sum(EHolzSkonto) AS [SumEHolzSkonto], " &
            "Sum(EHolzKosten) AS [SumEHolzKosten], " &
            "Sum(EHolzKostenfreierErloes) AS [SumEHolzKostenfreierErloes], " &
            "Sum(mBHDArith_cmmR * Gesamt_Stck) AS [mBHDArith], " &
            "Sum(mBHDGrundfl_cmmR * mBHDGrundfl_cmmR * Gesamt_Stck) AS [mBHDGrundfl], " &
            "Sum(mHoehe_m * Gesamt_Stck) AS [mHoehe], " &
            "Sum(mAstfreieSL_m * Gesamt_Stck) AS [mAstfreieSL], " &
            "Sum(mAZopf_cmmR * Gesamt_Stck) AS [mAZopf], " &
            "Sum(Biomasse_kg) AS [SumBiomasse_kg], " &
            "Sum(BiomasseKomp_kg) AS [SumBiomasseKomp_kg], " &
            "Sum(BiomasseStock_kg) AS [SumBiomasseStock_kg], " &
            "Sum(BiomasseStockrinde_kg) AS [SumBiomasseStockrinde_kg], " &
            "Sum(BiomasseStockMitRinde_kg) AS [SumBiomasseStockMitRinde_kg], " &
            "Sum(BiomasseDerbGesamt_kg) AS [SumBiomasseDerbGesamt_kg], " &
            "Sum(BiomasseRindeDerbGesamt_kg) AS [SumBiomasseRindeDerbGesamt_kg], " &
            "Sum(BiomasseDerbGesamtMitRinde_kg) AS [SumBiomasseDerbGesamtMitRinde_kg], " &
            "Sum(BiomasseNichtDerbMitRinde_kg) AS [SumBiomasseNichtDerbMitRinde_kg], " &
            "Sum(BiomasseNadeln_kg) AS [SumBiomasseNadeln_kg] " &
            "FROM ResBaKollHieb GROUP BY  IDHieb, IDBa  HAVING IDHieb = ? ;"
        End If
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()


        cmRead = New OleDbCommand(strCmd, cnnDbHieb)

        ' The only placeholder is IDHieb in HAVING, so a single parameter is bound.
        prmS = cmRead.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmS.SourceColumn = "IDHieb"
        prmS.Value = intHiebID

        daRead = New OleDbDataAdapter(cmRead)

        If cnnDbHieb.State = ConnectionState.Open Then
            tblM2ResBaKoll = New DataTable
            daRead.Fill(tblM2ResBaKoll)
        End If

    End Sub
#End Region


#Region "Holzernte - Tabelle ResSortErloes - Read"
    ''' <summary>
    ''' Loads the ResSortErloes rows of one hieb, collective, species, lot and quality, sorted by
    ''' HKSKlasseID. The command and adapter built here replace whatever the caller passed in cmUpd
    ''' and oDataAdapter. The adapter carries only this select command.
    ''' </summary>
    Public Shared Sub ReadResSortErloes(ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, _
                                        ByVal IDLosNr As Short, _
                                        ByVal IDGuete As Short, _
                                        ByRef tblResSortErloes As DataTable, _
                                        ByRef cmUpd As OleDbCommand, _
                                        ByRef oDataAdapter As OleDbDataAdapter)


        Dim prmS As New OleDbParameter


        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()


        Dim strCmd As String = "SELECT " &
            "ResSorterloes.IDHieb, ResSorterloes.IDBa, ResSorterloes.IDKollektiv, " &
            "ResSorterloes.IDLosNr, ResSorterloes.Prioritaet, " &
            "ResSorterloes.GueteID, ResSorterloes.HKSKlasseID, ResSorterloes.ESTKlasseID, " &
            "ResSorterloes.Anzahl, ResSorterloes.mDm_cmoR, ResSorterloes.mLaenge_m, " &
            "ResSorterloes.Vol_EfmoR, ResSorterloes.EinheitMengeID, ResSorterloes.PreisBetrag, " &
            "ResSorterloes.NettoErloes, ResSorterloes.MwSt_Euro, ResSorterloes.Skonto, " &
            "ResSorterloes.BruttoErloes, ResSorterloes.ResMesszahl, ResSorterloes.Vol_EfmmR, " &
            "ResSorterloes.Vol_RmmR, ResSorterloes.Vol_RmoR, ResSorterloes.Vol_SrmmR, " &
            "ResSorterloes.Gewicht_tatro, ResSorterloes.Gewicht_tlutro, " &
            "ResSorterloes.Gewicht_tfrisch, ResSorterloes.Heizwert_kWh, " &
            "ResSorterloes.HKSSorteID, ResSorterloes.Abschlagpz, " &
            "ResSorterloes.WZNetto, ResSorterloes.SortenAnteilLos_pz, " &
            "ResSorterloes.SortenAnteilGesamt_pz " &
            "FROM ResSortErloes " &
            "WHERE  (IDHieb = ? ) AND (IDKollektiv = ? ) AND (IDBa = ?) AND (IDLosNr = ?) " &
            "AND (GueteID = ?) " &
            "ORDER BY HKSKlasseID ;"

        ' The connection is opened above before the command is built, so the Open check before
        ' Fill normally succeeds.
        cmUpd = New OleDbCommand(strCmd, cnnDbHieb)

        ' Five parameters are added in WHERE-clause order: hieb, collective, species, lot,
        ' quality. AktuellerKey supplies the first three, and the call arguments supply the last
        ' two.
        prmS = cmUpd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmS.SourceColumn = "IDHieb"
        prmS.Value = AktuellerKey.IdHieb


        prmS = cmUpd.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        prmS.SourceColumn = "IDKollektiv"
        prmS.Value = AktuellerKey.IdKollektiv

        prmS = cmUpd.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmS.SourceColumn = "IDBa"
        prmS.Value = AktuellerKey.IdBa

        prmS = cmUpd.Parameters.Add("@IDLosNr", OleDbType.SmallInt)
        prmS.SourceColumn = "IDLosNr"
        prmS.Value = IDLosNr


        prmS = cmUpd.Parameters.Add("@IDGuete", OleDbType.SmallInt)
        prmS.SourceColumn = "IDGuete"
        prmS.Value = IDGuete

        oDataAdapter = New OleDbDataAdapter(cmUpd)

        ' The table is replaced only when the connection is open. Otherwise tblResSortErloes keeps
        ' the caller's reference.
        If cnnDbHieb.State = ConnectionState.Open Then
            tblResSortErloes = New DataTable
            oDataAdapter.Fill(tblResSortErloes)
        End If

    End Sub
#End Region


#Region "Holzernte - Tabelle M1HiebID - Read"
    ''' <summary>
    ''' Reads the M2 and M4 settings of hieb Hieb.HiebID into the same structure. Non-NULL columns
    ''' overwrite fields and NULL columns keep the prior values. If several rows match, the last row
    ''' read wins.
    ''' </summary>
    Public Shared Sub ReadM1HiebID(ByRef Hieb As clsGlobal.stcHieb)

        Dim cmS As New OleDbCommand
        Dim prmS As New OleDbParameter
        Dim dr As OleDbDataReader

        Dim strCmd As String

        strCmd = "SELECT M2_ErhebungsArtID, M2_AnzProbe, M2_StichprobeFormID, M2_Groesse, " & _
            " Hiebsflaeche_ha, M4_OptimierungsartID, M4_SortierungsartID, M4_EnergieHolzFlag" & _
            " FROM M1HiebID WHERE IDHieb = ? "

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()

        cmS.Connection = cnnDbHieb
        cmS.CommandText = strCmd

        prmS = cmS.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmS.SourceColumn = "IDHieb"
        prmS.Value = Hieb.HiebID

        dr = cmS.ExecuteReader

        If dr.HasRows Then
            While dr.Read
                ' für alle Datensätze der M1HiebID:
                If dr.IsDBNull(0) = False Then Hieb.ErhebungsArtID = dr.GetInt16(0)
                If dr.IsDBNull(1) = False Then Hieb.AnzProbe = dr.GetInt16(1)
                If dr.IsDBNull(2) = False Then Hieb.RadiusOrFlaecheID = dr.GetInt16(2)
                ' GetFloat reads Single columns, so M2_Groesse and Hiebsflaeche_ha must be stored
                ' as single precision. GetInt16 and GetBoolean likewise need SmallInt and Boolean
                ' columns, and none of these getters converts.
                If dr.IsDBNull(3) = False Then Hieb.Groesse = dr.GetFloat(3)
                If dr.IsDBNull(4) = False Then Hieb.HiebsFlaeeche = dr.GetFloat(4)
                If dr.IsDBNull(5) = False Then Hieb.M4_OptimierungsartID = dr.GetInt16(5)
                If dr.IsDBNull(6) = False Then Hieb.M4_SortierungsartID = dr.GetInt16(6)
                If dr.IsDBNull(7) = False Then Hieb.M4_EnergieHolzFlag = dr.GetBoolean(7)
            End While
        End If

        ' The reader is closed and the references dropped, while the connection stays open for the
        ' next call.
        If dr.IsClosed = False Then dr.Close()
        If dr IsNot Nothing Then dr = Nothing
        If prmS IsNot Nothing Then prmS = Nothing
        If cmS IsNot Nothing Then cmS = Nothing

    End Sub

#End Region

End Class
