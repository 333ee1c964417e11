' Aggregates the sorted-assortment results of one Hieb and appends them as new rows to the
' M5ResLosKlasse table. Each method builds a grouped query over ResSorterloes, restricted to
' HKSSorteID 1, and hands it with the Hieb ID to ReadM4ResSortenerloes, whose result the loop then
' reads from dtMesDat. The method then loads M5ResLosKlasse through an OleDbDataAdapter on the
' shared connection clsGlobal.cnnDbWork, adds one row per result group and writes them back with
' Update. The first method keeps the Güte class as a grouping key; the second sums across all Güte
' classes and stores -1 in its place. Existing rows in M5ResLosKlasse are never removed, so the
' table only grows.
Imports Holzernte.modKalkulation
Imports Holzernte.modErloes
Imports Holzernte.modResErloes
Imports Microsoft.Office.Interop
Imports Infragistics.Win

Partial Public Class clsDB

    ''' <summary>
    ''' Writes one row per Hieb, Kollektiv, Baumart, Los, Güte and HKS class. For example, two
    ''' ResSorterloes rows for the same Los, Güte and class with Vol_EfmoR 1.2 and 0.8 collapse into
    ''' one new row with Vol_EfmoR 2.0. The inner joins drop any ResSorterloes row without a
    ''' matching M4Los, Güte, Baumart or HKS class entry.
    ''' </summary>
    Public Shared Sub InsertM5ResLosKlasse(ByVal intHiebID As Integer)

        Dim dtMesDat As DataTable = Nothing

        Dim drMesDat As DataRow

        Dim intI As Integer

        '--- > die Sortenerlöse
        Dim strSQL As String = "SELECT   ResSorterloes.IDHieb, ResSorterloes.IDKollektiv, ResSorterloes.IDBa, Def1BaZuordnung.Germ AS BaumartName, ResSorterloes.IDLosNr, " &
                                        "         COUNT(ResSorterloes.IDLosNr) AS COUNTHksKlassen, ResSorterloes.GueteID, Def1Gueteklassen.Guete, ResSorterloes.HKSKlasseID, " &
                                        "         Def1KlasseHKS.HKSKlName, SUM(ResSorterloes.mDm_cmoR * ResSorterloes.Anzahl) AS SUMmDm_cmoRmalAnzahl, " &
                                        "         SUM(ResSorterloes.mLaenge_m * ResSorterloes.Anzahl) AS SUMmLaenge_mmalAnzahl, SUM(ResSorterloes.Vol_EfmmR) AS SUMVol_EfmmR, " &
                                        "         SUM(ResSorterloes.Vol_EfmoR) AS SUMVol_EfmoR, SUM(ResSorterloes.Anzahl) AS SUMAnzahl, M4Los.Sortiment " &
                                        "FROM     (((((DefM4HKSSorte INNER JOIN " &
                                        "         ResSorterloes ON DefM4HKSSorte.IDHKSSO = ResSorterloes.HKSSorteID) INNER JOIN " &
                                        "         Def1Gueteklassen ON ResSorterloes.GueteID = Def1Gueteklassen.IDGuete) INNER JOIN " &
                                        "         M4Los ON ResSorterloes.IDBa = M4Los.IDBa AND ResSorterloes.IDHieb = M4Los.IDHieb AND ResSorterloes.IDKollektiv = M4Los.IDKollektiv AND " &
                                        "         ResSorterloes.IDLosNr = M4Los.IDLosNr) INNER JOIN " &
                                        "         Def1BaZuordnung ON ResSorterloes.IDBa = Def1BaZuordnung.IDBa) INNER JOIN " &
                                        "         Def1KlasseHKS ON ResSorterloes.HKSKlasseID = Def1KlasseHKS.IDHKSKl) " &
                                        "WHERE (((ResSorterloes.HKSSorteID)=1)) " &
                                        "GROUP BY ResSorterloes.IDHieb, ResSorterloes.IDKollektiv, ResSorterloes.IDBa, Def1BaZuordnung.Germ, ResSorterloes.IDLosNr, " &
                                        "         ResSorterloes.HKSKlasseID, Def1KlasseHKS.HKSKlName, ResSorterloes.GueteID, Def1Gueteklassen.Guete, M4Los.Sortiment " &
                                        "HAVING   (ResSorterloes.IDHieb = ?) AND (COUNT(ResSorterloes.IDLosNr) > 0) " &
                                        "ORDER BY ResSorterloes.IDHieb, ResSorterloes.IDBa, ResSorterloes.IDKollektiv, ResSorterloes.IDLosNr, ResSorterloes.GueteID, ResSorterloes.HKSKlasseID;"

        ' The single ? in the HAVING clause is bound to intHiebID, so only groups of this Hieb are
        ' returned. The COUNT > 0 condition holds for every group that exists.
        ReadM4ResSortenerloes(strSQL, intHiebID, dtMesDat)


        ' The shared connection is opened only when closed and is left open afterwards for other
        ' callers. If it is in any state other than Open, the block below is skipped and nothing
        ' is written, without an error.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        '--- Dataset mit M5ResLosKlasse füllen

        strSQL = "SELECT M5ResLosKlasse.IDHieb, M5ResLosKlasse.IDKollektiv, M5ResLosKlasse.IDBa, M5ResLosKlasse.BaumartName, " &
                        "M5ResLosKlasse.IDLosNr, M5ResLosKlasse.GueteID, M5ResLosKlasse.GueteName, M5ResLosKlasse.HKSKlasseID, " &
                        "M5ResLosKlasse.HKSKlasseName, M5ResLosKlasse.Vol_EfmoR, M5ResLosKlasse.Vol_EfmmR, M5ResLosKlasse.SortimentName " &
                        "FROM M5ResLosKlasse;"

        ' The select names the target columns, so the filled table has the schema that the new
        ' rows and the generated INSERT rely on.
        Dim cmdDB = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        Dim adpDB = New OleDb.OleDbDataAdapter(cmdDB)
        Dim dstDB = New DataSet
        Dim tblDB As DataTable
        Dim clsDB As OleDb.OleDbCommandBuilder

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then

            dstDB.Clear()
            ' Fill loads every existing row of the table. Those rows stay Unchanged, so the later
            ' Update only sends the rows added in the loop.
            adpDB.Fill(dstDB, "M5ResLosKlasse")
            ' The command builder attaches to the adapter and derives the INSERT command that
            ' Update uses for Added rows. It must exist before Update is called.
            clsDB = New OleDb.OleDbCommandBuilder(adpDB)

            ' When the query returns no groups, the loop does not run and Update has nothing to
            ' insert.
            For intI = 0 To (dtMesDat.Rows.Count - 1)

                drMesDat = dtMesDat.Rows(intI)
                Dim drDB As DataRow = dstDB.Tables("M5ResLosKlasse").NewRow

                ' IDHieb and IDBa are copied without a null check. IDHieb is fixed by the HAVING
                ' filter, and IDBa takes part in inner joins, so neither can be null in a returned
                ' row.
                drDB("IDHieb") = drMesDat("IDHieb")
                drDB("IDBa") = drMesDat("IDBa")

                ' The remaining columns are copied only when non-null; otherwise the new row keeps
                ' the column's default. The source name IdLosNr still resolves because DataRow
                ' column lookup falls back to a case-insensitive match.
                If Not IsDBNull(drMesDat("BaumartName")) Then drDB("BaumartName") = drMesDat("BaumartName")
                If Not IsDBNull(drMesDat("IDKollektiv")) Then drDB("IDKollektiv") = drMesDat("IDKollektiv")
                If Not IsDBNull(drMesDat("IdLosNr")) Then drDB("IDLosNr") = drMesDat("IdLosNr")
                If Not IsDBNull(drMesDat("Sortiment")) Then drDB("SortimentName") = drMesDat("Sortiment")
                If Not IsDBNull(drMesDat("GueteID")) Then drDB("GueteID") = drMesDat("GueteID")
                If Not IsDBNull(drMesDat("Guete")) Then drDB("GueteName") = drMesDat("Guete")
                If Not IsDBNull(drMesDat("HKSKlasseID")) Then drDB("HKSKlasseID") = drMesDat("HKSKlasseID")
                If Not IsDBNull(drMesDat("HKSKlName")) Then drDB("HKSKlasseName") = drMesDat("HKSKlName")
                ' The summed volumes with and without bark become the stored volumes. The summed
                ' diameter, length and count columns of the query are not carried over.
                If Not IsDBNull(drMesDat("SUMVol_EfmmR")) Then drDB("Vol_EfmmR") = drMesDat("SUMVol_EfmmR")
                If Not IsDBNull(drMesDat("SUMVol_EfmoR")) Then drDB("Vol_EfmoR") = drMesDat("SUMVol_EfmoR")

                ' Rows.Add marks the row as Added, which is what makes Update insert it.
                dstDB.Tables("M5ResLosKlasse").Rows.Add(drDB)

            Next

            ' Sends one INSERT per added row. Any database error raised here propagates to the
            ' caller, because nothing catches it.
            adpDB.Update(dstDB, "M5ResLosKlasse")

        End If

        ' Only the local references are dropped. The shared connection stays open.
        dtMesDat = Nothing
        adpDB = Nothing
        cmdDB = Nothing
        dstDB = Nothing

    End Sub

    ''' <summary>
    ''' Same flow as InsertM5ResLosKlasse, but Güte is not grouped on and Def1Gueteklassen is not
    ''' joined. All Güte classes of a Los and HKS class merge into one row, so Güte B with 1.5 and
    ''' Güte C with 0.5 yield one row of 2.0. Rows whose GueteID has no Güte entry are not dropped
    ''' here.
    ''' </summary>
    Public Shared Sub InsertM5ResLosKlasseII(ByVal intHiebID As Integer)

        Dim dtMesDat As DataTable = Nothing

        Dim drMesDat As DataRow

        Dim intI As Integer

        '--- > die Sortenerlöse
        Dim strSQL As String = "SELECT   ResSorterloes.IDHieb, ResSorterloes.IDKollektiv, ResSorterloes.IDBa, Def1BaZuordnung.Germ AS BaumartName, ResSorterloes.IDLosNr, " &
                                        "         COUNT(ResSorterloes.IDLosNr) AS COUNTHksKlassen, ResSorterloes.HKSKlasseID, " &
                                        "         Def1KlasseHKS.HKSKlName, SUM(ResSorterloes.mDm_cmoR * ResSorterloes.Anzahl) AS SUMmDm_cmoRmalAnzahl, " &
                                        "         SUM(ResSorterloes.mLaenge_m * ResSorterloes.Anzahl) AS SUMmLaenge_mmalAnzahl, SUM(ResSorterloes.Vol_EfmmR) AS SUMVol_EfmmR, " &
                                        "         SUM(ResSorterloes.Vol_EfmoR) AS SUMVol_EfmoR, SUM(ResSorterloes.Anzahl) AS SUMAnzahl, M4Los.Sortiment " &
                                        "FROM     ((((DefM4HKSSorte INNER JOIN " &
                                        "         ResSorterloes ON DefM4HKSSorte.IDHKSSO = ResSorterloes.HKSSorteID) " &
                                        "         INNER JOIN " &
                                        "         M4Los ON ResSorterloes.IDBa = M4Los.IDBa AND ResSorterloes.IDHieb = M4Los.IDHieb AND ResSorterloes.IDKollektiv = M4Los.IDKollektiv AND " &
                                        "         ResSorterloes.IDLosNr = M4Los.IDLosNr) INNER JOIN " &
                                        "         Def1BaZuordnung ON ResSorterloes.IDBa = Def1BaZuordnung.IDBa) INNER JOIN " &
                                        "         Def1KlasseHKS ON ResSorterloes.HKSKlasseID = Def1KlasseHKS.IDHKSKl) " &
                                        "WHERE (((ResSorterloes.HKSSorteID)=1)) " &
                                        "GROUP BY ResSorterloes.IDHieb, ResSorterloes.IDKollektiv, ResSorterloes.IDBa, Def1BaZuordnung.Germ, ResSorterloes.IDLosNr, " &
                                        "         ResSorterloes.HKSKlasseID, Def1KlasseHKS.HKSKlName, M4Los.Sortiment " &
                                        "HAVING   (ResSorterloes.IDHieb = ?) AND (COUNT(ResSorterloes.IDLosNr) > 0) " &
                                        " ORDER BY ResSorterloes.IDHieb, ResSorterloes.IDBa, ResSorterloes.IDKollektiv, ResSorterloes.IDLosNr, ResSorterloes.HKSKlasseID;"

        ' Fills dtMesDat from the query above for the given Hieb, in the same way as the first
        ' method.
        ReadM4ResSortenerloes(strSQL, intHiebID, dtMesDat)


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        '--- Dataset mit M5ResLosKlasse füllen

        strSQL = "SELECT M5ResLosKlasse.IDHieb, M5ResLosKlasse.IDKollektiv, M5ResLosKlasse.IDBa, M5ResLosKlasse.BaumartName, " &
                        "M5ResLosKlasse.IDLosNr, M5ResLosKlasse.GueteID, M5ResLosKlasse.GueteName, M5ResLosKlasse.HKSKlasseID, " &
                        "M5ResLosKlasse.HKSKlasseName, M5ResLosKlasse.Vol_EfmoR, M5ResLosKlasse.Vol_EfmmR, M5ResLosKlasse.SortimentName " &
                        "FROM M5ResLosKlasse;"

        Dim cmdDB = New OleDb.OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        Dim adpDB = New OleDb.OleDbDataAdapter(cmdDB)
        Dim dstDB = New DataSet
        Dim tblDB As DataTable
        Dim clsDB As OleDb.OleDbCommandBuilder

        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then

            dstDB.Clear()
            ' Both methods append to the same table, so running both for one Hieb leaves per-Güte
            ' rows next to the -1 total rows.
            adpDB.Fill(dstDB, "M5ResLosKlasse")
            clsDB = New OleDb.OleDbCommandBuilder(adpDB)

            For intI = 0 To (dtMesDat.Rows.Count - 1)

                drMesDat = dtMesDat.Rows(intI)
                Dim drDB As DataRow = dstDB.Tables("M5ResLosKlasse").NewRow

                drDB("IDHieb") = drMesDat("IDHieb")
                drDB("IDBa") = drMesDat("IDBa")

                If Not IsDBNull(drMesDat("BaumartName")) Then drDB("BaumartName") = drMesDat("BaumartName")
                If Not IsDBNull(drMesDat("IDKollektiv")) Then drDB("IDKollektiv") = drMesDat("IDKollektiv")
                If Not IsDBNull(drMesDat("IdLosNr")) Then drDB("IDLosNr") = drMesDat("IdLosNr")
                If Not IsDBNull(drMesDat("Sortiment")) Then drDB("SortimentName") = drMesDat("Sortiment")

                ' -1 marks the row as a total across all Güte classes. Its display name is
                ' whatever FnGetGueteName returns for -1.
                drDB("GueteID") = -1
                drDB("GueteName") = FnGetGueteName(-1)

                If Not IsDBNull(drMesDat("HKSKlasseID")) Then drDB("HKSKlasseID") = drMesDat("HKSKlasseID")
                If Not IsDBNull(drMesDat("HKSKlName")) Then drDB("HKSKlasseName") = drMesDat("HKSKlName")
                If Not IsDBNull(drMesDat("SUMVol_EfmmR")) Then drDB("Vol_EfmmR") = drMesDat("SUMVol_EfmmR")
                If Not IsDBNull(drMesDat("SUMVol_EfmoR")) Then drDB("Vol_EfmoR") = drMesDat("SUMVol_EfmoR")

                dstDB.Tables("M5ResLosKlasse").Rows.Add(drDB)

            Next

            ' Inserts the added total rows; errors propagate as in the first method.
            adpDB.Update(dstDB, "M5ResLosKlasse")

        End If

        ' Drops local references only; the connection remains open.
        dtMesDat = Nothing
        adpDB = Nothing
        cmdDB = Nothing
        dstDB = Nothing

    End Sub


End Class
