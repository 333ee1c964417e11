' Copies the selected preset row of the ucbVorSort dropdown into the form's edit controls when the
' dropdown closes: grades, length limits, allowance, diameter ranges and handling flags. Each cell
' is checked for DBNull, and a null cell sets a fallback instead: 0, False, the start grades
' intGutstandSTH or intGutstandIL, or unit ID 1. The maximum length also decides whether the
' next-section grade can be edited. A second handler keeps the diameter group caption in line with
' cbRind, whether the user or this transfer changes the checkbox.
Option Strict On
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Feldvariablen"
#End Region

#Region "Steuerelemente"
#End Region

#Region "EventProzeduren"
    ''' <summary>
    ''' Every step reads ucbVorSort.ActiveRow again. If no row is active, the first Cells access
    ''' throws, and the Catch below shows the message with no control changed.
    ''' </summary>
    Private Sub ucbVorSort_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbVorSort.AfterCloseUp
        Try

            ''Verlagerung der aus der ucbOperSort übertragenen Daten in die ucbGut...
            '' Versuch der Übernahme mit Startwert (intGutStandSTH bzw. intGutStandIL)
            If ucbVorSort.ActiveRow.Cells("HKSSorteID").Value Is DBNull.Value Then
                ' A null sort ID resets the selection to 0 rather than keeping the previously
                ' shown sort.
                ucbHKSSort.Value = 0
            Else
                ucbHKSSort.Value = ucbVorSort.ActiveRow.Cells("HKSSorteID").Value
            End If

            If ucbVorSort.ActiveRow.Cells("GuetevonID").Value Is DBNull.Value Then
                ' Only the "from" grade falls back to a start value; the "to" and next-section
                ' grades fall back to 0.
                ucbgutvSTH.Value = intGutstandSTH
            Else
                ucbgutvSTH.Value = ucbVorSort.ActiveRow.Cells("GuetevonID").Value
            End If

            If ucbVorSort.ActiveRow.Cells("GuetebisID").Value Is DBNull.Value Then
                ucbgutbSTH.Value = 0
            Else
                ucbgutbSTH.Value = ucbVorSort.ActiveRow.Cells("GuetebisID").Value
            End If

            If ucbVorSort.ActiveRow.Cells("NaechstAbschnittGute").Value Is DBNull.Value Then
                ucbgutnSTH.Value = 0
            Else
                ucbgutnSTH.Value = ucbVorSort.ActiveRow.Cells("NaechstAbschnittGute").Value
            End If

            ' The IL grade controls read the same GuetevonID and GuetebisID cells as the STH
            ' controls. Both therefore show the same range when the row has values, and differ
            ' only in the null fallback (intGutstandIL instead of intGutstandSTH).
            If ucbVorSort.ActiveRow.Cells("GuetevonID").Value Is DBNull.Value Then
                ucbgutvIL.Value = intGutstandIL
            Else
                ucbgutvIL.Value = ucbVorSort.ActiveRow.Cells("GuetevonID").Value
            End If

            If ucbVorSort.ActiveRow.Cells("GuetebisID").Value Is DBNull.Value Then
                ucbgutbIL.Value = 0
            Else
                ucbgutbIL.Value = ucbVorSort.ActiveRow.Cells("GuetebisID").Value
            End If

            If ucbVorSort.ActiveRow.Cells("Klammerstamm").Value Is DBNull.Value Then
                cbKlamm.Checked = False
            Else
                cbKlamm.Checked = CBool(ucbVorSort.ActiveRow.Cells("Klammerstamm").Value)
            End If
            ' Without this flag the Energieholzlos cell is never read, and cbxEnergieholzLos keeps
            ' whatever state it had before.
            If clsGlobal.flagDBVersion82andHigher Then
                If ucbVorSort.ActiveRow.Cells("Energieholzlos").Value Is DBNull.Value Then
                    cbxEnergieholzLos.Checked = False
                Else
                    cbxEnergieholzLos.Checked = CBool(ucbVorSort.ActiveRow.Cells("Energieholzlos").Value)
                End If
            End If

            ' CBool converts the cell value. A value it cannot convert throws, which stops the
            ' transfer here and leaves the later controls unchanged.
            If ucbVorSort.ActiveRow.Cells("Baumfallende").Value Is DBNull.Value Then
                cbB.Checked = False
            Else
                cbB.Checked = CBool(ucbVorSort.ActiveRow.Cells("Baumfallende").Value)
            End If
            If ucbVorSort.ActiveRow.Cells("KranBaum").Value Is DBNull.Value Then
                cbK.Checked = False
            Else
                cbK.Checked = CBool(ucbVorSort.ActiveRow.Cells("KranBaum").Value)
            End If
            If ucbVorSort.ActiveRow.Cells("Kranwipfel").Value Is DBNull.Value Then
                cbW.Checked = False
            Else
                cbW.Checked = CBool(ucbVorSort.ActiveRow.Cells("Kranwipfel").Value)
            End If
            If ucbVorSort.ActiveRow.Cells("LaengeMin_m").Value Is DBNull.Value Then
                ucbeLMin.Value = 0
            Else
                ucbeLMin.Value = ucbVorSort.ActiveRow.Cells("LaengeMin_m").Value
            End If
            If ucbVorSort.ActiveRow.Cells("LaengeMax_m").Value Is DBNull.Value Then
                ucbeLMax.Value = 0
            Else
                ucbeLMax.Value = ucbVorSort.ActiveRow.Cells("LaengeMax_m").Value
                ' Any maximum length above 8 m, fractional values included, enables the
                ' next-section grade. When the preset has no maximum length, the enabled state
                ' stays as it was before.
                If CSng(ucbeLMax.Value) > 8 Then
                    ucbgutnSTH.Enabled = True
                    lblgutn.Enabled = True
                Else
                    ucbgutnSTH.Enabled = False
                    lblgutn.Enabled = False
                End If
            End If
            ' The single ZugabeWert cell feeds both ucbLaeZu and ucbeueberm, so both allowance
            ' controls end up with the same value.
            If ucbVorSort.ActiveRow.Cells("ZugabeWert").Value Is DBNull.Value Then
                ucbLaeZu.Value = 0
            Else : ucbLaeZu.Value = ucbVorSort.ActiveRow.Cells("ZugabeWert").Value
            End If

            If ucbVorSort.ActiveRow.Cells("ZugabeWert").Value Is DBNull.Value Then
                ucbeueberm.Value = 0
            Else : ucbeueberm.Value = ucbVorSort.ActiveRow.Cells("ZugabeWert").Value
            End If
            If ucbVorSort.ActiveRow.Cells("ZugabeWert").Value Is DBNull.Value Then
                ucbeueberm.Value = 0
            Else : ucbeueberm.Value = ucbVorSort.ActiveRow.Cells("ZugabeWert").Value
            End If

            ' Reads the cell's display text instead of its Value, so this line and the label lines
            ' further down have no DBNull check.
            lblEH.Text = ucbVorSort.ActiveRow.Cells("ZugabeEinheit").Text

            If ucbVorSort.ActiveRow.Cells("ZugabeMin_cm").Value Is DBNull.Value Then
                uneLZugMincm.Value = 0
            Else : uneLZugMincm.Value = ucbVorSort.ActiveRow.Cells("ZugabeMin_cm").Value
            End If

            ' The rounding length is set through Text, with the string "0" as fallback, not
            ' through Value like the other numeric fields.
            If ucbVorSort.ActiveRow.Cells("LaengeRund_m").Value Is DBNull.Value Then
                ucbRund.Text = "0"
            Else : ucbRund.Text = ucbVorSort.ActiveRow.Cells("LaengeRund_m").Text
            End If

            If ucbVorSort.ActiveRow.Cells("EinheitMengeID").Value Is DBNull.Value Then
                ' Unlike the other numeric fields, a missing quantity unit defaults to ID 1, not
                ' 0.
                ucbEHBegr.Value = 1
            Else : ucbEHBegr.Value = ucbVorSort.ActiveRow.Cells("EinheitMengeID").Value
            End If

            ' The volume limits are not taken from the preset row, so every transfer clears them
            ' to 0.
            ucbeVolmin.Value = 0
            ucbeVolmax.Value = 0

            If ucbVorSort.ActiveRow.Cells("BHDMin_cm").Value Is DBNull.Value Then
                ucbeBHDmin.Value = 0
            Else ucbeBHDmin.Value = ucbVorSort.ActiveRow.Cells("BHDMin_cm").Value
            End If
            If ucbVorSort.ActiveRow.Cells("BHDMax_cm").Value Is DBNull.Value Then
                ucbeBHDmax.Value = 0
            Else ucbeBHDmax.Value = ucbVorSort.ActiveRow.Cells("BHDMax_cm").Value
            End If

            ' Setting Checked raises cbRind_CheckedChanged only when the state actually changes,
            ' so the caption is also set here directly. When the cell is null, Checked becomes
            ' False and the caption follows only through that handler, if the state changed.
            If ucbVorSort.ActiveRow.Cells("DmDzmRind").Value Is DBNull.Value Then
                cbRind.Checked = False
            Else : cbRind.Checked = CBool(ucbVorSort.ActiveRow.Cells("DmDzmRind").Value)
                If cbRind.Checked Then
                    grpDurchm.Text = "Durchmesser (cm m.R.)"
                Else
                    grpDurchm.Text = "Durchmesser (cm o.R.)"
                End If
            End If

            If ucbVorSort.ActiveRow.Cells("DmMin_cm").Value Is DBNull.Value Then
                ucbeMittmin.Value = 0
            Else ucbeMittmin.Value = ucbVorSort.ActiveRow.Cells("DmMin_cm").Value
            End If
            If ucbVorSort.ActiveRow.Cells("DmMax_cm").Value Is DBNull.Value Then
                ucbeMittmax.Value = 0
            Else ucbeMittmax.Value = ucbVorSort.ActiveRow.Cells("DmMax_cm").Value
            End If
            If ucbVorSort.ActiveRow.Cells("DzMin_cm").Value Is DBNull.Value Then
                ucbeZopfmin.Value = 0
            Else ucbeZopfmin.Value = ucbVorSort.ActiveRow.Cells("DzMin_cm").Value
            End If
            If ucbVorSort.ActiveRow.Cells("DzMax_cm").Value Is DBNull.Value Then
                ucbeZopfmax.Value = 0
            Else ucbeZopfmax.Value = ucbVorSort.ActiveRow.Cells("DzMax_cm").Value
            End If
            ' lblZugabe receives the reference quantity's text and lblEHNr its ID as text, so
            ' other code can read the ID back from the label.
            lblZugabe.Text = ucbVorSort.ActiveRow.Cells("ZugabeBezGroesse").Text
            lblEHNr.Text = ucbVorSort.ActiveRow.Cells("ZugBezgrID").Text
            txtSorti.Text = ucbVorSort.ActiveRow.Cells("Sortiment").Text
            ' The remaining processing flags (debarked, middle ring, measured, cut to length, set,
            ' laid down) all treat a null cell as unchecked.
            If ucbVorSort.ActiveRow.Cells("entrindet").Value Is DBNull.Value Then
                cbent.Checked = False
            Else : cbent.Checked = CBool(ucbVorSort.ActiveRow.Cells("entrindet").Value)
            End If
            If ucbVorSort.ActiveRow.Cells("Mittenring").Value Is DBNull.Value Then
                cbMitt.Checked = False
            Else : cbMitt.Checked = CBool(ucbVorSort.ActiveRow.Cells("Mittenring").Value)
            End If

            If ucbVorSort.ActiveRow.Cells("Vermessen").Value Is DBNull.Value Then
                cbverm.Checked = False
            Else : cbverm.Checked = CBool(ucbVorSort.ActiveRow.Cells("Vermessen").Value)
            End If

            If ucbVorSort.ActiveRow.Cells("Abgelaengt").Value Is DBNull.Value Then
                cbabgelangt.Checked = False
            Else cbabgelangt.Checked = CBool(ucbVorSort.ActiveRow.Cells("Abgelaengt").Value)
            End If
            If ucbVorSort.ActiveRow.Cells("Gesetzt").Value Is DBNull.Value Then
                cbges.Checked = False
            Else cbges.Checked = CBool(ucbVorSort.ActiveRow.Cells("Gesetzt").Value)
            End If
            If ucbVorSort.ActiveRow.Cells("Abgelegt").Value Is DBNull.Value Then
                cbabgelegt.Checked = False
            Else cbabgelegt.Checked = CBool(ucbVorSort.ActiveRow.Cells("Abgelegt").Value)
            End If
        Catch ex As Exception
            ' An exception in any step ends the transfer at that point. Controls assigned before
            ' it keep their new values, so the form can show a mix of the new preset and the old
            ' values.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the diameter group caption between the "m.R." and "o.R." texts whenever cbRind
    ''' changes, whether the user clicks it or the preset transfer sets it.
    ''' </summary>
    Private Sub cbRind_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbRind.CheckedChanged
        If cbRind.Checked Then
            grpDurchm.Text = "Durchmesser (cm m.R.)"
        Else
            grpDurchm.Text = "Durchmesser (cm o.R.)"
        End If
    End Sub
#End Region
End Class
