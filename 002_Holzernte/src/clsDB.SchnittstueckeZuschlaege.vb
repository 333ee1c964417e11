' Shared clsDB read routines that pull aggregated piece, sort-piece and ZuschlagB data over OLE DB
' and hand it to result lists or cost objects of the caller. Every routine follows one path: build
' the SQL text, open the shared connection from clsGlobal if it is closed, run a reader, copy each
' row into a new object, a caller-supplied list or a cost object, then close the reader. Piece
' counts are weighted as AnzahlStueck * BaumNrAnzahl, and volume, diameter and length sums carry
' the same weight, so the averages divide by that weighted count. Filters arrive as raw SQL text
' and are spliced into the WHERE clause, while hieb, species and work IDs are bound as positional
' ? parameters. No routine closes the shared connection, so it stays open for the next call.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Math
Imports DAO = Microsoft.Office.Interop.Access.Dao
Imports libHESchaft

Partial Public Class clsDB

#Region "Readfunktionen aus der Tabelle Holzernte.mdb"


#Region "Readfunktionen aus der Tabelle M6ResLos"


    ''' <summary>
    ''' Returns one clsStueckmasse per group of lot, species, Kurzholz flag and sort ID, with the
    ''' weighted piece count, both volume sums, and the SortimentName and NbLb taken from the
    ''' matching M6ResLos row. The result is never Nothing: when no row matches, an empty ArrayList
    ''' is returned.
    ''' </summary>
    Public Shared Function GetM6StueckMasseListeV(ByVal strSQLFilter As String) As ArrayList

        Dim cmdDb As New OleDbCommand
        Dim drReader As OleDbDataReader
        Dim strSQL As String
        Dim strWhere As String = String.Empty
        Dim arlIntern As New ArrayList
        ' A non-empty filter is chained with AND in front of the fixed LosNr > 0 test. An empty
        ' filter therefore still yields a valid WHERE clause, and so does Nothing, because VB
        ' compares Nothing equal to String.Empty. The filter must be a complete boolean expression
        ' on the joined tables.
        If strSQLFilter <> String.Empty Then
            strWhere = strSQLFilter + " AND "
        End If
        ' Each piece row is weighted by AnzahlStueck * BaumNrAnzahl. For example, a row with
        ' Vol_EfmoR 0.5, AnzahlStueck 2 and BaumNrAnzahl 3 adds 6 to Anzahl and 3.0 to
        ' SumVol_EfmoR. The inner join on lot, species, collective and hieb keeps only pieces that
        ' have a matching M6ResLos row.
        strSQL = "SELECT M4Schnittstueck.LosNr, M4Schnittstueck.IDBa, M4Schnittstueck.Kurzholz, M4Schnittstueck.HksSorteID, " & _
                     "Sum(AnzahlStueck*BaumNrAnzahl) AS Anzahl, " & _
                     "Sum(Vol_EfmoR*AnzahlStueck*BaumNrAnzahl) AS SumVol_EfmoR, " & _
                     "Sum(Vol_EfmmR*AnzahlStueck*BaumNrAnzahl) AS SumVol_EfmmR, " & _
                     "M6ResLos.SortimentName, M6ResLos.NbLb " & _
                     "FROM  M4Schnittstueck INNER JOIN M6ResLos ON (M4Schnittstueck.LosNr = M6ResLos.IDLosNr) AND (M4Schnittstueck.IDBa = M6ResLos.IDBa) AND (M4Schnittstueck.IDKollektiv = M6ResLos.IDKollektiv) AND (M4Schnittstueck.IDHieb = M6ResLos.IDHieb) " & _
                     "WHERE (" & strWhere & " LosNr > 0) " & _
                     "GROUP BY M4Schnittstueck.LosNr, M4Schnittstueck.IDBa, M4Schnittstueck.Kurzholz, M4Schnittstueck.HksSorteID, M6ResLos.SortimentName, M6ResLos.HKSSorteName, M6ResLos.NbLb;"

        ' The shared work connection is opened only when it is closed and is left open afterwards
        ' for later reads.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL
        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                Dim oNewItem As New clsM6.clsStueckmasse
                With oNewItem
                    ' Column indexes follow the SELECT order. A NULL column leaves the property at
                    ' the value it has right after construction.
                    If Not drReader.IsDBNull(0) Then .LosNrID = CType(drReader.GetValue(0), Short)
                    If Not drReader.IsDBNull(1) Then .BaumartID = CType(drReader.GetValue(1), Short)
                    If Not drReader.IsDBNull(2) Then .Kurzholz = CType(drReader.GetValue(2), Boolean)
                    If Not drReader.IsDBNull(3) Then .HksSorteID = CType(drReader.GetValue(3), Short)
                    ' The weighted sums are narrowed to Single, so very large counts or volumes
                    ' keep only about seven significant digits.
                    If Not drReader.IsDBNull(4) Then .Stueckzahl = CType(drReader.GetValue(4), Single)
                    If Not drReader.IsDBNull(5) Then .VolumenVerwertet_EfmoR = CType(drReader.GetValue(5), Single)
                    If Not drReader.IsDBNull(6) Then .VolumenVerwertet_EfmmR = CType(drReader.GetValue(6), Single)
                    If Not drReader.IsDBNull(7) Then .SortimentName = CType(drReader.GetValue(7), String)
                    If Not drReader.IsDBNull(8) Then .NbLb = CType(drReader.GetValue(8), Short)
                End With
                arlIntern.Add(oNewItem)
                oNewItem = Nothing
            Loop
            arlIntern.TrimToSize()
        End If
        ' The return value is assigned before the cleanup, so the reader can still be closed after
        ' the result is fixed.
        GetM6StueckMasseListeV = arlIntern

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            ' Closes the reader if it is still open. The command is only released, and the
            ' connection stays open.
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If

    End Function

    ''' <summary>
    ''' Sums the efm and srm volumes of sort 5 from ResSorterloes, one clsStueckmasse per group of
    ''' hieb, species and sort; only species, sort and the two volumes are filled. IDHieb is grouped
    ''' but not selected, so a filter spanning several hiebs returns several items with the same
    ''' species.
    ''' </summary>
    Public Shared Function GetM6StueckmasseListeEnergieholz(ByVal strSQLFilter As String) As ArrayList

        Dim cmdDb As New OleDbCommand
        Dim drReader As OleDbDataReader
        Dim strSQL As String
        Dim arlIntern As New ArrayList

        ' The optional filter is joined to the fixed HKSSorteID = 5 test with AND. The parameter
        ' is ByVal, so the caller's string is not changed.
        If Not strSQLFilter = String.Empty Then
            strSQLFilter += " AND "
        End If

        strSQL = "SELECT ResSorterloes.IDBa, ResSorterloes.HKSSorteID, Sum(ResSorterloes.Vol_EfmmR) AS SummevonVol_EfmmR, Sum(ResSorterloes.Vol_SrmmR) AS SummevonVol_SrmmR FROM  ResSorterloes " & _
                "WHERE (" & strSQLFilter & " HKSSorteID = 5 ) " & _
                "GROUP BY ResSorterloes.IDHieb, ResSorterloes.IDBa, ResSorterloes.HKSSorteID "

        ' ResSorterloes is read through the hieb connection, not through the work connection used
        ' for the M4 tables.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSQL
        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                Dim objStueckmasse As New clsM6.clsStueckmasse
                With objStueckmasse
                    If Not drReader.IsDBNull(0) Then .BaumartID = CType(drReader.GetValue(0), Short)
                    If Not drReader.IsDBNull(1) Then .HksSorteID = CType(drReader.GetValue(1), Short)
                    If Not drReader.IsDBNull(2) Then .VolumenVerwertet_EfmmR = CType(drReader.GetValue(2), Single)
                    ' The srm sum goes to VolumenEnergieholz_SrmmR, while the efm sum lands in
                    ' VolumenVerwertet_EfmmR, the same property GetM6StueckMasseListeV fills.
                    If Not drReader.IsDBNull(3) Then .VolumenEnergieholz_SrmmR = CType(drReader.GetValue(3), Single)
                End With
                arlIntern.Add(objStueckmasse)
                objStueckmasse = Nothing
            Loop
            arlIntern.TrimToSize()
        End If
        GetM6StueckmasseListeEnergieholz = arlIntern

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If

    End Function

    ''' <summary>
    ''' Writes the weighted count, volume and mean DmoR of pieces with DmoR &lt; 14 and Lage &gt; 1
    ''' into the three ByRef arguments. strSQLFilter is required: it sits directly before AND, so an
    ''' empty string produces invalid SQL.
    ''' </summary>
    Public Shared Sub ReadM6ESTSchnittstueckeIII(ByVal strSQLFilter As String, ByRef sngAnzahl As Single, ByRef sngVolumen As Single, ByRef mDmoR As Single)

        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim strSQL As String


        ' Without GROUP BY, the aggregate returns one row even when nothing matches, and its sums
        ' are then NULL. Each NULL leaves the matching ByRef argument at the value the caller
        ' passed in.
        strSQL = "SELECT  Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl, " & _
                " Sum(DmoR * AnzahlStueck * BaumNrAnzahl) AS SumDmoR, " & _
                " Sum(Vol_EfmoR * AnzahlStueck * BaumNrAnzahl) AS SumVol FROM M4Schnittstueck WHERE ( " & strSQLFilter & " AND DmoR < 14 AND Lage > 1);"
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL
        drReader = cmdDb.ExecuteReader
        If drReader.HasRows = True Then
            ' Only one row is read, since the ungrouped aggregate never returns a second row.
            drReader.Read()
            If Not drReader.IsDBNull(0) = True Then sngAnzahl = CType(drReader.GetValue(0), Single)
            If Not drReader.IsDBNull(1) = True Then mDmoR = CType(drReader.GetValue(1), Single)
            If Not drReader.IsDBNull(2) = True Then sngVolumen = CType(drReader.GetValue(2), Single)
            ' mDmoR first holds the weighted DmoR sum and is turned into the mean, rounded half
            ' up: a sum of 250 over 20 pieces gives Int(12.5 + 0.5) = 13. When the count is not
            ' positive, no division happens and mDmoR keeps whatever it held after the read.
            If sngAnzahl > 0 Then
                mDmoR = CSng(Int(mDmoR / sngAnzahl + 0.5))
            End If
        End If

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Appends at most one stcESTResSortenstueck with weighted count, volume, mean DmoR and mean
    ''' Laenge for all pieces matching the filter. The filter forms the whole WHERE clause, so it
    ''' must be non-empty. Nothing already in the list is removed.
    ''' </summary>
    Public Shared Sub ReadM6ESTSchnittstueckeII(ByVal strSQLFilter As String, ByRef arlSchnittstueckListeEST As ArrayList)

        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim strSQL As String

        ' The single aggregate row always comes back, even with NULL sums, so the SumAnzahl > 0
        ' check below is what keeps an empty match out of the list.
        strSQL = "SELECT  Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl, " & _
                " Sum(DmoR * AnzahlStueck * BaumNrAnzahl) AS SumDmoR, " & _
                " Sum(Laenge * AnzahlStueck * BaumNrAnzahl) AS SumLaenge, " & _
                " Sum(Vol_EfmoR * AnzahlStueck * BaumNrAnzahl) AS SumVol FROM M4Schnittstueck WHERE ( " & strSQLFilter & ");"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL

        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                Dim stcSortenstueck As New clsGlobal.stcESTResSortenstueck
                With stcSortenstueck
                    If Not drReader.IsDBNull(0) = True Then .SumAnzahl = CType(drReader.GetValue(0), Single)
                    If Not drReader.IsDBNull(1) = True Then .mDmoR = CType(drReader.GetValue(1), Single)
                    If Not drReader.IsDBNull(2) = True Then .mLaenge = CType(drReader.GetValue(2), Single)
                    If Not drReader.IsDBNull(3) = True Then .SumVolumen = CType(drReader.GetValue(3), Single)
                    ' Groups with a count of zero or less are not added, which also avoids
                    ' dividing by zero.
                    If .SumAnzahl > 0 Then
                        '----mittleren DMO berechnen
                        .mDmoR = CSng(Int(.mDmoR / .SumAnzahl + 0.5))
                        ' Mean length is the weighted Laenge sum divided by the count, without
                        ' rounding; for example, 96 over 20 pieces gives 4.8.
                        .mLaenge = .mLaenge / .SumAnzahl
                        arlSchnittstueckListeEST.Add(stcSortenstueck)
                        stcSortenstueck = New clsGlobal.stcESTResSortenstueck
                    End If
                End With
            Loop
            ' TrimToSize acts on the caller's list, which may already hold entries from earlier
            ' calls.
            arlSchnittstueckListeEST.TrimToSize()
        End If

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns the weighted piece count for one hieb and species with HksSorteID = 2, Lage &gt; 1
    ''' and the given LosAbgelaengt flag. When no piece matches, the sum is NULL and intAnzahl stays
    ''' at its default of 0.
    ''' </summary>
    Public Shared Function GetM6KSVAnzahlSchnittStkII(ByVal intIDHieb As Integer, ByVal shtBaumartID As Short, ByVal sqlFilter As String, ByVal FlagAbgelaengt As Boolean) As Integer

        Dim cmdDb As New OleDbCommand
        Dim prmDatenZschreiben As New OleDbParameter
        ' An optional extra filter is wrapped as AND ( ... ) and appended inside the WHERE
        ' parentheses. Trim is called on it, so Nothing must not be passed.
        If sqlFilter.Trim() <> String.Empty Then sqlFilter = "AND (" & sqlFilter & " )"

        Dim strSQL As String = "SELECT Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl FROM M4Schnittstueck WHERE ((IdHieb = ? ) AND (IdBa = ? )AND (LosAbgelaengt = ?) AND (HksSorteID = 2) AND (Lage > 1 ) " & sqlFilter & ") ;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL

        ' OLE DB binds ? markers by position, so the Add order IDHieb, IDBa, LosAbgelaengt must
        ' match their order in the WHERE clause. The parameter names do not choose the marker.
        Dim prmDaten As OleDbParameter = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmDaten.SourceColumn = "IDHieb"
        prmDaten.Value = intIDHieb

        Dim prmDaten1 As OleDbParameter = cmdDb.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmDaten1.SourceColumn = "IDBa"
        prmDaten1.Value = shtBaumartID

        Dim prmDaten2 As OleDbParameter = cmdDb.Parameters.Add("@LosAbgelaengt", OleDbType.Boolean)
        prmDaten2.SourceColumn = "LosAbgelaengt"
        prmDaten2.Value = FlagAbgelaengt

        Dim drReader As OleDbDataReader = cmdDb.ExecuteReader
        Dim intAnzahl As Integer

        If drReader.HasRows Then
            drReader.Read()
            If Not drReader.IsDBNull(0) Then
                ' CType converts the boxed sum with VB rounding, so a fractional sum such as 2.5
                ' would become 2.
                intAnzahl = CType(drReader.GetValue(0), Integer)
            End If
        End If
        GetM6KSVAnzahlSchnittStkII = intAnzahl
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If

    End Function

    ''' <summary>
    ''' Computes the same weighted count as GetM6KSVAnzahlSchnittStkII, but for HksSorteID = 1 and
    ''' without any Lage or LosAbgelaengt condition. It returns 0 when nothing matches.
    ''' </summary>
    Public Shared Function GetM6KSVAnzahlSchnittstk(ByVal intIDHieb As Integer, ByVal shtBaumartID As Short, ByVal sqlFilter As String) As Integer

        Dim cmdDb As New OleDbCommand
        Dim prmDatenZschreiben As New OleDbParameter

        If sqlFilter.Trim() <> String.Empty Then sqlFilter = "AND (" & sqlFilter & " )"

        Dim strSQL As String = "SELECT Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl FROM M4Schnittstueck WHERE ((IdHieb = ? ) AND (IdBa = ? ) AND (HksSorteID = 1) " & sqlFilter & ") ;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL

        ' Only two ? markers exist here, so IDHieb is added first and IDBa second.
        Dim prmDaten As OleDbParameter = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmDaten.SourceColumn = "IDHieb"
        prmDaten.Value = intIDHieb

        Dim prmDaten1 As OleDbParameter = cmdDb.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmDaten1.SourceColumn = "IDBa"
        prmDaten1.Value = shtBaumartID

        Dim drReader As OleDbDataReader = cmdDb.ExecuteReader
        Dim intAnzahl As Integer

        If drReader.HasRows Then
            drReader.Read()
            If Not drReader.IsDBNull(0) Then
                intAnzahl = CType(drReader.GetValue(0), Integer)
            End If
        End If
        GetM6KSVAnzahlSchnittstk = intAnzahl
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If

    End Function

    ''' <summary>
    ''' Appends one stcESTResSortenstueck per Lage with weighted count and volume. Unlike the II and
    ''' III variants, every group is added, including groups with a zero count, and no diameter or
    ''' length is read.
    ''' </summary>
    Public Shared Sub ReadM6ESTSchnittstuecke(ByVal strSQLFilter As String, ByRef arlSchnittstueckListeEST As ArrayList)

        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim strSQL As String

        Dim stcSortenstueck As New clsGlobal.stcESTResSortenstueck

        ' The filter forms the whole WHERE clause and must be non-empty.
        strSQL = "SELECT Lage, Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl, " & _
                " Sum(Vol_EfmoR * AnzahlStueck * BaumNrAnzahl) AS SumVol FROM M4Schnittstueck WHERE ( " & strSQLFilter & ") GROUP BY Lage; "

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL
        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                With stcSortenstueck
                    ' GetInt16 performs no conversion, so Lage must be stored as a 16-bit integer
                    ' column or the read throws.
                    If Not drReader.IsDBNull(0) = True Then .Lage = drReader.GetInt16(0)
                    If Not drReader.IsDBNull(1) = True Then .SumAnzahl = CType(drReader.GetValue(1), Single)
                    If Not drReader.IsDBNull(2) = True Then .SumVolumen = CType(drReader.GetValue(2), Single)
                    arlSchnittstueckListeEST.Add(stcSortenstueck)
                    ' A fresh instance after each Add means a NULL column in the next group leaves
                    ' the default, not the previous group's value, and the list entries stay
                    ' separate.
                    stcSortenstueck = New clsGlobal.stcESTResSortenstueck
                End With
            Loop
            arlSchnittstueckListeEST.TrimToSize()
        End If

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Appends one stcKSVSortenstueck per group of species, lot, sort and HKSKlasse from
    ''' M4Sortenstueck, for sorts below 4 and one species bound by parameter. The optional filter is
    ''' added with AND; it must not be Nothing, because it is trimmed.
    ''' </summary>
    Public Shared Sub ReadM6SortenstueckeSeil(ByVal shtBaumartID As Short, ByVal strSQLFilter As String, ByRef arlSortenstueckListe As ArrayList)

        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim prmDatenZschreiben As New OleDbParameter
        Dim strSQL As String

        Dim stcSortenstueck As New clsGlobal.stcKSVSortenstueck

        If strSQLFilter.Trim() <> String.Empty Then
            strSQLFilter = "AND (" & strSQLFilter & " )"
        End If
        strSQL = "SELECT LosNr, IDBa, HksSorteID, HKSKlasse, " & _
                    " Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl, " & _
                    " Sum(Vol_EfmoR * AnzahlStueck * BaumNrAnzahl) AS SumVol " & _
                    "FROM M4Sortenstueck " & _
                    "WHERE ((IdBa = ? ) AND (HksSorteID < 4) " & strSQLFilter & ") " & _
                    "GROUP BY IDBa, LosNr, HksSorteID, HKSKlasse ;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL

        prmDatenZschreiben = cmdDb.Parameters.Add("@IDBa", OleDbType.SmallInt)
        prmDatenZschreiben.SourceColumn = "IDBa"
        prmDatenZschreiben.Value = shtBaumartID

        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                With stcSortenstueck
                    If Not drReader.IsDBNull(0) Then .LosNr = drReader.GetInt16(0)
                    If Not drReader.IsDBNull(1) Then .IDBa = drReader.GetInt16(1)
                    If Not drReader.IsDBNull(2) Then .HksSorteID = drReader.GetInt16(2)
                    If Not drReader.IsDBNull(3) Then .HKSKLasse = CType(drReader.GetValue(3), Short)
                    If Not drReader.IsDBNull(4) Then .Anzahl = CType(drReader.GetValue(4), Single)
                    If Not drReader.IsDBNull(5) Then .SumVol_EfmoR = CType(drReader.GetValue(5), Single)
                    ' SortimentName is not read from the table. It is looked up through
                    ' FnGetHksSorteName from the sort ID just read.
                    .SortimentName = FnGetHksSorteName(.HksSorteID)
                    arlSortenstueckListe.Add(stcSortenstueck)
                    stcSortenstueck = New clsGlobal.stcKSVSortenstueck
                End With
            Loop
            arlSortenstueckListe.TrimToSize()
        End If

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Appends one stcESTResSortenstueck per combination of ESTKlasse, HKSKlasse and Guete, with
    ''' weighted count, volume, mean DmoR and mean Laenge. Groups with a count of zero or less are
    ''' skipped, and the filter must be non-empty because it forms the whole WHERE clause.
    ''' </summary>
    Public Shared Sub ReadM6ESTSortenstuecke(ByVal strSQLFilter As String, ByRef arlSortenstueckListeEST As ArrayList)

        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim strSQL As String

        strSQL = "SELECT ESTKlasse, HKSKlasse, Guete, " & _
                " Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl, " & _
                " Sum(DmoR * AnzahlStueck * BaumNrAnzahl) AS SumDmoR, " & _
                " Sum(Laenge * AnzahlStueck * BaumNrAnzahl) AS SumLaenge, " & _
                " Sum(Vol_EfmoR * AnzahlStueck * BaumNrAnzahl) AS SumVol FROM M4Sortenstueck WHERE ( " & strSQLFilter & ") GROUP BY ESTKlasse, HKSKlasse, Guete; "

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmdDb.Connection = clsGlobal.cnnDbWork
        cmdDb.CommandText = strSQL

        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                Dim stcSortenstueck As New clsGlobal.stcESTResSortenstueck
                With stcSortenstueck
                    ' The three class columns are read with GetInt16, which does not convert, so
                    ' they must be 16-bit integer columns.
                    If Not drReader.IsDBNull(0) = True Then .ESTKLasse = drReader.GetInt16(0)
                    If Not drReader.IsDBNull(1) = True Then .HKSKLasse = drReader.GetInt16(1)
                    If Not drReader.IsDBNull(2) = True Then .Guete = drReader.GetInt16(2)
                    If Not drReader.IsDBNull(3) = True Then .SumAnzahl = CType(drReader.GetValue(3), Single)
                    If Not drReader.IsDBNull(4) = True Then .mDmoR = CType(drReader.GetValue(4), Single)
                    If Not drReader.IsDBNull(5) = True Then .mLaenge = CType(drReader.GetValue(5), Single)
                    If Not drReader.IsDBNull(6) = True Then .SumVolumen = CType(drReader.GetValue(6), Single)
                    If .SumAnzahl > 0 Then
                        '----mittleren DMO berechnen
                        .mDmoR = Int(.mDmoR / .SumAnzahl)
                        .mLaenge = .mLaenge / .SumAnzahl
                        arlSortenstueckListeEST.Add(stcSortenstueck)
                        stcSortenstueck = New clsGlobal.stcESTResSortenstueck
                    End If
                End With
            Loop
            arlSortenstueckListeEST.TrimToSize()
        End If

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Loads the ZuschlagB rows of one hieb, for the work ID held by the cost object, into
    ''' oKosten.ZuschlagB. Each row becomes a clsZuschlagB object, and rows are sorted by species
    ''' and then Entrindet.
    ''' </summary>
    Public Shared Sub ReadM6ZuschlagB(ByVal intHiebID As Integer, ByRef oKosten As clsKosten.SeilTarifKSV)

        Dim strSQL As String
        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim prmDaten As New OleDbParameter
        Dim shtTarifID As Short
        ' The work ID comes from oKosten.Teilarbeit, so Teilarbeit must be set on the cost object
        ' before the call.
        shtTarifID = oKosten.Teilarbeit.ID

        strSQL = "SELECT IDBa, Entrindet, Hoehenstufe, SummeZuschlagB FROM M6ZuschlagBaumESTuKSV " & _
                    "WHERE (IDHieb = ?  AND IDTeilarbeit = ? ) ORDER BY IDBa, Entrindet; "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSQL

        ' prmDaten is reused, but each Add creates its own entry in the collection. Binding
        ' follows the ? markers: IDHieb first, then IDTeilarbeit.
        prmDaten = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmDaten.SourceColumn = "IDHieb"
        prmDaten.Value = intHiebID

        prmDaten = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prmDaten.SourceColumn = "IDTeilarbeit"
        prmDaten.Value = shtTarifID
        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                Dim ozuschlagB As New clsKosten.clsZuschlagB
                With ozuschlagB
                    If Not drReader.IsDBNull(0) = True Then .BaumartID = drReader.GetInt16(0)
                    If Not drReader.IsDBNull(1) = True Then .Entrindet = drReader.GetBoolean(1)
                    If Not drReader.IsDBNull(2) = True Then .HoehenStufe = drReader.GetInt16(2)
                    ' GetFloat reads a single-precision value without conversion, so
                    ' SummeZuschlagB must be stored as Single. GetBoolean and GetInt16 place the
                    ' same requirement on their columns.
                    If Not drReader.IsDBNull(3) = True Then .SummeZuschlag_pz = drReader.GetFloat(3)
                End With
                ' Each row creates a new object that is handed to ZuschlagB. Nothing here clears
                ' entries from an earlier load.
                oKosten.ZuschlagB.Hinzufügen(ozuschlagB)
            Loop
        End If

        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (prmDaten Is Nothing) Then prmDaten = Nothing
        If Not (cmdDb Is Nothing) Then cmdDb = Nothing
    End Sub

    ''' <summary>
    ''' Overload for clsKosten.EST that runs the same query as the SeilTarifKSV overload, sorted
    ''' only by species. It passes the four column values straight to ZuschlagB.Hinzufügen instead
    ''' of building an object.
    ''' </summary>
    Public Shared Sub ReadM6ZuschlagBaumESTuKSV(ByVal intHiebID As Integer, ByRef oKosten As clsKosten.EST)

        Dim strSQL As String
        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim prmDaten As New OleDbParameter
        Dim shtHoehenstufe As Short
        Dim shtBaumartID As Short
        Dim blnEntrindet As Boolean
        Dim shtTarifID As Short

        Dim sngSummeZuschlagB As Single

        shtTarifID = oKosten.Teilarbeit.ID

        strSQL = "SELECT IDBa, Entrindet, Hoehenstufe, SummeZuschlagB FROM   M6ZuschlagBaumESTuKSV " & _
                    "WHERE  (IDHieb = ?  AND IDTeilarbeit = ? ) ORDER BY IDBa; "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSQL

        prmDaten = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmDaten.SourceColumn = "IDHieb"
        prmDaten.Value = intHiebID

        prmDaten = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prmDaten.SourceColumn = "IDTeilarbeit"
        prmDaten.Value = shtTarifID
        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                '.BaumartID
                If Not drReader.IsDBNull(0) = True Then shtBaumartID = drReader.GetInt16(0)
                '.Entrindet
                If Not drReader.IsDBNull(1) = True Then blnEntrindet = drReader.GetBoolean(1)
                '.Hoehenstufe
                If Not drReader.IsDBNull(2) = True Then shtHoehenstufe = drReader.GetInt16(2)
                '.SummeZuschlagB
                If Not drReader.IsDBNull(3) = True Then sngSummeZuschlagB = drReader.GetFloat(3)


                ' The four locals are declared outside the loop, so a NULL column repeats the
                ' previous row's value, or the type default on the first row, in this call.
                oKosten.ZuschlagB.Hinzufügen(shtBaumartID, blnEntrindet, shtHoehenstufe, sngSummeZuschlagB)

            Loop
        End If
        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (prmDaten Is Nothing) Then
            prmDaten = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Overload for clsKosten.SeilTarifKSV with the same query and mapping as the EST overload.
    ''' ReadM6ZuschlagB fills the same ZuschlagB through clsZuschlagB objects and also orders by
    ''' Entrindet.
    ''' </summary>
    Public Shared Sub ReadM6ZuschlagBaumESTuKSV(ByVal intHiebID As Integer, ByRef oKosten As clsKosten.SeilTarifKSV)

        Dim strSQL As String
        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim prmDaten As New OleDbParameter
        Dim shtHoehenstufe As Short
        Dim shtBaumart As Short
        Dim blnEntrindet As Boolean
        Dim shtTarifID As Short

        Dim sngSummeZuschlagB As Single

        shtTarifID = oKosten.Teilarbeit.ID

        strSQL = "SELECT IDBa, Entrindet, Hoehenstufe, SummeZuschlagB FROM   M6ZuschlagBaumESTuKSV " & _
                    "WHERE  (IDHieb = ?  AND IDTeilarbeit = ? ) ORDER BY IDBa; "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSQL

        prmDaten = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmDaten.SourceColumn = "IDHieb"
        prmDaten.Value = intHiebID

        prmDaten = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prmDaten.SourceColumn = "IDTeilarbeit"
        prmDaten.Value = shtTarifID
        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                '.BaumartID
                If Not drReader.IsDBNull(0) = True Then shtBaumart = drReader.GetInt16(0)
                '.Entrindet
                If Not drReader.IsDBNull(1) = True Then blnEntrindet = drReader.GetBoolean(1)
                '.Hoehenstufe
                If Not drReader.IsDBNull(2) = True Then shtHoehenstufe = drReader.GetInt16(2)
                '.SummeZuschlagB
                If Not drReader.IsDBNull(3) = True Then sngSummeZuschlagB = drReader.GetFloat(3)

                ' As in the EST overload, a NULL column repeats the previous row's value here,
                ' because the locals persist across iterations.
                oKosten.ZuschlagB.Hinzufügen(shtBaumart, blnEntrindet, shtHoehenstufe, sngSummeZuschlagB)

            Loop
        End If
        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (prmDaten Is Nothing) Then
            prmDaten = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If

    End Sub

    ''' <summary>
    ''' For each row of M6ZuschlagBaumWV matching the hieb and the cost object's work ID, passes the
    ''' species with its Kurzholz and Vermessen flags to ZuschlagProBArtHinzufügen, in species
    ''' order.
    ''' </summary>
    Public Shared Sub ReadM6ZuschlagBaumWV(ByVal intHiebID As Integer, ByRef oKosten As clsKosten.SeilTarifWV)

        Dim strSQL As String
        Dim drReader As OleDbDataReader
        Dim cmdDb As New OleDbCommand
        Dim prmDaten As New OleDbParameter
        ' sht carries the work ID of the cost object and is bound as the second positional
        ' parameter, after IDHieb.
        Dim sht As Short = oKosten.Teilarbeit.ID
        strSQL = "SELECT IDBa, Kurzholz, Vermessen FROM M6ZuschlagBaumWV WHERE  (IDHieb = ?  AND IDTeilarbeit = ? ) ORDER BY IDBa; "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        cmdDb.Connection = clsGlobal.cnnDbHieb
        cmdDb.CommandText = strSQL

        prmDaten = cmdDb.Parameters.Add("@IDHieb", OleDbType.Integer)
        prmDaten.SourceColumn = "IDHieb"
        prmDaten.Value = intHiebID

        prmDaten = cmdDb.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prmDaten.SourceColumn = "IDTeilarbeit"
        prmDaten.Value = sht
        Dim shtBaumartID As Short
        Dim blnKurzholz As Boolean
        Dim blnVermessen As Boolean
        drReader = cmdDb.ExecuteReader

        If drReader.HasRows = True Then
            Do While drReader.Read
                If Not drReader.IsDBNull(0) = True Then shtBaumartID = drReader.GetInt16(0)
                '.Kurzholz
                If Not drReader.IsDBNull(1) = True Then blnKurzholz = drReader.GetBoolean(1)
                If Not drReader.IsDBNull(2) = True Then blnVermessen = drReader.GetBoolean(2)

                ' The species and flag locals are declared once before the loop, so a NULL value
                ' repeats the previous row's value in this call.
                oKosten.ZuschlagProBArtHinzufügen(shtBaumartID, blnKurzholz, blnVermessen)

            Loop
        End If
        'Verfügbare Ressourcen freigeben
        If Not (drReader Is Nothing) Then
            If drReader.IsClosed = False Then
                drReader.Close()
            End If
            drReader = Nothing
        End If
        If Not (prmDaten Is Nothing) Then
            prmDaten = Nothing
        End If
        If Not (cmdDb Is Nothing) Then
            cmdDb = Nothing
        End If

    End Sub

#End Region

#End Region

End Class
