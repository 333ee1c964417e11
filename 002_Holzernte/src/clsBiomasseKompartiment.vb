''' <summary>
''' Computes dry biomass in kg per compartment from species, BHD in cm and height in m. tblBA maps
''' the species to a model species and a divisor, and tblCoef holds one formula per model species
''' and compartment.
''' </summary>
Public Class clsBiomasseKompartiment
    ''' <summary>
    ''' Read at each lookup, so assigning another table after construction changes every later
    ''' result. Rows.Find is called on it with a single species id, so any table assigned here needs
    ''' a one-column primary key on that id, plus the columns IDBABiomasseKompartiment and
    ''' BiomasseKorrFaktor holding numbers.
    ''' </summary>
    Friend tblBA As DataTable 'kann evt. später durch Stammdaten-Table ersetzt werden
    ''' <summary>
    ''' Searched with a two-value key, model species first and compartment second. Any table
    ''' assigned here needs a primary key of exactly those two columns in that order, plus the
    ''' numeric columns shift, koeff_bhd, exp_bhd and exp_hoe that the formula reads.
    ''' </summary>
    Friend tblCoef As DataTable 'kann evt. später durch Stammdaten-Table ersetzt werden
    ''' <summary>
    ''' The fields below back the public properties of matching names. They hold, in kg, the results
    ''' of the last SetBiomasseAlleKompartimente call.
    ''' </summary>
    Private sngBiomasseStock As Single
    Private sngBiomasseStockrinde As Single
    ''' <summary>
    ''' Derived value: stump wood plus stump bark, stored once rather than recomputed on read.
    ''' </summary>
    Private sngBiomasseStockMitRinde As Single
    Private sngBiomasseDerbGesamt As Single
    Private sngBiomasseRindeDerbGesamt As Single
    ''' <summary>
    ''' Derived value: timber wood (compartment 4) plus timber bark (compartment 5).
    ''' </summary>
    Private sngBiomasseDerbGesamtMitRinde As Single
    Private sngBiomasseNichtDerbMitRinde As Single
    Private sngBiomasseNadeln As Single
    ''' <summary>
    ''' Sum of the six base compartments, never of the derived ones, so nothing is counted twice.
    ''' </summary>
    Private sngBiomasseBaumGesamt As Single

    ''' <summary>
    ''' These numbers must match the cases in GetBiomasse_kg and the IDKompartiment keys of the
    ''' coefficient table. Only 1, 2, 4, 5, 7 and 8 have coefficient rows; 3, 6 and 9 are always
    ''' computed as sums.
    ''' </summary>
    Public Enum KompartimentID As Integer
        Stock_ohne_Rinde = 1
        Stock_nur_Rinde = 2
        Stock_mit_Rinde = 3
        Derbholz_ohne_Rinde = 4
        Derbholz_nur_Rinde = 5
        Derbholz_mit_Rinde = 6 'wird nicht aufgeführt, da leicht aus oben zusammensetzbar
        NichtDerbholz_mit_Rinde = 7
        ''' <summary>
        ''' In the built-in coefficients only models 1, 2, 3 and 6 have needle rows. For models 11,
        ''' 12, 15 and 16 this compartment therefore comes out as 0.
        ''' </summary>
        Nadeln = 8
        Gesamtbaum_mit_Nadeln = 9
    End Enum

    ''' <summary>
    ''' Loads both lookup tables, falling back to built-in ones, and leaves every result property at
    ''' 0 until SetBiomasseAlleKompartimente runs.
    ''' </summary>
    Public Sub New()

        'Table aus Stammdaten einlesen oder gerade erstellen
        Try
            ' The fallback runs only when loading throws. Each table is replaced only if it is
            ' still Nothing, so a species table loaded before the failure is kept and combined
            ' with the built-in coefficients.
            tblBA = clsDB.GetTableStammdaten("zDef_BioKompBA")
            tblCoef = clsDB.GetTableStammdaten("zDef_BioKompKoeff")
        Catch ex As Exception
            ' If the species table load threw, tblBA is still Nothing here and gets the built-in
            ' mapping. The coefficient table is checked on its own below, so either table can come
            ' from master data while the other is built in.
            If tblBA Is Nothing Then
                tblBA = CreateTableBaumartBmKomp()
            End If
            If tblCoef Is Nothing Then
                tblCoef = CreateTableCoef()
            End If
        End Try

        'variablen initialisieren
        sngBiomasseBaumGesamt = 0.0
        ' Single fields already start at 0. These assignments make the start state explicit and
        ' match the reset done before each full calculation.
        sngBiomasseDerbGesamt = 0.0
        sngBiomasseDerbGesamtMitRinde = 0.0
        sngBiomasseNadeln = 0.0
        sngBiomasseNichtDerbMitRinde = 0.0
        sngBiomasseRindeDerbGesamt = 0.0
        sngBiomasseStock = 0.0
        sngBiomasseStockMitRinde = 0.0
        sngBiomasseStockrinde = 0.0
    End Sub

    ''' <summary>
    ''' IDKompartiment follows KompartimentID. Parts 1, 2, 4, 5, 7 and 8 are looked up directly,
    ''' while 3, 6 and 9 are sums of them. Any other value, including a fractional one, matches no
    ''' case and returns 0. The stored properties are not changed here.
    ''' </summary>
    Public Function GetBiomasse_kg(ByVal IDBaumart As Short, ByVal IDKompartiment As Single, ByVal BHD_cm As Single, ByVal Hoehe_m As Single) As Single
        ' Stays 0 when no Case matches, and that 0 is what the caller gets back.
        Dim sngBiomasse As Single = 0
        Dim i(2) As Integer
        Dim sngBiomasse_1 As Single
        Dim sngBiomasse_2 As Single
        Dim sngBiomasse_4 As Single
        Dim sngBiomasse_5 As Single
        Dim sngBiomasse_7 As Single
        Dim sngBiomasse_8 As Single
        Dim sngStockhöhe As Single

        ' The stump height here is always 1 % of the tree height, e.g. 30 m gives 0.3 m. A
        ' measured stump height can only be passed through the four-argument
        ' SetBiomasseAlleKompartimente.
        sngStockhöhe = Hoehe_m * 0.01

        ' Select Case compares the Single numerically, so 4.0 selects Case 4. Compartments 1 to 3
        ' go to the stump formula with the stump height, and 4 to 8 go to the compartment formula
        ' with the full height.
        Select Case IDKompartiment
            Case 1
                ' IDKompartiment is 1 here, so passing it through is the same as the literal 1
                ' used in Case 3.
                sngBiomasse = GetBiomasseStock(IDBaumart, IDKompartiment, BHD_cm, sngStockhöhe)
            Case 2
                sngBiomasse_2 = GetBiomasseStock(IDBaumart, IDKompartiment, BHD_cm, sngStockhöhe)
                sngBiomasse = sngBiomasse_2
            ' Example Fichte at BHD 30 cm and 30 m: stump wood is about 14.4 kg, and stump bark is
            ' -0.0128 + 0.0067 * 30^1.7268 * 0.3^0.5947 ≈ 1.15 kg, so Case 3 returns about 15.6
            ' kg.
            Case 3
                ' Each part is looked up on its own. A part without a coefficient row adds 0
                ' instead of stopping the sum.
                sngBiomasse_1 = GetBiomasseStock(IDBaumart, 1, BHD_cm, sngStockhöhe)
                sngBiomasse_2 = GetBiomasseStock(IDBaumart, 2, BHD_cm, sngStockhöhe)
                sngBiomasse = sngBiomasse_1 + sngBiomasse_2
            Case 4
                ' Timber and the other non-stump compartments use the full tree height Hoehe_m,
                ' not the stump height.
                sngBiomasse_4 = GetBiomasseKompartiment(IDBaumart, IDKompartiment, BHD_cm, Hoehe_m)
                sngBiomasse = sngBiomasse_4
            Case 5
                sngBiomasse_5 = GetBiomasseKompartiment(IDBaumart, IDKompartiment, BHD_cm, Hoehe_m)
                sngBiomasse = sngBiomasse_5
            ' Example Fichte (species 1, model 1) at BHD 30 cm and 30 m: compartment 4 is 0.0142 *
            ' 30^1.7414 * 30^1.2401 ≈ 360.0 kg and compartment 5 is 0.0038 * 30^1.6076 * 30^1.0528
            ' ≈ 32.3 kg, so Case 6 returns about 392.3 kg.
            Case 6
                sngBiomasse_4 = GetBiomasseKompartiment(IDBaumart, 4, BHD_cm, Hoehe_m)
                sngBiomasse_5 = GetBiomasseKompartiment(IDBaumart, 5, BHD_cm, Hoehe_m)
                sngBiomasse = sngBiomasse_4 + sngBiomasse_5
            Case 7
                sngBiomasse_7 = GetBiomasseKompartiment(IDBaumart, IDKompartiment, BHD_cm, Hoehe_m)
                sngBiomasse = sngBiomasse_7
            Case 8
                sngBiomasse_8 = GetBiomasseKompartiment(IDBaumart, IDKompartiment, BHD_cm, Hoehe_m)
                sngBiomasse = sngBiomasse_8
            ' For Fichte at BHD 30 cm and 30 m the six parts are about 14.4, 1.15, 360.0, 32.3,
            ' 38.1 and 20.8 kg, so Case 9 returns about 467 kg.
            Case 9
                sngBiomasse_1 = GetBiomasseStock(IDBaumart, 1, BHD_cm, sngStockhöhe)
                sngBiomasse_2 = GetBiomasseStock(IDBaumart, 2, BHD_cm, sngStockhöhe)
                sngBiomasse_4 = GetBiomasseKompartiment(IDBaumart, 4, BHD_cm, Hoehe_m)
                sngBiomasse_5 = GetBiomasseKompartiment(IDBaumart, 5, BHD_cm, Hoehe_m)
                sngBiomasse_7 = GetBiomasseKompartiment(IDBaumart, 7, BHD_cm, Hoehe_m)
                sngBiomasse_8 = GetBiomasseKompartiment(IDBaumart, 8, BHD_cm, Hoehe_m)
                ' Only the six base parts are summed; adding 3 or 6 as well would count stump and
                ' timber twice.
                sngBiomasse = sngBiomasse_1 + sngBiomasse_2 + sngBiomasse_4 + sngBiomasse_5 + sngBiomasse_7 + sngBiomasse_8
        End Select

        ' The value is in kg and is not clamped. It can be negative where a shift is negative, or
        ' Infinity where a height of 0 meets a negative exponent.
        Return sngBiomasse

    End Function

    'berechnt die Biomasse aller Kompartimente und speichert sie in den entsprechenden Variablen
    Public Sub SetBiomasseAlleKompartimente(ByVal IDBaumart As Short, ByVal BHD_cm As Single, ByVal Hoehe_m As Single)

        Dim sngStockhoehe As Single

        ' Uses the same 1 % stump height rule as GetBiomasse_kg.
        sngStockhoehe = Hoehe_m * 0.01
        ' Delegates so both overloads share one calculation. With a tree height of 0 the stump
        ' height is 0, and the four-argument overload then recomputes it as 0 again.
        SetBiomasseAlleKompartimente(IDBaumart, BHD_cm, Hoehe_m, sngStockhoehe)
    End Sub

    ''' <summary>
    ''' Computes each base compartment once and stores it through the properties, so callers can
    ''' read all nine values without further lookups. Stockhoehe_m is used only for compartments 1
    ''' and 2.
    ''' </summary>
    Public Sub SetBiomasseAlleKompartimente(ByVal IDBaumart As Short, ByVal BHD_cm As Single, ByVal Hoehe_m As Single, ByVal Stockhoehe_m As Single)

        'variablen initialisieren
        If Stockhoehe_m = 0 Then
            Stockhoehe_m = Hoehe_m * 0.01
        End If
        ' Every field is cleared before the lookups. If a lookup throws partway, the fields not
        ' yet reached read 0 instead of the previous tree's values.
        sngBiomasseBaumGesamt = 0.0
        sngBiomasseDerbGesamt = 0.0
        sngBiomasseDerbGesamtMitRinde = 0.0
        sngBiomasseNadeln = 0.0
        sngBiomasseNichtDerbMitRinde = 0.0
        sngBiomasseRindeDerbGesamt = 0.0
        sngBiomasseStock = 0.0
        sngBiomasseStockMitRinde = 0.0
        sngBiomasseStockrinde = 0.0

        'bereche alle Kompartimente
        Me.BiomasseStock = GetBiomasseStock(IDBaumart, 1, BHD_cm, Stockhoehe_m)
        Me.BiomasseStockrinde = GetBiomasseStock(IDBaumart, 2, BHD_cm, Stockhoehe_m)
        ' Combined values are sums of parts computed just above, so each of these lines must stay
        ' after the parts it adds.
        Me.BiomasseStockMitRinde = Me.BiomasseStock + Me.BiomasseStockrinde
        ' Compartment 4 with the full height. Its row has a negative shift for models 11 and 12,
        ' so small trees can store a value below 0 here.
        Me.BiomasseDerbGesamt = GetBiomasseKompartiment(IDBaumart, 4, BHD_cm, Hoehe_m)
        Me.BiomasseRindeDerbGesamt = GetBiomasseKompartiment(IDBaumart, 5, BHD_cm, Hoehe_m)
        Me.BiomasseDerbGesamtMitRinde = Me.BiomasseDerbGesamt + Me.BiomasseRindeDerbGesamt
        ' For Fichte at BHD 30 cm and 30 m, compartment 7 is 1.8472 + 0.0243 * 30^2.9671 *
        ' 30^-0.8183 ≈ 38.1 kg, and compartment 8 is -1.6847 + 0.285 * 30^2.1173 * 30^-0.8334 ≈
        ' 20.8 kg.
        Me.BiomasseNichtDerbMitRinde = GetBiomasseKompartiment(IDBaumart, 7, BHD_cm, Hoehe_m)
        Me.BiomasseNadeln = GetBiomasseKompartiment(IDBaumart, 8, BHD_cm, Hoehe_m)

        ' Sums the six base parts only, because StockMitRinde and DerbGesamtMitRinde are already
        ' made of them.
        Me.BiomasseBaumGesamt = Me.BiomasseStock + Me.BiomasseStockrinde + Me.BiomasseDerbGesamt + Me.BiomasseRindeDerbGesamt + Me.BiomasseNichtDerbMitRinde + Me.BiomasseNadeln
    End Sub

    ''' <summary>
    ''' Shares its lookup steps with GetBiomasseKompartiment and differs only in putting the stump
    ''' height into the height term. Callers pass compartment 1 or 2.
    ''' </summary>
    Private Function GetBiomasseStock(ByVal IDBaumart As Short, ByVal IDKompartiment As Single, ByVal BHD_cm As Single, ByVal Stockhoehe_m As Single) As Single

        Dim rowBaumart As DataRow
        Dim rowCoef As DataRow
        Dim IDBioKomp As Short
        Dim sngBiomasse As Single
        ' Starts at 1, so a species missing from tblBA leaves the result undivided.
        Dim sngBmKorrFkt As Single = 1

        'aus BaumartenTable Baumartabhängige Daten holen
        rowBaumart = Me.tblBA.Rows.Find(IDBaumart)
        ' For a species not in tblBA, IDBioKomp stays 0. The built-in coefficients have no model
        ' 0, so the result is then 0 rather than an error.
        If Not IsNothing(rowBaumart) Then
            ' Item returns Object, which is converted to Short and Single on assignment, so these
            ' columns must hold numbers. A DBNull value cannot be converted and throws.
            IDBioKomp = rowBaumart.Item("IDBABiomasseKompartiment")
            sngBmKorrFkt = rowBaumart.Item("BiomasseKorrFaktor")
        End If

        'aus CoefTable die Daten holen und Biomasse berechnen
        rowCoef = Me.tblCoef.Rows.Find(New Object() {IDBioKomp, IDKompartiment})
        ' A missing (model, compartment) row leaves sngBiomasse at 0. This is how compartments
        ' without a formula, such as the needles of model 11, come out as 0.
        If Not IsNothing(rowCoef) Then
            ' Formula is shift + koeff_bhd * BHD^exp_bhd * Stockhoehe^exp_hoe, using the stump
            ' height in place of the tree height. Example Fichte stump (model 1, compartment 1) at
            ' BHD 30 cm and height 30 m: the stump height is 0.3 m, so 0.022 * 30^2.1212 *
            ' 0.3^0.6056 ≈ 0.022 * 1359 * 0.482 ≈ 14.4 kg.
            sngBiomasse = rowCoef.Item("shift") + (rowCoef.Item("koeff_bhd") * BHD_cm ^ rowCoef.Item("exp_bhd") * Stockhoehe_m ^ rowCoef.Item("exp_hoe"))
            'wenn der Baum als Umkehrfaktor angegeben a so ist, dass Biomasse als Teiler gerechnet wird (z.B: V Buche)
            If sngBmKorrFkt <> 1 Then
                ' The factor divides, it does not multiply. Species 18 uses model 11, where
                ' compartment 5 at BHD 30 cm and 30 m is 0.0013 * 30^1.9596 * 30^1.099 ≈ 42.8 kg,
                ' so it gets about 42.8 / 1.84474319 ≈ 23.2 kg. A factor of 0 gives Infinity, or
                ' NaN when the formula is also 0.
                sngBiomasse = sngBiomasse / sngBmKorrFkt
            End If
        End If

        Return sngBiomasse

    End Function

    ''' <summary>
    ''' Handles compartments 4, 5, 7 and 8, whose formulas use the whole tree height. The species
    ''' lookup and the divisor work as in GetBiomasseStock.
    ''' </summary>
    Private Function GetBiomasseKompartiment(ByVal IDBaumart As Short, ByVal IDKompartiment As Single, ByVal BHD_cm As Single, ByVal Hoehe_m As Single) As Single

        Dim rowBaumart As DataRow
        Dim rowCoef As DataRow
        Dim IDBioKomp As Short
        ' The ^ operator yields Double, so the formula is evaluated in Double and narrowed to
        ' Single when stored here.
        Dim sngBiomasse As Single
        Dim sngBmKorrFkt As Single = 1


        'aus BaumartenTable Baumartabhängige Daten holen
        rowBaumart = Me.tblBA.Rows.Find(IDBaumart)
        ' Same fallback as in the stump lookup: an unknown species keeps model 0 and divisor 1.
        If Not IsNothing(rowBaumart) Then
            IDBioKomp = rowBaumart.Item("IDBABiomasseKompartiment")
            sngBmKorrFkt = rowBaumart.Item("BiomasseKorrFaktor")
        End If

        'aus CoefTable die Daten holen und Biomasse berechnen
        rowCoef = Me.tblCoef.Rows.Find(New Object() {IDBioKomp, IDKompartiment})
        If Not IsNothing(rowCoef) Then
            ' Same form as the stump formula, but with the full tree height. An exp_hoe of 0 makes
            ' the height term 1, so the result depends on BHD only. Example Tanne needles (model
            ' 2, compartment 8) at BHD 30 cm: 0.1071 * 30^1.6952 ≈ 0.1071 * 319 ≈ 34.2 kg. A
            ' negative shift can give a result below zero for small BHD and height, e.g. Buche
            ' timber at BHD 3 cm and 4 m gives about -3.9 kg. A height of 0 with a negative
            ' exp_hoe gives Infinity.
            sngBiomasse = rowCoef.Item("shift") + (rowCoef.Item("koeff_bhd") * BHD_cm ^ rowCoef.Item("exp_bhd") * Hoehe_m ^ rowCoef.Item("exp_hoe"))
            'wenn der Baum als Umkehrfaktor angegeben a so ist, dass Biomasse als Teiler gerechnet wird (z.B: V Buche)
            If sngBmKorrFkt <> 1 Then
                ' The divisor is also applied to negative results from a negative shift, which
                ' keep their sign.
                sngBiomasse = sngBiomasse / sngBmKorrFkt
            End If
        End If

        Return sngBiomasse

    End Function


    ''' <summary>
    ''' Built-in coefficients, used when the master data cannot be loaded. Only koeff_bhd, exp_bhd,
    ''' exp_hoe and shift feed the calculation. Function, Model, Baumart and KompartimentName are
    ''' text only and must be kept in step with the numbers by hand.
    ''' </summary>
    Private Function CreateTableCoef() As DataTable

        ' Builds a new table on every call; nothing in it is shared with a loaded master-data
        ' table.
        Dim tbl As New DataTable("Coef")
        Dim col As DataColumn
        Dim rw As DataRow
        Dim PK(1) As DataColumn

        'Table Coef erstellen
        col = New DataColumn
        ' This column holds the model species id, which is matched against
        ' IDBABiomasseKompartiment from the species table, not the harvest species id.
        col.ColumnName = "IDBaumart"
        ' Short, matching the Short IDBioKomp that the lookups pass as the first key value.
        col.DataType = GetType(Short)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "IDKompartiment"
        ' Compartment numbers follow KompartimentID. Only 1, 2, 4, 5, 7 and 8 appear in the rows
        ' below, because 3, 6 and 9 are computed as sums.
        col.DataType = GetType(Integer)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "koeff_bhd"
        ' The four formula columns are Single, so each coefficient is kept only to Single
        ' precision.
        col.DataType = GetType(Single)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "exp_bhd"
        col.DataType = GetType(Single)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "exp_hoe"
        col.DataType = GetType(Single)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "shift"
        col.DataType = GetType(Single)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "Function"
        col.DataType = GetType(String)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "Model"
        col.DataType = GetType(String)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "Baumart"
        col.DataType = GetType(String)
        tbl.Columns.Add(col)

        col = New DataColumn
        col.ColumnName = "KompartimentName"
        col.DataType = GetType(String)
        tbl.Columns.Add(col)

        ' Rows.Find in the lookup functions searches this key with values in this order. Adding a
        ' second row for the same pair makes Rows.Add throw.
        PK(0) = tbl.Columns("IDBaumart")
        PK(1) = tbl.Columns("IDKompartiment")
        tbl.PrimaryKey = PK

        'test-Daten einsetzen
        '    'Tanne
        rw = tbl.NewRow : rw.Item("IDBaumart") = 2 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.0121 : rw.Item("exp_bhd") = 2.2645 : rw.Item("exp_hoe") = 0.7596 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0121 * BHD^2.2645 * Stockhoehe^0.7596" : rw.Item("Model") = "NSUR" : rw.Item("Baumart") = "Tanne" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 2 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.0036 : rw.Item("exp_bhd") = 2.1225 : rw.Item("exp_hoe") = 0.7856 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0036 * BHD^2.1225 * Stockhoehe^0.7856" : rw.Item("Model") = "NSUR" : rw.Item("Baumart") = "Tanne" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 2 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.0046 : rw.Item("exp_bhd") = 1.1917 : rw.Item("exp_hoe") = 2.2103 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0046 * BHD^1.1917 * Hoehe^2.2103" : rw.Item("Model") = "NSUR" : rw.Item("Baumart") = "Tanne" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 2 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.0019 : rw.Item("exp_bhd") = 1.4458 : rw.Item("exp_hoe") = 1.678 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0019 * BHD^1.4458 * Hoehe^1.678" : rw.Item("Model") = "NSUR" : rw.Item("Baumart") = "Tanne" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 2 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.0273 : rw.Item("exp_bhd") = 2.2573 : rw.Item("exp_hoe") = 0 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0273 * BHD^2.2573" : rw.Item("Model") = "NSUR" : rw.Item("Baumart") = "Tanne" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 2 : rw.Item("IDKompartiment") = 8 : rw.Item("koeff_bhd") = 0.1071 : rw.Item("exp_bhd") = 1.6952 : rw.Item("exp_hoe") = 0 : rw.Item("shift") = 0 : rw.Item("Function") = "0.1071 * BHD^1.6952" : rw.Item("Model") = "NSUR" : rw.Item("Baumart") = "Tanne" : rw.Item("KompartimentName") = "Nadeln" : tbl.Rows.Add(rw)
        '    'Buche
        rw = tbl.NewRow : rw.Item("IDBaumart") = 11 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.0315 : rw.Item("exp_bhd") = 2.1447 : rw.Item("exp_hoe") = 0.798 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0315 * BHD^2.1447 * Stockhoehe^0.798" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Buche" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 11 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.004 : rw.Item("exp_bhd") = 1.9184 : rw.Item("exp_hoe") = 0.8076 : rw.Item("shift") = 0 : rw.Item("Function") = "0.004 * BHD^1.9184 * Stockhoehe^0.8076" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Buche" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 11 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.019 : rw.Item("exp_bhd") = 2.0861 : rw.Item("exp_hoe") = 0.9502 : rw.Item("shift") = -4.6332 : rw.Item("Function") = "-4.6332 + 0.019 * BHD^2.0861 * Hoehe^0.9502" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Buche" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 11 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.0013 : rw.Item("exp_bhd") = 1.9596 : rw.Item("exp_hoe") = 1.099 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0013 * BHD^1.9596 * Hoehe^1.099" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Buche" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        ' exp_hoe is negative here, so at a fixed BHD a taller tree gets less non-timber biomass.
        ' Doubling the height multiplies the result by 2^-0.7636 ≈ 0.59.
        rw = tbl.NewRow : rw.Item("IDBaumart") = 11 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.4006 : rw.Item("exp_bhd") = 2.3211 : rw.Item("exp_hoe") = -0.7636 : rw.Item("shift") = 0 : rw.Item("Function") = "0.4006 * BHD^2.3211 * Hoehe^-0.7636" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Buche" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)
        '    'Douglasie
        rw = tbl.NewRow : rw.Item("IDBaumart") = 3 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.0186 : rw.Item("exp_bhd") = 2.185 : rw.Item("exp_hoe") = 0.7723 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0186 * BHD^2.185 * Stockhoehe^0.7723" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Douglasie" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 3 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.0032 : rw.Item("exp_bhd") = 2.0357 : rw.Item("exp_hoe") = 0.7621 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0032 * BHD^2.0357 * Stockhoehe^0.7621" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Douglasie" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 3 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.0131 : rw.Item("exp_bhd") = 1.9299 : rw.Item("exp_hoe") = 1.0715 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0131 * BHD^1.9299 * Hoehe^1.0715" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Douglasie" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 3 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.0018 : rw.Item("exp_bhd") = 1.9099 : rw.Item("exp_hoe") = 1.0306 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0018 * BHD^1.9099 * Hoehe^1.0306" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Douglasie" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 3 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.2784 : rw.Item("exp_bhd") = 3.1276 : rw.Item("exp_hoe") = -1.7984 : rw.Item("shift") = 0 : rw.Item("Function") = "0.2784 * BHD^3.1276 * Hoehe^-1.7984" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Douglasie" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)
        ' Needles with a negative shift. At BHD 5 cm and 10 m the power term is 0.2749 * 5^2.4833
        ' * 10^-1.3051 ≈ 0.74, so the result is about -1.14 kg.
        rw = tbl.NewRow : rw.Item("IDBaumart") = 3 : rw.Item("IDKompartiment") = 8 : rw.Item("koeff_bhd") = 0.2749 : rw.Item("exp_bhd") = 2.4833 : rw.Item("exp_hoe") = -1.3051 : rw.Item("shift") = -1.8821 : rw.Item("Function") = "-1.8821 + 0.2749 * BHD^2.4833 * Hoehe^-1.3051" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Douglasie" : rw.Item("KompartimentName") = "Nadeln" : tbl.Rows.Add(rw)
        '    'Eiche
        rw = tbl.NewRow : rw.Item("IDBaumart") = 12 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.0363 : rw.Item("exp_bhd") = 2.0657 : rw.Item("exp_hoe") = 0.7721 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0363 * BHD^2.0657 * Stockhoehe^0.7721" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Eiche" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 12 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.0158 : rw.Item("exp_bhd") = 1.791 : rw.Item("exp_hoe") = 0.9032 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0158 * BHD^1.791 * Stockhoehe^0.9032" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Eiche" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        ' The timber shift of -3.9731 makes small trees come out below 0, as with the model 11
        ' timber row.
        rw = tbl.NewRow : rw.Item("IDBaumart") = 12 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.0223 : rw.Item("exp_bhd") = 2.1012 : rw.Item("exp_hoe") = 0.8647 : rw.Item("shift") = -3.9731 : rw.Item("Function") = "-3.9731 + 0.0223 * BHD^2.1012 * Hoehe^0.8647" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Eiche" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 12 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.0043 : rw.Item("exp_bhd") = 1.9437 : rw.Item("exp_hoe") = 0.9576 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0043 * BHD^1.9437 * Hoehe^0.9576" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Eiche" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 12 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.3028 : rw.Item("exp_bhd") = 2.1945 : rw.Item("exp_hoe") = -0.6882 : rw.Item("shift") = 0 : rw.Item("Function") = "0.3028 * BHD^2.1945 * Hoehe^-0.6882" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Eiche" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)
        '      'Fichte
        rw = tbl.NewRow : rw.Item("IDBaumart") = 1 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.022 : rw.Item("exp_bhd") = 2.1212 : rw.Item("exp_hoe") = 0.6056 : rw.Item("shift") = 0 : rw.Item("Function") = "0.022 * BHD^2.1212 * Stockhoehe^0.6056" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Fichte" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        ' Because of the shift of -0.0128, very thin stumps come out slightly below 0.
        rw = tbl.NewRow : rw.Item("IDBaumart") = 1 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.0067 : rw.Item("exp_bhd") = 1.7268 : rw.Item("exp_hoe") = 0.5947 : rw.Item("shift") = -0.0128 : rw.Item("Function") = "-0.0128 + 0.0067 * BHD^1.7268 * Stockhoehe^0.5947" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Fichte" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 1 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.0142 : rw.Item("exp_bhd") = 1.7414 : rw.Item("exp_hoe") = 1.2401 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0142 * BHD^1.7414 * Hoehe^1.2401" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Fichte" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 1 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.0038 : rw.Item("exp_bhd") = 1.6076 : rw.Item("exp_hoe") = 1.0528 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0038 * BHD^1.6076 * Hoehe^1.0528" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Fichte" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        ' Positive shift: a BHD of 0 makes the power term 0, so for any positive height the result
        ' is 1.8472 kg instead of 0.
        rw = tbl.NewRow : rw.Item("IDBaumart") = 1 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.0243 : rw.Item("exp_bhd") = 2.9671 : rw.Item("exp_hoe") = -0.8183 : rw.Item("shift") = 1.8472 : rw.Item("Function") = "1.8472 + 0.0243 * BHD^2.9671 * Hoehe^-0.8183" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Fichte" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 1 : rw.Item("IDKompartiment") = 8 : rw.Item("koeff_bhd") = 0.285 : rw.Item("exp_bhd") = 2.1173 : rw.Item("exp_hoe") = -0.8334 : rw.Item("shift") = -1.6847 : rw.Item("Function") = "-1.6847 + 0.285 * BHD^2.1173 * Hoehe^-0.8334" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Fichte" : rw.Item("KompartimentName") = "Nadeln" : tbl.Rows.Add(rw)
        '      'Kiefer
        rw = tbl.NewRow : rw.Item("IDBaumart") = 6 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.0624 : rw.Item("exp_bhd") = 1.9322 : rw.Item("exp_hoe") = 1.0414 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0624 * BHD^1.9322 * Stockhoehe^1.0414" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Kiefer" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 6 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.0077 : rw.Item("exp_bhd") = 1.8127 : rw.Item("exp_hoe") = 0.8732 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0077 * BHD^1.8127 * Stockhoehe^0.8732" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Kiefer" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 6 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.0173 : rw.Item("exp_bhd") = 2.0072 : rw.Item("exp_hoe") = 0.914 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0173 * BHD^2.0072 * Hoehe^0.914" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Kiefer" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 6 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.0055 : rw.Item("exp_bhd") = 2.0108 : rw.Item("exp_hoe") = 0.5374 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0055 * BHD^2.0108 * Hoehe^0.5374" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Kiefer" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 6 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.1316 : rw.Item("exp_bhd") = 2.444 : rw.Item("exp_hoe") = -0.949 : rw.Item("shift") = 0 : rw.Item("Function") = "0.1316 * BHD^2.444 * Hoehe^-0.949" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Kiefer" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 6 : rw.Item("IDKompartiment") = 8 : rw.Item("koeff_bhd") = 0.1484 : rw.Item("exp_bhd") = 2.332 : rw.Item("exp_hoe") = -1.2026 : rw.Item("shift") = 0 : rw.Item("Function") = "0.1484 * BHD^2.332 * Hoehe^-1.2026" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Kiefer" : rw.Item("KompartimentName") = "Nadeln" : tbl.Rows.Add(rw)
        '      'Bergahorn
        rw = tbl.NewRow : rw.Item("IDBaumart") = 16 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.0596 : rw.Item("exp_bhd") = 1.9934 : rw.Item("exp_hoe") = 0.8314 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0596 * BHD^1.9934 * Stockhoehe^0.8314" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Bergahorn" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 16 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.0121 : rw.Item("exp_bhd") = 1.8062 : rw.Item("exp_hoe") = 0.8178 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0121 * BHD^1.8062 * Stockhoehe^0.8178" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Bergahorn" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 16 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.017 : rw.Item("exp_bhd") = 2.071 : rw.Item("exp_hoe") = 0.9317 : rw.Item("shift") = 0 : rw.Item("Function") = "0.017 * BHD^2.071 * Hoehe^0.9317" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Bergahorn" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 16 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.004 : rw.Item("exp_bhd") = 2.0287 : rw.Item("exp_hoe") = 0.7446 : rw.Item("shift") = 0 : rw.Item("Function") = "0.004 * BHD^2.0287 * Hoehe^0.7446" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Bergahorn" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 16 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.0426 : rw.Item("exp_bhd") = 2.1166 : rw.Item("exp_hoe") = 0 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0426 * BHD^2.1166" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Bergahorn" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)
        '      'Esche
        rw = tbl.NewRow : rw.Item("IDBaumart") = 15 : rw.Item("IDKompartiment") = 1 : rw.Item("koeff_bhd") = 0.0111 : rw.Item("exp_bhd") = 2.4593 : rw.Item("exp_hoe") = 0.7579 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0111 * BHD^2.4593 * Stockhoehe^0.7579" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Esche" : rw.Item("KompartimentName") = "Stock" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 15 : rw.Item("IDKompartiment") = 2 : rw.Item("koeff_bhd") = 0.0367 : rw.Item("exp_bhd") = 1.4515 : rw.Item("exp_hoe") = 0.7298 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0367 * BHD^1.4515 * Stockhoehe^0.7298" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Esche" : rw.Item("KompartimentName") = "Stockrinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 15 : rw.Item("IDKompartiment") = 4 : rw.Item("koeff_bhd") = 0.022 : rw.Item("exp_bhd") = 2.0683 : rw.Item("exp_hoe") = 0.905 : rw.Item("shift") = 0 : rw.Item("Function") = "0.022 * BHD^2.0683 * Hoehe^0.905" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Esche" : rw.Item("KompartimentName") = "DerbGesamt" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 15 : rw.Item("IDKompartiment") = 5 : rw.Item("koeff_bhd") = 0.0006 : rw.Item("exp_bhd") = 1.7301 : rw.Item("exp_hoe") = 0 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0006 * BHD^1.7301" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Esche" : rw.Item("KompartimentName") = "DerbGesamtRinde" : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBaumart") = 15 : rw.Item("IDKompartiment") = 7 : rw.Item("koeff_bhd") = 0.0966 : rw.Item("exp_bhd") = 1.9989 : rw.Item("exp_hoe") = 0 : rw.Item("shift") = 0 : rw.Item("Function") = "0.0966 * BHD^1.9989" : rw.Item("Model") = "mNSUR" : rw.Item("Baumart") = "Esche" : rw.Item("KompartimentName") = "NichtDerbmitRinde" : tbl.Rows.Add(rw)

        ' 44 rows for eight models, each pair of model and compartment unique under the primary
        ' key.
        Return tbl

    End Function

    ''' <summary>
    ''' Maps each harvest species id to the model species whose coefficients it uses, plus a
    ''' divisor. Several species share one model: e.g. 4, 5 and 10 use model 1, 8 and 9 use model 6,
    ''' and 13, 18, 19 and 20 use model 11.
    ''' </summary>
    Private Function CreateTableBaumartBmKomp() As DataTable

        ' Built anew on each call. Its only tie to the coefficient table is that each
        ' IDBABiomasseKompartiment value must be a model id present there.
        Dim tbl As New DataTable("BaumartBiomasseKompartiment")
        Dim col As New DataColumn
        Dim rw As DataRow
        Dim PK(1) As DataColumn

        'Table CreateTableBaumartBmKomp erstellen
        col = New DataColumn
        ' Key column; the lookups match the caller's IDBaumart against it.
        col.ColumnName = "IDBAHolzernte"
        col.DataType = GetType(Short)
        tbl.Columns.Add(col)

        col = New DataColumn
        ' Model species used as the first key into the coefficient table. The values below are all
        ' in 1, 2, 3, 6, 11, 12, 15 and 16, and each of these has coefficient rows.
        col.ColumnName = "IDBABiomasseKompartiment"
        col.DataType = GetType(Short)
        tbl.Columns.Add(col)

        col = New DataColumn
        ' Divisor applied to every compartment of the species; 1 leaves the formula result
        ' unchanged.
        col.ColumnName = "BiomasseKorrFaktor"
        col.DataType = GetType(Single)
        tbl.Columns.Add(col)

        PK(0) = tbl.Columns("IDBAHolzernte")
        tbl.PrimaryKey = PK

        'test-Daten einsetzen
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 1 : rw.Item("IDBABiomasseKompartiment") = 1 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 2 : rw.Item("IDBABiomasseKompartiment") = 2 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 3 : rw.Item("IDBABiomasseKompartiment") = 3 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 4 : rw.Item("IDBABiomasseKompartiment") = 1 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 5 : rw.Item("IDBABiomasseKompartiment") = 1 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 6 : rw.Item("IDBABiomasseKompartiment") = 6 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        ' Species 7 shares model 3 with species 3.
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 7 : rw.Item("IDBABiomasseKompartiment") = 3 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 8 : rw.Item("IDBABiomasseKompartiment") = 6 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 9 : rw.Item("IDBABiomasseKompartiment") = 6 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 10 : rw.Item("IDBABiomasseKompartiment") = 1 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 11 : rw.Item("IDBABiomasseKompartiment") = 11 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 12 : rw.Item("IDBABiomasseKompartiment") = 12 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 13 : rw.Item("IDBABiomasseKompartiment") = 11 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        ' Species 14 and 17 share model 12 with species 12.
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 14 : rw.Item("IDBABiomasseKompartiment") = 12 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 15 : rw.Item("IDBABiomasseKompartiment") = 15 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 16 : rw.Item("IDBABiomasseKompartiment") = 16 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 17 : rw.Item("IDBABiomasseKompartiment") = 12 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        ' The only factor other than 1 in the defaults; model 11 results are divided by it for
        ' this species.
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 18 : rw.Item("IDBABiomasseKompartiment") = 11 : rw.Item("BiomasseKorrFaktor") = 1.84474319 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 19 : rw.Item("IDBABiomasseKompartiment") = 11 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)
        rw = tbl.NewRow : rw.Item("IDBAHolzernte") = 20 : rw.Item("IDBABiomasseKompartiment") = 11 : rw.Item("BiomasseKorrFaktor") = 1 : tbl.Rows.Add(rw)

        ' 20 rows, one per species id from 1 to 20.
        Return tbl

    End Function

    ''' <summary>
    ''' Filled by SetBiomasseAlleKompartimente and kept until its next call; GetBiomasse_kg does not
    ''' update them. They are 0 after construction. Setting a part does not recompute the sums that
    ''' contain it.
    ''' </summary>
    Public Property BiomasseStock() As Single
        Get
            Return sngBiomasseStock
        End Get
        Set(ByVal value As Single)
            sngBiomasseStock = value
        End Set
    End Property

    ''' <summary>
    ''' Compartment 2, stump bark, computed with the stump height.
    ''' </summary>
    Public Property BiomasseStockrinde() As Single
        Get
            Return sngBiomasseStockrinde
        End Get
        Set(ByVal value As Single)
            sngBiomasseStockrinde = value
        End Set
    End Property

    ''' <summary>
    ''' For the same inputs this equals compartment 3 from GetBiomasse_kg whenever the stump height
    ''' was 1 % of the tree height.
    ''' </summary>
    Public Property BiomasseStockMitRinde() As Single
        Get
            Return sngBiomasseStockMitRinde
        End Get
        Set(ByVal value As Single)
            sngBiomasseStockMitRinde = value
        End Set
    End Property

    ''' <summary>
    ''' Compartment 4, timber without bark, computed with the full height.
    ''' </summary>
    Public Property BiomasseDerbGesamt() As Single
        Get
            Return sngBiomasseDerbGesamt
        End Get
        Set(ByVal value As Single)
            sngBiomasseDerbGesamt = value
        End Set
    End Property

    ''' <summary>
    ''' Compartment 5, timber bark only.
    ''' </summary>
    Public Property BiomasseRindeDerbGesamt() As Single
        Get
            Return sngBiomasseRindeDerbGesamt
        End Get
        Set(ByVal value As Single)
            sngBiomasseRindeDerbGesamt = value
        End Set
    End Property

    ''' <summary>
    ''' Equals GetBiomasse_kg compartment 6 for the same species, BHD and height, because both use
    ''' the full height.
    ''' </summary>
    Public Property BiomasseDerbGesamtMitRinde() As Single
        Get
            Return sngBiomasseDerbGesamtMitRinde
        End Get
        Set(ByVal value As Single)
            sngBiomasseDerbGesamtMitRinde = value
        End Set
    End Property

    ''' <summary>
    ''' Compartment 7, non-timber wood with bark.
    ''' </summary>
    Public Property BiomasseNichtDerbMitRinde() As Single
        Get
            Return sngBiomasseNichtDerbMitRinde
        End Get
        Set(ByVal value As Single)
            sngBiomasseNichtDerbMitRinde = value
        End Set
    End Property

    ''' <summary>
    ''' Compartment 8; 0 for models without a needle row, such as 11, 12, 15 and 16 in the built-in
    ''' coefficients.
    ''' </summary>
    Public Property BiomasseNadeln() As Single
        Get
            Return sngBiomasseNadeln
        End Get
        Set(ByVal value As Single)
            sngBiomasseNadeln = value
        End Set
    End Property

    ''' <summary>
    ''' Equals GetBiomasse_kg compartment 9 only when the stump height used was 1 % of the tree
    ''' height.
    ''' </summary>
    Public Property BiomasseBaumGesamt() As Single
        Get
            Return sngBiomasseBaumGesamt
        End Get
        Set(ByVal value As Single)
            sngBiomasseBaumGesamt = value
        End Set
    End Property

End Class
