Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Holzpreise (M5)"
    ''' <summary>
    ''' Lädt die Holzpreise des Hiebes (M5Holzpreise) mit ihren Preisen je Handelsklasse (M5KLPreise),
    ''' Zu-/Abschlägen (M5ZuAbschlag) und Optimierungswerten (M5LosWert) und bindet sie an ugrPreise.
    ''' Die Relationen tragen die Namen der Designer-Bänder.
    ''' </summary>
    Private Sub loadpreise()
        Try
            ' The tables are cleared rather than removed, so the relations and the grid binding
            ' from an earlier call keep pointing at the same DataTable objects. Without Clear,
            ' Fill would keep the rows of the previously selected harvest next to the new ones.
            For Each strTab As String In New String() {"M5KLPreise", "M5ZuAbschlag", "M5LosWert", "M5Holzpreise"}
                If dsvork.Tables.Contains(strTab) Then dsvork.Tables(strTab).Clear()
            Next
            ' All four tables must exist before the block below builds the relations, so every
            ' fill runs on each call. Each adapter is kept in a field for savepreise, and its
            ' command builder is stored through the ByRef argument.
            daM5Holzpreise = fillPreise(dcbM5Holzpreise, "M5Holzpreise", "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Sortiment, EinheitMengeID, Vol_EfmoR, Vol_EfmmR, " &
                "EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, Kaeufer, IDPreis, OptiDuArtID FROM M5Holzpreise")
            daM5KLPreise = fillPreise(dcbM5KLPreise, "M5KLPreise", "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, HKSKlID, Vol_EfmoR, Preis, Vol_EfmmR FROM M5KLPreise")
            daM5ZuAbschlag = fillPreise(dcbM5ZuAbschlag, "M5ZuAbschlag", "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, IDZuAb, Abschlag FROM M5ZuAbschlag")
            daLosWert = fillPreise(dcbLosWert, "M5LosWert", "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Laenge_cm, Dmin_mm, Dmax_mm, WertOptimierung FROM M5LosWert")

            ' Only the first relation name is checked, because all three relations are always
            ' added together in this block.
            If Not dsvork.Relations.Contains("M5HolzpreiseM5KlassePreise") Then
                ' The five key columns shared by a price row and its three kinds of child rows.
                Dim strKey() As String = {"IDHieb", "IDBa", "IDKollektiv", "IDLosNr", "IDGuete"}
                For i As Integer = 0 To 4
                    parentColPreis(i) = dsvork.Tables("M5Holzpreise").Columns(strKey(i))
                    childColPreis(i) = dsvork.Tables("M5KLPreise").Columns(strKey(i))
                    ' All three relations use the same five parent columns of M5Holzpreise.
                    parentColAbschlag(i) = parentColPreis(i)
                    childColAbschlag(i) = dsvork.Tables("M5ZuAbschlag").Columns(strKey(i))
                    parentColWert(i) = parentColPreis(i)
                    childColWert(i) = dsvork.Tables("M5LosWert").Columns(strKey(i))
                Next
                ' Passing False creates no constraints. Child rows without a parent are accepted,
                ' and deleting a price row does not cascade to its children, which is why
                ' delPreisKinder exists.
                dsvork.Relations.Add(New DataRelation("M5HolzpreiseM5KlassePreise", parentColPreis, childColPreis, False))
                dsvork.Relations.Add(New DataRelation("M5HolzpreiseM5ZuAbschlag", parentColAbschlag, childColAbschlag, False))
                dsvork.Relations.Add(New DataRelation("M5HolzpreiseM5LosWert", parentColWert, childColWert, False))
            End If
            ' Binding happens after the relations exist, so the grid can build its child bands
            ' from them.
            ugrPreise.SetDataBinding(dsvork, "M5Holzpreise")
        Catch ex As Exception
            ' The error is only shown. Tables filled before the failure keep their rows.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Füllt eine Preistabelle des Hiebes über einen eigenen Adapter mit Befehlen aus dem CommandBuilder.
    ''' </summary>
    Private Function fillPreise(ByRef dcb As OleDbCommandBuilder, ByVal strTabelle As String, ByVal strSelect As String) As OleDbDataAdapter
        ' The caller's SELECT must not contain its own WHERE or ORDER BY, because both are
        ' appended here. The harvest ID is passed for the single placeholder.
        Dim da As New OleDbDataAdapter(clsDB.FnBefehl(DBConnection1, strSelect & " WHERE (IDHieb = ?) ORDER BY IDBa, IDKollektiv, IDLosNr, IDGuete", ucbHiebID.Value))
        ' AddWithKey loads the primary key. Rows.Find in preisZeile and setPreisKind needs it, and
        ' so does the command builder when it generates update and delete commands.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ' The builder is written back into the caller's field, so it stays referenced as long as
        ' the adapter.
        dcb = New OleDbCommandBuilder(da)
        da.InsertCommand = dcb.GetInsertCommand()
        da.DeleteCommand = dcb.GetDeleteCommand()
        da.UpdateCommand = dcb.GetUpdateCommand()
        ' Because the key is known, Fill merges rows with equal keys instead of duplicating them.
        da.Fill(dsvork, strTabelle)
        Return da
    End Function

    ''' <summary>
    ''' Schreibt alle Preistabellen zurück. Geänderte Preise verlangen eine neue Erlösberechnung (M5),
    ''' darum fällt ein weiter fortgeschrittener Rechenstand auf 4 zurück.
    ''' </summary>
    Private Function savepreise() As Boolean
        Try
            ' The shared connection is opened only when closed and is left open afterwards.
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            ' The child tables are written before M5Holzpreise, so deleted child rows leave the
            ' database before their price row.
            daM5ZuAbschlag.Update(dsvork, "M5ZuAbschlag")
            daM5KLPreise.Update(dsvork, "M5KLPreise")
            daLosWert.Update(dsvork, "M5LosWert")
            daM5Holzpreise.Update(dsvork, "M5Holzpreise")
            ' For example, a harvest at stage 6 drops to 4, while one at stage 3 keeps 3.
            If seekEinKZ(ucbHiebID.Value) > 4 Then setEinKZ(ucbHiebID.Value, 4)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            ' An Update that already succeeded has accepted its rows. RejectChanges therefore only
            ' reverts rows that were not yet written, and the tables saved earlier keep their new
            ' state in the database.
            For Each strTab As String In New String() {"M5KLPreise", "M5ZuAbschlag", "M5LosWert", "M5Holzpreise"}
                dsvork.Tables(strTab).RejectChanges()
            Next
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Die Preiszeile (Band 0) zu einer Zeile von ugrPreise; bei einer Kindzeile die ihres Elternlos.
    ''' </summary>
    Private Function preisZeile(ByVal row As UltraGridRow) As DataRow
        ' Only one level is climbed, because every child band sits directly under band 0.
        If row.HasParent Then row = row.ParentRow
        ' The values are passed in the order of the table's primary-key columns, as Rows.Find
        ' requires. The result is Nothing when no loaded row matches.
        Return dsvork.Tables("M5Holzpreise").Rows.Find(New Object() {row.Cells("IDHieb").Value, row.Cells("IDBa").Value,
            row.Cells("IDKollektiv").Value, row.Cells("IDLosNr").Value, row.Cells("IDGuete").Value})
    End Function

    ''' <summary>
    ''' Markiert die Handelsklassenpreise, Zu-/Abschläge und Optimierungswerte einer Preiszeile als gelöscht.
    ''' </summary>
    Private Sub delPreisKinder(ByVal drPreis As DataRow)
        ' Every child relation of M5Holzpreise is walked, so this covers each relation loadpreise
        ' adds.
        For Each rel As DataRelation In dsvork.Tables("M5Holzpreise").ChildRelations
            ' GetChildRows returns an array, so marking rows as deleted inside the loop does not
            ' disturb the iteration.
            For Each dr As DataRow In drPreis.GetChildRows(rel)
                dr.Delete()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Setzt in einer Kindtabelle der Preiszeile den Wert der Zeile mit dem Schlüssel oID; fehlt sie, wird sie angelegt.
    ''' </summary>
    Private Sub setPreisKind(ByVal strTabelle As String, ByVal drPreis As DataRow, ByVal strID As String, ByVal oID As Object, ByVal strWert As String, ByVal oWert As Object)
        Dim tbl As DataTable = dsvork.Tables(strTabelle)
        ' This works only when the child table's primary key is the five price keys followed by
        ' strID, in that order.
        Dim dr As DataRow = tbl.Rows.Find(New Object() {drPreis("IDHieb"), drPreis("IDBa"), drPreis("IDKollektiv"), drPreis("IDLosNr"), drPreis("IDGuete"), oID})
        If dr Is Nothing Then
            dr = tbl.NewRow()
            ' Copying the five parent keys is what ties the new row to its price row through the
            ' relation.
            For Each strKey As String In New String() {"IDHieb", "IDBa", "IDKollektiv", "IDLosNr", "IDGuete"}
                dr(strKey) = drPreis(strKey)
            Next
            dr(strID) = oID
            tbl.Rows.Add(dr)
        End If
        ' An existing row is overwritten, not duplicated. For example, applying a preset with
        ' class 2 at 50 to a row holding 45 gives 50, while a class 3 row absent from the preset
        ' stays as it was.
        dr(strWert) = oWert
    End Sub

    ''' <summary>
    ''' Optik der Preistabelle: Sortiment und Mengen sind berechnet und nur anwählbar; die Preisangaben
    ''' sind nur bei normalen (nicht WZ-)Preisen zu bearbeiten.
    ''' </summary>
    Private Sub setwzpreiseoptik(ByVal blnWZ As Boolean)
        With ugrPreise.DisplayLayout.Bands(0)
            ' ActivateOnly lets these cells be entered and selected, but not edited.
            For Each strSpalte As String In New String() {"Sortiment", "Vol_EfmoR", "Vol_EfmmR"}
                .Columns(strSpalte).CellActivation = Activation.ActivateOnly
            Next
            For Each strSpalte As String In New String() {"EinheitMengeID", "EinheitErloesID", "FlagDPreis", "DPreis", "Skonto_pz", "MwSt_pz", "Kaeufer"}
                ' IIf returns Object, so this relies on an implicit conversion to Activation.
                .Columns(strSpalte).CellActivation = IIf(blnWZ, Activation.ActivateOnly, Activation.AllowEdit)
            Next
        End With
        ' With WZ prices, presets can be neither stored nor applied.
        btnVorgtbpgvorPreis.Enabled = Not blnWZ
        ucbVorPreis.Enabled = Not blnWZ
    End Sub

    ''' <summary>
    ''' Liest die aktiven Vorgabepreise (Vor5Holzpreise ohne WZ-Preise) in die Auswahl ucbVorPreis.
    ''' </summary>
    Private Sub WriteM5Holzpreise()
        Try
            ' Clearing keeps the same table bound to ucbVorPreis across reloads.
            If dsvork.Tables.Contains("Vor5Holzpreise") Then dsvork.Tables("Vor5Holzpreise").Clear()
            strsql = "SELECT IDPreis, BaID, HKSSorteID, GueteID, Sortiment, EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, " &
                "Skonto_pz, MwSt_pz, Kaeufer, Bemerkung FROM Vor5Holzpreise WHERE (INAKT = ?) AND (WZPreisKZ = ?) ORDER BY BaID, HKSSorteID, GueteID, Datum"
            ' Both placeholders get intFalse: INAKT selects active presets and WZPreisKZ selects
            ' non-WZ ones, in the order of the WHERE clause.
            daPreisAusw = New OleDbDataAdapter(clsDB.FnBefehl(DBConnection1, strsql, intFalse, intFalse))
            daPreisAusw.Fill(dsvork, "Vor5Holzpreise")
            ucbVorPreis.DataSource = dsvork.Tables("Vor5Holzpreise")
            ucbVorPreis.ValueMember = "IDPreis"
            ucbVorPreis.DisplayMember = "Sortiment"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mengeneinheit des Loses (M4Los.EinheitMengeID) für neue Preiszeilen; ohne Angabe 1.
    ''' </summary>
    Private Sub findehmenge(ByVal IDHieb As Integer, ByVal IDBa As Integer, ByVal IDKollektiv As Integer, ByVal IDLosNr As Integer)
        ' ExecuteScalar gives Nothing when no lot matches and DBNull when the column is empty.
        ' Both cases lead to 1 below.
        Dim o As Object = clsDB.FnBefehl(DBConnection1, "SELECT EinheitMengeID FROM M4Los WHERE (IDHieb = ?) AND (IDBa = ?) AND (IDKollektiv = ?) AND (IDLosNr = ?)",
                                         IDHieb, IDBa, IDKollektiv, IDLosNr).ExecuteScalar()
        If o Is Nothing OrElse IsDBNull(o) Then
            ' The result goes into the field intehmenge, which ugrPreise_AfterRowInsert reads
            ' right after this call.
            intehmenge = 1
        Else
            intehmenge = CInt(o)
        End If
    End Sub

    ''' <summary>
    ''' Each committed row edit immediately writes all four price tables. The Boolean result is
    ''' ignored, because savepreise already rejects the changes on failure.
    ''' </summary>
    Private Sub ugrPreise_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles ugrPreise.AfterRowUpdate
        savepreise()
    End Sub

    ''' <summary>
    ''' Child rows marked as deleted in BeforeRowsDeleted are written here, together with the
    ''' deleted price rows.
    ''' </summary>
    Private Sub ugrPreise_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrPreise.AfterRowsDeleted
        savepreise()
    End Sub

    ''' <summary>
    ''' Mit einer Preiszeile gehen ihre Handelsklassenpreise, Zu-/Abschläge und Optimierungswerte.
    ''' </summary>
    Private Sub ugrPreise_BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs) Handles ugrPreise.BeforeRowsDeleted
        ' Answering No cancels the deletion of every selected row, not just one.
        If MsgBox("Wollen Sie die gewählten Preiszeilen löschen ?", MsgBoxStyle.YesNo, "Achtung") = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        For Each row As UltraGridRow In e.Rows
            ' Only band-0 rows need this, because the relations do not cascade. Selected child
            ' rows are deleted by the grid itself.
            If Not row.HasParent Then delPreisKinder(preisZeile(row))
        Next
    End Sub

    ''' <summary>
    ''' Eine neue Preiszeile gilt dem in ucbLosAusw gewählten Los, mit den Vorgaben wie beim Kopieren der Lose.
    ''' Die Schlüssel der Kindzeilen setzt die Relation.
    ''' </summary>
    Private Sub ugrPreise_AfterRowInsert(ByVal sender As Object, ByVal e As RowEventArgs) Handles ugrPreise.AfterRowInsert
        ' The keys of new child-band rows are set by the relation, so only new price rows are
        ' filled here.
        If e.Row.HasParent Then Exit Sub
        e.Row.Cells("IDHieb").Value = ucbHiebID.Value
        ' The reset keeps a unit from an earlier insert from carrying over when no lot is
        ' selected.
        intehmenge = 1
        If Not ucbLosAusw.ActiveRow Is Nothing Then
            With ucbLosAusw.ActiveRow
                e.Row.Cells("IDBa").Value = .Cells("IDBa").Value
                e.Row.Cells("IDKollektiv").Value = .Cells("IDKollektiv").Value
                e.Row.Cells("IDLosNr").Value = .Cells("IDLosNr").Value
                ' The lot selection names its quality column GueteID, while the price row calls it
                ' IDGuete.
                e.Row.Cells("IDGuete").Value = .Cells("GueteID").Value
                e.Row.Cells("Sortiment").Value = .Cells("Sortimentname").Value
                e.Row.Cells("Vol_EfmoR").Value = .Cells("Vol_EfmoR").Value
                e.Row.Cells("Vol_EfmmR").Value = .Cells("Vol_EfmmR").Value
                ' This overwrites intehmenge with the lot's unit of quantity.
                findehmenge(ucbHiebID.Value, .Cells("IDBa").Value, .Cells("IDKollektiv").Value, .Cells("IDLosNr").Value)
            End With
        End If
        ' Without an active lot, only IDHieb and these defaults are set, and the other key columns
        ' stay empty until the user fills them.
        e.Row.Cells("EinheitMengeID").Value = intehmenge
        e.Row.Cells("EinheitErloesID").Value = 1
        e.Row.Cells("FlagDPreis").Value = False
        e.Row.Cells("DPreis").Value = 0
        e.Row.Cells("Skonto_pz").Value = 0
        e.Row.Cells("MwSt_pz").Value = 0
        e.Row.Cells("OptiDuArtID").Value = 1
    End Sub

    ''' <summary>
    ''' Wie beim Aktivieren einer Preiszeile: Handelsklassenpreise nur ohne Durchschnittspreis (FlagDPreis).
    ''' </summary>
    Private Sub ugrPreise_AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs) Handles ugrPreise.AfterCellUpdate
        ' Only a change of FlagDPreis affects the child band.
        If e.Cell.Column.Key <> "FlagDPreis" Then Exit Sub
        ' An empty cell counts as no average price.
        Dim blnDPreis As Boolean = Not IsDBNull(e.Cell.Value) AndAlso CBool(e.Cell.Value)
        ' The settings apply to the whole first child band. For example, setting FlagDPreis on one
        ' price row hides the class prices of every price row until the flag is cleared again.
        With ugrPreise.DisplayLayout.Bands(1)
            .Override.AllowAddNew = IIf(blnDPreis, AllowAddNew.No, AllowAddNew.FixedAddRowOnBottom)
            .Override.AllowDelete = IIf(blnDPreis, DefaultableBoolean.False, DefaultableBoolean.True)
            .Override.AllowUpdate = IIf(blnDPreis, DefaultableBoolean.False, DefaultableBoolean.True)
            .Hidden = blnDPreis
        End With
    End Sub

    ''' <summary>
    ''' Die Vorgabepreise in ucbVorPreis zeigen die Baumart der gewählten Preiszeile.
    ''' </summary>
    Private Sub ugrPreise_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles ugrPreise.AfterSelectChange
        If ugrPreise.ActiveRow Is Nothing Then Exit Sub
        Dim drPreis As DataRow = preisZeile(ugrPreise.ActiveRow)
        If drPreis Is Nothing Then Exit Sub
        ' The old condition is cleared first, so the filter holds only the current tree species.
        ' For example, a row with IDBa 3 leaves only presets with BaID 3.
        ucbVorPreis.DisplayLayout.Bands(0).ColumnFilters("BaID").FilterConditions.Clear()
        ucbVorPreis.DisplayLayout.Bands(0).ColumnFilters("BaID").FilterConditions.Add(FilterComparisionOperator.Equals, drPreis("IDBa"))
        ' The selection is emptied so that a preset of another species does not stay chosen.
        ucbVorPreis.Value = Nothing
    End Sub

    Private Sub ugrPreise_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrPreise.Enter
        ' The first row is activated on entry, so handlers that need an ActiveRow have one.
        If ugrPreise.ActiveRow Is Nothing AndAlso ugrPreise.Rows.Count > 0 Then ugrPreise.ActiveRow = ugrPreise.Rows(0)
    End Sub

    ''' <summary>
    ''' Übernimmt die gewählte Vorgabepreisreihe in die aktive Preiszeile: Einheiten, Preise, Skonto,
    ''' MwSt., Käufer sowie die Handelsklassenpreise und Zu-/Abschläge der Vorgabe.
    ''' </summary>
    Private Sub ucbVorPreis_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbVorPreis.AfterCloseUp
        Try
            If ucbVorPreis.ActiveRow Is Nothing OrElse ugrPreise.ActiveRow Is Nothing Then Exit Sub
            ' Pending grid edits are committed to the DataRow first, so the values copied below
            ' are not overwritten by them afterwards.
            ugrPreise.UpdateData()
            Dim drPreis As DataRow = preisZeile(ugrPreise.ActiveRow)
            Dim intPreis As Integer = CInt(ucbVorPreis.ActiveRow.Cells("IDPreis").Value)
            ' IDPreis is copied as well, so the price row records which preset it came from. Every
            ' name here must exist both in the preset list and in M5Holzpreise.
            For Each strSpalte As String In New String() {"IDPreis", "EinheitMengeID", "EinheitErloesID", "FlagDPreis", "Dpreis", "Skonto_pz", "MwSt_pz", "Kaeufer"}
                drPreis(strSpalte) = ucbVorPreis.ActiveRow.Cells(strSpalte).Value
            Next
            Dim tblVor As New DataTable
            ' The preset's class prices are read into a temporary table, not into dsvork.
            Dim da As New OleDbDataAdapter(clsDB.FnBefehl(DBConnection1, "SELECT HKSKlID, Preis FROM Vor5KLPreise WHERE (IDPreis = ?)", intPreis))
            da.Fill(tblVor)
            For Each drVor As DataRow In tblVor.Rows
                ' Each preset class price is set on an existing row or a new one. Classes missing
                ' from the preset keep their current rows.
                setPreisKind("M5KLPreise", drPreis, "HKSKlID", drVor("HKSKlID"), "Preis", drVor("Preis"))
            Next
            tblVor = New DataTable
            da = New OleDbDataAdapter(clsDB.FnBefehl(DBConnection1, "SELECT IDZuAB, Abschlag FROM Vor5ZuAbschlag WHERE (IDPreis = ?)", intPreis))
            da.Fill(tblVor)
            For Each drVor As DataRow In tblVor.Rows
                ' The preset table spells the column IDZuAB, while the price table spells it
                ' IDZuAb.
                setPreisKind("M5ZuAbschlag", drPreis, "IDZuAb", drVor("IDZuAB"), "Abschlag", drVor("Abschlag"))
            Next
            ' A single save writes the changed price row and all its new or changed child rows.
            savepreise()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Legt die aktive Preiszeile mit ihren Handelsklassenpreisen und Zu-/Abschlägen als neue
    ''' Vorgabepreisreihe (Vor5Holzpreise, Vor5KLPreise, Vor5ZuAbschlag) ab.
    ''' </summary>
    Private Sub btnVorgtbpgvorPreis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVorgtbpgvorPreis.Click
        Try
            If ugrPreise.ActiveRow Is Nothing Then Exit Sub
            ' The INSERT statements below copy from the database tables, not from dsvork, so only
            ' values that are already saved reach the preset.
            ugrPreise.UpdateData()
            Dim drPreis As DataRow = preisZeile(ugrPreise.ActiveRow)
            ' The five key values fill the five placeholders of strWhere, in this order.
            Dim oKey() As Object = {drPreis("IDHieb"), drPreis("IDBa"), drPreis("IDKollektiv"), drPreis("IDLosNr"), drPreis("IDGuete")}
            Dim strWhere As String = " WHERE (IDHieb = ?) AND (IDBa = ?) AND (IDKollektiv = ?) AND (IDLosNr = ?) AND (IDGuete = ?)"
            ' The new preset gets the number one above the value GetLast returns for IDPreis.
            Dim intPreis As Integer = GetLast("IDPreis", "Vor5Holzpreise") + 1
            ' IDSortiment and HKSSorteID come from the lot, which is matched on four keys without
            ' IDGuete.
            strsql = "INSERT INTO Vor5Holzpreise (IDPreis, HerkunftID, Datum, INAKT, WZPreisKZ, IDSortiment, HKSSorteID, BaID, GueteID, Sortiment, " &
                "EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, Kaeufer) SELECT ?, ?, ?, ?, ?, " &
                "(SELECT IDSortiment FROM M4Los WHERE (IDHieb = M5Holzpreise.IDHieb) AND (IDBa = M5Holzpreise.IDBa) AND (IDKollektiv = M5Holzpreise.IDKollektiv) AND (IDLosNr = M5Holzpreise.IDLosNr)), " &
                "(SELECT HKSSorteID FROM M4Los WHERE (IDHieb = M5Holzpreise.IDHieb) AND (IDBa = M5Holzpreise.IDBa) AND (IDKollektiv = M5Holzpreise.IDKollektiv) AND (IDLosNr = M5Holzpreise.IDLosNr)), " &
                "IDBa, IDGuete, Sortiment, EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, Kaeufer FROM M5Holzpreise" & strWhere
            ' OleDb binds by position: the five new values come first, followed by the five keys
            ' for strWhere. Datum gets the current time, and INAKT and WZPreisKZ get intFalse, so
            ' the preset appears in WriteM5Holzpreise's list.
            clsDB.FnBefehl(DBConnection1, strsql, New Object() {intPreis, intpbIDFHerkunft, Now, intFalse, intFalse}.Concat(oKey).ToArray()).ExecuteNonQuery()
            strsql = "INSERT INTO Vor5KLPreise (IDPreis, HKSKlID, Preis) SELECT ?, HKSKlID, Preis FROM M5KLPreise" & strWhere
            ' The same IDPreis links the class prices and the surcharges to the preset row.
            clsDB.FnBefehl(DBConnection1, strsql, New Object() {intPreis}.Concat(oKey).ToArray()).ExecuteNonQuery()
            strsql = "INSERT INTO Vor5ZuAbschlag (IDPreis, IDZuAB, Abschlag) SELECT ?, IDZuAb, Abschlag FROM M5ZuAbschlag" & strWhere
            clsDB.FnBefehl(DBConnection1, strsql, New Object() {intPreis}.Concat(oKey).ToArray()).ExecuteNonQuery()
            ' The preset list is reloaded so the new preset can be chosen at once.
            WriteM5Holzpreise()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Löscht die aktive Preiszeile mit ihren Handelsklassenpreisen, Zu-/Abschlägen und Optimierungswerten.
    ''' </summary>
    Private Sub pbtDeletePreis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtDeletePreis.Click
        If ugrPreise.ActiveRow Is Nothing Then Exit Sub
        If MsgBox("Wollen Sie die gewählte Preiszeile löschen ?", MsgBoxStyle.YesNo, "Achtung") = MsgBoxResult.No Then Exit Sub
        ugrPreise.UpdateData()
        ' When a child row is active, its parent price row is the one deleted.
        Dim drPreis As DataRow = preisZeile(ugrPreise.ActiveRow)
        ' Children are marked first, because deleting the price row does not cascade to them.
        delPreisKinder(drPreis)
        drPreis.Delete()
        savepreise()
    End Sub

    ''' <summary>
    ''' Speichert die Preise und rechnet bis zur Erlösberechnung (M5); in der Modelldefinition ("Prüfen")
    ''' werden die Preise nur geprüft.
    ''' </summary>
    Private Sub btnbertbpgvorPreis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbertbpgvorPreis.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ugrPreise.UpdateData()
            ' The stage is kept in the field inteinkz for the calculation below.
            inteinkz = seekEinKZ(ucbHiebID.Value)
            ' At stage 5 or above, nothing is calculated and no progress bar is shown.
            If inteinkz < 5 Then
                ProgressBar1.Show()
                showprogress()
                rechnefva(inteinkz, 5)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Hide runs even when the bar was never shown.
            ProgressBar1.Hide()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnExceltbpgvorPreis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExceltbpgvorPreis.Click
        Try
            ' abortExport separates a cancelled dialog from an unusable path, so a cancel shows no
            ' error.
            Dim abortExport As Boolean = False
            Dim strExcelFile As String = clsDB.strEXCELExportPath & "\" & "Holzpreise.xls"
            ' The dialog appears only when the default file already exists. Otherwise the export
            ' goes straight to the default path.
            If My.Computer.FileSystem.FileExists(strExcelFile) Then
                Dim choooseFile = New SaveFileDialog
                choooseFile.Filter = "Excel-Dateien (*.xls)|*.xls"
                choooseFile.Title = "Speichern der Excel-Exportdatei"
                choooseFile.FileName = strExcelFile
                If choooseFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strExcelFile = choooseFile.FileName
                Else
                    strExcelFile = String.Empty
                    abortExport = True
                End If
            End If
            If strExcelFile = String.Empty Then
                If abortExport = False Then MsgBox("Dateiexport schlug fehl, kein korrekter Datei-Pfad/Name " & strExcelFile)
            Else
                Me.UltraGridExcelExporter1.Export(Me.ugrPreise, strExcelFile)
                MsgBox("Datei exportiert nach: " & strExcelFile)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Druckvorschau der Preise oder, vom Arbeits-Tab, der Teilarbeiten.
    ''' </summary>
    Private Sub btnPrinttbpgvorPreis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrinttbpgvorPreis.Click, btnPrinttbpgArbeit.Click
        ' One handler serves both buttons, and the sender decides which grid is printed.
        Dim ugr As UltraGrid = If(sender Is btnPrinttbpgArbeit, ugrTA, ugrPreise)
        Try
            ugr.DisplayLayout.Appearance.BackColor = Color.White
            ugr.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' ResetAppearance resets the whole layout appearance, not only the white background
            ' set above.
            ugr.DisplayLayout.ResetAppearance()
        End Try
    End Sub

    Private Sub ugrPreise_InitializePrintPreview(ByVal sender As Object, ByVal e As CancelablePrintPreviewEventArgs) Handles ugrPreise.InitializePrintPreview, ugrTA.InitializePrintPreview
        ' The print is scaled to one page wide, whatever the number of columns.
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1
        ' The header names the grid that raised the event, plus the harvest and strDate.
        e.DefaultLogicalPageLayoutInfo.PageHeader = If(sender Is ugrTA, "Teilarbeiten", "Holzpreise") & " Hiebs-ID " & ucbHiebID.Text & " am " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid
        ' <#> is the page-number token of the print layout.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid
    End Sub
