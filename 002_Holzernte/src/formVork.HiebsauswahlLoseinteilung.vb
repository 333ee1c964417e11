Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

#Region "Baumarten/Schätzung"
    ''' <summary>
    ''' Bei Erhebungsart 3 (Schätzung) wird die geschätzte Menge gezeigt, bei Schätzart 2
    ''' (Standardverteilung) dazu mittlerer BHD, Verteilungsbreite und BHD-Bereich.
    ''' </summary>
    Private Sub setSchaetzDisplay()
        grpSchaetz.Visible = (CInt(ucbErh.Value) = 3)
        grpMess.Visible = (CInt(ucbErh.Value) = 3 AndAlso CInt(ucbSchaetz.Value) = 2)
    End Sub

    Private Sub ucbSchaetz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbSchaetz.ValueChanged
        setSchaetzDisplay()
    End Sub
#End Region

#Region "Hiebsauswahl"
    ''' <summary>
    ''' Die Wahl eines Hiebes in einer der beiden Listen lädt seine Angaben (Info-Seite) und stellt
    ''' die andere Liste auf denselben Hieb.
    ''' </summary>
    Private Sub ucbHiebID_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbHiebID.AfterCloseUp, ucbHiebID.Leave
        loadInfo(ucbHiebID)
    End Sub

    Private Sub ucbHieb_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbHieb.AfterCloseUp, ucbHieb.Leave
        loadInfo(ucbHieb)
    End Sub

    ''' <summary>
    ''' Die Hiebsnummer eines neuen Hiebes ist eine ganze Zahl (sie wird nach dem Anlegen als Wert
    ''' der Hiebsliste gesetzt): andere Zeichen werden entfernt.
    ''' </summary>
    Private Sub tbUceHiebErsatz_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbUceHiebErsatz.TextChanged
        Dim strZiffern As String = New String(tbUceHiebErsatz.Text.Where(AddressOf Char.IsDigit).ToArray())
        If strZiffern <> tbUceHiebErsatz.Text Then tbUceHiebErsatz.Text = strZiffern
    End Sub

    Private Sub tbUceHiebErsatz_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbUceHiebErsatz.Validating
        If Not Integer.TryParse(tbUceHiebErsatz.Text, Nothing) Then
            MsgBox("Bitte geben Sie eine Hiebsnummer ein!")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Sortierungsart 1 braucht keine Optimierungsart (wie beim Laden des Hiebes).
    ''' </summary>
    Private Sub ucbDefSort_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbDefSort.ValueChanged
        Dim blnOpt As Boolean = Not (IsNumeric(ucbDefSort.Value) AndAlso CInt(ucbDefSort.Value) = 1)
        ucbDefOpt.Visible = blnOpt
        lblOpt.Visible = blnOpt
        ucbDefOpt.Enabled = blnOpt
        lblOpt.Enabled = blnOpt
    End Sub
#End Region

#Region "Lose"
    ''' <summary>
    ''' Speichert das gewählte Los des Hiebes als neues Vorgabesortiment (Vor4Sortimente) und lädt
    ''' die Vorgabeliste neu.
    ''' </summary>
    Private Sub btnSaveLosvorgabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLosvorgabe.Click
        Try
            If ugrLose.ActiveRow Is Nothing Then
                MsgBox("Bitte wählen Sie ein Los aus!")
                Exit Sub
            End If
            Dim strSpalten As String = "Sortiment, HKSSorteID, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, KranBaum, KranWipfel, " &
                "LaengeMin_m, LaengeMax_m, LaengeRund_m, ZugBezGrID, ZugabeWert, ZugabeEinheit, ZugabeMin_cm, DmDzmRind, EinheitMengeID, BHDMin_cm, BHDMax_cm, " &
                "Entrindet, DfMin_cm, DfMax_cm, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt"
            If flagDBVersion82andHigher Then strSpalten = strSpalten & ", Energieholzlos"
            strsql = "INSERT INTO Vor4Sortimente (IDSortiment, BaID, Datum, INAKT, WZSortKZ, " & strSpalten & ")" &
                " SELECT ?, IDBa, ?, " & intFalse & ", " & intFalse & ", " & strSpalten &
                " FROM M4Los WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ?"
            With ugrLose.ActiveRow
                clsDB.FnBefehl(DBConnection1, strsql, GetLast("IDSortiment", "Vor4Sortimente") + 1, strDate, .Cells("IDHieb").Value,
                               .Cells("IDBa").Value, .Cells("IDKollektiv").Value, .Cells("IDLosNr").Value).ExecuteNonQuery()
            End With
            dsvork.Tables("SelVor4Sortimente").Clear()
            daSortiV.Fill(dsvork, "SelVor4Sortimente")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Die Auswahlliste ohne Bezeichnungsspalten: nur Güte und Bemerkung werden gezeigt.
    ''' </summary>
    Private Sub uddgutall_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles uddgutall.InitializeLayout
        e.Layout.Bands(0).Columns("IDGuete").Hidden = True
        e.Layout.Bands(0).Columns("IDHKSSO").Hidden = True
    End Sub
#End Region

#Region "Preise aus Loseinteilung"
    ''' <summary>
    ''' Setzt vor der Übernahme neuer Ergebnisse der Loseinteilung die Mengen der Preiszeilen der
    ''' Lose (Losnummer ab 0) auf 0; die negativen Restlose behalten ihre Mengen.
    ''' </summary>
    Private Sub updnormPreisenull()
        Try
            clsDB.FnBefehl(DBConnection1, "UPDATE M5Holzpreise SET Vol_EfmoR = 0, Vol_EfmmR = 0 WHERE IDHieb = ? AND IDLosNr >= 0", ucbHiebID.Value).ExecuteNonQuery()
            clsDB.FnBefehl(DBConnection1, "UPDATE M5KLPreise SET Vol_EfmoR = 0, Vol_EfmmR = 0 WHERE IDHieb = ? AND IDLosNr >= 0", ucbHiebID.Value).ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Schreibt die Mengen der Loseinteilung (M5ResLos, M5ResLosKlasse der Arbeitsdatenbank) in die
    ''' vorhandenen Preiszeilen des Hiebes; neue Zeilen legt "alle Lose mit fm kopieren" an.
    ''' </summary>
    Private Sub updateResM4()
        Try
            Dim rd As OleDbDataReader = clsDB.FnBefehl(UserDBConnection1, "SELECT Vol_EfmoR, Vol_EfmmR, IDHieb, IDBa, IDKollektiv, IDLosNr, GueteID FROM M5ResLos WHERE IDHieb = ?", ucbHiebID.Value).ExecuteReader
            Do While rd.Read
                clsDB.FnBefehl(DBConnection1, "UPDATE M5Holzpreise SET Vol_EfmoR = ?, Vol_EfmmR = ? WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ? AND IDGuete = ?",
                               rd(0), rd(1), rd(2), rd(3), rd(4), rd(5), rd(6)).ExecuteNonQuery()
            Loop
            rd.Close()
            rd = clsDB.FnBefehl(UserDBConnection1, "SELECT Vol_EfmoR, Vol_EfmmR, IDHieb, IDBa, IDKollektiv, IDLosNr, GueteID, HKSKlasseID FROM M5ResLosKlasse WHERE IDHieb = ?", ucbHiebID.Value).ExecuteReader
            Do While rd.Read
                clsDB.FnBefehl(DBConnection1, "UPDATE M5KLPreise SET Vol_EfmoR = ?, Vol_EfmmR = ? WHERE IDHieb = ? AND IDBa = ? AND IDKollektiv = ? AND IDLosNr = ? AND IDGuete = ? AND HKSKlID = ?",
                               rd(0), rd(1), rd(2), rd(3), rd(4), rd(5), rd(6), rd(7)).ExecuteNonQuery()
            Loop
            rd.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Modelldefinition (ohne Loseinteilung): jedes Los ohne Gütebereich bekommt eine Preiszeile
    ''' je Güteklasse, die es noch nicht hat.
    ''' </summary>
    Private Sub insertModellGueteAlle(ByVal IDHieb As Object)
        insertModellGuete(IDHieb, "(M4Los.GuetevonID Is Null OR M4Los.GuetevonID = 0)")
    End Sub

    ''' <summary>
    ''' Modelldefinition: jedes Los mit Gütebereich bekommt eine Preiszeile je Güteklasse von
    ''' GuetevonID bis GueteBisID (ohne bis-Güte nur die von-Güte).
    ''' </summary>
    Private Sub insertModellGuetevonbis(ByVal IDHieb As Object)
        insertModellGuete(IDHieb, "M4Los.GuetevonID > 0 AND (Def1Gueteklassen.IDGuete = M4Los.GuetevonID OR (Def1Gueteklassen.IDGuete > M4Los.GuetevonID AND Def1Gueteklassen.IDGuete <= M4Los.GueteBisID))")
    End Sub

    ' Preiszeilen mit den Vorgaben von copyresM4alle (Erlös je Einheit 1, kein Durchschnittspreis, Menge 0).
    Private Sub insertModellGuete(ByVal IDHieb As Object, ByVal strGueten As String)
        Try
            strsql = "INSERT INTO M5Holzpreise (IDHieb, IDBa, IDKollektiv, IDLosNr, IDGuete, Sortiment, EinheitMengeID, EinheitErloesID, FlagDPreis, Dpreis, Skonto_pz, MwSt_pz, Vol_EfmoR, Vol_EfmmR, OptiDuArtID)" &
                " SELECT M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, Def1Gueteklassen.IDGuete, M4Los.Sortiment, M4Los.EinheitMengeID, 1, " & intFalse & ", 0, 0, 0, 0, 0, 1" &
                " FROM M4Los, Def1Gueteklassen WHERE M4Los.IDHieb = ? AND " & strGueten &
                " AND NOT EXISTS (SELECT * FROM M5Holzpreise WHERE M5Holzpreise.IDHieb = M4Los.IDHieb AND M5Holzpreise.IDBa = M4Los.IDBa" &
                " AND M5Holzpreise.IDKollektiv = M4Los.IDKollektiv AND M5Holzpreise.IDLosNr = M4Los.IDLosNr AND M5Holzpreise.IDGuete = Def1Gueteklassen.IDGuete)"
            clsDB.FnBefehl(DBConnection1, strsql, IDHieb).ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lädt die Ergebnislose der Loseinteilung (M5ResLos der Arbeitsdatenbank) in die Losauswahl der
    ''' Preisseite.
    ''' </summary>
    Private Sub loadworkLos()
        Try
            If dsvork.Tables.Contains("M5ResLos") Then dsvork.Tables("M5ResLos").Clear()
            If UserDBConnection1.State = ConnectionState.Closed Then UserDBConnection1.Open()
            daM5ResLos = New OleDbDataAdapter("SELECT IDHieb, IDBa, BaumartName, IDKollektiv, IDLosNr, SortimentName, GueteID, GueteName, HKSSorteID, HKSSorteName, " &
                "Vol_EfmoR, Vol_EfmmR, mLaenge_m, mDm_cmoR, Anzahl FROM M5ResLos WHERE IDHieb = ? ORDER BY IDBa, IDKollektiv, IDLosNr, GueteID", UserDBConnection1)
            daM5ResLos.SelectCommand.Parameters.AddWithValue("@IDHieb", ucbHiebID.Value)
            daM5ResLos.Fill(dsvork, "M5ResLos")
            ucbLosAusw.DataSource = dsvork.Tables("M5ResLos")
            ucbLosAusw.ValueMember = "IDLosNr"
            ucbLosAusw.DisplayMember = "SortimentName"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Die Wahl eines Ergebnisloses stellt die Preistabelle auf dessen Preiszeile.
    ''' </summary>
    Private Sub ucbLosAusw_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucbLosAusw.AfterCloseUp
        Try
            If ucbLosAusw.ActiveRow Is Nothing Then Exit Sub
            For i As Integer = 0 To ugrPreise.Rows.Count - 1
                Dim row As UltraGridRow = ugrPreise.Rows(i)
                If CStr(row.Cells("IDBa").Value) = CStr(ucbLosAusw.ActiveRow.Cells("IDBa").Value) AndAlso
                   CStr(row.Cells("IDKollektiv").Value) = CStr(ucbLosAusw.ActiveRow.Cells("IDKollektiv").Value) AndAlso
                   CStr(row.Cells("IDLosNr").Value) = CStr(ucbLosAusw.ActiveRow.Cells("IDLosNr").Value) AndAlso
                   CStr(row.Cells("IDGuete").Value) = CStr(ucbLosAusw.ActiveRow.Cells("GueteID").Value) Then
                    ugrPreise.ActiveRow = row
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Bericht"
    ''' <summary>
    ''' Zeigt den Bericht zum Ergebnis der Vorkalkulation des Hiebes (Sortenbericht).
    ''' </summary>
    Private Sub btnBericht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBericht.Click
        Dim frmReport As New formReport With {.MdiParent = MdiParent, .Text = "Berichte", .HiebId = CInt(ucbHiebID.Value),
                                              .FlagSerie = False, .ReportTyp = clsGlobal.enuReportTyp.VorkalkulationErgebnis}
        frmReport.Show()
    End Sub
#End Region

#Region "Modellübernahme"
    ''' <summary>
    ''' True, wenn der Hieb außer Baumarten und Kollektiven noch keine Daten (Güten, Lose, Preise,
    ''' Teilarbeiten, Energieholz) hat. Liest über DBConnection3, da DBConnection1 die Transaktion
    ''' der Übernahme trägt.
    ''' </summary>
    Private Function proofModellcopy(ByVal IDHieb As Integer) As Boolean
        For Each strTabelle As String In New String() {"M3GueteBHD", "M3GueteStamm", "M3GueteIL", "M4EnergieHolzNutzung", "M4Los", "M5Holzpreise", "M6Teilarbeit"}
            If CInt(clsDB.FnBefehl(DBConnection3, "SELECT Count(*) FROM " & strTabelle & " WHERE IDHieb = ?", IDHieb).ExecuteScalar()) > 0 Then Return False
        Next
        Return True
    End Function
#End Region

End Class
