' Module-level helpers for Infragistics UltraGrid and DataGridView screens: they add Enter-key
' mappings, save a grid's bound DataTable through an OleDb adapter on the shared connection, list
' key mappings, and check that a required cell is filled. The public fields hold state that
' callers read after these helpers return. dbupdate sets rowakt, and proofinhalt sets cbadcell.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid

Module lib_ultragrid

    Public rowakt As UltraGridRow
    Public cellakt As UltraGridCell
    Public cbadcell As UltraGridCell
    Public blnprintpreview As Boolean

    ''' <summary>
    ''' Appends two Enter-key mappings built from numeric action and state codes. Existing mappings
    ''' are kept, so calling this twice on one grid adds duplicates.
    ''' </summary>
    Public Sub CustomizeKeyActions(ByVal grid As UltraGrid)

        Dim kam As GridKeyActionMapping

        kam = New GridKeyActionMapping(Keys.Enter, CType(13, UltraGridAction), CType(131072, UltraGridState), CType(1, UltraGridState), CType(0, Infragistics.Win.SpecialKeys), CType(0, Infragistics.Win.SpecialKeys))
        grid.KeyActionMappings.Add(kam)

        kam = New GridKeyActionMapping(Keys.Enter, CType(39, UltraGridAction), CType(16, UltraGridState), CType(128, UltraGridState), CType(0, Infragistics.Win.SpecialKeys), CType(0, Infragistics.Win.SpecialKeys))
        grid.KeyActionMappings.Add(kam)

    End Sub

    ''' <summary>
    ''' Returns True unless the save throws. All three adapter commands must already exist, because
    ''' each gets the shared connection assigned before Update runs.
    ''' </summary>
    Public Function dbupdate(ByVal da As OleDbDataAdapter, ByVal ds As DataSet, ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal strtabelle As String) As Boolean

        Dim dtb As DataTable
        Dim x As Exception

        dbupdate = True

        Cursor.Current = Cursors.WaitCursor

        Try

            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If

            ' DirectCast only succeeds when the grid is bound directly to a DataTable. Any other
            ' DataSource type throws, and the Catch block handles it like a failed save.
            dtb = DirectCast(grid.DataSource, DataTable)
            If dtb Is Nothing Then
                Exit Function
            End If

            da.InsertCommand.Connection = clsDB.DBConnection1
            da.DeleteCommand.Connection = clsDB.DBConnection1
            da.UpdateCommand.Connection = clsDB.DBConnection1

            da.Update(dtb)

        Catch x

            Cursor.Current = Cursors.Default
            MsgBox(x.Message)

            ' Discards every pending change in the named table, not just the row that failed, so
            ' the grid returns to the last loaded state.
            ds.Tables(strtabelle).RejectChanges()
            ' Only runs with at least two rows. It activates the last row, stores it in rowakt,
            ' re-sorts it and expands it.
            If Not grid.Rows.Count <= 1 Then
                rowakt = grid.Rows(grid.Rows.Count - 1)
                grid.ActiveRow = rowakt
                grid.ActiveRow.RefreshSortPosition()
                rowakt.Expanded = True
            End If
            dbupdate = False
        End Try

        Cursor.Current = Cursors.Default
    End Function

    ''' <summary>
    ''' Works like dbupdate, but for a DataGridView. The failure path does not move the active row.
    ''' </summary>
    Public Function dbupdateDGV(ByVal da As OleDbDataAdapter, ByVal ds As DataSet, ByVal grid As DataGridView, ByVal strtabelle As String) As Boolean

        Dim dtb As DataTable
        Dim x As Exception

        dbupdateDGV = True

        Cursor.Current = Cursors.WaitCursor

        Try

            If clsDB.DBConnection1.State = ConnectionState.Closed Then
                clsDB.DBConnection1.Open()
            End If

            dtb = DirectCast(grid.DataSource, DataTable)
            If dtb Is Nothing Then
                Exit Function
            End If

            da.InsertCommand.Connection = clsDB.DBConnection1
            da.DeleteCommand.Connection = clsDB.DBConnection1
            da.UpdateCommand.Connection = clsDB.DBConnection1

            da.Update(dtb)

        Catch x

            Cursor.Current = Cursors.Default
            MsgBox(x.Message)

            ds.Tables(strtabelle).RejectChanges()
            ' rowakt is an UltraGridRow set elsewhere, so it is only expanded when some earlier
            ' call assigned it.
            If grid.Rows.Count > 1 AndAlso rowakt IsNot Nothing Then
                rowakt.Expanded = True
            End If
            dbupdateDGV = False
        End Try

        Cursor.Current = Cursors.Default
    End Function

    ''' <summary>
    ''' Builds one block per mapping whose KeyCode matches: action, required state, disallowed state
    ''' and both special-key settings. If nothing matches, the message shows only the heading.
    ''' </summary>
    Public Sub showKeyactionmappings(ByVal keytomap As Keys, ByVal grid As UltraGrid)

        Dim kami As GridKeyActionMapping
        Dim intcounter As Integer
        Dim strmessage As String
        strmessage = String.Empty
        intcounter = 0

        For Each kami In grid.KeyActionMappings
            If kami.KeyCode = keytomap Then
                intcounter = intcounter + 1
                strmessage = strmessage & kami.ActionCode.ToString & " " & kami.StateRequired.ToString & " " & kami.StateDisallowed.ToString & " "
                strmessage = strmessage & kami.SpecialKeysRequired.ToString & " " & kami.SpecialKeysDisallowed.ToString & vbCrLf & vbCrLf
            End If
        Next

        MsgBox("Die KeyActionMappings collection enthält folgende mappings für den Key " & keytomap.ToString & ":" & vbCrLf & vbCrLf & strmessage & vbCrLf)

    End Sub


    ''' <summary>
    ''' Requires an active row. In VB, comparing the Text with Nothing is also true for an empty
    ''' string, so blank cells fail the check.
    ''' </summary>
    Public Function proofinhalt(ByVal grid As UltraGrid, ByVal strcellname As String) As Boolean

        proofinhalt = True

        cbadcell = Nothing

        If grid.ActiveRow.Cells(strcellname).Text = Nothing Then

            proofinhalt = False
            ' Kept so the caller can return focus to the empty cell after False is returned.
            cbadcell = grid.ActiveRow.Cells(strcellname)
            Lib_global.strmessage = " Bitte geben Sie : " & strcellname & " ein ! "
            Lib_global.msgbres = MsgBox(Lib_global.strmessage, MsgBoxStyle.OkCancel, "Achtung")

            If Lib_global.msgbres = MsgBoxResult.Cancel Then

                ' On Cancel, the row's edits are dropped, cbadcell is cleared, and the first row
                ' becomes active. The function still returns False.
                grid.ActiveRow.CancelUpdate()
                cbadcell = Nothing
                If grid.Rows.Count > 0 Then
                    grid.ActiveRow = grid.Rows(0)
                End If
            End If
        End If

    End Function

End Module
