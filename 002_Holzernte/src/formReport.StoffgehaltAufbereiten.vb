' Prepares nutrient-content data for the report table ReportStoffgehaltBaKompUngenutzt for one
' harvest. It turns per-species biomass figures into element amounts for three report
' compartments. The method reads the species rows through clsDB and loads the harvest's existing
' report rows into a DataSet over the shared connection clsGlobal.cnnDbWork. For each species and
' compartment it replaces the stored row with a newly computed one. Per-kilogram contents come
' from clsStoffgehalt objects loaded per species, and a single adapter Update at the end writes
' the new rows.
Partial Public Class formReport
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Public Properties"

#End Region

#Region "Private Properties"

#End Region

#Region "Public Methods"

#End Region

#Region "Private Methods"

#Region "Stoffgehaltsdaten aufbereiten"

    ''' <summary>
    ''' Rebuilds three compartment rows per species for harvest intHiebID, each holding the biomass
    ''' and the carbon, calcium, potassium, magnesium, nitrogen, phosphorus and sulphur contents in
    ''' kg.
    ''' </summary>
    Private Sub ReportStoffgehaltDatenAufbereitenIV(ByVal intHiebID As Integer)
        Dim obj6Stoffgehalt As New clsStoffgehalt
        Dim obj7Stoffgehalt As New clsStoffgehalt
        Dim obj5Stoffgehalt As New clsStoffgehalt
        Dim obj8Stoffgehalt As New clsStoffgehalt
        Dim objStoffgehalt As New clsStoffgehalt
        Dim obj1Stoffgehalt As New clsStoffgehalt
        Dim objStoffgehaltBaMR As New clsStoffgehalt
        Dim objStoffgehaltBaOR As New clsStoffgehalt

        Dim strStockMR As String = ""
        Dim tblResultBaHieb As DataTable = Nothing
        ' Supplies the species rows of the harvest with their biomass columns; the outer loop
        ' below walks these rows in order.
        Call clsDB.ReadResBaHiebFuerStoffgehalt(intHiebID, tblResultBaHieb)

        ' Only a Closed state triggers Open; any other non-Open state makes the block below skip
        ' all work.
        If (clsGlobal.cnnDbWork.State = ConnectionState.Closed) Then
            clsGlobal.cnnDbWork.Open()
        End If

        Dim strSqlReportStoffgehaltBaKompUngenutzt As String = "SELECT IDHieb, IDBa, IDKompartimentBericht, KompartimentBericht, BiomasseKomp_kg, Gehalt_C_kg, Gehalt_Ca_kg, Gehalt_K_kg, Gehalt_Mg_kg, " & _
            "Gehalt_N_kg, Gehalt_P_kg, Gehalt_S_kg, GermBA FROM ReportStoffgehaltBaKompUngenutzt " & _
            "WHERE (((IDHieb)=[@IDHieb])) ORDER BY IDBa;"
        Dim accReportStoffgehaltBaKompUngenutzt As New System.Data.OleDb.OleDbCommand(strSqlReportStoffgehaltBaKompUngenutzt, clsGlobal.cnnDbWork)
        Dim paramStoffgehaltBaKompUngenutzt As New Data.OleDb.OleDbParameter
        Dim accStoffgehaltBaKompUngenutzt As Data.OleDb.OleDbParameter
        ' OleDb binds parameters by position, so this single parameter fills the [@IDHieb]
        ' placeholder whatever its name.
        accStoffgehaltBaKompUngenutzt = accReportStoffgehaltBaKompUngenutzt.Parameters.Add("@IDHieb", Data.OleDb.OleDbType.Integer)
        accStoffgehaltBaKompUngenutzt.SourceColumn = "IDHieb"
        accStoffgehaltBaKompUngenutzt.Value = intHiebID
        Dim adptReportStoffgehaltBaKompUngenutzt As New Data.OleDb.OleDbDataAdapter(accReportStoffgehaltBaKompUngenutzt)
        Dim dstTmp As New DataSet
        Dim drwResult As DataRow
        Dim intZeile As Integer
        Dim shtIDKompartimentBericht As Short

        Dim shtIDBa As Short

        ' When the connection is not Open, no rows are read, computed or written.
        If (clsGlobal.cnnDbWork.State = ConnectionState.Open) Then
            dstTmp.Clear()
            adptReportStoffgehaltBaKompUngenutzt.Fill(dstTmp, "ReportStoffgehaltBaKompUngenutzt")
            ' The builder derives the insert command that the final Update needs, so it must exist
            ' before that call even though the variable is not referenced again.
            Dim cmdSs As New OleDb.OleDbCommandBuilder(adptReportStoffgehaltBaKompUngenutzt)

            For intZeile = 0 To tblResultBaHieb.Rows.Count - 1
                drwResult = tblResultBaHieb.Rows(intZeile)
                ' VB does not reset these locals on each pass unless they are initialised, so
                ' each starts at zero and a DBNull field leaves it at zero.
                Dim sngBiomasseKomp_kg As Single = 0
                Dim sngBiomasseStockMR_kg As Single = 0
                Dim sngBiomasseStock_kg As Single = 0
                Dim sngBiomasseRinde_kg As Single = 0
                Dim sngBiomasseGesamtDerb_kg As Single = 0
                Dim sngBiomasseGesamtMR_kg As Single = 0
                Dim sngBiomasseNichtderbMR_kg As Single = 0
                Dim sngBiomasseNadeln_kg As Single = 0

                strStockMR = ""
                ' shtIDBa is declared outside the loop, so a DBNull IDBa keeps the previous row's
                ' species, or zero on the first row.
                If Not IsDBNull(drwResult.Item("IDBa")) Then shtIDBa = CType(drwResult.Item("IDBa"), Short)
                ' The compartment codes given to SetStoffgehalt differ from the report IDs. The
                ' Select Case below pairs report 3 with code 7, report 4 with code 8 and report 5
                ' with code 6.
                Call obj6Stoffgehalt.SetStoffgehalt(shtIDBa, 6)
                Call objStoffgehalt.SetStoffgehalt(shtIDBa, 4)
                Call obj5Stoffgehalt.SetStoffgehalt(shtIDBa, 5)
                Call obj7Stoffgehalt.SetStoffgehalt(shtIDBa, 7)
                Call obj8Stoffgehalt.SetStoffgehalt(shtIDBa, 8)

                ' A DBNull biomass field leaves its value at zero, which yields zero element
                ' contents for that compartment.
                If Not IsDBNull(drwResult.Item("BiomasseKomp_kg")) Then sngBiomasseKomp_kg = CType(drwResult.Item("BiomasseKomp_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseStock_kg")) Then sngBiomasseStock_kg = CType(drwResult.Item("BiomasseStock_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseStockrinde_kg")) Then sngBiomasseRinde_kg = CType(drwResult.Item("BiomasseStockrinde_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseStockMitRinde_kg")) Then sngBiomasseStockMR_kg = CType(drwResult.Item("BiomasseStockMitRinde_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseDerbGesamt_kg")) Then sngBiomasseGesamtDerb_kg = CType(drwResult.Item("BiomasseDerbGesamt_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseRindeDerbGesamt_kg")) Then sngBiomasseRinde_kg = CType(drwResult.Item("BiomasseRindeDerbGesamt_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseDerbGesamtMitRinde_kg")) Then sngBiomasseGesamtMR_kg = CType(drwResult.Item("BiomasseDerbGesamtMitRinde_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseNichtDerbMitRinde_kg")) Then sngBiomasseNichtderbMR_kg = CType(drwResult.Item("BiomasseNichtDerbMitRinde_kg"), Single)
                If Not IsDBNull(drwResult.Item("BiomasseNadeln_kg")) Then sngBiomasseNadeln_kg = CType(drwResult.Item("BiomasseNadeln_kg"), Single)

                ' Each report ID from 3 to 5 adds one row per species, so a harvest with two
                ' species adds six rows.
                For shtIDKompartimentBericht = 3 To 5
                    Dim objTmpStoffgehalt As New clsStoffgehalt
                    Dim sngTmpBiomasseKomp_kg As Single
                    ' Every case sets the label, the biomass and the content object, so all three
                    ' are defined for each pass of this loop.
                    Select Case shtIDKompartimentBericht
                        Case 3
                            strStockMR = "Ndh m.R."
                            sngTmpBiomasseKomp_kg = sngBiomasseNichtderbMR_kg
                            objTmpStoffgehalt = obj7Stoffgehalt
                        Case 4
                            strStockMR = "Nadeln"
                            sngTmpBiomasseKomp_kg = sngBiomasseNadeln_kg
                            objTmpStoffgehalt = obj8Stoffgehalt
                        Case 5
                            strStockMR = "Stock"
                            sngTmpBiomasseKomp_kg = sngBiomasseStockMR_kg
                            objTmpStoffgehalt = obj6Stoffgehalt
                    End Select

                    ' A stored row with the same harvest, species and compartment key is deleted
                    ' through clsDB first, so rebuilding does not leave two rows for one key.
                    If clsDB.FnExistRecordReportStoffgehaltBaKompUngenutzt(intHiebID, shtIDBa, shtIDKompartimentBericht) Then
                        Call clsDB.DeleteRecordReportStoffgehaltBaKompUngenutzt(intHiebID, shtIDBa, shtIDKompartimentBericht)
                    End If
                    ' Rows loaded by Fill stay Unchanged, so the final Update sends only rows
                    ' added here, as inserts.
                    Dim drwNewRowReportBmBaKomp As DataRow = dstTmp.Tables("ReportStoffgehaltBaKompUngenutzt").NewRow
                    drwNewRowReportBmBaKomp.Item("IDHieb") = intHiebID
                    drwNewRowReportBmBaKomp.Item("IDBa") = shtIDBa
                    drwNewRowReportBmBaKomp.Item("IDKompartimentBericht") = shtIDKompartimentBericht
                    drwNewRowReportBmBaKomp.Item("KompartimentBericht") = strStockMR
                    drwNewRowReportBmBaKomp.Item("BiomasseKomp_kg") = sngTmpBiomasseKomp_kg

                    ' Contents are in g per kg, so multiplying by the biomass in kg and by 0.001
                    ' gives kg. For example, 5 g/kg on 200 kg gives 5 * 200 * 0.001 = 1 kg.
                    drwNewRowReportBmBaKomp.Item("Gehalt_C_kg") = objTmpStoffgehalt.Kohlenstoff_gProkg * sngTmpBiomasseKomp_kg * 0.001
                    drwNewRowReportBmBaKomp.Item("Gehalt_Ca_kg") = objTmpStoffgehalt.Calcium_gProkg * sngTmpBiomasseKomp_kg * 0.001
                    drwNewRowReportBmBaKomp.Item("Gehalt_K_kg") = objTmpStoffgehalt.Kalium_gProkg * sngTmpBiomasseKomp_kg * 0.001
                    drwNewRowReportBmBaKomp.Item("Gehalt_Mg_kg") = objTmpStoffgehalt.Magnesium_gProkg * sngTmpBiomasseKomp_kg * 0.001
                    drwNewRowReportBmBaKomp.Item("Gehalt_N_kg") = objTmpStoffgehalt.Stickstoff_gProkg * sngTmpBiomasseKomp_kg * 0.001
                    drwNewRowReportBmBaKomp.Item("Gehalt_P_kg") = objTmpStoffgehalt.Phosphor_gProkg * sngTmpBiomasseKomp_kg * 0.001
                    drwNewRowReportBmBaKomp.Item("Gehalt_S_kg") = objTmpStoffgehalt.Schwefel_gProkg * sngTmpBiomasseKomp_kg * 0.001
                    ' The species name is looked up in the language held in clsDB.strSprache.
                    drwNewRowReportBmBaKomp.Item("GermBA") = clsDB.FnGetBaumartName(shtIDBa, clsDB.strSprache)

                    dstTmp.Tables("ReportStoffgehaltBaKompUngenutzt").Rows.Add(drwNewRowReportBmBaKomp)
                Next
            Next

            ' Nothing is inserted before this call, which writes every added row once all species
            ' are processed.
            Call adptReportStoffgehaltBaKompUngenutzt.Update(dstTmp, "ReportStoffgehaltBaKompUngenutzt")
        End If
        ' Only references are released here; clsGlobal.cnnDbWork is not closed and stays open for
        ' later callers.
        adptReportStoffgehaltBaKompUngenutzt = Nothing
        accReportStoffgehaltBaKompUngenutzt = Nothing
        dstTmp = Nothing
    End Sub

#End Region

#End Region

End Class
