' Copies the lot results of the cut in ucbHiebID from M5ResLos and M5ResLosKlasse (read on
' UserDBConnection1) into the price tables M5Holzpreise and M5KLPreise (on DBConnection1), and
' fills the form's header controls from a selected model row. copyresM4alle loads the cut's
' existing price rows into dsvork with their keys, merges each accepted result row into them by
' key, and writes the tables back through command-builder commands. It shares form-level state
' with the rest of the class: dsvork, strsql, sqlCommand, reader, intehmenge and both connections.
' loadInfo assigns ucbErh before the sampling fields, and ucbErh_ValueChanged shows or resets
' those fields depending on the survey type.
Imports Infragistics.Win.UltraWinTree
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Partial Public Class formVork
    Inherits System.Windows.Forms.Form


#Region "Kopieren alle"
    ''' <summary>
    ''' Returns True unless an exception occurs, because the result is set to True first and only
    ''' the Catch sets it to False. Existing price rows of the cut that have no matching result row
    ''' are left untouched, since the code only adds or updates rows.
    ''' </summary>
    Private Function copyresM4alle() As Boolean

        '******************************************************************************************************************
        'Sub zum Kopieren des Kalkulationsergebnisses aus dem Spezialmodell in das Arbeitsmodell
        '******************************************************************************************************************
        Try

            copyresM4alle = True

            Dim er, ra As DataRow
            Dim anfueg As Boolean = False

            Dim i, g As Integer
            Dim vol As Double
            Dim iderzeug As Integer
            Dim vfmm As Single

            ' Both connections are opened only if closed and are not closed again here, so they
            ' stay open after the function returns.
            If DBConnection1.State = ConnectionState.Closed Then
                DBConnection1.Open()
            End If
            If UserDBConnection1.State = ConnectionState.Closed Then
                UserDBConnection1.Open()
            End If

            ' Clearing before Fill means the tables hold only the current cut's rows, so Rows.Find
            ' below cannot match rows left over from a previous cut.
            If dsvork.Tables.Contains("ZuAbschlag") Then dsvork.Tables("ZuAbschlag").Clear()
            If dsvork.Tables.Contains("ErgM5Holzpreise") Then dsvork.Tables("ErgM5Holzpreise").Clear()
            If dsvork.Tables.Contains("ErgM5KLpreise") Then dsvork.Tables("ErgM5KLpreise").Clear()

            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Kaeufer, EinheitMengeID, EinheitErloesID, " & _
                      " FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, Vol_EfmoR, Vol_EfmmR, IDPreis, OptiDuArtID, Sortiment " & _
                      " FROM M5Holzpreise  " & _
                      " WHERE (IDHieb = ?)"

            ' Price rows are loaded from DBConnection1, while the result rows further down are
            ' read from UserDBConnection1.
            Dim ErgM5PreisDataAdapter As New OleDbDataAdapter(strsql, DBConnection1)
            ErgM5PreisDataAdapter.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            ' AddWithKey brings the primary key into the DataTable; Rows.Find below depends on it,
            ' and the command builder needs it to generate UPDATE commands.
            ErgM5PreisDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
            Dim ErgM5Preiscb = New OleDbCommandBuilder(ErgM5PreisDataAdapter)
            ErgM5PreisDataAdapter.Fill(dsvork, "ErgM5Holzpreise")

            strsql = " SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, GueteID, HKSSorteID, Sortimentname, " & _
                                    " Vol_EfmoR, Vol_EfmmR, mLaenge_m, mDM_cmoR, Anzahl " & _
                   " FROM M5ResLos" & _
                   " WHERE (IDHieb = ?)"

            ' sqlCommand and reader are form-level fields, which lets the Catch close a reader
            ' left open by either loop.
            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            reader = sqlCommand.ExecuteReader
            i = 0
            g = 0
            vol = 0
            ' intehmenge starts at 1, and each new row takes whatever value it holds at the moment
            ' the row is created.
            intehmenge = 1
            vfmm = 0.0
            Dim endnummer As Integer = 0
            If reader.HasRows Then
                Do While reader.Read()

                    ' Column 3 is IDLosNr; a NULL keeps the lot number of the previous row, so it
                    ' is read before any skip test.
                    If reader.GetValue(3) IsNot DBNull.Value Then
                        endnummer = CType(reader.GetValue(3), Integer)
                    End If

                    ' Column 8 is Vol_EfmmR and column 7 is Vol_EfmoR; a NULL in either counts as
                    ' 0 for the skip tests.
                    If reader.GetValue(8) Is DBNull.Value Then
                        vfmm = 0.0F
                    Else
                        vfmm = CType(reader.GetValue(8), Single)
                    End If

                    If reader.GetValue(4) Is DBNull.Value Then
                        g = 0
                    Else
                        g = CType(reader.GetValue(4), Integer)
                    End If

                    ' Rows with GueteID -1 are not copied; a NULL GueteID is treated as quality 0.
                    If g = -1 Then GoTo weiter

                    If reader.GetValue(7) Is DBNull.Value Then
                        vol = 0
                    Else
                        vol = CType(reader.GetValue(7), Double)
                    End If
                    ' Together these two tests keep a row with zero Vol_EfmoR only when its lot
                    ' number is negative and Vol_EfmmR is nonzero, e.g. endnummer = -1, vol = 0,
                    ' vfmm = 2.5 is kept, while endnummer = 3, vol = 0 is skipped.
                    If vol = 0 And endnummer >= 0 Then GoTo weiter
                    If vol = 0 And vfmm = 0 Then GoTo weiter

                    anfueg = False

                    ' i holds the lot number of the previous row, set at weiter even for skipped
                    ' rows, so findehmenge runs once per change of lot number; since i starts at
                    ' 0, leading rows with lot 0 never call it.
                    If Not i = endnummer Then

                        findehmenge(CType(reader.GetValue(0), Integer), CType(reader.GetValue(1), Integer), CType(reader.GetValue(2), Integer), endnummer)

                    End If

                    iderzeug = 1

                    ' The key values are passed in reader column order (IDHieb, IDBa, IDKollektiv,
                    ' IDLosNr, GueteID), so they must follow the order of the table's primary key
                    ' columns.
                    er = dsvork.Tables("ErgM5HolzPreise").Rows.Find(New Object() {reader.GetValue(0), reader.GetValue(1), reader.GetValue(2), reader.GetValue(3), reader.GetValue(4)})

                    ' Only a new row gets defaults: zero price, Skonto and MwSt, EinheitErloesID
                    ' and OptiDuArtID 1, and the current intehmenge; a found row keeps its entered
                    ' prices.
                    If er Is Nothing Then

                        er = dsvork.Tables("ErgM5HolzPreise").NewRow()

                        anfueg = True

                        er("IDHieb") = reader.GetValue(0)
                        er("IDBa") = reader.GetValue(1)
                        er("IDKollektiv") = reader.GetValue(2)
                        er("IDLosNr") = reader.GetValue(3)
                        er("EinheitMengeID") = intehmenge
                        er("EinheitErloesID") = 1
                        er("FlagDPreis") = False
                        er("DPreis") = 0
                        er("Skonto_pz") = 0
                        er("MwSt_pz") = 0
                        er("Sortiment") = reader.GetValue(6)
                        er("OptiDuArtID") = 1

                    End If

                    ' Volumes and quality are written for both new and found rows, so running the
                    ' copy again refreshes volumes without losing prices.
                    er("Vol_EfmoR") = vol
                    er("Vol_EfmmR") = reader.GetValue(8)
                    er("IDGuete") = g

                    ' The row is added to the table only after all fields are set, and only when
                    ' Find returned nothing.
                    If anfueg Then dsvork.Tables("ERgM5Holzpreise").Rows.Add(er)

weiter:

                    ' Every row reaches this point, skipped or not, so i and the progress display
                    ' advance for each row read.
                    i = endnummer
                    showprogress()


                Loop


            End If

            reader.Close()
            ' Update sends the generated inserts and updates for this table on its own; if the
            ' class part below fails, these rows stay saved.
            ErgM5PreisDataAdapter.Update(dsvork, "ErgM5Holzpreise")
            dsvork.Tables("ErgM5Holzpreise").AcceptChanges()

            '********************************************************************************************************

            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, HKSKlID, Vol_EfmoR, Vol_EfmmR, Preis  " & _
                      " FROM M5KLPreise  " & _
                      " WHERE (IDHieb = ?)"

            Dim ErgM5KlPreisDataAdapter As New OleDbDataAdapter(strsql, DBConnection1)
            ErgM5KlPreisDataAdapter.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)

            ErgM5KlPreisDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey

            Dim ErgM5KlPreiscb = New OleDbCommandBuilder(ErgM5KlPreisDataAdapter)

            ErgM5KlPreisDataAdapter.Fill(dsvork, "ErgM5KLPreise")


            ' Class results are read per HKSKlasseID, which becomes HKSKlID in M5KLPreise.
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, GueteID, HKSKlasseID, Vol_EfmoR, Vol_EfmmR  " & _
                   " FROM M5ResLosKlasse" & _
                   " WHERE (IDHieb = ?)"

            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            sqlCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            reader = sqlCommand.ExecuteReader
            i = 0
            g = 0
            vol = 0

            If reader.HasRows Then
                Do While reader.Read()

                    If reader.GetValue(4) Is DBNull.Value Then
                        g = 0
                    Else
                        g = CType(reader.GetValue(4), Integer)
                    End If

                    ' Same rules as the first loop but without the Vol_EfmmR exception: a class
                    ' row is dropped whenever GueteID is -1 or Vol_EfmoR is zero or NULL.
                    If g = -1 Then GoTo next1

                    If reader.GetValue(6) Is DBNull.Value Then
                        vol = 0
                    Else
                        vol = CType(reader.GetValue(6), Double)
                    End If

                    If vol = 0 Then GoTo next1

                    anfueg = False

                    ' Six-part key, the five lot columns plus the class ID from column 5, again in
                    ' reader column order to match the primary key.
                    er = dsvork.Tables("ErgM5KLPreise").Rows.Find(New Object() {reader.GetValue(0), reader.GetValue(1), reader.GetValue(2), reader.GetValue(3), reader.GetValue(4), reader.GetValue(5)})
                    If er Is Nothing Then

                        anfueg = True

                        er = dsvork.Tables("ErgM5KLPreise").NewRow()

                        er("IDHieb") = reader.GetValue(0)
                        er("IDBa") = reader.GetValue(1)
                        er("IDKollektiv") = reader.GetValue(2)
                        er("IDLosNr") = reader.GetValue(3)
                        er("IDGuete") = reader.GetValue(4)
                        er("HKSKlID") = reader.GetValue(5)
                        ' New class rows start with price 0; found rows keep their price and only
                        ' get new volumes below.
                        er("Preis") = 0

                    End If

                    er("Vol_EfmoR") = vol
                    er("Vol_EfmmR") = reader.GetValue(7)

                    If anfueg Then dsvork.Tables("ErgM5KLPreise").Rows.Add(er)
next1:
                    showprogress()
                Loop

            End If

            reader.Close()

            ' Writes the merged class rows back through the command builder of this adapter.
            ErgM5KlPreisDataAdapter.Update(dsvork, "ErgM5KLPreise")
            dsvork.Tables("ErgM5KLPreise").AcceptChanges()

        Catch ex As Exception
            ' Returns False, closes a reader still open from either query and shows the message; a
            ' table already written by Update is not rolled back.
            copyresM4alle = False
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            MsgBox(ex.Message)
        End Try


    End Function

#End Region

#Region "loadinfo and save"

    'Ausgabe von prinzipiell nicht änderbaren Informationen des gewählten Teilmodells

    Private Function loadInfo(ByVal ucbAllg As UltraWinGrid.UltraCombo) As Boolean

        'Angaben, die fest ins SPM übernommen werden
        Try

            If ucbAllg.ActiveRow IsNot Nothing Then

                ' Every field falls back to a form- or library-level default when the cell is
                ' DBNull, e.g. a NULL Jahr shows Lib_IROM.strINIjahr and a NULL Hieb selects 1.
                txtJahr.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Jahr").Value)), Lib_IROM.strINIjahr, CStr(ucbAllg.ActiveRow.Cells("Jahr").Value)), String)

                ucbAdr.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("IDHerkunft").Value)), Lib_IROM.intpbIDFHerkunft, ucbAllg.ActiveRow.Cells("IDHerkunft").Value)
                ucbFB.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("IDFBNummer").Value)), 0, ucbAllg.ActiveRow.Cells("IDFBNummer").Value)
                ucbHieb.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Hieb").Value)), 1, ucbAllg.ActiveRow.Cells("Hieb").Value)
                ' ucbHiebID is the cut that copyresM4alle later uses as its query parameter.
                ucbHiebID.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("IDHieb").Value)), 0, ucbAllg.ActiveRow.Cells("IDHieb").Value)
                uceVariante.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Variante").Value)), 1, ucbAllg.ActiveRow.Cells("Variante").Value)
                rtbVarInfo.Text = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("VarInfo").Text)), "Standard", ucbAllg.ActiveRow.Cells("VarInfo").Text)

                txtBKL.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Betriebsklasse").Text)), "", ucbAllg.ActiveRow.Cells("Betriebsklasse").Text), String)
                txtDistrikt.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Distr").Text)), "", ucbAllg.ActiveRow.Cells("Distr").Text), String)
                txtAbt.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Abt").Text)), "", ucbAllg.ActiveRow.Cells("Abt").Text), String)
                txtUabt.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Be").Text)), "", ucbAllg.ActiveRow.Cells("Be").Text), String)
                txtRevier.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Revier").Text)), "", ucbAllg.ActiveRow.Cells("Revier").Text), String)
                txtTFL.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Teilflaeche").Text)), "", ucbAllg.ActiveRow.Cells("Teilflaeche").Text), String)

                ucbDring.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("DringID").Value)), intDring, ucbAllg.ActiveRow.Cells("DringID").Value)
                ucbNutz.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("NutzartID").Value)), intNutz, ucbAllg.ActiveRow.Cells("NutzartID").Value)
                nudHbsfl.Value = IIf(IsDBNull(ucbAllg.ActiveRow.Cells("Hiebsflaeche_ha").Value), 0, ucbAllg.ActiveRow.Cells("Hiebsflaeche_ha").Value)


                ' ucbErh is set before the sampling fields, so any reset done by
                ' ucbErh_ValueChanged for a type other than 2 happens before the stored sampling
                ' values are written.
                ucbErh.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M2_ErhebungsArtID").Value)), intErh, ucbAllg.ActiveRow.Cells("M2_ErhebungsArtID").Value)
                ucbErh.Enabled = True
                ucbForm.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M2_StichprobeFormID").Value)), intStich, ucbAllg.ActiveRow.Cells("M2_StichprobeFormID").Value)
                uceAnzahl.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M2_AnzProbe").Value)), 0, ucbAllg.ActiveRow.Cells("M2_AnzProbe").Value)
                ' M2_Groesse feeds both the area and the radius field.
                ucbFlaeche.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M2_Groesse").Value)), 0, ucbAllg.ActiveRow.Cells("M2_Groesse").Value)
                ucbRadius.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M2_Groesse").Value)), 0, ucbAllg.ActiveRow.Cells("M2_Groesse").Value)

                ucbDefOpt.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M4_OptimierungsartID").Value)), intOpt, ucbAllg.ActiveRow.Cells("M4_OptimierungsartID").Value)
                ucbDefSort.Value = IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M4_SortierungsartID").Value)), intSort, ucbAllg.ActiveRow.Cells("M4_SortierungsartID").Value)
                cbEnergie.Checked = CBool(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("M4_EnergieHolzFlag").Value)), intFalse, ucbAllg.ActiveRow.Cells("M4_EnergieHolzFlag").Value))

                ' The default for a NULL Modell depends on the form caption: intFalse in
                ' Vorkalkulation mode, intTrue in every other mode.
                If Me.Text = "Vorkalkulation" Then
                    cbModell.Checked = CBool(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Modell").Value)), intFalse, ucbAllg.ActiveRow.Cells("Modell").Value))
                Else
                    cbModell.Checked = CBool(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("Modell").Value)), intTrue, ucbAllg.ActiveRow.Cells("Modell").Value))
                End If
                txtModell.Text = CType(IIf((IsDBNull(ucbAllg.ActiveRow.Cells("ModellKennung").Value)), 0, ucbAllg.ActiveRow.Cells("ModellKennung").Value), String)

                btnNewtbpgBHD.Enabled = True
                btnDeltbpgBHD.Enabled = True
                btnDelBaKolltbpgBHD.Enabled = True


                ' With a row loaded, the BHD grid allows adding, deleting and editing rows.
                ugrBHDVert.DisplayLayout.Override.AllowAddNew = AllowAddNew.Yes
                ugrBHDVert.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
                ugrBHDVert.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True

                ' Sorting type 1 hides and disables the optimisation choice; any other value shows
                ' and enables it.
                If CInt(ucbDefSort.Value) = 1 Then
                    ucbDefOpt.Hide()
                    lblOpt.Hide()
                    ucbDefOpt.Enabled = False
                    lblOpt.Enabled = False
                Else
                    ucbDefOpt.Show()
                    lblOpt.Show()
                    ucbDefOpt.Enabled = True
                    lblOpt.Enabled = True
                End If

                ' loadEnergieholz runs after cbEnergie is set, and the energy grid is then shown
                ' or hidden to match the checkbox.
                loadEnergieholz()

                If cbEnergie.Checked = True Then
                    ugrEnergie.Visible = True
                Else
                    ugrEnergie.Visible = False
                End If

                ' grpugr ends up visible in every mode except when the caption is
                ' Modelldefinition.
                grpugr.Visible = True

                If Me.Text = "Modelldefinition" Then
                    grpugr.Visible = False
                Else
                    grpugr.Visible = True
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


#End Region

    Private Sub ucbErh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbErh.ValueChanged

        ' Survey type 2 shows only the sample-form choice; any other type hides every sampling
        ' control and resets the form to intStich and count, area and radius to 0.
        If CInt(ucbErh.Value) = 2 Then
            ucbForm.Show()
            lblForm.Show()
        Else
            ucbForm.Hide()
            lblForm.Hide()
            ucbForm.Value = intStich
            lblAnzahlSP.Hide()
            uceAnzahl.Hide()
            uceAnzahl.Value = 0
            ucbFlaeche.Hide()
            lblm2.Hide()
            ucbFlaeche.Value = 0
            ucbRadius.Hide()
            lblm.Hide()
            ucbRadius.Value = 0
        End If

    End Sub


End Class
