Imports System.Windows.Forms
Imports System.Drawing
Imports HESchaft

Public Class formUebersichtHiebe
    ''' <summary>
    ''' Holds the table last returned by GetDataHiebe; it is also the BindingSource's data source,
    ''' so the grid shows its rows.
    ''' </summary>
    Private dtHiebeVorkalkulation As DataTable
    ''' <summary>
    ''' Recreated on each ZeigeM1Hiebe call; its Current row is the one btnUebernahme passes to
    ''' formVork.
    ''' </summary>
    Private bsHiebeVork As BindingSource


    Private Sub formUebersichtHiebe_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs however the form closes, including the Me.Close calls in pbtEnde and btnUebernahme,
        ' so the menu entry is never left disabled.
        form1HE.HiebübersichtToolStripMenuItem.Enabled = True
    End Sub

    Private Sub formUebersichtHiebe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim IDV As Integer = 1            'M1-Hiebe
        ZeigeM1Hiebe(IDV)
    End Sub


    ''' <summary>
    ''' Columns are bound by name, so every one of the eight column names must exist in the returned
    ''' table.
    ''' </summary>
    Private Sub ZeigeM1Hiebe(ByVal IDKalkArt As Integer)
        ' The old source is dropped and a fresh one always created, so Current never refers to a
        ' row from an earlier load.
        If bsHiebeVork IsNot Nothing Then bsHiebeVork = Nothing
        bsHiebeVork = New BindingSource
        Try

            'M1-Kalkulationen
            dtHiebeVorkalkulation = clsDB.GetDataHiebe(IDKalkArt)       'M1-Hiebe

            ' With no table the grid is emptied and the new BindingSource has no rows, so its
            ' Current is Nothing and btnUebernahme does nothing.
            If dtHiebeVorkalkulation Is Nothing Then
                dgvHiebeVork.DataSource = Nothing
            Else
                bsHiebeVork.DataSource = Me.dtHiebeVorkalkulation
                ' Clearing before rebinding lets the grid generate its columns anew from the
                ' table, so the Remove calls below find exactly one column per name.
                dgvHiebeVork.Columns.Clear()
                dgvHiebeVork.DataSource = bsHiebeVork

                'Jahr
                dgvHiebeVork.Columns.Remove("Jahr")
                ' Each replacement keeps the same DataPropertyName, so the binding fills it as
                ' before; DisplayIndex 0 to 7 fixes the order of the eight columns.
                Dim col_HiebeJahr As New DataGridViewTextBoxColumn With {.DataPropertyName = "Jahr", .HeaderText = "Jahr", .DisplayIndex = 0,
                                                                         .Width = 40}

                With col_HiebeJahr
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    ' Only the year column gets a gray background, marking it as the first column.
                    .DefaultCellStyle.BackColor = Color.LightGray
                    .Visible = True
                    .ReadOnly = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeJahr)

                'IDHieb
                dgvHiebeVork.Columns.Remove("IDHieb")
                Dim col_HiebeIDHieb As New DataGridViewTextBoxColumn With {.DataPropertyName = "IDHieb", .HeaderText = "ID Hieb",
                                                                           .DisplayIndex = 1, .Width = 70}
                With col_HiebeIDHieb
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .ReadOnly = True
                    .Visible = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeIDHieb)

                'ForstAmtName
                dgvHiebeVork.Columns.Remove("ForstamtName")
                Dim col_HiebeForstAmt As New DataGridViewTextBoxColumn With {.DataPropertyName = "ForstamtName", .HeaderText = "Forstamt",
                                                                             .DisplayIndex = 2, .Width = 160}
                With col_HiebeForstAmt
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .ReadOnly = True
                    .Visible = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeForstAmt)

                'FbName
                dgvHiebeVork.Columns.Remove("FB_Name")
                Dim col_HiebeFB As New DataGridViewTextBoxColumn With {.DataPropertyName = "FB_Name", .HeaderText = "Betrieb",
                                                                       .DisplayIndex = 3, .Width = 160}
                With col_HiebeFB
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .ReadOnly = True
                    .Visible = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeFB)

                'Hieb
                dgvHiebeVork.Columns.Remove("Hieb")
                Dim col_HiebeHieb As New DataGridViewTextBoxColumn With {.DataPropertyName = "Hieb", .HeaderText = "Hieb",
                                                                         .DisplayIndex = 4, .Width = 50}
                With col_HiebeHieb
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .ReadOnly = True
                    .Visible = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeHieb)

                'Variante
                dgvHiebeVork.Columns.Remove("Variante")
                Dim col_HiebeVar As New DataGridViewTextBoxColumn With {.DataPropertyName = "Variante", .HeaderText = "Variante",
                                                                        .DisplayIndex = 5, .Width = 50}
                With col_HiebeVar
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .ReadOnly = True
                    .Visible = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeVar)

                'VarInfo
                dgvHiebeVork.Columns.Remove("VarInfo")
                Dim col_HiebeVarInfo As New DataGridViewTextBoxColumn With {.DataPropertyName = "VarInfo", .HeaderText = "Variante Info",
                                                                            .DisplayIndex = 6, .Width = 200}
                With col_HiebeVarInfo
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .ReadOnly = True
                    .Visible = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeVarInfo)

                'Modell
                dgvHiebeVork.Columns.Remove("Modell")
                ' A check box column, so Modell values appear as ticked or unticked boxes rather
                ' than text.
                Dim col_HiebeModell As New DataGridViewCheckBoxColumn With {.DataPropertyName = "Modell", .HeaderText = "Modell",
                                                                            .DisplayIndex = 7, .Width = 40}
                With col_HiebeModell
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .ReadOnly = True
                    .Visible = True
                End With
                dgvHiebeVork.Columns.Add(col_HiebeModell)

            End If
        Catch ex As Exception
            ' Any failure, such as a column name missing from the table, ends up here; columns
            ' handled before the failure keep their new setup.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub pbtEnde_Click(sender As Object, e As EventArgs) Handles pbtEnde.Click
        form1HE.HiebübersichtToolStripMenuItem.Enabled = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens the pre-calculation with the harvest of the current row.
    ''' </summary>
    Private Sub btnUebernahme_Click(sender As System.Object, e As System.EventArgs) Handles btnUebernahme.Click
        Dim intMarkiert As Integer

        intMarkiert = dgvHiebeVork.Rows.GetRowCount(DataGridViewElementStates.Selected)
        ' The harvest handed over is the grid's current row; with an empty list there is none.
        If bsHiebeVork.Current Is Nothing Then Exit Sub
        Cursor.Current = Cursors.WaitCursor     'Mauszeiger als Sanduhr

        Dim frmVorkalk As New formVork
        ' The pre-calculation opens inside the main window, and its menu entry stays disabled
        ' while it is open.
        frmVorkalk.MdiParent = form1HE
        form1HE.VorkalkulationToolStripMenuItem.Enabled = False

        frmVorkalk.Show()
        ' Load has filled the harvest lists; the chosen harvest is selected in both, as
        ' btnSelVorK reselects one, so "bearbeiten" opens it.
        frmVorkalk.ucbHiebID.Value = bsHiebeVork.Current("IDHieb")
        frmVorkalk.ucbHieb.Value = bsHiebeVork.Current("Hieb")
        ' Closing raises FormClosed, which re-enables this overview's menu entry.
        Me.Close()
    End Sub
End Class
