''' <summary>
''' Computes single-tree biomass in kg. The species code selects a coefficient row, then one of four
''' formulas is chosen by height and d1.3. Both lookup tables are built once in the constructor and
''' only read afterwards.
''' </summary>
Public Class clsBiomasse

    ''' <summary>
    ''' Maps a BWI species code ("ba") to the coefficient row ("index"). Keyed on "ba", so Rows.Find
    ''' needs the exact Integer code.
    ''' </summary>
    Private rd_ba_ztab As DataTable
    ''' <summary>
    ''' One row of regression coefficients per species group, keyed on BA_Index from 1 to 18.
    ''' </summary>
    Private coef_tab As DataTable
    'Dimension Verlängerung
    Const d13_us As Integer = 10
    'Konstruktor
    '-----------
    Public Sub New()
        'Tabelle mit Interpolationskoeffizienten erzeugen 
        coef_tab = CreateTableCoef()
        'Tabelle zur Rückrechnung der Baumart auf die Baumartengruppe erzeugen
        rd_ba_ztab = CreateTableRDbaumart()
    End Sub

    'Anwendung der Regressionsfunktion zur Ermittlung der Biomasse
    'Funktion zur Ermittlung der Biomasse nach Importspalten (kg)
    Public Function GetBiomasse_kg(ByVal baBWI As Integer, ByVal d13 As Single, _
                               ByVal d03 As Single, ByVal h As Single) As Single
        ' The same variable first holds the mapping row and then the coefficient row.
        Dim zeile As DataRow
        Dim b As Single
        Dim bagr_index As Integer

        'oib-Koeffizienten, Importspalte, oib-Koeffizienten bereitstellen
        'nach BWI-Baumart
        zeile = rd_ba_ztab.Rows.Find(baBWI)
        'Puffer-Zeile für Baumart
        If Not zeile Is Nothing Then
            'Baumartengruppe bereitstellen
            bagr_index = zeile.Item("index")
            'Zeile zur Bagr bereitstellen
            zeile = coef_tab.Rows.Find(bagr_index)
            'oib-Funktion anwenden
            If h < 1.3 Then 'Baumhöhe < 1.3m
                ' Trees below 1.3 m never reach the diameter formulas, because this test comes
                ' first. For h = 1.3 the result equals Bo of the same row: for FI, 0.2306 *
                ' 1.3^2.201 = 0.4108. That makes it meet oib_poly3 at d13 = 0. A negative h with
                ' this non-integer exponent gives NaN.
                b = Math.Round(CSng(zeile.Item("b0_h")) * (h ^ CSng(zeile.Item("b1_h"))), 3)
            ElseIf d13 < d13_us Then  'Unterer Dimensionsbereich
                ' Reached for h >= 1.3 and d13 below 10 cm, including 0. In this branch d03 plays
                ' no part.
                b = Math.Round(oib_poly3(zeile.Item("Bo"), zeile.Item("B_us"), _
                                         zeile.Item("b3_poly"), d13), 3)
            ElseIf d13 < CSng(zeile.Item("d13_os")) Then  'Mittlerer Dimensionsbereich
                ' Applies from 10 cm up to, but not including, the group's d13_os. This result is
                ' rounded to 2 decimals, the small-tree results to 3.
                b = Math.Round(oib_mark_m1a(zeile.Item("b0"), zeile.Item("b1"),
                                            zeile.Item("b2"), zeile.Item("b3"),
                                            zeile.Item("k1"), zeile.Item("k2"),
                                            d13, d03, h), 2)
            Else
                ' From d13_os upward the biomass is extrapolated and rounded to whole kg.
                ' Math.Round rounds a midpoint to the even neighbour, so 372.5 gives 372.
                b = Math.Round(oib_xtrpl(zeile, d13, d03, h), 0)
            End If
        Else
            ' When the code is not in the mapping table, no formula runs and b keeps its initial
            ' 0.
            Dim testausg As String
            testausg = "BWI-Baumart =" & baBWI & " nicht vorhanden !"
        End If
        ' A return of 0 can mean an unknown species code as well as h = 0. Callers cannot tell
        ' these apart from the value alone.
        Return b
    End Function 'Berechnung der Baumbiomasse nach oib-Verfahren

    'Funktion zur oib-spezifischen Höhenregression
    Public Function hoehen_tarif(ByVal a As Single, ByVal b As Single, _
                                 ByVal d13 As Single) As Single
        ' Height tariff in m for a given d1.3. For FI (a = 0.2741, b = 2.2203) and d13 = 30:
        ' 0.2741 + 0.0740 = 0.3481, cubed 0.0422, inverted 23.7, so h is about 25.0 m. When d13 =
        ' 0, b / d13 is infinite in Single arithmetic and the result is 1.3. As d13 grows, the
        ' result approaches 1.3 + 1 / a^3.
        Return 1.3 + 1 / ((a + b / d13) ^ 3)
    End Function

    'Funktion zur oib-spezifischen D03 Regression
    Public Function d03_tarif(ByVal c0 As Single, ByVal c1 As Single, _
                              ByVal d13 As Single) As Single
        ' Tariff for d03 from d1.3 as a power curve. For FI (c0 = 1.0784, c1 = 0.9120) and d13 =
        ' 30: 30^0.912 = 22.24, times 1.0784 gives about 24.0. When d13 = 0 the result is 0 for a
        ' positive c1.
        Return c0 * (d13 ^ c1)
    End Function

    'Biomasse-Modell oib-Mark-M1a generell
    '-------------------------------------
    Private Function oib_mark_m1a(ByVal b0 As Single, ByVal b1 As Single, _
                                  ByVal b2 As Single, ByVal b3 As Single, _
                                  ByVal k1 As Single, ByVal k2 As Single, _
                                  ByVal d13 As Single, ByVal d03 As Single, _
                                  ByVal h As Single) As Single

        ' For FI with d13 = 30, d03 = 24 and h = 25: 0.7528 * e^(2.850*30/72) * e^(6.030*24/48) *
        ' 25^0.6219. That is 0.7528 * 3.279 * 20.39 * 7.40, about 373 kg. The two diameter factors
        ' level off towards e^b1 and e^b2 as the diameters grow, so only the height factor keeps
        ' rising without bound.
        Return b0 * Math.Exp(b1 * d13 / (d13 + k1)) * _
               Math.Exp(b2 * d03 / (d03 + k2)) * _
               (h ^ b3)

    End Function

    'Biomasse-Modell oib-Poly3 - unteres Verfahren
    'in Regressionsform mit Referenzradius d1.3 = 10cm
    'Durchmesser auf Brusthöhe (in cm)
    '---------------------------------------------------------
    Private Function oib_poly3(ByVal Bo As Single, ByVal B_us As Single, _
                              ByVal b3 As Single, ByVal d13 As Single) As Single

        ' At d13 = 10 the bracket reduces to (B_us - Bo) / 100 and the result is exactly B_us, so
        ' B_us is the biomass at 10 cm. At d13 = 0 the result is Bo. For FI at d13 = 5: 0.4108 +
        ' (0.2622 - 0.0685) * 25 = about 5.25 kg.
        Return Bo + ((B_us - Bo) / 100 + b3 * (d13 - 10)) * (d13 ^ 2)

    End Function

    'oib-Interpolation im oberen Dimensionsbereich 
    '--------------------------------------------
    Private Function oib_xtrpl(ByVal coef_row As DataRow, ByVal d13 As Single, _
                               ByVal d03 As Single, ByVal h As Single) As Single
        Dim d13_os As Single
        Dim c0 As Single
        Dim c1 As Single
        Dim a As Single
        Dim b As Single
        ' The observed d03 is shifted by the tariff difference between d13_os and d13, so the tree
        ' keeps its own offset from the tariff. For FI, d03_tarif gives 51.3 at 69 and 58.7 at 80.
        ' A tree with d13 = 80 and d03 = 60 therefore gets d03_us of about 52.6.
        Dim d03_us As Single 'oib-Durchmesser bei d13_os
        ' Shifted the same way through hoehen_tarif. For FI, the tariff height is 36.1 m at 69 and
        ' 37.7 m at 80, so h = 38 gives h_us of about 36.4.
        Dim h_us As Single 'oib-Höhe bei d13_os
        ' First-order Taylor expansion of oib_mark_m1a around (d13_os, d03_us, h_us). Each term in
        ' the bracket is the relative partial derivative times the distance from the expansion
        ' point. At d13 = d13_os the shifts are zero and the bracket is 1, so the result equals
        ' the mid-range formula at that point.
        Dim xtrpl_B As Single 'oib-extrapolierte Biomasse
        'oib-Koeffizienten in arrays kopieren
        Dim beta(0 To 3) As Single
        Dim k(0 To 1) As Single

        ' Each Item value is a boxed Double and is narrowed to Single by implicit conversion. That
        ' compiles only with Option Strict Off, and a missing column name raises
        ' ArgumentException.
        d13_os = coef_row.Item("d13_os")
        c0 = coef_row.Item("c0")
        c1 = coef_row.Item("c1")
        a = coef_row.Item("a")
        b = coef_row.Item("b")
        'oib-Durchmesser bei d13_os, ermittelt über Tarif
        d03_us = d03 + d03_tarif(c0, c1, d13_os) - d03_tarif(c0, c1, d13)
        'oib-Höhe bei d13_os, ermittelt über Tarif
        h_us = h + hoehen_tarif(a, b, d13_os) - hoehen_tarif(a, b, d13)
        'Regressions-Koeffizienten
        beta(0) = coef_row.Item("b0")
        beta(1) = coef_row.Item("b1")
        beta(2) = coef_row.Item("b2")
        beta(3) = coef_row.Item("b3")
        k(0) = coef_row.Item("k1")
        k(1) = coef_row.Item("k2")
        'extrapolierte Biomasse berechnen
        xtrpl_B = oib_mark_m1a(beta(0), beta(1), beta(2), beta(3), _
                               k(0), k(1), d13_os, d03_us, h_us) _
                  * (1 + beta(1) * k(0) / ((d13_os + k(0)) ^ 2) * (d13 - d13_os) _
                     + beta(2) * k(1) / ((d03_us + k(1)) ^ 2) * (d03 - d03_us) _
                     + beta(3) / h_us * (h - h_us))

        ' Not rounded here; GetBiomasse_kg rounds this value to whole kg.
        Return xtrpl_B

    End Function

    'Datentabelle mit oib-Koeffizienten für die Funktion oib-Mark-M1a
    'für 18 Baumarten benennen
    'Die einzelnen Felder (Spalten) und Tabellenzeilen entsprechen den Modellparamtern des oib-Modells
    '-------------------------------------------------------------------------------------
    Private Function CreateTableCoef() As DataTable
        ' Create a new DataTable.
        Dim table As DataTable = New DataTable("coef_int_oib_fun_tab")
        Dim column As DataColumn
        Dim row As DataRow
        Dim pk(1) As DataColumn

        ' Create Column1: BA_Index, an Int32 type.
        column = New DataColumn()
        column.ColumnName = "BA_Index"
        column.DataType = GetType(System.Int32)
        table.Columns.Add(column)

        ' Create Column2: BA "Baumart, Volumen oder Biomasse" as a string
        column = New DataColumn()
        column.ColumnName = "BA"
        column.DataType = GetType(System.String)
        table.Columns.Add(column)

        ' Create Column3: b0_h, an double type.
        column = New DataColumn()
        ' These column names are read back by string in GetBiomasse_kg and oib_xtrpl. Renaming a
        ' column here requires changing those reads too.
        column.ColumnName = "b0_h"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 4: b1_h, an double type.
        column = New DataColumn()
        column.ColumnName = "b1_h"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 5: Bo, an double type.
        column = New DataColumn()
        column.ColumnName = "Bo"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 6: B_us, an double type.
        column = New DataColumn()
        column.ColumnName = "B_us"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 7: b3_poly, an double type.
        column = New DataColumn()
        column.ColumnName = "b3_poly"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 8: b0, an double type.
        column = New DataColumn()
        column.ColumnName = "b0"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 9: b1, an double type.
        column = New DataColumn()
        column.ColumnName = "b1"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 10: b2, an double type.
        column = New DataColumn()
        column.ColumnName = "b2"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 11: b3, an double type.
        column = New DataColumn()
        column.ColumnName = "b3"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 12: k1, an double type.
        column = New DataColumn()
        column.ColumnName = "k1"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 13: k2, an double type.
        column = New DataColumn()
        column.ColumnName = "k2"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 14: d13_os, an double type.
        column = New DataColumn()
        column.ColumnName = "d13_os"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 15: c0, an double type.
        column = New DataColumn()
        column.ColumnName = "c0"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 16: c1, an double type.
        column = New DataColumn()
        column.ColumnName = "c1"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 17: a, an double type.
        column = New DataColumn()
        column.ColumnName = "a"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Create Column 18: b, an double type.
        column = New DataColumn()
        column.ColumnName = "b"
        column.DataType = GetType(System.Double)
        table.Columns.Add(column)

        ' Nun den Primärschlüssel festlegen
        pk(0) = table.Columns("BA_Index")
        ' Rows.Find on this table depends on this key. Adding a second row with an existing
        ' BA_Index raises ConstraintException in Rows.Add.
        table.PrimaryKey = pk

        ' Einzelne Zeilen müssen werden mit NewRow() erzeugt werden
        ' 1) FI 
        row = table.NewRow()
        ' Rows 1 to 5 share b0_h, b1_h and Bo, and so do rows 6 to 18 with a second set. Bo equals
        ' b0_h * 1.3^b1_h in both sets, so the height and poly3 branches meet at h = 1.3. Changing
        ' one of the three without the others breaks that match.
        row("BA_Index") = 1
        row("BA") = "FI"
        row("b0_h") = 0.230589011
        row("b1_h") = 2.201009865
        row("Bo") = 0.410798689352653
        row("B_us") = 26.6312201443081
        row("b3_poly") = 0.0136955553461037
        row("b0") = 0.752848189472387
        row("b1") = 2.84984879850399
        row("b2") = 6.03035538963869
        row("b3") = 0.62187754817668
        row("k1") = 42
        row("k2") = 24
        ' d13_os is the d1.3 in cm where extrapolation replaces the mid-range formula. It must
        ' stay above d13_us (10), otherwise the mid-range branch is never reached.
        row("d13_os") = 69
        row("c0") = 1.07843443920291
        row("c1") = 0.912040105735836
        row("a") = 0.274072368211289
        row("b") = 2.22031133581727
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 2) TA 
        row = table.NewRow()
        row("BA_Index") = 2
        row("BA") = "TA"
        row("b0_h") = 0.230589011
        row("b1_h") = 2.201009865
        row("Bo") = 0.410798689352653
        row("B_us") = 19.1223115533252
        row("b3_poly") = -0.00071017825711744
        row("b0") = 0.063942816089691
        row("b1") = 4.11277111169538
        row("b2") = 6.69277859725604
        row("b3") = 1.058685045713
        row("k1") = 6
        row("k2") = 62.7
        row("d13_os") = 90
        row("c0") = 1.17371854250426
        row("c1") = 0.898113013607774
        row("a") = 0.277235580520091
        row("b") = 2.39746271039279
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 3) DGL 
        row = table.NewRow()
        row("BA_Index") = 3
        row("BA") = "DGL"
        row("b0_h") = 0.230589011
        row("b1_h") = 2.201009865
        row("Bo") = 0.410798689352653
        row("B_us") = 19.1171088183941
        row("b3_poly") = -0.00275333741492116
        row("b0") = 0.054266957591276
        row("b1") = 5.5312112379714
        row("b2") = 9.25989761734878
        row("b3") = 0.890083431242502
        row("k1") = 5.5
        row("k2") = 139.2
        row("d13_os") = 82
        row("c0") = 1.06871235609666
        row("c1") = 0.9060649930794
        row("a") = 0.259403472651207
        row("b") = 2.92883320076188
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 4) KI 
        row = table.NewRow()
        row("BA_Index") = 4
        row("BA") = "KI"
        row("b0_h") = 0.230589011
        row("b1_h") = 2.201009865
        row("Bo") = 0.410798689352653
        row("B_us") = 19.9994347516038
        row("b3_poly") = 0.00915760047914282
        row("b0") = 0.337782668214186
        row("b1") = 2.84055247936051
        row("b2") = 6.34963853199369
        row("b3") = 0.627554895604162
        row("k1") = 18
        row("k2") = 23
        row("d13_os") = 59
        row("c0") = 0.890090222597016
        row("c1") = 0.957473990693362
        row("a") = 0.297216183065196
        row("b") = 1.986881709391
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 5) LAE 
        row = table.NewRow()
        row("BA_Index") = 5
        row("BA") = "LAE"
        row("b0_h") = 0.230589011
        row("b1_h") = 2.201009865
        row("Bo") = 0.410798689352653
        row("B_us") = 28.3390549100398
        row("b3_poly") = 0.0276856401526462
        row("b0") = 0.141263397750914
        row("b1") = 4.41925189877887
        row("b2") = 6.29442383904109
        row("b3") = 0.883409100933166
        row("k1") = 6.4
        row("k2") = 68.6
        row("d13_os") = 70
        row("c0") = 1.2004438268145
        row("c1") = 0.880278102939821
        row("a") = 0.276316040725266
        row("b") = 2.45993586604727
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 6) BU
        row = table.NewRow()
        row("BA_Index") = 6
        row("BA") = "BU"
        ' Start of the second shared set of b0_h, b1_h and Bo, used by every group from BU on.
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 33.2232778496308
        row("b3_poly") = 0.0116211567580539
        row("b0") = 0.167871377456009
        row("b1") = 6.25452211848703
        row("b2") = 6.64752273718207
        row("b3") = 0.807451405921239
        row("k1") = 11
        row("k2") = 135
        row("d13_os") = 86
        row("c0") = 0.840135241626913
        row("c1") = 0.989704014596861
        row("a") = 0.293965581941602
        row("b") = 1.76894476755439
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 7) EI
        row = table.NewRow()
        row("BA_Index") = 7
        row("BA") = "EI"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 28.9478185000344
        row("b3_poly") = 0.0150089366171848
        row("b0") = 0.094279151761032
        row("b1") = 10.2699838062976
        row("b2") = 8.13893602200023
        row("b3") = 0.558449083784755
        row("k1") = 400
        row("k2") = 8
        row("d13_os") = 94
        row("c0") = 0.876334884093921
        row("c1") = 0.982788366598037
        row("a") = 0.315672408641506
        row("b") = 1.6333503326083
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 8) ES 
        row = table.NewRow()
        row("BA_Index") = 8
        row("BA") = "ES"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 33.7489284898175
        row("b3_poly") = 0.0267947424403827
        row("b0") = 0.140113525761312
        row("b1") = 4.91709968320151
        row("b2") = 6.2856232013099
        row("b3") = 0.905213787211694
        row("k1") = 9
        row("k2") = 70.6
        row("d13_os") = 77
        row("c0") = 0.82819670431694
        row("c1") = 0.991109148723285
        row("a") = 0.300388289698618
        row("b") = 1.53530796054159
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 9) HBU 
        row = table.NewRow()
        row("BA_Index") = 9
        row("BA") = "HBU"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 38.9494751235427
        row("b3_poly") = 0.0238613157230043
        row("b0") = 0.348053913474351
        row("b1") = 5.51219020837522
        row("b2") = 5.82998984643462
        row("b3") = 0.884463701107693
        row("k1") = 157.6
        row("k2") = 13
        row("d13_os") = 55
        row("c0") = 0.801798361370448
        row("c1") = 1.00054348978266
        row("a") = 0.332180081581602
        row("b") = 1.2812383658727
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 10) BAH 
        row = table.NewRow()
        ' This key and k1 below take their value, 10, from the constant d13_us. The BAH mapping
        ' rows use d13_us as well. Changing the constant therefore moves this key, k1 and those
        ' references together, and at 11 it clashes with the SAH row.
        row("BA_Index") = d13_us
        row("BA") = "BAH"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 30.7955127900905
        row("b3_poly") = 0.0246964984735613
        row("b0") = 0.207830025810557
        row("b1") = 4.3792020878866
        row("b2") = 6.29412233266608
        row("b3") = 0.859312360837797
        ' k1 here also follows d13_us, so a change to the small-tree threshold alters this group's
        ' mid-range curve.
        row("k1") = d13_us
        row("k2") = 61.5
        row("d13_os") = 68
        row("c0") = 0.864266852364663
        row("c1") = 0.975139164100951
        row("a") = 0.314044309059576
        row("b") = 1.53200286504404
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 11) SAH 
        row = table.NewRow()
        row("BA_Index") = 11
        row("BA") = "SAH" & vbTab
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 33.0908568890576
        row("b3_poly") = 0.029672004150383
        row("b0") = 0.206695385349889
        row("b1") = 3.94429779570847
        row("b2") = 6.11350364291669
        row("b3") = 0.862961504032375
        row("k1") = 9.4
        row("k2") = 46.3
        row("d13_os") = 69
        row("c0") = 0.748943088808226
        row("c1") = 1.02186738140824
        row("a") = 0.317394519288835
        row("b") = 1.3442003051714
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 12) LI 
        row = table.NewRow()
        row("BA_Index") = 12
        row("BA") = "LI"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 22.4146028402321
        row("b3_poly") = 0.00652960731251695
        row("b0") = 0.110755596843642
        row("b1") = 5.17604313420566
        row("b2") = 6.96505000969219
        row("b3") = 0.852889318425429
        row("k1") = 8.7
        row("k2") = 90.9
        row("d13_os") = 84
        row("c0") = 0.830801701398537
        row("c1") = 0.990512243943897
        row("a") = 0.311777404422582
        row("b") = 1.72939252572458
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 13) ROB 
        row = table.NewRow()
        row("BA_Index") = 13
        row("BA") = "ROB"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 41.6565039151269
        row("b3_poly") = 0.0419329494576148
        row("b0") = 0.627748410366545
        row("b1") = 3.9710933791309
        row("b2") = 5.13589875116995
        row("b3") = 0.870940767490195
        row("k1") = 67.6
        row("k2") = 18.6
        row("d13_os") = 75
        row("c0") = 0.980605227629833
        row("c1") = 0.935437186536283
        row("a") = 0.322444891117378
        row("b") = 1.49008282976067
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 14) UL 
        row = table.NewRow()
        row("BA_Index") = 14
        row("BA") = "UL"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 33.9756765723787
        row("b3_poly") = 0.0256607160609701
        row("b0") = 0.191709960517456
        row("b1") = 4.20206520241512
        row("b2") = 6.65616927156642
        row("b3") = 0.779941862582346
        row("k1") = 8.2
        row("k2") = 53.1
        row("d13_os") = 85
        row("c0") = 1.03544881248456
        row("c1") = 0.926549450104541
        row("a") = 0.326550295201453
        row("b") = 1.2924528615276
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 15) BI 
        row = table.NewRow()
        row("BA_Index") = 15
        row("BA") = "BI"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 28.2896409511345
        row("b3_poly") = 0.019264641842775
        row("b0") = 0.210418850881265
        row("b1") = 4.38721076547769
        row("b2") = 5.4398294182105
        row("b3") = 0.806096555530867
        row("k1") = 68.4
        row("k2") = 10.1
        row("d13_os") = 53
        row("c0") = 1.03098038668835
        row("c1") = 0.904414445451559
        row("a") = 0.321719135413253
        row("b") = 1.57565857017583
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 16) ER 
        row = table.NewRow()
        row("BA_Index") = 16
        row("BA") = "ER"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 19.8880072554226
        row("b3_poly") = 0.00105282890514247
        row("b0") = 0.138305020275352
        row("b1") = 4.46359507418121
        row("b2") = 5.94771887747849
        row("b3") = 0.850972016836968
        row("k1") = 11.1
        row("k2") = 50.7
        row("d13_os") = 58
        row("c0") = 0.936908688564084
        row("c1") = 0.944473118759989
        row("a") = 0.322696347700485
        row("b") = 1.49658364143291
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 17) PA 
        row = table.NewRow()
        row("BA_Index") = 17
        row("BA") = "PA"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 16.8610107951236
        row("b3_poly") = -0.00550864423800402
        row("b0") = 0.272778033709016
        row("b1") = 4.19240225443173
        row("b2") = 5.96297565871674
        row("b3") = 0.810312187409208
        row("k1") = 13.7
        row("k2") = 66.8
        row("d13_os") = 113
        row("c0") = 0.867197267374807
        row("c1") = 0.961535765509086
        row("a") = 0.280639490638283
        row("b") = 2.40287804353441
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' 18) WEI 
        row = table.NewRow()
        row("BA_Index") = 18
        row("BA") = "WEI"
        row("b0_h") = 0.049402199
        row("b1_h") = 2.549461745
        row("Bo") = 0.0964362910385361
        row("B_us") = 21.7851348804985
        row("b3_poly") = 0.00516514018700006
        row("b0") = 0.299782724946519
        row("b1") = 4.75530488046595
        row("b2") = 6.3658691688108
        row("b3") = 0.786933385770925
        row("k1") = 13.2
        row("k2") = 85.8
        row("d13_os") = 102
        row("c0") = 0.828709689328708
        row("c1") = 0.986860573503657
        row("a") = 0.345237648132178
        row("b") = 1.69563484359442
        ' Add a new row to the table.
        table.Rows.Add(row)

        Return table

    End Function

    'Reference Datentabelle zur Zuordnung zwischen BWI-Baumart und Baumartengruppenpositionen
    'der Datentabelle mit den oib-Koeffizienten (Funktion: CreateTableCoef()) erzeugt
    'Benannt wird die Tabelle "Rd_ba_bwi_ztab"
    '----------------------------------------------------------------------------------------
    Private Function CreateTableRDbaumart() As DataTable

        ' Create a new DataTable.
        Dim table As DataTable = New DataTable("Rd_ba_bwi_ztab")
        Dim column As DataColumn
        Dim row As DataRow

        ' Create Column1: Baumartencode der BWI, an int type.
        column = New DataColumn()
        ' BWI species code as passed in baBWI. It is the primary key, so each code may appear only
        ' once.
        column.ColumnName = "ba"
        column.DataType = GetType(System.Int32)
        table.Columns.Add(column)

        ' Create Column2: Baumartengruppencode, an int type.
        column = New DataColumn()
        ' Must name an existing BA_Index in coef_tab. Otherwise Rows.Find in GetBiomasse_kg
        ' returns Nothing and the following Item access fails.
        column.ColumnName = "index"
        column.DataType = GetType(System.Int32)
        table.Columns.Add(column)

        ' Create Column3: Baumartgruppencode, an int type.
        column = New DataColumn()
        ' A separate grouping column that is not read in this class. It matches "index" up to code
        ' 121 and differs from it from code 130 on.
        column.ColumnName = "bagr"
        column.DataType = GetType(System.Int32)
        table.Columns.Add(column)

        ' Nun den Primärschlüssel festlegen
        Dim pk(1) As DataColumn
        pk(0) = table.Columns("ba")
        ' Without this key Rows.Find cannot be used. A duplicate "ba" raises ConstraintException
        ' in Rows.Add.
        table.PrimaryKey = pk

        ' Zeile für Zeile aufbauen
        row = table.NewRow()
        ' Codes in a decade block share one coefficient row: 10 to 19 map to row 1 and 20 to 29 to
        ' row 4. Codes not listed here get biomass 0 from GetBiomasse_kg.
        row("ba") = 10
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 11
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 12
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 13
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 14
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 15
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 16
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 19
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 20
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 21
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 22
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 23
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 24
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 25
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 26
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 27
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 29
        row("index") = 4
        row("bagr") = 4
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 30
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 31
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 32
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 33
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 34
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 35
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 36
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 39
        row("index") = 2
        row("bagr") = 2
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 40
        row("index") = 3
        row("bagr") = 3
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 50
        row("index") = 5
        row("bagr") = 5
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 51
        row("index") = 5
        row("bagr") = 5
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 90
        ' The whole 90 block, including 99, reuses the FI coefficients (row 1).
        row("index") = 1 'Koeffizientensatz der Fichte
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 91
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 92
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 93
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 94
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 95
        row("index") = 1
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 99
        row("index") = 1 'Standardkoeffizienten der FI
        row("bagr") = 1
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 100
        row("index") = 6
        row("bagr") = 6
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 110
        row("index") = 7
        row("bagr") = 7
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 111
        row("index") = 7
        row("bagr") = 7
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 112
        row("index") = 7
        row("bagr") = 7
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 113
        row("index") = 7
        row("bagr") = 7
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 114
        row("index") = 7
        row("bagr") = 7
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 120
        row("index") = 8
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 121
        row("index") = 8
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 130
        row("index") = 9
        ' First case where "index" (9) and "bagr" (8) differ. From here on several coefficient
        ' rows fall under one bagr value.
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 140
        ' Resolves to 10, the BAH row, only as long as d13_us stays 10.
        row("index") = d13_us 'Koeffizienten der BAH verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 141
        row("index") = 11 'Koeffizienten der SAH verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 142
        row("index") = d13_us 'Koeffizienten der BAH verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 143
        row("index") = d13_us 'Koeffizienten der BAH verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 144
        row("index") = d13_us 'Koeffizienten der BAH verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 150
        row("index") = 12 'Koeffizienten der LI verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 160
        row("index") = 13 'Koeffizienten von ROB verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 170
        row("index") = 14 'Koeffizienten von UL verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 180
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 181
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 190
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 191
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 192
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 193
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 194
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 195
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 196
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 199
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 8
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 200
        row("index") = 15 'Koeffizienten von BI verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 201
        row("index") = 15 'Koeffizienten von BI verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 210
        row("index") = 16 'Koeffizienten von ER verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 211
        row("index") = 16 'Koeffizienten von ER verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 212
        row("index") = 16 'Koeffizienten von ER verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 213
        row("index") = 16 'Koeffizienten von ER verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 220
        row("index") = 17 'Koeffizienten von PA verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 221
        row("index") = 17 'Koeffizienten von PA verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 222
        row("index") = 17 'Koeffizienten von PA verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 223
        row("index") = 17 'Koeffizienten von PA verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 224
        row("index") = 17 'Koeffizienten von PA verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 230
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 240
        row("index") = 18 'Koeffizienten von WEI verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 250
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 251
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 252
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 290
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 291
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 292
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 293
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 294
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 295
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 296
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        row("ba") = 299
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        row = table.NewRow()
        ' The highest code in the table, mapped to the BU coefficients.
        row("ba") = 900
        row("index") = 6 'Koeffizienten von BU verwenden
        row("bagr") = 9
        ' Add a new row to the table.
        table.Rows.Add(row)

        ' Every "index" value used above (1 to 18) has a matching BA_Index in CreateTableCoef, so
        ' each mapped code finds its coefficient row.
        Return table

    End Function 'CreateTableRDbaumart

End Class