#End Region

#Region "Energieholz"
    Private Sub cbEnergie_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEnergie.CheckStateChanged
        ' This only shows or hides the grid. The flag itself is stored when the harvest
        ' information is saved.
        ugrEnergie.Visible = cbEnergie.Checked
    End Sub

    Private Sub ugrEnergie_AfterRowInsert(ByVal sender As Object, ByVal e As RowEventArgs) Handles ugrEnergie.AfterRowInsert
        ' Only the harvest is preset, and the user enters the remaining key.
        e.Row.Cells("IDHieb").Value = ucbHiebID.Value
    End Sub

    ''' <summary>
    ''' Die Energieholznutzung gehört zu den Hiebsangaben: wie beim Speichern der Hiebsinformation fällt der Rechenstand auf 1.
    ''' </summary>
    Private Sub ugrEnergie_AfterRowUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugrEnergie.AfterRowUpdate, ugrEnergie.AfterRowsDeleted
        ' The same handler runs after row edits and after deletions.
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            daEnergie.Update(dsvork.Tables("M4EnergieholzNutzung"))
        Catch ex As Exception
            MsgBox(ex.Message)
            ' A failed save reverts every pending change of the table.
            dsvork.Tables("M4EnergieholzNutzung").RejectChanges()
        Finally
            ' Because this sits in Finally, the stage drops to 1 even when the save failed.
            setEinKZ(ucbHiebID.Value, 1)
        End Try
    End Sub
#End Region

#Region "Teilkollektive, Mehrwertsteuer"
    Private Sub ucbePr_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbePr1.AfterExitEditMode, ucbePr2.AfterExitEditMode, ucbePr3.AfterExitEditMode, ucbePr4.AfterExitEditMode
        ' The sum is checked after each of the four fields leaves edit mode.
        proofsumteilkoll()
    End Sub

    Private Sub cbMwSt_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMwSt.CheckStateChanged
        ' The checkbox only controls whether the tax selection and its label are visible.
        ucbStMwSt.Visible = cbMwSt.Checked
        lblStMWST.Visible = cbMwSt.Checked
    End Sub

    Private Sub cbUMwSt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbUMwSt.CheckedChanged
        ' The checkbox only controls whether the tax value and its label are visible.
        uneMWST.Visible = cbUMwSt.Checked
        lblMwst.Visible = cbUMwSt.Checked
    End Sub
#End Region

End Class
