' Saves computed results into the work database through the shared connection cnnDbWork: M4 log
' pieces go to M4Sortenstueck, M4 cut pieces go to M4Schnittstueck, and single M6 cost results go
' to M6ResKosten. Each method follows the same order. It first makes sure the connection is open,
' then selects every column of the target table into a DataSet. An OleDbCommandBuilder then
' derives the INSERT command from that SELECT, one new DataRow is filled per input item, and a
' single Update writes the added rows. The shared flag flagDBVersion82andHigher selects the wider
' column set of newer database schemas, and the SELECT and the row assignments must follow the
' same flag. The M4 methods leave the connection open afterwards, while the M6 method closes it.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient

Imports Holzernte.clsWald
Imports Holzernte.clsGlobal
Imports Holzernte.clsSollkosten
Imports Holzernte.clsDB
Imports System.Math
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Access
Imports Microsoft.Office.Interop.Access.Dao

Imports Holzernte.clsHieb
Imports Holzernte.clsBaumart
Imports Holzernte.clsTeilflaeche
Imports Holzernte.clsKostenart
Imports Holzernte.clsSortiment
Imports Holzernte.clsTarif
Imports Holzernte.clsAggregat

Partial Public Class clsDB


#Region "M4"


    ''' <summary>
    ''' Appends each stcSortiment in the list as a new M4Sortenstueck row and never deletes or
    ''' replaces earlier rows. Errors from loading or saving go to FehlerAusgabe, with a message box
    ''' in developer mode, and are not raised to the caller. From the caller's view, a failed save
    ''' therefore ends quietly.
    ''' </summary>
    Public Shared Sub InsertWorkM4SortenStueck(arlSortenstueck As ArrayList)

        ' Opens the shared connection only when it is fully closed. It is not closed at the end,
        ' so it stays open for later calls by this and other clsDB methods.
        If cnnDbWork.State = ConnectionState.Closed Then
            cnnDbWork.Open()
        End If

        Dim i As Integer
        Dim udtSort As stcSortiment
        Dim dtaDbSort As OleDbDataAdapter
        ' This SELECT gives the DataSet its schema and is the source from which the command
        ' builder derives the INSERT. Every column named here must exist in the work database,
        ' otherwise Fill fails.
        Dim stBefehlstext As String = "SELECT M4Sortenstueck.IDHieb, M4Sortenstueck.IDBa, M4Sortenstueck.IDKollektiv, M4Sortenstueck.Id, " &
                            "M4Sortenstueck.BaumNr, M4Sortenstueck.BaumNrAnzahl, " &
                            "M4Sortenstueck.LosNr, M4Sortenstueck.Laenge, M4Sortenstueck.DmmR, M4Sortenstueck.DmoR, " &
                            "M4Sortenstueck.DzmR, M4Sortenstueck.DzoR, M4Sortenstueck.Guete, M4Sortenstueck.AnzahlStueck, M4Sortenstueck.AnzahlStueckLang, " &
                            "M4Sortenstueck.Vol_EfmmR, M4Sortenstueck.Vol_EfmoR, M4Sortenstueck.ESTKlasse, " &
                            "M4Sortenstueck.HKSKlasse, M4Sortenstueck.Kurzholz, M4Sortenstueck.LosPrioritaet, M4Sortenstueck.HksSorteID, " &
                            "M4Sortenstueck.LosEntrindet, M4Sortenstueck.LosAbgelaengt, " &
                            "M4Sortenstueck.BaumBHD, M4Sortenstueck.BaumHoehe, M4Sortenstueck.BaumSL, " &
                            "M4Sortenstueck.BaumHoeheZopf, M4Sortenstueck.BaumHoeheDgren, M4Sortenstueck.BaumAzopf, " &
                            "M4Sortenstueck.Entrindet, M4Sortenstueck.StufeTeil, M4Sortenstueck.NettoErloes, M4Sortenstueck.Optiwert " &
                            "FROM M4Sortenstueck;"
        ' Schema 8.2 and later adds the RoA diameter and volume columns, the length allowance and
        ' the biomass columns. The same flag guards the matching assignments below, because
        ' writing to a column that is not in the filled table throws.
        If flagDBVersion82andHigher Then
            stBefehlstext = "SELECT M4Sortenstueck.IDHieb, M4Sortenstueck.IDBa, M4Sortenstueck.IDKollektiv, M4Sortenstueck.Id, " &
                                "M4Sortenstueck.BaumNr, M4Sortenstueck.BaumNrAnzahl, " &
                                "M4Sortenstueck.LosNr, M4Sortenstueck.Laenge, M4Sortenstueck.DmmR, M4Sortenstueck.DmoR, " &
                                "M4Sortenstueck.DzmR, M4Sortenstueck.DzoR, M4Sortenstueck.Guete, M4Sortenstueck.AnzahlStueck, M4Sortenstueck.AnzahlStueckLang, " &
                                "M4Sortenstueck.Vol_EfmmR, M4Sortenstueck.Vol_EfmoR, M4Sortenstueck.ESTKlasse, " &
                                "M4Sortenstueck.HKSKlasse, M4Sortenstueck.Kurzholz, M4Sortenstueck.LosPrioritaet, M4Sortenstueck.HksSorteID, " &
                                "M4Sortenstueck.LosEntrindet, M4Sortenstueck.LosAbgelaengt, " &
                                "M4Sortenstueck.BaumBHD, M4Sortenstueck.BaumHoehe, M4Sortenstueck.BaumSL, " &
                                "M4Sortenstueck.BaumHoeheZopf, M4Sortenstueck.BaumHoeheDgren, M4Sortenstueck.BaumAzopf, " &
                                "M4Sortenstueck.Entrindet, M4Sortenstueck.StufeTeil, M4Sortenstueck.NettoErloes, M4Sortenstueck.Optiwert, " &
                                "M4Sortenstueck.DmmRoA_cm, M4Sortenstueck.DmoRoA_cm, M4Sortenstueck.VolmRoA_Vfm, M4Sortenstueck.VoloRoA_Vfm, M4Sortenstueck.LaengenZugabe_cm, " &
                                "Biomasse_mR_kg, Biomasse_oR_kg " &
                                "FROM M4Sortenstueck;"
        End If


        Dim dbcSort As OleDbCommand = New OleDbCommand(stBefehlstext, cnnDbWork)
        dtaDbSort = New OleDbDataAdapter(dbcSort)
        Dim dssSort As New DataSet


        ' If the connection is in any state other than Open, for example Broken, nothing is loaded
        ' or written and no error is raised.
        If cnnDbWork.State = ConnectionState.Open Then
            dssSort.Clear()
            Try
                ' Fill loads all existing rows of the table, not just its schema. Those rows stay
                ' Unchanged, so Update does not write them back.
                dtaDbSort.Fill(dssSort, "M4Sortenstueck")
            Catch ex As Exception
                If My.Settings.EntwicklerModus Then
                    MsgBox(ex.Message)
                End If
                FehlerAusgabe(ex, False)
            End Try

            Dim dbcbSort As OleDbCommandBuilder
            ' The builder attaches to the adapter and supplies the INSERT that Update needs for
            ' the new rows. Only inserts occur here, because every row added below is new.
            dbcbSort = New OleDbCommandBuilder(dtaDbSort)

            Dim drwSort As DataRow
            ' An empty list adds no rows, so the Update below writes nothing.
            For i = 0 To arlSortenstueck.Count - 1
                ' The element is converted implicitly from Object, so every element must be a
                ' stcSortiment. A wrong element throws outside any Try, and the rows added earlier
                ' in this call are lost because Update has not run yet.
                udtSort = arlSortenstueck.Item(i)

                ' LosPrioritaet, BaumAzopf, Entrindet, StufeTeil and NettoErloes are selected but
                ' never assigned in this method, so they are stored as null or as the column
                ' default.
                drwSort = dssSort.Tables("M4Sortenstueck").NewRow()

                drwSort("IDHieb") = udtSort.IdHieb
                drwSort("IDBa") = udtSort.IdBa
                drwSort("IDKollektiv") = udtSort.IdKollektiv
                ' Id is the 1-based position in the list for this call, so the third element gets
                ' Id 3. Numbering restarts at 1 on every call, whatever rows the table already
                ' holds.
                drwSort("Id") = i + 1
                drwSort("BaumNr") = udtSort.BaumNr
                drwSort("BaumNrAnzahl") = udtSort.BaumNrAnzahl
                drwSort("LosNr") = udtSort.LosNr
                drwSort("Laenge") = udtSort.Laenge
                drwSort("DmmR") = udtSort.DmmR
                drwSort("DmoR") = udtSort.DmoR
                drwSort("DzmR") = udtSort.DzmR
                drwSort("DzoR") = udtSort.DzoR
                drwSort("Guete") = udtSort.Guete
                drwSort("AnzahlStueck") = udtSort.AnzahlStueck
                drwSort("AnzahlStueckLang") = udtSort.AnzahlStueckLang
                drwSort("Vol_EfmmR") = udtSort.Volumen_mR
                drwSort("Vol_EfmoR") = udtSort.Volumen_oR
                drwSort("ESTKlasse") = udtSort.ESTKlasse
                drwSort("HKSKlasse") = udtSort.HKSKlasse
                drwSort("Kurzholz") = udtSort.KurzHolz
                drwSort("HksSorteID") = udtSort.LosSorteID
                drwSort("LosEntrindet") = udtSort.LosEntrindet
                drwSort("LosAbgelaengt") = udtSort.LosAbgelaengt
                ' DataRow column lookup falls back to a case-insensitive match, so "OptiWert"
                ' resolves to the selected Optiwert column.
                drwSort("OptiWert") = udtSort.OptiWert
                drwSort("BaumBHD") = udtSort.BaumBHD_cm
                drwSort("BaumHoehe") = udtSort.BaumHoehe_m
                drwSort("BaumSL") = udtSort.BaumSL_m
                drwSort("BaumHoeheZopf") = udtSort.BaumHoeheZopf_m
                drwSort("BaumHoeheDgren") = udtSort.BaumHoeheDgren_m
                ' Must stay in step with the flag-dependent SELECT above. These seven columns
                ' exist in the filled table only when the 8.2 query was used.
                If flagDBVersion82andHigher Then
                    drwSort("DmmRoA_cm") = udtSort.DmmRoA
                    drwSort("DmoRoA_cm") = udtSort.DmoRoA
                    drwSort("VolmRoA_Vfm") = udtSort.Volumen_mRoA
                    drwSort("VoloRoA_Vfm") = udtSort.Volumen_oRoA
                    drwSort("LaengenZugabe_cm") = udtSort.Zugabe_cm
                    drwSort("Biomasse_mR_kg") = udtSort.Biomasse_mR_kg
                    drwSort("Biomasse_oR_kg") = udtSort.Biomasse_oR_kg
                End If

                ' Rows.Add only marks the row as Added. Nothing reaches the database until Update
                ' runs.
                dssSort.Tables("M4Sortenstueck").Rows.Add(drwSort)
            Next

            ' Update runs the generated INSERT once for each Added row, in list order.
            Try
                dtaDbSort.Update(dssSort, "M4Sortenstueck")
            Catch ex As Exception
                If My.Settings.EntwicklerModus Then
                    MsgBox(ex.Message)
                End If
                FehlerAusgabe(ex, False)
            End Try

        End If

        ' Only the local references are dropped. The connection opened above stays open.
        dtaDbSort = Nothing
        dbcSort = Nothing
        dssSort = Nothing
    End Sub
    ''' <summary>
    ''' Older-schema variant for cut pieces with no RoA columns. It has no exception handling at
    ''' all, so any failure in Fill, in the casts or in Update goes straight to the caller.
    ''' </summary>
    Public Shared Sub InsertWorkM4SchnittStueck_bisVersion81(arlSchnittstueck As ArrayList)

        If cnnDbWork.State = ConnectionState.Closed Then
            cnnDbWork.Open()
        End If
        Dim i As Integer
        Dim udtSort As stcSortiment
        Dim stBefehlstext As String = "SELECT M4Schnittstueck.IDHieb, M4Schnittstueck.IDBa,M4Schnittstueck.IDKollektiv, M4Schnittstueck.Id, " &
                            "M4Schnittstueck.BaumNr, M4Schnittstueck.BaumNrAnzahl, " &
                            "M4Schnittstueck.LosNr, M4Schnittstueck.Laenge, M4Schnittstueck.DmmR, M4Schnittstueck.DmoR, " &
                            "M4Schnittstueck.DzmR, M4Schnittstueck.DzoR, M4Schnittstueck.Guete, M4Schnittstueck.AnzahlStueck, M4Schnittstueck.AnzahlStueckLang, " &
                            "M4Schnittstueck.Vol_EfmmR, M4Schnittstueck.Vol_EfmoR, M4Schnittstueck.ESTKlasse, " &
                            "M4Schnittstueck.HKSKlasse, M4Schnittstueck.Kurzholz, M4Schnittstueck.LosPrioritaet, M4Schnittstueck.HksSorteID, " &
                            "M4Schnittstueck.LosEntrindet, M4Schnittstueck.LosAbgelaengt, M4Schnittstueck.LosVermessen, " &
                            "M4Schnittstueck.BaumBHD, M4Schnittstueck.BaumHoehe, M4Schnittstueck.BaumSL, " &
                            "M4Schnittstueck.BaumHoeheZopf, M4Schnittstueck.BaumHoeheDgren, M4Schnittstueck.BaumAzopf, " &
                            "M4Schnittstueck.Entrindet, M4Schnittstueck.StufeTeil, M4Schnittstueck.Lage " &
                            "FROM M4Schnittstueck;"

        Dim dbcSort As OleDbCommand = New OleDbCommand(stBefehlstext, cnnDbWork)
        Dim dtaDbSort As OleDbDataAdapter = New OleDbDataAdapter(dbcSort)
        Dim dssSort As New DataSet


        If cnnDbWork.State = ConnectionState.Open Then
            dssSort.Clear()
            ' Fill here also reads every existing row, only to obtain the schema and the base for
            ' the INSERT.
            dtaDbSort.Fill(dssSort, "M4Schnittstueck")

            Dim dbcbSort As OleDbCommandBuilder
            dbcbSort = New OleDbCommandBuilder(dtaDbSort)

            Dim drwSort As DataRow
            For i = 0 To arlSchnittstueck.Count - 1
                udtSort = arlSchnittstueck.Item(i)

                drwSort = dssSort.Tables("M4Schnittstueck").NewRow()

                drwSort("IDHieb") = udtSort.IdHieb
                drwSort("IDBa") = udtSort.IdBa
                drwSort("IDKollektiv") = udtSort.IdKollektiv
                drwSort("Id") = i + 1
                drwSort("BaumNr") = udtSort.BaumNr
                drwSort("BaumNrAnzahl") = udtSort.BaumNrAnzahl
                drwSort("LosNr") = udtSort.LosNr
                drwSort("Laenge") = udtSort.Laenge
                drwSort("DmmR") = udtSort.DmmR
                drwSort("DmoR") = udtSort.DmoR
                drwSort("DzmR") = udtSort.DzmR
                drwSort("DzoR") = udtSort.DzoR
                drwSort("Guete") = udtSort.Guete
                drwSort("AnzahlStueck") = udtSort.AnzahlStueck
                drwSort("AnzahlStueckLang") = udtSort.AnzahlStueckLang
                drwSort("Vol_EfmmR") = udtSort.Volumen_mR
                drwSort("Vol_EfmoR") = udtSort.Volumen_oR
                drwSort("ESTKlasse") = udtSort.ESTKlasse
                drwSort("HKSKlasse") = udtSort.HKSKlasse
                drwSort("Kurzholz") = udtSort.KurzHolz
                drwSort("HksSorteID") = udtSort.LosSorteID
                drwSort("LosEntrindet") = udtSort.LosEntrindet
                drwSort("LosAbgelaengt") = udtSort.LosAbgelaengt
                ' LosVermessen and Lage are written only for cut pieces. The Sortenstueck rows
                ' above have no such columns.
                drwSort("LosVermessen") = udtSort.LosVermessen
                drwSort("Lage") = udtSort.Lage
                drwSort("BaumBHD") = udtSort.BaumBHD_cm
                drwSort("BaumHoehe") = udtSort.BaumHoehe_m
                drwSort("BaumSL") = udtSort.BaumSL_m
                drwSort("BaumHoeheZopf") = udtSort.BaumHoeheZopf_m
                drwSort("BaumHoeheDgren") = udtSort.BaumHoeheDgren_m

                dssSort.Tables("M4Schnittstueck").Rows.Add(drwSort)
            Next

            ' No transaction wraps the inserts. If one insert fails, the rows inserted before it
            ' stay in the table and the exception propagates.
            dtaDbSort.Update(dssSort, "M4Schnittstueck")

        End If

        ' The connection remains open after this method, as after InsertWorkM4SortenStueck.
        dtaDbSort = Nothing
        dbcSort = Nothing
        dssSort = Nothing
    End Sub

    ''' <summary>
    ''' Writes cut pieces to M4Schnittstueck with the column set chosen by schema version. Unlike
    ''' InsertWorkM4SortenStueck, it passes load and save errors back to the caller. It writes no
    ''' biomass, NettoErloes or Optiwert values.
    ''' </summary>
    Public Shared Sub InsertWorkM4SchnittStueck(arlSchnittstueck As ArrayList)

        If cnnDbWork.State = ConnectionState.Closed Then
            cnnDbWork.Open()
        End If
        Dim i As Integer
        Dim udtSort As stcSortiment

        Dim stBefehlstext As String = "SELECT M4Schnittstueck.IDHieb, M4Schnittstueck.IDBa,M4Schnittstueck.IDKollektiv, M4Schnittstueck.Id, " &
                            "M4Schnittstueck.BaumNr, M4Schnittstueck.BaumNrAnzahl, " &
                            "M4Schnittstueck.LosNr, M4Schnittstueck.Laenge, M4Schnittstueck.DmmR, M4Schnittstueck.DmoR, " &
                            "M4Schnittstueck.DzmR, M4Schnittstueck.DzoR, M4Schnittstueck.Guete, M4Schnittstueck.AnzahlStueck, M4Schnittstueck.AnzahlStueckLang, " &
                            "M4Schnittstueck.Vol_EfmmR, M4Schnittstueck.Vol_EfmoR, M4Schnittstueck.ESTKlasse, " &
                            "M4Schnittstueck.HKSKlasse, M4Schnittstueck.Kurzholz, M4Schnittstueck.LosPrioritaet, M4Schnittstueck.HksSorteID, " &
                            "M4Schnittstueck.LosEntrindet, M4Schnittstueck.LosAbgelaengt, M4Schnittstueck.LosVermessen, " &
                            "M4Schnittstueck.BaumBHD, M4Schnittstueck.BaumHoehe, M4Schnittstueck.BaumSL, " &
                            "M4Schnittstueck.BaumHoeheZopf, M4Schnittstueck.BaumHoeheDgren, M4Schnittstueck.BaumAzopf, " &
                            "M4Schnittstueck.Entrindet, M4Schnittstueck.StufeTeil, M4Schnittstueck.Lage " &
                            "FROM M4Schnittstueck;"
        ' For cut pieces, the 8.2 column list adds the RoA and length-allowance columns but,
        ' unlike M4Sortenstueck, no biomass columns.
        If flagDBVersion82andHigher Then
            stBefehlstext = "SELECT M4Schnittstueck.IDHieb, M4Schnittstueck.IDBa,M4Schnittstueck.IDKollektiv, M4Schnittstueck.Id, " &
                                "M4Schnittstueck.BaumNr, M4Schnittstueck.BaumNrAnzahl, " &
                                "M4Schnittstueck.LosNr, M4Schnittstueck.Laenge, M4Schnittstueck.DmmR, M4Schnittstueck.DmoR, " &
                                "M4Schnittstueck.DzmR, M4Schnittstueck.DzoR, M4Schnittstueck.Guete, M4Schnittstueck.AnzahlStueck, M4Schnittstueck.AnzahlStueckLang, " &
                                "M4Schnittstueck.Vol_EfmmR, M4Schnittstueck.Vol_EfmoR, M4Schnittstueck.ESTKlasse, " &
                                "M4Schnittstueck.HKSKlasse, M4Schnittstueck.Kurzholz, M4Schnittstueck.LosPrioritaet, M4Schnittstueck.HksSorteID, " &
                                "M4Schnittstueck.LosEntrindet, M4Schnittstueck.LosAbgelaengt, M4Schnittstueck.LosVermessen, " &
                                "M4Schnittstueck.BaumBHD, M4Schnittstueck.BaumHoehe, M4Schnittstueck.BaumSL, " &
                                "M4Schnittstueck.BaumHoeheZopf, M4Schnittstueck.BaumHoeheDgren, M4Schnittstueck.BaumAzopf, " &
                                "M4Schnittstueck.Entrindet, M4Schnittstueck.StufeTeil, M4Schnittstueck.Lage, M4Schnittstueck.DmmRoA_cm, M4Schnittstueck.DmoRoA_cm, M4Schnittstueck.VolmRoA_Vfm, M4Schnittstueck.VoloRoA_Vfm, M4Schnittstueck.LaengenZugabe_cm " &
                                "FROM M4Schnittstueck;"
        End If


        Dim dbcSort As OleDbCommand = New OleDbCommand(stBefehlstext, cnnDbWork)
        Dim dtaDbSort As OleDbDataAdapter = New OleDbDataAdapter(dbcSort)
        Dim dssSort As New DataSet


        If cnnDbWork.State = ConnectionState.Open Then
            dssSort.Clear()
            Try
                ' Errors here are only shown in developer mode and are not passed to
                ' FehlerAusgabe. They are rethrown to the caller.
                dtaDbSort.Fill(dssSort, "M4Schnittstueck")
            Catch ex As Exception
                If My.Settings.EntwicklerModus Then
                    MsgBox(ex.Message)
                End If
                ' Throw without an argument keeps the original exception and its stack trace for
                ' the caller.
                Throw
            End Try

            Dim dbcbSort As OleDbCommandBuilder
            dbcbSort = New OleDbCommandBuilder(dtaDbSort)

            Dim drwSort As DataRow
            For i = 0 To arlSchnittstueck.Count - 1
                udtSort = arlSchnittstueck.Item(i)

                drwSort = dssSort.Tables("M4Schnittstueck").NewRow()

                drwSort("IDHieb") = udtSort.IdHieb
                drwSort("IDBa") = udtSort.IdBa
                drwSort("IDKollektiv") = udtSort.IdKollektiv
                ' Numbered from 1 per call, in the same way as Sortenstueck rows.
                drwSort("Id") = i + 1
                drwSort("BaumNr") = udtSort.BaumNr
                drwSort("BaumNrAnzahl") = udtSort.BaumNrAnzahl
                drwSort("LosNr") = udtSort.LosNr
                drwSort("Laenge") = udtSort.Laenge
                drwSort("DmmR") = udtSort.DmmR
                drwSort("DmoR") = udtSort.DmoR
                drwSort("DzmR") = udtSort.DzmR
                drwSort("DzoR") = udtSort.DzoR
                drwSort("Guete") = udtSort.Guete
                drwSort("AnzahlStueck") = udtSort.AnzahlStueck
                drwSort("AnzahlStueckLang") = udtSort.AnzahlStueckLang
                drwSort("Vol_EfmmR") = udtSort.Volumen_mR
                drwSort("Vol_EfmoR") = udtSort.Volumen_oR
                drwSort("ESTKlasse") = udtSort.ESTKlasse
                drwSort("HKSKlasse") = udtSort.HKSKlasse
                drwSort("Kurzholz") = udtSort.KurzHolz
                drwSort("HksSorteID") = udtSort.LosSorteID
                drwSort("LosEntrindet") = udtSort.LosEntrindet
                drwSort("LosAbgelaengt") = udtSort.LosAbgelaengt
                drwSort("LosVermessen") = udtSort.LosVermessen
                drwSort("Lage") = udtSort.Lage
                drwSort("BaumBHD") = udtSort.BaumBHD_cm
                drwSort("BaumHoehe") = udtSort.BaumHoehe_m
                drwSort("BaumSL") = udtSort.BaumSL_m
                drwSort("BaumHoeheZopf") = udtSort.BaumHoeheZopf_m
                drwSort("BaumHoeheDgren") = udtSort.BaumHoeheDgren_m
                ' Guarded by the same flag as the SELECT, so these five columns are written only
                ' when the filled table contains them.
                If flagDBVersion82andHigher Then
                    drwSort("DmmRoA_cm") = udtSort.DmmRoA
                    drwSort("DmoRoA_cm") = udtSort.DmoRoA
                    drwSort("VolmRoA_Vfm") = udtSort.Volumen_mRoA
                    drwSort("VoloRoA_Vfm") = udtSort.Volumen_oRoA
                    drwSort("LaengenZugabe_cm") = udtSort.Zugabe_cm
                End If
                dssSort.Tables("M4Schnittstueck").Rows.Add(drwSort)
            Next

            Try
                ' If Update throws, the new rows exist only in the local DataSet. The caller
                ' decides how to react to the rethrown exception.
                dtaDbSort.Update(dssSort, "M4Schnittstueck")
            Catch ex As Exception
                If My.Settings.EntwicklerModus Then
                    MsgBox(ex.Message)
                End If
                Throw
            End Try
        End If

        dtaDbSort = Nothing
        dbcSort = Nothing
        dssSort = Nothing
    End Sub


    ''' <summary>
    ''' Writes one M6ResKosten row for a single Teilarbeit from an EST result. For EinsatzartID 2 it
    ''' first adjusts the cost type and adds VAT, then fills the wage fields according to the cost
    ''' type. It opens the connection if needed and closes it both after loading and after saving.
    ''' </summary>
    Public Shared Sub InsertWorkM6ResKostenEST(oESTResultat As clsM6.stcTeilarbeitResultat, oTeilarbeit As clsTeilarbeit)

        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()

        Dim dtaDbTA As OleDbDataAdapter
        Dim dssTA As DataSet
        Dim drwTA As DataRow

        Dim stBefehlstext As String = "SELECT M6ResKosten.ID, M6ResKosten.IDTeilarbeit, M6ResKosten.TeilarbeitArtID, " &
                            "M6ResKosten.TeilarbeitName, M6ResKosten.TarifHerkunftCode, M6ResKosten.TarifID, " &
                            "M6ResKosten.TarifName, M6ResKosten.Flaeche_ha, M6ResKosten.ArbeitDef, M6ResKosten.LosNrID, " &
                            "M6ResKosten.BaumartID, M6ResKosten.BaumartName, M6ResKosten.NbLb, " &
                            "M6ResKosten.Volumen_EfmoR, M6ResKosten.Volumen_EfmmR, M6ResKosten.Dauer_h, " &
                            "M6ResKosten.SorteKlasse, M6ResKosten.HksSorteID, M6ResKosten.HksSorteName, " &
                            "M6ResKosten.SortimentName, M6ResKosten.HksKlasseID, M6ResKosten.HksKlasseName, " &
                            "M6ResKosten.Anzahl, M6ResKosten.FlagVolumen, M6ResKosten.ESTTabellenNr, M6ResKosten.mDm_cmoR, " &
                            "M6ResKosten.Tabellenzeit, M6ResKosten.Zuschlag_pz, M6ResKosten.VorgabeZeit, M6ResKosten.KostenZeit_h, " &
                            "M6ResKosten.EUR_Std, M6ResKosten.Lohnnebenkosten_pz, M6ResKosten.KostenartID, M6ResKosten.Kosten_EUR, " &
                            "M6ResKosten.Zeitgrad_pz, M6ResKosten.VerdienstZeit_h, M6ResKosten.Verdienst_EUR, M6ResKosten.Rotte, " &
                            "M6ResKosten.BezugEinheitID, M6ResKosten.BezugName, M6ResKosten.BezugWert, M6ResKosten.TAVolumen_EfmoR, " &
                            "M6ResKosten.TAVolumen_EfmmR " &
                            "FROM M6ResKosten;"

        Dim dbcTA As OleDbCommand = New OleDbCommand(stBefehlstext, cnnDbWork)
        dtaDbTA = New OleDbDataAdapter(dbcTA)
        dssTA = New DataSet

        If cnnDbWork.State = ConnectionState.Open Then

            dssTA.Clear()
            ' All existing cost rows are loaded only to supply the schema for the new row and for
            ' the command builder.
            dtaDbTA.Fill(dssTA, "M6ResKosten")

            ' Closing here is possible because a DataAdapter opens a closed connection itself for
            ' Update and closes it again afterwards.
            cnnDbWork.Close()

            Dim dbcbTA As OleDbCommandBuilder
            dbcbTA = New OleDbCommandBuilder(dtaDbTA)

            ' Exactly one row is built per call. Its ID column is never assigned in this method.
            drwTA = dssTA.Tables("M6ResKosten").NewRow()

            With oTeilarbeit

                drwTA("IDTeilarbeit") = .ID
                drwTA("TeilarbeitArtID") = .TeilarbeitArtID
            End With

            ' SorteKlasse is always written as intFalse_WORK for EST results.
            drwTA("SorteKlasse") = intFalse_WORK


            ' For EinsatzartID 2 the cost type is forced to 3. If MwSteuerID evaluates to True,
            ' VAT is added: Kosten 100 with MwSteuer_pz 19 becomes 100 × 1.19 = 119. Because
            ' KostenartNr is then 3, the wage branch below writes zeros.
            If oTeilarbeit.EinsatzartID = 2 Then
                oESTResultat.KostenartNr = 3
                If oESTResultat.MwSteuerID Then
                    oESTResultat.Kosten = oESTResultat.Kosten * (1 + oESTResultat.MwSteuer_pz * 0.01)
                End If
            End If

            drwTA("BaumartID") = oESTResultat.BaumartID
            drwTA("FlagVolumen") = oESTResultat.FlagVolumen


            drwTA("LosNrID") = oESTResultat.LosNrID
            drwTA("HksSorteID") = oESTResultat.HksSorteID
            drwTA("Zeitgrad_pz") = oESTResultat.Zeitgrad_pz
            drwTA("Rotte") = oESTResultat.Rotte

            ' An empty name is skipped, so the column stays null instead of receiving an empty
            ' string.
            If oESTResultat.SortimentName <> String.Empty Then
                drwTA("SortimentName") = oESTResultat.SortimentName
            End If
            If oESTResultat.TeilarbeitName <> String.Empty Then
                drwTA("TeilarbeitName") = oESTResultat.TeilarbeitName
            End If


            drwTA("HksKlasseName") = oESTResultat.HksKlasseName
            drwTA("HksKlasseID") = oESTResultat.HksKlasseID
            drwTA("TarifName") = oESTResultat.TarifName
            drwTA("BaumartName") = oESTResultat.BaumartName
            drwTA("Flaeche_ha") = oESTResultat.FlaecheBearbeitet_ha
            drwTA("ArbeitDef") = oESTResultat.ArbeitDefinition
            drwTA("NbLb") = oESTResultat.NbLbHolzart
            drwTA("mDm_cmoR") = oESTResultat.mDm_cmoR
            drwTA("Volumen_EfmoR") = oESTResultat.Volumen_EfmoR
            drwTA("Volumen_EfmmR") = oESTResultat.Volumen_EfmmR
            ' The TA volume columns get the same values as the plain volume columns.
            drwTA("TAVolumen_EfmoR") = oESTResultat.Volumen_EfmoR
            drwTA("TAVolumen_EfmmR") = oESTResultat.Volumen_EfmmR
            drwTA("Dauer_h") = oESTResultat.Dauer_h


            ' The sorte name is looked up from the ID through FnGetHksSorteName rather than taken
            ' from the result.
            drwTA("HksSorteName") = FnGetHksSorteName(oESTResultat.HksSorteID)

            drwTA("Anzahl") = oESTResultat.AnzahlBaumOderSorte
            drwTA("ESTTabellenNr") = oESTResultat.EST_TabellenNr
            ' Tabellenzeit and VorgabeZeit both receive ESTSeil_Vorgabezeit.
            drwTA("Tabellenzeit") = oESTResultat.ESTSeil_Vorgabezeit
            drwTA("Zuschlag_pz") = oESTResultat.Zuschlag_pz

            drwTA("VorgabeZeit") = oESTResultat.ESTSeil_Vorgabezeit

            drwTA("KostenZeit_h") = oESTResultat.KostenZeit_h

            drwTA("EUR_Std") = oESTResultat.ESTSeilZeit_EUR_h
            drwTA("KostenartID") = oESTResultat.KostenartNr

            drwTA("Kosten_EUR") = oESTResultat.Kosten
            ' Only cost type 1 gets wage fields. Every other type, including the 3 forced above,
            ' gets zeros.
            If oESTResultat.KostenartNr = 1 Then

                ' The default earning time is duration times crew size: Dauer_h 4 with Rotte 3
                ' gives 12 hours.
                drwTA("VerdienstZeit_h") = oESTResultat.Dauer_h * oESTResultat.Rotte
                drwTA("Lohnnebenkosten_pz") = oESTResultat.Lohnnebenkosten_pz

                ' For EinsatzartID 1 the precomputed VerdienstZeit replaces that product.
                ' Verdienst_EUR is written only when that time is positive; otherwise, and
                ' whenever EinsatzartID is not 1, Verdienst_EUR stays unassigned in the row.
                If oTeilarbeit.EinsatzartID = 1 Then

                    drwTA("VerdienstZeit_h") = oESTResultat.VerdienstZeit


                    If oESTResultat.VerdienstZeit > 0 Then
                        drwTA("Verdienst_EUR") = oESTResultat.Verdienst
                    End If
                End If
            Else
                drwTA("Verdienst_EUR") = 0
                drwTA("VerdienstZeit_h") = 0
                drwTA("Lohnnebenkosten_pz") = 0

            End If

            ' An empty BezugName leaves the column null. BezugEinheitID, BezugWert and
            ' TarifHerkunftCode are never assigned here.
            If oESTResultat.BezugName <> String.Empty Then
                drwTA("BezugName") = oESTResultat.BezugName
            End If


            dssTA.Tables("M6ResKosten").Rows.Add(drwTA)


            ' Update opens the closed connection for the INSERT and closes it again, so the Close
            ' that follows finds it already closed.
            dtaDbTA.Update(dssTA, "M6ResKosten")

            cnnDbWork.Close()
        End If

        ' Only local references are cleared. The connection is left closed, unlike after the M4
        ' methods.
        dtaDbTA = Nothing
        dbcTA = Nothing
        dssTA = Nothing
    End Sub


#End Region



End Class
