''' <summary>
''' Holds the seven element contents for one species and compartment, in grams per kilogram of dry
''' matter. SetStoffgehalt fills them and the matching properties read them back. Both lookup tables
''' come either from the master database or, if reading it throws, from the built-in tables below.
''' </summary>
Public Class clsStoffgehalt

#Region "Enumerationen"

    'Element Name
    Enum ElementID
        ''' <summary>
        ''' The values must equal the IDElement codes in the content table, because SetStoffgehalt
        ''' passes them straight into the key lookup. The built-in rows use 1 to 7 in this order (C,
        ''' Ca, K, Mg, N, P, S).
        ''' </summary>
        Kohlenstoff = 1
        ''' <summary>
        ''' Renumbering these members would send contents to the wrong property, because each
        ''' SetStoffgehalt call pairs one member with one fixed property. With Calcium = 3 and
        ''' Kalium = 2, Calcium_gProkg would receive the K row and Kalium_gProkg the Ca row, and no
        ''' lookup would fail to signal it.
        ''' </summary>
        Calcium = 2
        ''' <summary>
        ''' Kalium is looked up third in both SetStoffgehalt overloads, but that order carries no
        ''' meaning. Each call is independent of the others, and only this member's numeric value
        ''' decides which row is found.
        ''' </summary>
        Kalium = 3
        ''' <summary>
        ''' Only the number 4 is compared against IDElement. The ElementName text "Mg" in the rows
        ''' is never checked, so a row whose name and code disagree is read by its code alone.
        ''' </summary>
        Magnesium = 4
        ''' <summary>
        ''' In the built-in needle blocks this element lies between about 13 and 17 g/kg, while in
        ''' every built-in compartment 4 row it stays below 2 g/kg. A result far outside those
        ''' ranges with the fallback data points to a wrong compartment or species code.
        ''' </summary>
        Stickstoff = 5
        ''' <summary>
        ''' Phosphor has the smallest values of the seven in most built-in compartment 4 rows, often
        ''' below 0.1 g/kg. Such values are still real contents and cannot be told apart from a
        ''' lookup miss only when they are exactly 0.
        ''' </summary>
        Phosphor = 6
        ''' <summary>
        ''' SetStoffgehalt reads exactly the codes 1 to 7, with one call per property. A content row
        ''' with any other IDElement can therefore only be reached by calling GetStoffgehalt_gProkg
        ''' directly with that code.
        ''' </summary>
        Schwefel = 7
    End Enum
    'Kompartimentname
    Enum KompartimentID
        ''' <summary>
        ''' The values must equal the IDKompartiment codes in the content table. The built-in table
        ''' has rows only for 4, 5, 7 and 8.
        ''' </summary>
        Derbholz_ohne_Rinde = 4
        ''' <summary>
        ''' This member is the second addend of the compartment 6 sum in the two-argument
        ''' SetStoffgehalt. Its rows are usually much richer in minor elements than compartment 4.
        ''' For IDBaumart 1, Ca is 10.13020611 g/kg here against 0.954185426 in compartment 4.
        ''' </summary>
        Derbholz_nur_Rinde = 5
        ''' <summary>
        ''' No rows carry 6. The two-argument SetStoffgehalt derives it by adding 4 and 5.
        ''' </summary>
        Derbholz_mit_Rinde = 6
        ''' <summary>
        ''' Every IDBaumart that tblBA targets in the built-in data (1, 3, 6, 11, 12, 15 and 16) has
        ''' a full seven-row block for this compartment. So through SetStoffgehalt every harvesting
        ''' ID from 1 to 20 gets nonzero values for compartment 7.
        ''' </summary>
        NichtDerbholz_mit_Rinde = 7
        ''' <summary>
        ''' In the built-in table only the IDBaumart 1, 2, 3 and 6 rows include compartment 8. For
        ''' every other species a needle lookup returns 0.
        ''' </summary>
        Nadeln = 8
    End Enum

    'BK-Einordnung
    Enum BKBewertungID
        ''' <summary>
        ''' Used as IDBKEinordnung in the content key. The built-in rows all use mittel (2).
        ''' </summary>
        arm = 1
        ''' <summary>
        ''' This is the only BKBewertungID member referenced by name in this class, in the
        ''' two-argument SetStoffgehalt. arm (1) and reich (3) take effect only when a caller passes
        ''' 1 or 3 and the loaded table has rows with that class.
        ''' </summary>
        mittel = 2
        ''' <summary>
        ''' With the built-in tables, passing 3 to the three-argument SetStoffgehalt or to the
        ''' constructor finds no rows. Every element then reads 0.
        ''' </summary>
        reich = 3
    End Enum

#End Region

#Region "Tabellen"
    ''' <summary>
    ''' Maps IDBAHolzernte to the IDBaumart used in the content table. It is assigned only in the
    ''' constructors.
    ''' </summary>
    Friend tblBA As DataTable
    ''' <summary>
    ''' Content per element, species, compartment and soil class. Only the four ID columns and
    ''' Stoffgehalt_gProKg are read by the lookups here.
    ''' </summary>
    Friend tblStoffGehalt As DataTable


    ''' <summary>
    ''' Create the table with default values
    ''' </summary>
    ''' <remarks>Used if the DB connection or the required table is not available</remarks>
    Private Function CreateTableBAStoffgehalt() As DataTable

        ' Instantiate a new DataTable.
        Dim tblBAStoffgehalt As New DataTable("BaumartBiomasseKompartiment")
        ' Declare variables for DataColumn and DataRow objects.
        Dim col As DataColumn

        ' Create new DataColumn, set DataType,
        ' ColumnName and add to DataTable.
        col = New DataColumn()
        ' Key column; the value passed to GetStoffgehalt_gProkg as IDBaumartHolzernte.
        col.ColumnName = "IDBAHolzernte"
        ' Int16 matches the Int16 IDBaumartHolzernte that GetStoffgehalt_gProkg hands to Find. The
        ' key column and the search value are therefore of the same type.
        col.DataType = GetType(Int16)
        tblBAStoffgehalt.Columns.Add(col)

        ' Create new DataColumn, set DataType,
        ' ColumnName and add to DataTable.
        col = New DataColumn()
        ' Must hold an IDBaumart value that exists in the content table, or every lookup for that
        ' species returns 0.
        col.ColumnName = "IDBANaehrstoff"
        ' Int16 matches the local IDBANaehrstoff in GetStoffgehalt_gProkg. That local receives
        ' this cell and then fills the species slot of the content key.
        col.DataType = GetType(Int16)
        tblBAStoffgehalt.Columns.Add(col)

        ' Make the ID column the primary key column.
        Dim PrimaryKeyColumns(1) As DataColumn
        ' The lookup calls Find with one value, so the key must consist of IDBAHolzernte alone.
        PrimaryKeyColumns(0) = tblBAStoffgehalt.Columns("IDBAHolzernte")
        ' The primary key also makes IDBAHolzernte unique. A second row with a harvesting ID
        ' already present would make Rows.Add throw while the fallback is being built.
        tblBAStoffgehalt.PrimaryKey = PrimaryKeyColumns

        ' Create the DataRow objects and add
        ' them to the DataTable
        Dim row As DataRow
        ' Many-to-one mapping over harvesting IDs 1 to 20; IDs outside this range are not found.
        ' The targets are 1, 3, 6, 11, 12, 15 and 16, and each has content rows below. No ID maps
        ' to 2, 7 or 20, so the content rows with those IDBaumart values are not reached through
        ' this table.
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 1
        ' Five harvesting IDs, 1, 2, 4, 5 and 10, land on IDBaumart 1, so SetStoffgehalt returns
        ' identical values for all five. For compartment 8 each of them receives the IDBaumart 1
        ' needle rows, for example N 12.97764397.
        row("IDBANaehrstoff") = 1
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        ' Harvesting ID 2 reads the IDBaumart 1 rows, not the IDBaumart 2 rows.
        row("IDBAHolzernte") = 2
        row("IDBANaehrstoff") = 1
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 3
        ' Harvesting IDs 3 and 7 both read IDBaumart 3. It is one of only three tblBA targets with
        ' needle rows, the others being 1 and 6.
        row("IDBANaehrstoff") = 3
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 4
        ' Another harvesting ID folded onto IDBaumart 1. Changing this target to a species without
        ' rows makes every lookup for harvesting ID 4 return 0.
        row("IDBANaehrstoff") = 1
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 5
        ' Harvesting ID 5 reads IDBaumart 1 as well. With compartment 7 it gets, for example,
        ' carbon 489.5748596 and N 4.343444347.
        row("IDBANaehrstoff") = 1
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 6
        ' Harvesting IDs 6, 8 and 9 share the IDBaumart 6 rows. A needle request for any of them
        ' returns, for example, N 15.20094013 and P 1.334807038.
        row("IDBANaehrstoff") = 6
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        ' Harvesting ID 7 reads the IDBaumart 3 rows, not the IDBaumart 7 rows.
        row("IDBAHolzernte") = 7
        row("IDBANaehrstoff") = 3
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 8
        ' Harvesting ID 8 reads IDBaumart 6 rather than rows of its own. Its results are therefore
        ' equal to those of harvesting ID 6 for every compartment.
        row("IDBANaehrstoff") = 6
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 9
        ' Third harvesting ID folded onto IDBaumart 6. Compartment 6 through the two-argument
        ' SetStoffgehalt gives carbon 483.2105713 + 509.7380066, about 992.95 g/kg.
        row("IDBANaehrstoff") = 6
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 10
        ' The last harvesting ID in 1 to 10 that maps to IDBaumart 1. IDs 1 to 10 all map to 1, 3
        ' or 6, the targets that have compartment 8 rows.
        row("IDBANaehrstoff") = 1
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 11
        ' IDs 11 to 20 map only to 11, 12, 15 or 16, and none of those has compartment 8 rows. A
        ' needle request for any harvesting ID from 11 to 20 therefore sets all seven properties
        ' to 0 with the built-in data.
        row("IDBANaehrstoff") = 11
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 12
        ' Harvesting IDs 12, 14 and 17 share IDBaumart 12. For compartment 7 all three get, for
        ' example, Ca 5.57726717.
        row("IDBANaehrstoff") = 12
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 13
        ' Harvesting ID 13 joins the group that reads IDBaumart 11. That group has five members,
        ' 11, 13, 18, 19 and 20, the same size as the IDBaumart 1 group.
        row("IDBANaehrstoff") = 11
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 14
        ' Harvesting ID 14 reads IDBaumart 12. Its compartment 6 Ca is 0.595838845 + 19.460783,
        ' about 20.057 g/kg.
        row("IDBANaehrstoff") = 12
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 15
        ' IDBaumart 15 has only this one harvesting ID. Changing the target here alters the
        ' results for species 15 and for no other harvesting ID.
        row("IDBANaehrstoff") = 15
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 16
        ' Harvesting ID 16 alone reads IDBaumart 16. With compartment 7 it gets, for example, Ca
        ' 4.877935886.
        row("IDBANaehrstoff") = 16
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 17
        ' Harvesting ID 17 reads IDBaumart 12 and so receives exactly the values of harvesting IDs
        ' 12 and 14.
        row("IDBANaehrstoff") = 12
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 18
        ' Harvesting IDs 18 and 19 both read IDBaumart 11. For compartment 7 each gets Mg
        ' 0.439888746.
        row("IDBANaehrstoff") = 11
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        row("IDBAHolzernte") = 19
        row("IDBANaehrstoff") = 11
        tblBAStoffgehalt.Rows.Add(row)
        row = tblBAStoffgehalt.NewRow()
        ' Harvesting ID 20 reads the IDBaumart 11 rows, not the IDBaumart 20 rows.
        row("IDBAHolzernte") = 20
        row("IDBANaehrstoff") = 11
        tblBAStoffgehalt.Rows.Add(row)

        ' Returned to the constructor, which uses it only alongside the built-in content table.
        Return tblBAStoffgehalt
    End Function

    ''' <summary>
    ''' Create the table with default values
    ''' </summary>
    ''' <remarks>Used if the DB connection or the required table is not available</remarks>
    Private Function CreateTableStoffgehalt() As DataTable
        ' Instantiate a new DataTable.
        Dim tblStoffgehalt As New DataTable("Stoffgehalt")
        ' Declare variables for DataColumn and DataRow objects.
        Dim col As DataColumn


        'neue Spalte Element ID
        col = New DataColumn()
        ' Int16, matching the ElementID values 1 to 7.
        col.ColumnName = "IDElement"
        col.DataType = GetType(Int16)
        tblStoffgehalt.Columns.Add(col)

        'neue Spalte Element name
        col = New DataColumn()
        ' Display text only. Neither lookup reads ElementName, so a row is matched purely by its
        ' numeric IDElement.
        col.ColumnName = "ElementName"
        col.DataType = GetType(String)
        tblStoffgehalt.Columns.Add(col)

        'neue Spalte Baumart ID
        col = New DataColumn()
        ' Holds the target of tblBA's IDBANaehrstoff, not a harvesting ID.
        col.ColumnName = "IDBaumart"
        col.DataType = GetType(Int16)
        tblStoffgehalt.Columns.Add(col)

        'neue Spalte Baumart Name
        col = New DataColumn()
        ' Also display text only. Two blocks with the same name but different IDBaumart values are
        ' treated as separate species, because only the numeric column takes part in the key.
        col.ColumnName = "BaumartName"
        col.DataType = GetType(String)
        tblStoffgehalt.Columns.Add(col)

        'neue Spalte Kompartiment ID
        col = New DataColumn()
        ' Int32, while the element and species columns are Int16; the lookups pass Integer here.
        col.ColumnName = "IDKompartiment"
        col.DataType = GetType(Int32)
        tblStoffgehalt.Columns.Add(col)

        'neue Spalte Kompartiment Name
        col = New DataColumn()
        ' Not read by the lookups, so a name that disagrees with IDKompartiment does not change
        ' any result.
        col.ColumnName = "KompartimentName"
        col.DataType = GetType(String)
        tblStoffgehalt.Columns.Add(col)

        'new column Stoffgehalt g/kg Trockenmasse
        col = New DataColumn()
        ' Stored as Single, so the longer literals below keep only about seven significant digits.
        col.ColumnName = "Stoffgehalt_gProKg"
        col.DataType = GetType(Single)
        tblStoffgehalt.Columns.Add(col)

        'neue Spalte ID Waldboden Bodenkundliche Einordnung
        col = New DataColumn()
        ' Part of the key. Every built-in row uses 2, so the built-in data covers the medium soil
        ' class only.
        col.ColumnName = "IDBKEinordnung"
        col.DataType = GetType(Int32)
        tblStoffgehalt.Columns.Add(col)

        'neue Spalte Waldboden Bodenkundliche Einordnung
        col = New DataColumn()
        ' The label sits beside the code for readers. Lookups match the soil class on
        ' IDBKEinordnung alone.
        col.ColumnName = "BKEinordnungBez"
        col.DataType = GetType(String)
        tblStoffgehalt.Columns.Add(col)

        ' Make the primary key
        Dim PrimaryKeyColumns(3) As DataColumn
        ' Column order here defines the order of the values that GetStoffgehalt_gProkg passes to
        ' Find: element, species, compartment, soil class.
        PrimaryKeyColumns(0) = tblStoffgehalt.Columns("IDElement")
        ' The second key slot. The four-argument lookup fills it with the mapped IDBANaehrstoff
        ' value, the three-argument lookup with the caller's value unmapped.
        PrimaryKeyColumns(1) = tblStoffgehalt.Columns("IDBaumart")
        ' The third slot holds the compartment code. Compartment 6 never reaches Find from the
        ' two-argument SetStoffgehalt, because that overload splits it into 4 and 5 first.
        PrimaryKeyColumns(2) = tblStoffgehalt.Columns("IDKompartiment")
        ' The fourth slot is the soil class, which both lookups always supply. A row is never
        ' found by element, species and compartment alone, so a row stored with another class is
        ' invisible to a request for class 2.
        PrimaryKeyColumns(3) = tblStoffgehalt.Columns("IDBKEinordnung")
        ' The four IDs together must be unique. Adding a second row with the same combination
        ' makes Rows.Add throw, and that exception leaves the constructor.
        tblStoffgehalt.PrimaryKey = PrimaryKeyColumns


        'fügt die Zeilen hinzu (Inhalte)
        'Kohlenstoff Ahorn
        Dim row As DataRow
        ' Rows come in blocks of seven, elements 1 to 7, for each species and compartment. A block
        ' with an element missing makes that element read as 0 for that species and compartment.
        row = tblStoffgehalt.NewRow()
        'Einordnung Stoffgehalt
        row("IDElement") = 1
        ' IDBaumart 16 is reached only from harvesting ID 16 through tblBA. With the two-argument
        ' SetStoffgehalt and compartment 6, carbon for this species is 495.7814941 + 474.5429077,
        ' about 970.32 g/kg.
        row("ElementName") = "C"
        ' This value must match IDBANaehrstoff in tblBA row 16. Changing it here alone makes
        ' harvesting ID 16 read 0 for every element of this block.
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        ' Compartment 4 is the first addend of the compartment 6 sum. The two-argument overload
        ' also returns it unchanged when asked for compartment 4.
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Carbon is roughly 470 to 510 g/kg in every built-in row; the other elements are far
        ' smaller.
        row("Stoffgehalt_gProKg") = 495.7814941
        ' Every built-in row repeats soil class 2. A row given another class is never returned by
        ' the two-argument SetStoffgehalt, which always asks for 2.
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 Ca for harvesting ID 16 adds the matching bark row: 1.119962215 +
        ' 24.46714401, about 25.587 g/kg.
        row("Stoffgehalt_gProKg") = 1.119962215
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.386002779
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.360686779
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 N for harvesting ID 16 adds the bark N row: 1.465497971 + 7.728768349,
        ' about 9.194 g/kg.
        row("Stoffgehalt_gProKg") = 1.465497971
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.111979246
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.120890565
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 16. It is read directly for compartment 5 and as the second
        ' addend for compartment 6, so a change here alters both results.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 474.5429077
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        ' This is about 22 times the wood value of 1.12 g/kg. In the compartment 6 sum for this
        ' species, the bark term therefore supplies most of the Ca.
        row("Stoffgehalt_gProKg") = 24.46714401
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 3.76091218
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.905618846
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        ' The bark N here is more than five times the wood value of 1.465497971. It carries the
        ' 9.194 g/kg compartment 6 sum for harvesting ID 16.
        row("Stoffgehalt_gProKg") = 7.728768349
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.574992478
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.768916965
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Kompartiment "Nichtderbholz inklusive Rinde
        row = tblStoffgehalt.NewRow()
        ' Compartment 7 is never derived from other rows. The two-argument overload reaches it
        ' through Case Else, so these seven values are returned exactly as stored.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 493.698761
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        ' SetStoffgehalt(16, 7) sets Calcium_gProkg to this value, 4.877935886.
        row("Stoffgehalt_gProKg") = 4.877935886
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 2.619830132
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.535384059
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 4.278411388
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.397586316
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 16
        row("BaumartName") = "Ahorn"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.341247112
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Buche Kohlenstoff
        row = tblStoffgehalt.NewRow()
        ' IDBaumart 11 serves five harvesting IDs (11, 13, 18, 19 and 20), as many as IDBaumart 1.
        ' Compartment 6 carbon for them is 479.5461731 + 474.1402588, about 953.69 g/kg.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 479.5461731
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.948197067
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 K for the IDBaumart 11 group is 1.241303444 + 2.584245205, about 3.826
        ' g/kg.
        row("Stoffgehalt_gProKg") = 1.241303444
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.328142494
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.334658384
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.10473074
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.102395736
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Buche Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 11. A harvesting ID of 20 reaches these rows, not the
        ' IDBaumart 20 rows.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 474.1402588
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        ' Compartment 6 Ca for the IDBaumart 11 group is dominated by this bark value. It
        ' contributes 16.68379021 of the 17.632 g/kg total.
        row("Stoffgehalt_gProKg") = 16.68379021
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 2.584245205
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.649617612
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        ' Compartment 6 N for IDBaumart 11 is 1.334658384 + 7.22670269, about 8.561 g/kg.
        row("Stoffgehalt_gProKg") = 7.22670269
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.471683472
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.421976954
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment "Nichtderbholz inklusive Rinde
        row = tblStoffgehalt.NewRow()
        ' No compartment 8 block follows for IDBaumart 11. A needle request from harvesting IDs
        ' 11, 13, 18, 19 or 20 therefore sets all seven properties to 0, while compartment 7
        ' returns these rows.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 475.4751282
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 3.921278
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 1.907506585
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.439888746
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 4.601192474
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.443580121
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 11
        row("BaumartName") = "Buche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.378401011
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Douglasie Kohlenstoff
        row = tblStoffgehalt.NewRow()
        ' IDBaumart 3 is reached from harvesting IDs 3 and 7. Compartment 6 carbon is 475.9350281
        ' + 504.1998901, about 980.13 g/kg.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 475.9350281
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 Ca for IDBaumart 3 is 0.41123265 + 3.520929337, about 3.932 g/kg, the
        ' smallest Ca sum among the tblBA targets.
        row("Stoffgehalt_gProKg") = 0.41123265
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.31977731
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.052804183
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.701459646
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.056870393
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.060227185
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Douglasie Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 3. Here the bark carbon of 504.1998901 exceeds the wood
        ' carbon, so for this species compartment 5 alone already returns a higher C than
        ' compartment 4.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 504.1998901
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 3.520929337
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 2.491996765
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.417297214
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 3.909710169
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.490404725
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.330438673
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Kompartiment Nadeln
        row = tblStoffgehalt.NewRow()
        ' This needle block is listed before compartment 7. Row order does not matter, because
        ' Find searches by key rather than by position.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 497.5177307
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 6.316236496
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 5.552298069
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.255460978
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        ' SetStoffgehalt(3, 8) and SetStoffgehalt(7, 8) both set Stickstoff_gProkg to this value,
        ' 15.16564655.
        row("Stoffgehalt_gProKg") = 15.16564655
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.120455027
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.19406724
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment "Nichtderbholz inklusive Rinde
        row = tblStoffgehalt.NewRow()
        ' Compartment 7 for IDBaumart 3. SetStoffgehalt(7, 7) sets carbon to 486.5062866 and S to
        ' 0.593415439 from this block.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 486.5062866
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 4.231945515
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 2.431635618
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.52107054
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 4.20306778
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.52690202
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 3
        row("BaumartName") = "Douglasie"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.593415439
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Eiche
        'Kohlenstoff "Derbholz
        row = tblStoffgehalt.NewRow()
        ' IDBaumart 12 is reached from harvesting IDs 12, 14 and 17. Compartment 6 carbon is
        ' 485.629364 + 491.0139465, about 976.64 g/kg.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 485.629364
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 Ca for IDBaumart 12 is 0.595838845 + 19.460783, about 20.057 g/kg.
        row("Stoffgehalt_gProKg") = 0.595838845
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.279376507
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.139468431
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.751592994
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.125455156
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.123335704
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 12. It is the second addend for each of the seven
        ' compartment 6 sums of harvesting IDs 12, 14 and 17.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 491.0139465
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 19.460783
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 2.695060492
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.897322536
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        ' Compartment 6 N for IDBaumart 12 is 1.751592994 + 6.507480145, about 8.259 g/kg.
        row("Stoffgehalt_gProKg") = 6.507480145
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.389395595
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.544715345
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment "Nichtderbholz inklusive Rinde"
        row = tblStoffgehalt.NewRow()
        ' Compartment 7 for IDBaumart 12. With class 2, SetStoffgehalt(17, 7, 2) sets
        ' Calcium_gProkg to 5.57726717 from here.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 486.188385
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 5.57726717
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 2.465216637
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.688321948
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 6.208920956
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.545398772
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 12
        row("BaumartName") = "Eiche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.581454337
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Erle
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 20
        row("BaumartName") = "Erle"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 500.6994019
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 20
        row("BaumartName") = "Erle"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.86032778
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 20
        row("BaumartName") = "Erle"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.79299444
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"

        tblStoffgehalt.Rows.Add(row)

        'Esche
        'Kohlenstoff "Derbholz
        row = tblStoffgehalt.NewRow()
        ' IDBaumart 15 is reached only from harvesting ID 15. Compartment 6 carbon is 493.527771 +
        ' 477.8126526, about 971.34 g/kg.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 493.527771
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.813945949
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 K for IDBaumart 15 is 1.66033113 + 5.219749928, about 6.880 g/kg.
        row("Stoffgehalt_gProKg") = 1.66033113
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.191054061
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.43768239
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.091689192
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.111824326
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 15. It is read for compartment 5 directly and as the bark
        ' addend of compartment 6.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 477.8126526
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        ' Compartment 6 Ca for harvesting ID 15 is 0.813945949 + 25.29763222, about 26.112 g/kg.
        ' That is the largest Ca sum among the tblBA targets in the built-in data.
        row("Stoffgehalt_gProKg") = 25.29763222
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 5.219749928
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.668155432
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 5.348256588
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.295148641
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.474148661
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment "Nichtderbholz inklusive Rinde"
        row = tblStoffgehalt.NewRow()
        ' Compartment 7 for IDBaumart 15. SetStoffgehalt(15, 7) sets Kalium_gProkg to 3.023641348
        ' from this block.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 492.3485718
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 5.400604725
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 3.023641348
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.38404429
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 3.720932007
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.299608439
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 15
        row("BaumartName") = "Esche"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.31137076
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Fichte
        'Kohlenstoff Fichte
        row = tblStoffgehalt.NewRow()
        ' IDBaumart 1 serves harvesting IDs 1, 2, 4, 5 and 10. Compartment 6 carbon is 483.0630493
        ' + 484.9979858, about 968.06 g/kg.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 483.0630493
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.954185426
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 K for IDBaumart 1 is 0.504483461 + 2.569504499, about 3.074 g/kg.
        row("Stoffgehalt_gProKg") = 0.504483461
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.132367313
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.81193608
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.066575728
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.062981062
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Fichte Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 1. It is shared through tblBA by five harvesting IDs, so
        ' one edit here changes the compartment 5 and 6 results of all of them.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 484.9979858
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        ' Compartment 6 Ca for IDBaumart 1 is 0.954185426 + 10.13020611, about 11.084 g/kg.
        row("Stoffgehalt_gProKg") = 10.13020611
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 2.569504499
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.84773463
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 4.839632988
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.520594001
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.389805764
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment Nadel
        row = tblStoffgehalt.NewRow()
        ' Harvesting ID 2 maps here, so a needle request for species 2 through SetStoffgehalt
        ' returns these rows. N is then 12.97764397, not the 16.78949547 stored under IDBaumart 2.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 491.6119385
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 6.626616955
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 4.308727741
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.019158363
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        ' SetStoffgehalt with any of harvesting IDs 1, 2, 4, 5 or 10 and compartment 8 sets
        ' Stickstoff_gProkg to this value, 12.97764397.
        row("Stoffgehalt_gProKg") = 12.97764397
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.110459328
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 0.912784994
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment Nichtderbholz_inklusive Rinde
        row = tblStoffgehalt.NewRow()
        ' Compartment 7 for IDBaumart 1. SetStoffgehalt(10, 7) sets Stickstoff_gProkg to
        ' 4.343444347 from this block.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 489.5748596
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 3.808481693
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 2.174536705
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.598830342
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 4.343444347
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.496866465
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 1
        row("BaumartName") = "Fichte"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.352245986
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Kiefer
        'Kohlenstoff "Derbholz
        row = tblStoffgehalt.NewRow()
        ' IDBaumart 6 serves harvesting IDs 6, 8 and 9. Compartment 6 carbon is 483.2105713 +
        ' 509.7380066, about 992.95 g/kg, the largest carbon sum among the tblBA targets.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 483.2105713
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.876612008
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.484245807
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.228377447
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        ' Compartment 6 N for IDBaumart 6 is 0.794238567 + 4.339382648, about 5.134 g/kg.
        row("Stoffgehalt_gProKg") = 0.794238567
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.064274535
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.06292817
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 6. Its carbon of 509.7380066 is the highest single value in
        ' the built-in content rows.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 509.7380066
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 6.223632336
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 1.760214448
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.637337148
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 4.339382648
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.424679637
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.329204112
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment Nadeln
        row = tblStoffgehalt.NewRow()
        ' The needle block for IDBaumart 6. Its carbon of 507.6834106 is returned for compartment
        ' 8 to harvesting IDs 6, 8 and 9.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 507.6834106
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 4.479871273
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 4.916078568
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 0.899778068
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 15.20094013
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.334807038
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.103128672
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment "Nichtderbholz inklusive Rinde
        row = tblStoffgehalt.NewRow()
        ' Compartment 7 for IDBaumart 6. SetStoffgehalt(9, 7) sets carbon to 499.6714478 from this
        ' block.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 499.6714478
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 2.93741703
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 2.092095852
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.568442941
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 4.058190823
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.42942974
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 6
        row("BaumartName") = "Kiefer"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.542634606
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Lärche
        'kohlenstoff "Derbholz
        row = tblStoffgehalt.NewRow()
        ' No tblBA row targets IDBaumart 7. GetStoffgehalt_gProkg(1, 7, 4) with the soil class at
        ' 2 returns 470.4320984, while SetStoffgehalt(7, 4) sets carbon to 475.9350281 taken from
        ' IDBaumart 3.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 470.4320984
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.485628277
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.294616252
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.13143906
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.455269992
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.036499999
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.045444999
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The three-argument lookup does not combine compartments. For this species
        ' GetStoffgehalt_gProkg(1, 7, 6) returns 0, even though compartments 4 and 5 both have
        ' rows.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 506.738739
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 4.32370472
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 1.663429379
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.605800509
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 2.072340012
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.280533344
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 7
        row("BaumartName") = "Laerche"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.222333327
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Tanne
        'kohlenstoff Derbholz
        row = tblStoffgehalt.NewRow()
        ' GetStoffgehalt_gProkg(2, 2, 4) with the soil class at 2 returns Ca 1.106333375 from this
        ' block. SetStoffgehalt(2, 4) instead sets Calcium_gProkg to 0.954185426 from IDBaumart 1.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 476.9199524
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.106333375
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.20266664
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.284866661
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 1.349906683
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.042569999
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 4
        row("KompartimentName") = "Derbholz"
        row("Stoffgehalt_gProKg") = 0.06639
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)


        'Derbholzrinde
        row = tblStoffgehalt.NewRow()
        ' The bark block for IDBaumart 2. Only the three-argument lookup reads it, and only for
        ' compartment 5, since that overload never forms the compartment 6 sum.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 488.7462463
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 9.299666405
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 2.048333406
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.807200015
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 3.146216631
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.28306666
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 5
        row("KompartimentName") = "Derbholzrinde"
        row("Stoffgehalt_gProKg") = 0.325700015
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)

        'Kompartiment Nadeln
        row = tblStoffgehalt.NewRow()
        ' GetStoffgehalt_gProkg(2, 2, 8) with class 2 returns Ca 24.68000031 here.
        ' SetStoffgehalt(2, 8) gives 6.626616955 from the IDBaumart 1 needle rows.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 476.4732056
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 24.68000031
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 4.170000076
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.24782002
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 16.78949547
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 0.76444
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 8
        row("KompartimentName") = "Nadeln"
        row("Stoffgehalt_gProKg") = 1.062000036
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        'Kompartiment "Nichtderbholz inklusive Rinde
        row = tblStoffgehalt.NewRow()
        ' Compartment 7 for IDBaumart 2, again reachable only through the three-argument lookup.
        ' GetStoffgehalt_gProkg(4, 2, 7) with class 2 returns Mg 1.319739819.
        row("IDElement") = 1
        row("ElementName") = "C"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 493.1107178
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 2
        row("ElementName") = "Ca"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 6.532428265
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 3
        row("ElementName") = "K"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 2.338217974
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 4
        row("ElementName") = "Mg"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 1.319739819
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 5
        row("ElementName") = "N"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 4.629294872
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 6
        row("ElementName") = "P"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.551835775
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        tblStoffgehalt.Rows.Add(row)
        row = tblStoffgehalt.NewRow()
        row("IDElement") = 7
        row("ElementName") = "S"
        row("IDBaumart") = 2
        row("BaumartName") = "Tanne"
        row("IDKompartiment") = 7
        row("KompartimentName") = "Nichtderbholz inklusive Rinde"
        row("Stoffgehalt_gProKg") = 0.478690833
        row("IDBKEinordnung") = 2
        row("BKEinordnungBez") = "mittel"
        ' The final row of the built-in content table. Together with the earlier blocks this makes
        ' 213 rows, each with a distinct four-part key.
        tblStoffgehalt.Rows.Add(row)

        ' The caller replaces both tables together with this one and the tblBA fallback, so the
        ' species IDs above stay consistent with the built-in mapping.
        Return tblStoffgehalt
    End Function

#End Region

#Region "Attribute"

    ''' <summary>
    ''' Backing field for IDBodenkundlicheEinordnung. It is set by both constructors, so it is never
    ''' left at its default of 0.
    ''' </summary>
    Dim intIDBodenkundlicheEinordnung As Integer
    ''' <summary>
    ''' The seven content fields are 0 until SetStoffgehalt runs. Each holds grams per kilogram of
    ''' dry matter for the last species and compartment requested.
    ''' </summary>
    Dim sngGehaltKohlenstoff As Single
    ''' <summary>
    ''' Holds the last value assigned to Calcium_gProkg, whether it came from a SetStoffgehalt call
    ''' or from a caller. Nothing else in the class reads it.
    ''' </summary>
    Dim sngCa As Single
    ''' <summary>
    ''' Backing field of Kalium_gProkg. After a two-argument SetStoffgehalt for compartment 6 it
    ''' holds the wood-plus-bark sum rather than a single row.
    ''' </summary>
    Dim sngK As Single
    ''' <summary>
    ''' Backing field of Magnesium_gProkg. Like the other six fields it is written only through its
    ''' property setter.
    ''' </summary>
    Dim sngMg As Single
    ''' <summary>
    ''' Backing field of Stickstoff_gProkg. It receives the IDElement 5 lookup.
    ''' </summary>
    Dim sngN As Single
    ''' <summary>
    ''' Backing field of Phosphor_gProkg. It receives the IDElement 6 lookup.
    ''' </summary>
    Dim sngP As Single
    ''' <summary>
    ''' Backing field of Schwefel_gProkg. It receives the IDElement 7 lookup, the last of the seven
    ''' calls in each SetStoffgehalt branch.
    ''' </summary>
    Dim sngS As Single

#End Region

#Region "Methoden"

    ''' <summary>
    ''' Loads both lookup tables once per instance and sets the soil class to mittel.
    ''' </summary>
    Public Sub New()
        ' The two reads run in order. If the first throws, the second is never attempted and
        ' control goes straight to the Catch.
        Try
            ' Both reads share one Try. If either throws, the Catch replaces both tables, so
            ' database species IDs are never combined with built-in content rows or the reverse.
            ' The fallback is used only when a call throws; a table that is returned is used as it
            ' is.
            tblBA = clsDB.GetTableStammdaten("zDef_StoffgehaltBA")
            ' If this read throws, tblBA already holds the database result. The Catch overwrites
            ' it before the constructor finishes, so the instance never keeps it.
            tblStoffGehalt = clsDB.GetTableStammdaten("zDef_StoffgehaltKoeff")
        Catch ex As Exception
            ' Any exception thrown while building the fallback is not caught, so it leaves the
            ' constructor. One case is a duplicate primary key, which makes Rows.Add throw.
            tblBA = CreateTableBAStoffgehalt()
            ' Each instance that falls back builds its own new pair of tables, with 20 mapping
            ' rows and 213 content rows. Instances created in this path therefore each hold
            ' separate table objects.
            tblStoffGehalt = CreateTableStoffgehalt()
        End Try

        ' 2 is BKBewertungID.mittel, the only soil class present in the built-in content table.
        ' With the fallback data, any other value makes the three-argument lookup return 0.
        IDBodenkundlicheEinordnung = 2
    End Sub

    ''' <summary>
    ''' Same loading as the parameterless constructor, but the caller chooses the soil class for the
    ''' three-argument GetStoffgehalt_gProkg. The value is not checked against BKBewertungID.
    ''' </summary>
    Public Sub New(ByVal DefaultIDBodenkundlicheEinordnung As Integer)
        ' This block repeats the loading of the parameterless constructor line for line. A change
        ' to the table names or the fallback order has to be made in both constructors to keep
        ' them alike.
        Try
            ' The same master-data name as in the parameterless constructor. This is where both
            ' constructors get the harvesting-ID mapping.
            tblBA = clsDB.GetTableStammdaten("zDef_StoffgehaltBA")
            ' The second read, for the content coefficients. If it throws, the mapping from the
            ' line above is discarded by the Catch.
            tblStoffGehalt = clsDB.GetTableStammdaten("zDef_StoffgehaltKoeff")
        Catch ex As Exception
            ' The fallback order mirrors the parameterless constructor, mapping table first and
            ' then content table.
            tblBA = CreateTableBAStoffgehalt()
            ' The built-in content table holds only class 2. If this constructor falls back,
            ' DefaultIDBodenkundlicheEinordnung values of 1 or 3 leave the three-argument lookup
            ' returning 0.
            tblStoffGehalt = CreateTableStoffgehalt()
        End Try

        ' Stored without a range check; values outside 1 to 3 simply find no rows.
        IDBodenkundlicheEinordnung = DefaultIDBodenkundlicheEinordnung
    End Sub

    ''' <summary>
    ''' Read only by the three-argument GetStoffgehalt_gProkg. Both SetStoffgehalt overloads take
    ''' their soil class elsewhere.
    ''' </summary>
    Public Property IDBodenkundlicheEinordnung() As Integer
        Get
            ' Returns the stored soil class unchanged. The three-argument GetStoffgehalt_gProkg
            ' places it in the fourth key slot on every call.
            Return intIDBodenkundlicheEinordnung
        End Get
        Set(ByVal Value As Integer)
            ' There is no validation here. Any Integer is stored, including 0 or negative values,
            ' and lookups then use it exactly as given.
            intIDBodenkundlicheEinordnung = Value
        End Set
    End Property

    ''' <summary>
    ''' Public setters let callers overwrite a value. The next SetStoffgehalt call replaces it
    ''' again.
    ''' </summary>
    Public Property Kohlenstoff_gProkg As Single
        Get
            ' Returns whatever the last writer left: a lookup result, a compartment 6
            ' wood-plus-bark sum, or a caller's own value.
            Return sngGehaltKohlenstoff
        End Get
        Set(ByVal Value As Single)
            ' Both SetStoffgehalt overloads write carbon through this setter. Changing the setter
            ' therefore changes how every lookup result is stored.
            sngGehaltKohlenstoff = Value
        End Set
    End Property

    ''' <summary>
    ''' Written from IDElement 2 in both overloads. For compartment 6 through the two-argument form
    ''' it holds a sum, for example about 25.587 g/kg for harvesting ID 16.
    ''' </summary>
    Public Property Calcium_gProkg As Single
        Get
            ' Returns 0 until the first SetStoffgehalt call or direct assignment.
            Return sngCa
        End Get
        Set(ByVal Value As Single)
            ' Stores the value without a range check. A negative value set by a caller stays until
            ' the next SetStoffgehalt call.
            sngCa = Value
        End Set
    End Property

    ''' <summary>
    ''' Written from IDElement 3. It is 0 after a needle request for harvesting IDs 11 to 20 with
    ''' the built-in data.
    ''' </summary>
    Public Property Kalium_gProkg As Single
        Get
            ' Returns the last stored potassium value.
            Return sngK
        End Get
        Set(ByVal Value As Single)
            ' Overwritten by every SetStoffgehalt call, whichever branch that call takes.
            sngK = Value
        End Set
    End Property

    ''' <summary>
    ''' Written from IDElement 4. For harvesting ID 14 and compartment 6 it becomes 0.139468431 +
    ''' 0.897322536, about 1.037 g/kg.
    ''' </summary>
    Public Property Magnesium_gProkg As Single
        Get
            ' Returns the last stored magnesium value.
            Return sngMg
        End Get
        Set(ByVal Value As Single)
            ' The setter is public, so code outside the class can replace the lookup result
            ' between SetStoffgehalt calls.
            sngMg = Value
        End Set
    End Property

    ''' <summary>
    ''' Written from IDElement 5. For needles the built-in values lie between about 13 and 17 g/kg,
    ''' depending on the mapped species.
    ''' </summary>
    Public Property Stickstoff_gProkg As Single
        Get
            ' Returns the last stored nitrogen value.
            Return sngN
        End Get
        Set(ByVal Value As Single)
            ' Stores the value as given. SetStoffgehalt replaces it with 0 when the lookup misses.
            sngN = Value
        End Set
    End Property

    ''' <summary>
    ''' Written from IDElement 6. For harvesting ID 8 and compartment 8 it becomes 1.334807038.
    ''' </summary>
    Public Property Phosphor_gProkg As Single
        Get
            ' Returns the last stored phosphorus value.
            Return sngP
        End Get
        Set(ByVal Value As Single)
            ' Stores the value as given, with no rounding beyond Single precision.
            sngP = Value
        End Set
    End Property

    ''' <summary>
    ''' Written from IDElement 7, the last of the seven lookups in each branch.
    ''' </summary>
    Public Property Schwefel_gProkg As Single
        Get
            ' Returns the last stored sulphur value.
            Return sngS
        End Get
        Set(ByVal Value As Single)
            ' Stores the value as given. Nothing here keeps it in step with the other six
            ' properties.
            sngS = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets all seven contents for an explicit soil class. The compartment is passed through
    ''' unchanged. Derbholz_mit_Rinde (6) has no rows in the built-in table, so this overload
    ''' returns all zeros for it; the two-argument overload builds that compartment from 4 and 5.
    ''' </summary>
    Public Sub SetStoffgehalt(ByVal IDBaumartHolzernte As System.Int16, ByVal IDKompartiment As Integer, ByVal IDBKEinordnung As Integer)
        ' Every call overwrites all seven properties, so a value from an earlier species or
        ' compartment never survives. A missing row replaces it with 0.
        Kohlenstoff_gProkg = GetStoffgehalt_gProkg(ElementID.Kohlenstoff, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
        ' The species is translated through tblBA separately in each of these seven calls. Nothing
        ' in this Sub changes tblBA, so all seven results come from the same IDBaumart.
        Calcium_gProkg = GetStoffgehalt_gProkg(ElementID.Calcium, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
        ' With the built-in data, an IDBKEinordnung of 1 or 3 makes every call miss. K then
        ' becomes 0 along with the other six properties.
        Kalium_gProkg = GetStoffgehalt_gProkg(ElementID.Kalium, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
        ' For example, SetStoffgehalt(13, 7, 2) maps 13 to IDBaumart 11 and sets Magnesium_gProkg
        ' to 0.439888746.
        Magnesium_gProkg = GetStoffgehalt_gProkg(ElementID.Magnesium, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
        ' SetStoffgehalt(6, 8, 2) sets Stickstoff_gProkg to 15.20094013 from the IDBaumart 6
        ' needle rows.
        Stickstoff_gProkg = GetStoffgehalt_gProkg(ElementID.Stickstoff, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
        ' SetStoffgehalt(8, 8, 2) sets Phosphor_gProkg to 1.334807038, since 8 maps to IDBaumart
        ' 6.
        Phosphor_gProkg = GetStoffgehalt_gProkg(ElementID.Phosphor, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
        ' The last assignment of the Sub. After it, all seven properties reflect the same species,
        ' compartment and soil class.
        Schwefel_gProkg = GetStoffgehalt_gProkg(ElementID.Schwefel, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
    End Sub

    ''' <summary>
    ''' Sets all seven contents for the medium soil class. Derbholz_mit_Rinde has no rows of its
    ''' own, so for that compartment the wood and bark values are combined here.
    ''' </summary>
    Public Sub SetStoffgehalt(ByVal IDBaumartHolzernte As System.Int16, ByVal IDKompartiment As Integer)
        ' A local variable, so the instance's IDBodenkundlicheEinordnung property has no influence
        ' on this overload.
        Dim IDBKEinordnung As Integer
        ' Fixed to mittel (2) regardless of the IDBodenkundlicheEinordnung property. The built-in
        ' table holds only class 2, so this always matches the fallback data.
        IDBKEinordnung = BKBewertungID.mittel

        ' Only Derbholz_mit_Rinde (6) is derived. Every other ID, including ones that are not in
        ' KompartimentID, is passed to the lookup unchanged and yields 0 where no row exists.
        Select Case IDKompartiment
            ' Each element is the sum of compartment 4 and compartment 5 for the same species and
            ' soil class. For example, with harvesting species 3 (mapped to IDBaumart 3), N is
            ' 0.701459646 + 3.909710169 = 4.611 g/kg. With species 11, Ca is 0.948197067 +
            ' 16.68379021 = 17.632 g/kg. If one part has no row, it adds 0 and the result equals
            ' the other part alone.
            Case KompartimentID.Derbholz_mit_Rinde
                'Berechnung der Werte als Addition von Derbholz und Derbholzrinde
                Kohlenstoff_gProkg = GetStoffgehalt_gProkg(ElementID.Kohlenstoff, IDBaumartHolzernte, KompartimentID.Derbholz_ohne_Rinde, IDBKEinordnung) + GetStoffgehalt_gProkg(ElementID.Kohlenstoff, IDBaumartHolzernte, KompartimentID.Derbholz_nur_Rinde, IDBKEinordnung)
                ' For harvesting ID 10, mapped to IDBaumart 1: 0.954185426 + 10.13020611, about
                ' 11.084 g/kg.
                Calcium_gProkg = GetStoffgehalt_gProkg(ElementID.Calcium, IDBaumartHolzernte, KompartimentID.Derbholz_ohne_Rinde, IDBKEinordnung) + GetStoffgehalt_gProkg(ElementID.Calcium, IDBaumartHolzernte, KompartimentID.Derbholz_nur_Rinde, IDBKEinordnung)
                ' For harvesting ID 9, mapped to IDBaumart 6: 0.484245807 + 1.760214448, about
                ' 2.244 g/kg.
                Kalium_gProkg = GetStoffgehalt_gProkg(ElementID.Kalium, IDBaumartHolzernte, KompartimentID.Derbholz_ohne_Rinde, IDBKEinordnung) + GetStoffgehalt_gProkg(ElementID.Kalium, IDBaumartHolzernte, KompartimentID.Derbholz_nur_Rinde, IDBKEinordnung)
                ' For harvesting ID 14, mapped to IDBaumart 12: 0.139468431 + 0.897322536, about
                ' 1.037 g/kg.
                Magnesium_gProkg = GetStoffgehalt_gProkg(ElementID.Magnesium, IDBaumartHolzernte, KompartimentID.Derbholz_ohne_Rinde, IDBKEinordnung) + GetStoffgehalt_gProkg(ElementID.Magnesium, IDBaumartHolzernte, KompartimentID.Derbholz_nur_Rinde, IDBKEinordnung)
                ' For harvesting ID 15: 1.43768239 + 5.348256588, about 6.786 g/kg.
                Stickstoff_gProkg = GetStoffgehalt_gProkg(ElementID.Stickstoff, IDBaumartHolzernte, KompartimentID.Derbholz_ohne_Rinde, IDBKEinordnung) + GetStoffgehalt_gProkg(ElementID.Stickstoff, IDBaumartHolzernte, KompartimentID.Derbholz_nur_Rinde, IDBKEinordnung)
                ' For harvesting ID 19, mapped to IDBaumart 11: 0.10473074 + 0.471683472, about
                ' 0.576 g/kg.
                Phosphor_gProkg = GetStoffgehalt_gProkg(ElementID.Phosphor, IDBaumartHolzernte, KompartimentID.Derbholz_ohne_Rinde, IDBKEinordnung) + GetStoffgehalt_gProkg(ElementID.Phosphor, IDBaumartHolzernte, KompartimentID.Derbholz_nur_Rinde, IDBKEinordnung)
                ' For harvesting ID 7, mapped to IDBaumart 3: 0.060227185 + 0.330438673, about
                ' 0.391 g/kg. Each sum adds two Single lookups, so the result is a Single.
                Schwefel_gProkg = GetStoffgehalt_gProkg(ElementID.Schwefel, IDBaumartHolzernte, KompartimentID.Derbholz_ohne_Rinde, IDBKEinordnung) + GetStoffgehalt_gProkg(ElementID.Schwefel, IDBaumartHolzernte, KompartimentID.Derbholz_nur_Rinde, IDBKEinordnung)
            ' Direct lookup for compartments that are stored as rows: 4, 5, 7 and 8 in the
            ' built-in table.
            Case Else
                ' A direct request for compartment 4 or 5 returns one part only. For harvesting ID
                ' 3 and compartment 4, carbon is 475.9350281, not the 980.13 of compartment 6.
                Kohlenstoff_gProkg = GetStoffgehalt_gProkg(ElementID.Kohlenstoff, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
                ' For harvesting ID 16 and compartment 7 this sets Calcium_gProkg to 4.877935886.
                Calcium_gProkg = GetStoffgehalt_gProkg(ElementID.Calcium, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
                ' For harvesting ID 15 and compartment 7 this sets Kalium_gProkg to 3.023641348.
                Kalium_gProkg = GetStoffgehalt_gProkg(ElementID.Kalium, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
                ' For harvesting ID 17 and compartment 8 this sets Magnesium_gProkg to 0, because
                ' IDBaumart 12 has no needle rows.
                Magnesium_gProkg = GetStoffgehalt_gProkg(ElementID.Magnesium, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
                ' For harvesting ID 6 and compartment 8 this sets Stickstoff_gProkg to
                ' 15.20094013.
                Stickstoff_gProkg = GetStoffgehalt_gProkg(ElementID.Stickstoff, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
                ' For harvesting ID 1 and compartment 5 this sets Phosphor_gProkg to 0.520594001.
                Phosphor_gProkg = GetStoffgehalt_gProkg(ElementID.Phosphor, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
                ' For harvesting ID 12 and compartment 5 this sets Schwefel_gProkg to 0.544715345.
                Schwefel_gProkg = GetStoffgehalt_gProkg(ElementID.Schwefel, IDBaumartHolzernte, IDKompartiment, IDBKEinordnung)
        End Select

    End Sub

    ''' <summary>
    ''' Lookup for one element. The species ID is first translated through tblBA, then the four-part
    ''' key is searched in tblStoffGehalt. Every miss ends in 0: an unknown species, a missing
    ''' element, a missing compartment, a missing soil class, or a missing table. So a zero result
    ''' cannot be told apart from a real content of zero.
    ''' </summary>
    Public Function GetStoffgehalt_gProkg(ByVal IDElement As Int16, ByVal IDBaumartHolzernte As Int16, ByVal IDKompartiment As Integer, ByVal IDBKEinordnung As Integer) As Single
        ' Declared Int16 to match the IDBaumart key column. The tblBA cell, read as Object, is
        ' converted to Int16 when assigned.
        Dim IDBANaehrstoff As Int16
        ' Remains Nothing when Find has no row for the harvesting ID, which leaves IDBANaehrstoff
        ' at its default.
        Dim rowBaumart As DataRow
        'Suche BA Id Nährstoff
        rowBaumart = tblBA.Rows.Find(IDBaumartHolzernte)
        ' If the harvesting species has no row, IDBANaehrstoff keeps its default of 0. No built-in
        ' Stoffgehalt row has IDBaumart 0, so the lookup below finds nothing and the result is 0.
        If Not IsNothing(rowBaumart) Then
            ' The many-to-one mapping happens here. For example, harvesting species 13 maps to 11
            ' in the built-in table, so it reads the IDBaumart 11 rows. Its Ca content for
            ' compartment 4 is then 0.948 g/kg.
            IDBANaehrstoff = rowBaumart("IDBANaehrstoff")
        End If

        ' Find matches values by position against the primary key columns. This order must stay
        ' element, species, compartment, soil class, exactly as set in CreateTableStoffgehalt.
        ' Swapping two entries silently finds the wrong row or none.
        Dim PrimaryKeyValues(3) As Object
        ' IDElement goes into the key unchanged. The ElementID members passed by SetStoffgehalt
        ' arrive here as Int16 values from 1 to 7.
        PrimaryKeyValues(0) = IDElement
        ' This slot holds the mapped species, not the caller's harvesting ID. For harvesting ID 20
        ' it holds 11.
        PrimaryKeyValues(1) = IDBANaehrstoff
        ' Compartment 6 passed here directly, as the three-argument SetStoffgehalt does, finds no
        ' built-in row.
        PrimaryKeyValues(2) = IDKompartiment
        ' The caller's soil class. The instance property IDBodenkundlicheEinordnung plays no part
        ' in this overload.
        PrimaryKeyValues(3) = IDBKEinordnung
        ' Guards only the content table. tblBA is used above without such a check.
        If Not IsNothing(tblStoffGehalt) Then
            ' Find with an array searches the composite primary key, so tblStoffGehalt needs a
            ' four-column key in exactly this order. The built-in table sets one, and a table
            ' without a primary key makes Find throw.
            Dim rowStoffgehalt As DataRow = tblStoffGehalt.Rows.Find(PrimaryKeyValues)
            ' When no row matches, the function ends without assigning a result. A Visual Basic
            ' Function then returns the default Single, 0.
            If Not IsNothing(rowStoffgehalt) Then
                ' Assigning through the function name does not leave the function. No statement
                ' follows, so the value read from the row is what is returned.
                GetStoffgehalt_gProkg = rowStoffgehalt("Stoffgehalt_gProKg")
            End If
        End If
    End Function

    ''' <summary>
    ''' Unlike the four-argument overload, this one skips the tblBA translation. IDBaumartHolzernte
    ''' goes straight into the IDBaumart key column, and the soil class comes from the
    ''' IDBodenkundlicheEinordnung property rather than from a parameter.
    ''' </summary>
    Public Function GetStoffgehalt_gProkg(ByVal IDElement As Int16, ByVal IDBaumartHolzernte As Int16, ByVal IDKompartiment As Integer) As Single
        ' Builds the same four-slot key as the other overload and so depends on the same primary
        ' key order.
        Dim PrimaryKeyValues(3) As Object
        ' The element code is passed through unchanged, as in the other overload.
        PrimaryKeyValues(0) = IDElement
        ' Because there is no mapping, the value must already be an IDBaumart of the content
        ' table. In the built-in data this overload is the only path to the IDBaumart 2, 7 and 20
        ' rows, since no IDBAHolzernte maps to them.
        PrimaryKeyValues(1) = IDBaumartHolzernte
        ' Compartment 6 is not derived here either. With the built-in data it finds no row and
        ' yields 0.
        PrimaryKeyValues(2) = IDKompartiment
        ' Reads the instance setting each call. Changing IDBodenkundlicheEinordnung therefore
        ' changes later results of this overload, but not of SetStoffgehalt.
        PrimaryKeyValues(3) = IDBodenkundlicheEinordnung
        ' As in the other overload, a content table reference of Nothing yields 0 instead of an
        ' exception.
        If Not IsNothing(tblStoffGehalt) Then
            ' This is the only table access in this overload. tblBA is not consulted, so a missing
            ' or empty mapping table does not affect the result.
            Dim rowStoffgehalt As DataRow = tblStoffGehalt.Rows.Find(PrimaryKeyValues)
            ' A found row returns its stored Single. A miss leaves the function without a Return
            ' and so yields 0.
            If Not IsNothing(rowStoffgehalt) Then
                ' A missing row falls through to End Function and yields 0, as in the other
                ' overload.
                Return rowStoffgehalt("Stoffgehalt_gProKg")
            End If
        End If
    End Function

#End Region

End Class
