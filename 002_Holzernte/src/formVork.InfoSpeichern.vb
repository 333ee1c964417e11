' Saves the harvest information tab and reloads the per-harvest tables behind the energy-wood,
' diameter/height and grade tabs. The save handler checks the survey settings in a fixed order,
' writes one M1HiebID row through a positional OLE DB UPDATE for the selected harvest, then calls
' FillBaKollInfo and setEinKZ. Both loaders follow one pattern for each table: clear the DataSet
' table, dispose the old adapter, build a new adapter filtered by ucbHiebID.Value with
' command-builder commands, fill, then bind. All of them share form-level state: DBConnection1,
' strsql, dsvork, the adapters and builders, and the relation column arrays.
Option Explicit On
Imports System.Data.OleDb
Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the inputs and then writes every field of the info tab into the M1HiebID row of the
    ''' harvest chosen in ucbHiebID. Only the first failing check is reported: it shows a message,
    ''' moves focus to the offending control and leaves without writing anything.
    ''' </summary>
    Private Sub btnSavetbpgVorkInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavetbpgVorkInfo.Click
        Dim decStpr As Decimal
        Try
            ' Each Exit Sub below still passes through Finally, so the cursor is restored and
            ' blnedit is reset even when a check fails.
            Cursor.Current = Cursors.WaitCursor
            'Variante
            If IsNothing(ucbErh.Value) Then
                MsgBox("Bitte wählen Sie eine Erhebungsart aus!")
                ucbErh.Focus()
                Exit Sub
            End If
            ' Survey type 2 means sampling, and sampling needs a felling area. "And" does not
            ' short-circuit, so both sides are always evaluated; CInt of an empty combo value
            ' gives 0, so the second side cannot fail here.
            If nudHbsfl.Value = 0 And CInt(ucbErh.Value) = 2 Then
                MsgBox("Keine Angabe der Hiebsfläche bei Stichprobe !")
                nudHbsfl.Focus()
                Exit Sub
            End If
            If CInt(ucbErh.Value) = 2 Then
                If CInt(ucbForm.Value) = 0 Then
                    MsgBox("Keine Angabe der Stichproben-Form !")
                    ucbForm.Focus()
                    Exit Sub
                End If
                If CInt(uceAnzahl.Value) = 0 Then
                    MsgBox("Keine Angabe der Anzahl bei Stichprobe !")
                    uceAnzahl.Focus()
                    Exit Sub
                End If
                ' Form 1 takes its size from the radius box and form 2 from the area box. Any
                ' other form value passes without a size check.
                If CInt(ucbForm.Value) = 1 Then
                    If CInt(ucbRadius.Value) = 0 Then
                        MsgBox("Keine Angabe der Groesse bei Stichprobe !")
                        ucbRadius.Focus()
                        Exit Sub
                    End If
                ElseIf CInt(ucbForm.Value) = 2 Then
                    If CInt(ucbFlaeche.Value) = 0 Then
                        MsgBox("Keine Angabe der Groesse bei Stichprobe !")
                        ucbFlaeche.Focus()
                        Exit Sub
                    End If
                End If
            End If
            ' This runs for every survey type, not only sampling. CDec keeps fractional sizes,
            ' so M2_Groesse gets the value as entered. decStpr stays 0 when the form is neither 1 nor
            ' 2.
            If CInt(ucbForm.Value) = 1 Then
                decStpr = CDec(ucbRadius.Value)
            ElseIf CInt(ucbForm.Value) = 2 Then
                decStpr = CDec(ucbFlaeche.Value)
            End If
            ' Sort type 2 requires an optimisation choice. Other sort types may be saved with
            ' ucbDefOpt left at 0.
            If CInt(ucbDefSort.Value) = 2 Then
                If CInt(ucbDefOpt.Value) = 0 Then
                    MsgBox("Keine Optimierungsangabe!")
                    ucbDefOpt.Focus()
                    Exit Sub
                End If
            End If
            ' State 0 is ConnectionState.Closed. The shared connection is opened only when closed
            ' and is left open for later commands and adapters.
            If DBConnection1.State = 0 Then DBConnection1.Open()
            intchecked = intFalse
            ' OLE DB binds "?" placeholders by position and ignores the parameter names. The 17
            ' AddWithValue calls below must therefore stay in the same order as the placeholders
            ' in this text. EinKZ and IDKalkulationsart are written as the literal value 1.
            strsql = ("UPDATE M1HiebID SET " & "Variante = ?, " & "VarInfo = ?, " & "EinKZ = 1, Betriebsklasse = ?, " & "Distr = ?" & ", Abt = ?, Be = ?, " & "Revier = ?, " & "Teilflaeche = ?, " & "IDKalkulationsart = 1, " & "DringID = ?, " & "NutzartID = ?, " & "Hiebsflaeche_ha = ")
            ' The felling area is spliced into the SQL rather than bound. Access receives it as
            ' quoted text. Other databases convert the comma: if the value is formatted as 2,5,
            ' the SQL holds REPLACE (' 2,5',',','.'), and that yields ' 2.5'.
            If strDBTyp = "Access" Then
                strsql = strsql & "'" & nudHbsfl.Value & "'"
            Else
                strsql = strsql & " REPLACE (' " & nudHbsfl.Value & "',',','.') "
            End If
            strsql = strsql & ", M2_ErhebungsArtID = ?, M2_StichprobeFormID = ?, M2_AnzProbe = ?, M2_Groesse = "

            ' The sample size uses the same splice as the felling area. When the form is neither 1
            ' nor 2, decStpr is 0 and 0 is stored.
            If strDBTyp = "Access" Then
                strsql = strsql & "'" & decStpr & "'"
            Else
                strsql = strsql & " REPLACE (' " & decStpr & "',',','.') "
            End If
            ' Concatenating a Boolean puts the text True or False into the SQL. This sits between
            ' the placeholders M4_SortierungsartID and ModellKennung and does not change their
            ' order.
            strsql = strsql & ", M4_OptimierungsartID = ?, M4_SortierungsartID = ?, M4_EnergieHolzFlag = " & cbEnergie.Checked & ",  Modell = " & cbModell.Checked & ", ModellKennung = ? WHERE (M1HiebID.IDHieb = ?)"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            ' The names passed here are only labels. Position alone decides which value fills
            ' which "?", from Variante through to IDHieb.
            sqlCommand.Parameters.AddWithValue("@Variante", uceVariante.Value)
            sqlCommand.Parameters.AddWithValue("@VarInfo", rtbVarInfo.Text)
            sqlCommand.Parameters.AddWithValue("@Betriebsklasse", txtBKL.Text)
            sqlCommand.Parameters.AddWithValue("@Distr", txtDistrikt.Text)
            sqlCommand.Parameters.AddWithValue("@Abt", txtAbt.Text)
            sqlCommand.Parameters.AddWithValue("@Be", txtUabt.Text)
            sqlCommand.Parameters.AddWithValue("@Revier", txtRevier.Text)
            sqlCommand.Parameters.AddWithValue("@Teilflaeche", txtTFL.Text)
            sqlCommand.Parameters.AddWithValue("@DringID", ucbDring.Value)
            sqlCommand.Parameters.AddWithValue("@NutzartID", ucbNutz.Value)
            sqlCommand.Parameters.AddWithValue("@M2_ErhebungsArtID", ucbErh.Value)
            sqlCommand.Parameters.AddWithValue("@M2_StichprobeFormID", ucbForm.Value)
            sqlCommand.Parameters.AddWithValue("@M2_AnzProbe", uceAnzahl.Value)
            sqlCommand.Parameters.AddWithValue("@M4_OptimierungsartID", ucbDefOpt.Value)
            sqlCommand.Parameters.AddWithValue("@M4_SortierungsartID", ucbDefSort.Value)
            sqlCommand.Parameters.AddWithValue("@ModellKennung", txtModell.Text)
            ' The last parameter fills the WHERE clause, so exactly the rows of the selected
            ' harvest ID are updated.
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            sqlCommand.ExecuteNonQuery()
            ' These follow-up calls run only after the UPDATE succeeds. setEinKZ receives the same
            ' 1 that the UPDATE wrote into EinKZ.
            FillBaKollInfo()
            Call setEinKZ(ucbHiebID.Value, 1)
        Catch ex As Exception
            ' Any failure, whether in SQL, conversion or the follow-up calls, ends up as a message
            ' box. Writes that have already run are not undone.
            MsgBox(ex.Message)
        Finally
            blnedit = False
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Loads the energy-wood usage rows of the selected harvest into dsvork and binds them to
    ''' ugrEnergie. It returns True on success and False when any step throws.
    ''' </summary>
    Private Function loadEnergieholz() As Boolean
        Try
            loadEnergieholz = True
            ' Without Clear, Fill would add this harvest's rows next to those of the previously
            ' shown harvest. The old adapter is disposed because a new one replaces it below.
            If dsvork.Tables.Contains("M4EnergieholzNutzung") Then
                dsvork.Tables("M4EnergieholzNutzung").Clear()
                daEnergie.Dispose()
            End If
            If DBConnection1.State = 0 Then DBConnection1.Open()
            strsql = "SELECT IDHieb, IDBaGr, DerbholzNutz_pz, ReisigNutz_pz, Dmax_cmmR" _
                    & " FROM M4EnergieholzNutzung" _
                    & " WHERE (IDHieb = ?)" _
                    & " ORDER BY IDHIEB, IDBaGr "
            daEnergie = New OleDbDataAdapter(strsql, DBConnection1)
            daEnergie.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            ' AddWithKey sets the primary key when Fill first creates the table. Rows with a key
            ' already present are then updated in place instead of duplicated.
            daEnergie.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' The builder derives the insert, delete and update commands from the SELECT. They are
            ' copied onto the adapter so that a later Update call can write grid edits back.
            dcbEnergie = New OleDbCommandBuilder(daEnergie)
            daEnergie.InsertCommand = dcbEnergie.GetInsertCommand()
            daEnergie.DeleteCommand = dcbEnergie.GetDeleteCommand()
            daEnergie.UpdateCommand = dcbEnergie.GetUpdateCommand()
            daEnergie.InsertCommand.Connection = DBConnection1
            daEnergie.DeleteCommand.Connection = DBConnection1
            daEnergie.UpdateCommand.Connection = DBConnection1
            ' The first Fill creates the table M4EnergieholzNutzung in dsvork. Later calls refill
            ' that same table, so the grid binding keeps pointing at it.
            daEnergie.Fill(dsvork, "M4EnergieholzNutzung")
            ugrEnergie.DataSource = dsvork.Tables("M4EnergieholzNutzung")
        Catch ex As Exception
            MsgBox(ex.Message)
            loadEnergieholz = False
        Finally
            ' Only the cursor is reset here. This function never sets the wait cursor itself, so
            ' it resets whatever a caller set.
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Reloads the six diameter/height and grade tables of the selected harvest, binds the diameter
    ''' and height grids, and links the tables through named relations. The grade tab is bound only
    ''' once per DataSet. It returns False when any step throws.
    ''' </summary>
    Private Function loadBHDH() As Boolean
        Try
            loadBHDH = True

            ' uneBHD is hidden on every reload. Nothing in this function shows it again.
            uneBHD.Hide()
            ' Tables are cleared children first: M3GueteStamm before M3GueteBHD, and the grade
            ' tables before M2BaKoll. This matches the relations added further down, so no child
            ' rows stay behind under a parent that is already emptied.
            If dsvork.Tables.Contains("M3GueteStamm") Then
                dsvork.Tables("M3GueteStamm").Clear()
                daM3GueteStamm.Dispose()
            End If
            If dsvork.Tables.Contains("M3GueteBHD") Then
                dsvork.Tables("M3GueteBHD").Clear()
                daM3GueteBHD.Dispose()
            End If
            If dsvork.Tables.Contains("M3GueteIL") Then
                dsvork.Tables("M3GueteIL").Clear()
                daM3GueteIL.Dispose()
            End If
            If dsvork.Tables.Contains("M2BHD") Then
                dsvork.Tables("M2BHD").Clear()
                daM2BHD.Dispose()
            End If
            If dsvork.Tables.Contains("M2Hoehe") Then
                dsvork.Tables("M2Hoehe").Clear()
                daM2Hoehe.Dispose()
            End If
            If dsvork.Tables.Contains("M2BaKoll") Then
                dsvork.Tables("M2BaKoll").Clear()
                daM2BaKoll.Dispose()
            End If
            '****************************************ugrBauGr**************************************************************
            If DBConnection1.State = 0 Then DBConnection1.Open()

            ' Rows come from M2BaKollInfo but are stored under the name M2BaKoll. The relations
            ' and the binding paths below refer to that name.
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, HoehenArtID, " _
                   & "mBHD_cmmR, mHoehe_m, SLaenge, EinheitSLID, HStufeID, FStufeID, " _
                   & " SchaetzartID, Aushieb, EinheitAushiebID, VerteilungsbreiteID, BHDVonBis, BHDAbrundenID, MessHoehe_m, KurvenNr, EKluppe, " _
                   & " BaumIDfremd, M3_XholzBHD_cmmR, M3_XholzAnteil_pz, M3_XholzLaenge_m, M3_KbruchAnt_pz, M3_BHDMin_cmmR, M3_AzopfMin_cmmR, " _
                   & " M3_BHDMax_cmmR, M3_AzopfMax_cmmR, M3_TLaenge_m, M3_KroneNutz_pz, M3_GueteLaengeID, BHDvon, BHDbis " _
                   & " FROM M2BaKollInfo WHERE (IDHieb = ?) ORDER BY IDBa, IDKollektiv"
            daM2BaKoll = New OleDbDataAdapter(strsql, DBConnection1)
            daM2BaKoll.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            daM2BaKoll.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbM2BaKoll = New OleDbCommandBuilder(daM2BaKoll)
            daM2BaKoll.InsertCommand = dcbM2BaKoll.GetInsertCommand()
            daM2BaKoll.UpdateCommand = dcbM2BaKoll.GetUpdateCommand()
            daM2BaKoll.DeleteCommand = dcbM2BaKoll.GetDeleteCommand()
            daM2BaKoll.InsertCommand.Connection = DBConnection1
            daM2BaKoll.UpdateCommand.Connection = DBConnection1
            daM2BaKoll.DeleteCommand.Connection = DBConnection1
            ' This is the parent table for both three-column relations below, keyed by IDHieb,
            ' IDBa and IDKollektiv.
            daM2BaKoll.Fill(dsvork, "M2BaKoll")
            ugrBHDuH.DataSource = dsvork.Tables("M2BaKoll")

            strsql = "SELECT IDHieb, IDBa, IDKollektiv, BHD_cmmR, AstfreieSL_m, Anzahl FROM M2BHD " _
                   & "WHERE (IDHieb = ?)"
            daM2BHD = New OleDbDataAdapter(strsql, DBConnection1)
            daM2BHD.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            daM2BHD.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbM2BHD = New OleDbCommandBuilder(daM2BHD)
            daM2BHD.InsertCommand = dcbM2BHD.GetInsertCommand()
            daM2BHD.DeleteCommand = dcbM2BHD.GetDeleteCommand()
            daM2BHD.UpdateCommand = dcbM2BHD.GetUpdateCommand()
            daM2BHD.InsertCommand.Connection = DBConnection1
            daM2BHD.DeleteCommand.Connection = DBConnection1
            daM2BHD.UpdateCommand.Connection = DBConnection1
            daM2BHD.Fill(dsvork, "M2BHD")
            ugrBHDVert.DataSource = dsvork.Tables("M2BHD")
            '   '*************************************************************************************
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDBHD, BHD_cmmR, Hoehe_m " _
                   & " FROM M2Hoehe WHERE (IDHieb = ?) ORDER BY IDHieb, IDBa, IDKollektiv, IDBHD"
            daM2Hoehe = New OleDbDataAdapter(strsql, DBConnection1)
            daM2Hoehe.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            daM2Hoehe.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbM2Hoehe = New OleDbCommandBuilder(daM2Hoehe)
            daM2Hoehe.InsertCommand = dcbM2Hoehe.GetInsertCommand()
            daM2Hoehe.DeleteCommand = dcbM2Hoehe.GetDeleteCommand()
            daM2Hoehe.UpdateCommand = dcbM2Hoehe.GetUpdateCommand()
            daM2Hoehe.InsertCommand.Connection = DBConnection1
            daM2Hoehe.DeleteCommand.Connection = DBConnection1
            daM2Hoehe.UpdateCommand.Connection = DBConnection1
            daM2Hoehe.Fill(dsvork, "M2Hoehe")
            ugrHoehe.DataSource = dsvork.Tables("M2Hoehe")
            ' The first collective is made current only when one exists, because Rows(0) on an
            ' empty grid would throw.
            If dsvork.Tables("M2BaKoll").Rows.Count > 0 Then
                ugrBHDuH.ActiveRow = ugrBHDuH.Rows(0)
                ugrBHDuH.ActiveRow.Selected = True

            End If
            '***********************************************************************************************************************************************************************************
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDBHD, IDHerkunft, IDGQual " _
                   & " FROM M3GueteBHD WHERE (IDHieb = ?) ORDER BY IDHieb, IDBa, IDKollektiv, IDBHD"
            daM3GueteBHD = New OleDbDataAdapter(strsql, DBConnection1)
            daM3GueteBHD.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            daM3GueteBHD.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbM3GueteBHD = New OleDbCommandBuilder(daM3GueteBHD)
            daM3GueteBHD.InsertCommand = dcbM3GueteBHD.GetInsertCommand()
            daM3GueteBHD.DeleteCommand = dcbM3GueteBHD.GetDeleteCommand()
            daM3GueteBHD.UpdateCommand = dcbM3GueteBHD.GetUpdateCommand()
            daM3GueteBHD.InsertCommand.Connection = DBConnection1
            daM3GueteBHD.DeleteCommand.Connection = DBConnection1
            daM3GueteBHD.UpdateCommand.Connection = DBConnection1

            ' M3GueteBHD is not bound to a grid directly. It is reached through the relation
            ' M2BaKollM3GueteBHD in the bindings below.
            daM3GueteBHD.Fill(dsvork, "M3GueteBHD")

            '********************************************* ugrGute *************************************************************************************
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll, StammAnt_pz, GueteID1, Laenge1_m, " _
            & "  GueteID2, Laenge2_m, GueteID3 " _
            & " FROM M3GueteStamm WHERE (IDHieb = ?) ORDER BY IDHieb, IDBa, IDKollektiv, IDBHD, IDGueteKoll"
            daM3GueteStamm = New OleDbDataAdapter(strsql, DBConnection1)
            daM3GueteStamm.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            daM3GueteStamm.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbM3GueteStamm = New OleDbCommandBuilder(daM3GueteStamm)
            daM3GueteStamm.InsertCommand = dcbM3GueteStamm.GetInsertCommand()
            daM3GueteStamm.DeleteCommand = dcbM3GueteStamm.GetDeleteCommand()
            daM3GueteStamm.UpdateCommand = dcbM3GueteStamm.GetUpdateCommand()
            daM3GueteStamm.InsertCommand.Connection = DBConnection1
            daM3GueteStamm.DeleteCommand.Connection = DBConnection1
            daM3GueteStamm.UpdateCommand.Connection = DBConnection1
            daM3GueteStamm.Fill(dsvork, "M3GueteStamm")
            '**********************************************************
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDGuete, StammAnt_pz, IDHerkunft, IDGQual " _
                    & " FROM M3GueteIL WHERE (IDHieb = ?) ORDER BY IDHieb, IDBa, IDKollektiv"
            daM3GueteIL = New OleDbDataAdapter(strsql, DBConnection1)
            daM3GueteIL.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            daM3GueteIL.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dcbM3GueteIL = New OleDbCommandBuilder(daM3GueteIL)
            daM3GueteIL.InsertCommand = dcbM3GueteIL.GetInsertCommand()
            daM3GueteIL.DeleteCommand = dcbM3GueteIL.GetDeleteCommand()
            daM3GueteIL.UpdateCommand = dcbM3GueteIL.GetUpdateCommand()
            daM3GueteIL.InsertCommand.Connection = DBConnection1
            daM3GueteIL.DeleteCommand.Connection = DBConnection1
            daM3GueteIL.UpdateCommand.Connection = DBConnection1
            daM3GueteIL.Fill(dsvork, "M3GueteIL")
            '**********************************************************
            If Not dsvork.Relations.Contains("M2BaKollM3GueteIL") Then
                parentCol2(0) = dsvork.Tables("M2BaKoll").Columns("IDHieb")
                parentCol2(1) = dsvork.Tables("M2BaKoll").Columns("IDBa")
                parentCol2(2) = dsvork.Tables("M2BaKoll").Columns("IDKollektiv")
                childCol2(0) = dsvork.Tables("M3GueteIL").Columns("IDHieb")
                childCol2(1) = dsvork.Tables("M3GueteIL").Columns("IDBa")
                childCol2(2) = dsvork.Tables("M3GueteIL").Columns("IDKollektiv")
                ' By default, a DataRelation added to the DataSet creates a unique constraint on
                ' the parent key and a foreign key on the child. From then on, each M3GueteIL row
                ' needs an M2BaKoll row with the same three key values.
                myDataRelation = New DataRelation("M2BaKollM3GueteIL", parentCol2, childCol2)
                dsvork.Relations.Add(myDataRelation)
            End If
            '**********************************************************
            If Not dsvork.Relations.Contains("M2BaKollM3GueteBHD") Then
                parentCol1(0) = dsvork.Tables("M2BaKoll").Columns("IDHieb")
                parentCol1(1) = dsvork.Tables("M2BaKoll").Columns("IDBa")
                parentCol1(2) = dsvork.Tables("M2BaKoll").Columns("IDKollektiv")
                childCol1(0) = dsvork.Tables("M3GueteBHD").Columns("IDHieb")
                childCol1(1) = dsvork.Tables("M3GueteBHD").Columns("IDBa")
                childCol1(2) = dsvork.Tables("M3GueteBHD").Columns("IDKollektiv")
                ' This is the same three-column link as above, but for diameter-level grades. The
                ' binding paths "M2BaKoll.M2BaKollM3GueteBHD.…" depend on its name.
                myDataRelation = New DataRelation("M2BaKollM3GueteBHD", parentCol1, childCol1)
                dsvork.Relations.Add(myDataRelation)

            End If
            '**********************************************************
            ' Mono builds the manager of a relation path from the current parent row, so the block
            ' waits until the harvest has a collective (the grade tab reloads through here).
            If Not dsvork.Relations.Contains("M3GueteBHDM3GueteStamm") AndAlso dsvork.Tables("M2BaKoll").Rows.Count > 0 Then
                ' This relation extends the key by IDBHD, so each stem-grade row belongs to one
                ' diameter-grade row of one collective.
                parentCol3(0) = dsvork.Tables("M3GueteBHD").Columns("IDHieb")
                parentCol3(1) = dsvork.Tables("M3GueteBHD").Columns("IDBa")
                parentCol3(2) = dsvork.Tables("M3GueteBHD").Columns("IDKollektiv")
                parentCol3(3) = dsvork.Tables("M3GueteBHD").Columns("IDBHD")
                childCol3(0) = dsvork.Tables("M3GueteStamm").Columns("IDHieb")
                childCol3(1) = dsvork.Tables("M3GueteStamm").Columns("IDBa")
                childCol3(2) = dsvork.Tables("M3GueteStamm").Columns("IDKollektiv")
                childCol3(3) = dsvork.Tables("M3GueteStamm").Columns("IDBHD")
                myDataRelation = New DataRelation("M3GueteBHDM3GueteStamm", parentCol3, childCol3)
                dsvork.Relations.Add(myDataRelation)
                ' The bindings sit inside this once-only block because adding a second binding to
                ' the same control property throws. On later reloads they stay attached to the
                ' same, now refilled, tables.
                ' Members in the DataSet's spelling: Mono's BindingContext tells their case apart.
                ugrGute.SetDataBinding(dsvork, "M2BaKoll")
                ucbGutBA.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.IDBa")
                uneKollG.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.IDKollektiv")
                ' The path runs through the relation, so the control shows IDGQual of the current
                ' child diameter-grade row under the current collective.
                ucbgutQual.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M2BaKollM3GueteBHD.IDGQual")
                lblmHoeh.DataBindings.Add("Text", ugrGute.DataSource, "M2BaKoll.mHoehe_m")
                ucbexlang.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_XholzBHD_cmmR")
                ucbeStpr.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_XholzAnteil_pz")
                ucbeStLang.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_XholzLaenge_m")
                ucbeKrBr.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_KbruchAnt_pz")
                lblBHDvG.DataBindings.Add("Text", ugrGute.DataSource, "M2BaKoll.M3_BHDMin_cmmR")
                ucbeBHDv.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_AZopfMin_cmmR")
                lblBHDbG.DataBindings.Add("Text", ugrGute.DataSource, "M2BaKoll.M3_BHDMax_cmmR")
                ucbeBHDb.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_AZopfMax_cmmR")
                ucbeTransl.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_TLaenge_m")
                ucbeKroneNz.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_KroneNutz_pz")
                ucbGutLang.DataBindings.Add("Value", ugrGute.DataSource, "M2BaKoll.M3_GueteLaengeID")
                lblGBHDshow.DataBindings.Add("Text", ugrGute.DataSource, "M2BaKoll.M2BaKollM3GueteBHD.IDBHD")
                ' SetDataBinding with the relation path replaces the plain table source. The grid
                ' then lists only the M3GueteIL rows of the collective that is current in ugrGute.
                ugrGutIL.DataSource = dsvork.Tables("M3GueteIL")
                ugrGutIL.SetDataBinding(dsvork, "M2BaKoll.M2BaKollM3GueteIL")
            End If
        Catch ex As Exception
            ' There is no Finally here, so the cursor is left as the caller set it, both on
            ' success and on error.
            MsgBox(ex.Message)
            loadBHDH = False
        End Try
    End Function
End Class
