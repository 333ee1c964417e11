' Turns caliper result tables into records and printouts for the formKluppTrans form.
' writeBestandHoehe adds a M2KluppDatei row for each KluppNr/Bestand pair in ResKluppeHoehe that
' lacks one for the given file. newdropdown loads the Forstamt and Forstbetrieb lookups into the
' address and Flurst dropdowns. delimport deletes imported result rows that carry a nonzero
' IDHieb. btnBaum_Click fills the "Baum" table and opens a grid print preview, which raises
' ugrBauml_InitializePrintPreview. All methods share the form-level strsql, the dsKluppTrans
' dataset and the clsDB connections and command.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports HolzernteDataSet
Imports libHESchaft
Imports Infragistics.Win
Partial Public Class formKluppTrans
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Example: if ResKluppeHoehe holds (1,A), (1,A) and (2,B), the GROUP BY yields two pairs, so
    ''' at most two rows are added. A pair counts as present only when a row has this file name, the
    ''' same KluppNr, Kennung equal to Bestand, and a null IDHIEB.
    ''' </summary>
    Public Sub writeBestandHoehe(ByVal strDateiname As String)

        Dim rowK As DataRow

        Dim been As OleDbDataReader = Nothing

        ' The connection is opened before the Try, so an error while opening reaches the caller
        ' instead of the message box. The Finally block closes it again.
        clsDB.DBConnection2.Open()
        Try
            strsql = "Select KluppNr, Bestand FROM ResKluppeHoehe " & _
                     " GROUP BY KluppNr, Bestand ORDER BY KluppNr, Bestand "
            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection2)
            been = clsDB.sqlCommand.ExecuteReader()
            If been.HasRows = True Then
                Do While been.Read = True
                    strsql = "Select Dateiname, KluppNr, Kennung FROM M2KluppDatei "
                    ' Single quotes are doubled so that file names and keys containing an
                    ' apostrophe stay inside the SQL literal.
                    strsql = strsql & " WHERE (Dateiname = '" & Replace(strDateiname, "'", "''") & "') AND " & _
                                " (KluppNr = '" & Replace(CStr(been.GetValue(0)), "'", "''") & "' ) AND " & _
                                " (Kennung = '" & Replace(CStr(been.GetValue(1)), "'", "''") & "') AND " & _
                                "(IDHIEB IS NULL)"

                    ' The code treats a False result from GetRecord as "no matching row", which is
                    ' the only case where a row is added.
                    If GetRecord(strsql) = False Then 'noch nicht vorhanden
                        rowK = dsKluppTrans.Tables("M2KluppDatei").NewRow()
                        rowK("IDHieb") = DBNull.Value
                        rowK("IDDatum") = DBNull.Value
                        ' intKoll is form state and must be set before this call. ZBaum always
                        ' starts as "0".
                        rowK("IDKollektiv") = intKoll
                        rowK("Dateiname") = CStr(strDateiname)
                        rowK("KluppNr") = been.GetValue(0)
                        rowK("Kennung") = been.GetValue(1)
                        rowK("ZBaum") = "0"
                        dsKluppTrans.Tables("M2KluppDatei").Rows.Add(rowK)
                    End If
                Loop
            End If
            ' Update runs once after the loop and writes every added row in one pass.
            ' AcceptChanges then marks them as unchanged so a later Update does not insert them
            ' again.
            daM2KluppDatei.Update(dsKluppTrans, "M2KluppDatei")
            dsKluppTrans.Tables("M2KluppDatei").AcceptChanges()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' On any error the rows added but not yet written are discarded, so the dataset
            ' matches the database again.
            dsKluppTrans.Tables("M2KluppDatei").RejectChanges()
        Finally
            If been IsNot Nothing Then been.Close()
            clsDB.DBConnection2.Close()
        End Try

    End Sub
    ''' <summary>
    ''' The Staat and Bundesland names come from the column named by clsDB.strSprache. The query is
    ''' run twice: first to test for rows, then to fill the table.
    ''' </summary>
    Private Sub newdropdown()
        Try
            'eindeutige Herkuntsadresssen bilden und anzeigen
            strsql = "SELECT IDHerkunft, IDForstamt, ForstamtName, Def1Staat." & clsDB.strSprache & " AS Staat, " & _
                  "Def1Bundesland." & clsDB.strSprache & " AS Bundesland, " & _
                  "Def1Forstamt.IDStaat, Def1Forstamt.IDBL " & _
                  "FROM (Def1Forstamt INNER JOIN Def1Bundesland ON " & _
                  "Def1Forstamt.IDBL = Def1Bundesland.IDBL) " & _
                  "INNER JOIN Def1Staat ON Def1Forstamt.IDStaat = Def1Staat.IDStaat " & _
                  "ORDER BY Def1Forstamt.Forstamtname "

            If GetRecord(strsql) = True Then 'Vorhandene Def1Forstämter nachsehen, falls leer, Meldung
                daAdr = New OleDb.OleDbDataAdapter(strsql, clsDB.DBConnection1)
                daAdr.Fill(dsKluppTrans, "VorAdr")
                uddAdress.DataSource = dsKluppTrans.Tables("VorAdr")
                uddAdress.DisplayMember = "ForstamtName"
                uddAdress.ValueMember = "IDHerkunft"
            Else
                ' Exiting here means the Forstbetrieb dropdown is not loaded either.
                MsgBox("Bitte legen Sie zuerst in den Stammdaten Forstämter an!", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            strsql = "SELECT Def1ForstBetrieb.IDHerkunft, Def1ForstBetrieb.IDFBNummer, Def1ForstBetrieb.FB_Name, " & _
                     "Def1ForstBetrieb.DT_Bezeichnung, Def1ForstBetrieb.BH_Name " & _
                     "FROM Def1ForstBetrieb ORDER BY Def1ForstBetrieb.FB_Name "


            If GetRecord(strsql) = True Then 'Vorhandene Forstbetriebe nachsehen, falls leer, Meldung
                daFlur = New OleDb.OleDbDataAdapter(strsql, clsDB.DBConnection1)
                daFlur.Fill(dsKluppTrans, "FB")
                uddFlurst.DataSource = dsKluppTrans.Tables("FB")
                uddFlurst.DisplayMember = "FB_Name"
                uddFlurst.ValueMember = "IDFBNummer"
            Else
                MsgBox("Bitte legen Sie zuerst in den Stammdaten Forstbetriebe an!", MsgBoxStyle.OkOnly)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only rows with IDHieb other than 0 are removed. Rows with IDHieb 0 stay, and so do rows with
    ''' a null IDHieb, because a comparison with NULL is not true. The connection is left open
    ''' afterwards.
    ''' </summary>
    Private Sub delimport()
        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            strsql = clsDB.strDelete & " FROM ResKluppeHoehe " & _
                 " WHERE (((ResKluppeHoehe.IDHieb)<>0))"
            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.sqlCommand.ExecuteNonQuery()
            strsql = clsDB.strDelete & " FROM ResKluppeBHD " & _
                             " WHERE (((ResKluppeBHD.IDHieb)<>0))"
            clsDB.sqlCommand = New OleDbCommand(strsql, clsDB.DBConnection1)
            clsDB.sqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnBaum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaum.Click

        Try
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' The LEFT JOIN keeps trees whose IDBA has no Def1BaZuordnung entry; those rows get an
            ' empty Baumart. Rows are sorted by Bestand, then BAIDT, then diameter.
            strsql = "SELECT ResKluppeBHD.KluppNr, ResKluppeBHD.Bestand AS Kennung, " & _
                                 "ResKluppeBHD.IDBA, ResKluppeBHD.BAIDT, " & _
                                 "Def1BaZuordnung." & clsDB.strSprache & " AS Baumart, " & _
                                 "ResKluppeBHD.BHD_cm, ResKluppeBHD.IDHieb AS [Hieb int] " & _
                                 "FROM ResKluppeBHD LEFT JOIN Def1BaZuordnung ON " & _
                                 "ResKluppeBHD.IDBA = Def1BaZuordnung.IDBa " & _
                                 "ORDER BY ResKluppeBHD.Bestand, ResKluppeBHD.BAIDT, ResKluppeBHD.BHD_cm "

            daBaum = New OleDb.OleDbDataAdapter(strsql, clsDB.DBConnection1)
            daBaum.Fill(dsKluppTrans, "Baum")
            ugrBauml.DataSource = dsKluppTrans.Tables("Baum")
            ugrBauml.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
            ugrBauml.DisplayLayout.Appearance.BackColor = Color.White
            ' The preview raises ugrBauml_InitializePrintPreview, which sets the page layout
            ' before the dialog opens.
            ugrBauml.PrintPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Clearing the table on every exit, including errors, stops the next Fill from adding
            ' its rows to the previous ones.
            dsKluppTrans.Tables("Baum").Clear()
        End Try
    End Sub
    Private Sub ugrBauml_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles ugrBauml.InitializePrintPreview

        ' One page width forces all grid columns onto a single page across. Rows may still run
        ' over several pages.
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.PrintPreviewSettings.DialogHeight = 500
        e.PrintPreviewSettings.DialogWidth = 800
        e.PrintPreviewSettings.Zoom = 1.0
        ' The header shows the current txtfilename text and the form's strDate value.
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Ausdruck der Baumstämme  " & vbCrLf & _
                          " aus der Datei " & _
                          txtfilename.Text.ToString & _
                          "       am " & strDate
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 60
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = UIElementBorderStyle.Solid
        ' The grid print replaces "<#>" with the page number.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Seite <#>"
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        e.PrintDocument.DocumentName = "Baumstämme"
        e.PrintLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
    End Sub

End Class
