' Loads the data for the cut selected in ucbHiebID into the form's shared dataset dsvork and binds
' it to the form's controls. Each routine opens the shared connection if it is closed, empties the
' DataTables it owns and refills them through OleDb adapters whose single positional parameter is
' ucbHiebID.Value. loadLos fills a species-and-collective list and the editable lot table behind
' ugrLose; InitucbBauB fills the species list behind ucbBauB; loadTeilarbeit fills M6Teilarbeit
' and four child tables, relates them on IDHieb plus IDTeilarbeit and restores the selected row in
' ugrTA. Adapters with command builders keep insert, update and delete commands, so the edited
' tables can later be written back through the same adapter fields.
Imports System.Data.OleDb

Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when both tables were filled and bound, and False only after an exception has
    ''' been shown in a message box. Tables are emptied in place rather than dropped, so the same
    ''' DataTable objects stay in dsvork and the combo and grid keep pointing at them across calls.
    ''' </summary>
    Private Function loadLos() As Boolean
        Try
            loadLos = True
            ' On a repeat call the previous adapter is disposed before a new one is created below;
            ' on the first call the table does not exist yet, so nothing is disposed.
            If dsvork.Tables.Contains("BALos") Then
                dsvork.Tables("BALos").Clear()
                daBaLos.Dispose()
            End If
            If dsvork.Tables.Contains("M4Los") Then
                dsvork.Tables("M4Los").Clear()
                daSorti.Dispose()
            End If
            ' The connection is only opened here, never closed; Fill leaves an already open
            ' connection open, so it stays available for the later updates that reuse these
            ' adapters.
            If clsDB.DBConnection1.State = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' The species label column is chosen at run time by putting clsDB.strSprache into the
            ' SQL as a column name of Def1BaZuordnung, then aliased to Baumart so that
            ' DisplayMember below can stay fixed.
            Lib_global.strsql = "SELECT Def1BaZuordnung." & clsDB.strSprache & " As Baumart, M2BaKollInfo.IDKollektiv, Def1BaZuordnung.NbLb, M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa " & _
                        "  FROM (M2BaKollInfo INNER JOIN Def1BaZuordnung ON M2BaKollInfo.IDBa = Def1BaZuordnung.IDBa) " & _
                        " WHERE ((M2BaKollInfo.IDHieb)= ?) " & _
                        "ORDER BY Def1BaZuordnung.IDBa, M2BaKollInfo.IDKollektiv "
            daBaLos = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            ' OleDb binds "?" placeholders by position, not by name, so the parameter name here is
            ' only a label and the order of AddWithValue calls must match the order of the
            ' placeholders.
            daBaLos.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            daBaLos.Fill(dsvork, "BALos")
            ' The combo shows Baumart but yields IDBa; a species with several collectives appears
            ' once per collective because the rows are not grouped.
            ucbBaLos.DataSource = dsvork.Tables("BALos")
            ucbBaLos.ValueMember = "IDBa"
            ucbBaLos.DisplayMember = "Baumart"
            'Sortimenttabelle
            If clsGlobal.flagDBVersion82andHigher Then
                ' The two SELECT texts differ only in the Energieholzlos column, which is read
                ' only when the database flag says the column exists; the rest of the column list,
                ' the filter and the sort order are the same.
                Lib_global.strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, Energieholzlos, HKSSorteID, Prioritaet, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, " & _
                         " KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezgrID, ZugabeWert, ZugabeEinheit, " & _
                         " ZugabeMin_cm, LaengeRund_m, EinheitMengeID, BHDMin_cm, BHDMax_cm, " & _
                         " DmDzmRind, DfMin_cm, DfMax_cm, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, " & _
                         " Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, MengeMin, MengeMax, IDSortiment " & _
                         " FROM M4Los WHERE (IDHieb = ?) AND (IDLosNr > 0) ORDER BY " & _
                         " IDBa, IDKollektiv, IDLosNr "
            Else
                ' Rows whose IDLosNr is 0 or lower are not loaded, so they are neither shown in
                ' ugrLose nor touched by the commands built from this adapter.
                Lib_global.strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, " & _
                         " HKSSorteID, Prioritaet, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, " & _
                         " KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezgrID, ZugabeWert, ZugabeEinheit, " & _
                         " ZugabeMin_cm, LaengeRund_m, EinheitMengeID, BHDMin_cm, BHDMax_cm, " & _
                         " DmDzmRind, DfMin_cm, DfMax_cm, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, " & _
                         " Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, MengeMin, MengeMax, IDSortiment " & _
                         " FROM M4Los WHERE (IDHieb = ?) AND (IDLosNr > 0) ORDER BY " & _
                         " IDBa, IDKollektiv, IDLosNr "
            End If
            daSorti = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            daSorti.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            ' With AddWithKey, Fill also copies the primary key into the DataTable. Rows can then
            ' be found by key, and the generated update and delete commands can address one row
            ' each.
            daSorti.MissingSchemaAction = MissingSchemaAction.AddWithKey 'Primärschlüssel bei Ergebnistabelle anlegen
            ' The builder derives its commands from this SELECT, so the query must keep reading
            ' from the single table M4Los. Any column added to the SELECT becomes part of the
            ' generated insert and update statements.
            dcbSorti = New OleDbCommandBuilder(daSorti) 'Wird fuer das Update der Ergebnistabelle benötigt 
            daSorti.InsertCommand = dcbSorti.GetInsertCommand
            daSorti.DeleteCommand = dcbSorti.GetDeleteCommand
            daSorti.UpdateCommand = dcbSorti.GetUpdateCommand
            daSorti.InsertCommand.Connection = clsDB.DBConnection1    'Insert-Update-Delete geht nur auf lokale Verbindung, also alle Command-Objekte konnjugieren
            daSorti.DeleteCommand.Connection = clsDB.DBConnection1
            daSorti.UpdateCommand.Connection = clsDB.DBConnection1
            'Daten anhaengen
            daSorti.Fill(dsvork, "M4Los")
            ' The grid is rebound to the same refilled table on every call; edits made in the grid
            ' go into dsvork.Tables("M4Los") and stay there until an update runs through daSorti.
            ugrLose.DataSource = dsvork.Tables("M4Los")
        Catch ex As Exception
            ' Any failure in this routine, including a failed connection open or SQL error, ends
            ' here; tables emptied above may then stay empty while the method returns False.
            MsgBox(ex.Message)
            loadLos = False
        End Try
    End Function

    ''' <summary>
    ''' Fills the species list for ucbBauB from M2BaInfo. Only a select adapter is built, so this
    ''' table serves as a read-only lookup and the previous adapter is not disposed before being
    ''' replaced.
    ''' </summary>
    Private Sub InitucbBauB()
        Try
            'Baumartendroplist vorbelegen
            If dsvork.Tables.Contains("BALosTA") Then
                dsvork.Tables("BALosTA").Clear()
            End If
            If clsDB.DBConnection1.State() = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            ' Unlike loadLos, this query has one row per species of the cut with no collective,
            ' and the same language-dependent column is aliased to Baumart.
            Lib_global.strsql = "SELECT Def1BaZuordnung." & clsDB.strSprache & " As Baumart, Def1BaZuordnung.NbLb, M2BaInfo.Bemerkung, M2BaInfo.IDHieb, M2BaInfo.IDBa " & _
                        "  FROM (M2BaInfo INNER JOIN Def1BaZuordnung ON M2BaInfo.IDBa = Def1BaZuordnung.IDBa) " & _
                        " WHERE (M2BaInfo.IDHieb = ?) " & _
                        "ORDER BY M2BaInfo.IDBa "
            daBaLosTA = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            daBaLosTA.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            daBaLosTA.Fill(dsvork, "BALosTA")
            ' ValueMember IDBa and DisplayMember Baumart match the aliases in the SELECT; renaming
            ' either alias would break the combo binding.
            ucbBauB.DataSource = dsvork.Tables("BALosTA")
            ucbBauB.ValueMember = "IDBa"
            ucbBauB.DisplayMember = "Baumart"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads M6Teilarbeit and its four child tables, keeps one editable adapter per table, creates
    ''' the parent-child relations once, and then chooses the active row of ugrTA and sets intArbID
    ''' from it. Errors are reported in a message box and do not reach the caller.
    ''' </summary>
    Private Sub loadTeilarbeit()

        Try

            'Teilarbeitsdatensaetze laden
            ''Teilarbeit (mit den zugehoerigen Relationstabellen) in das Dataset laden
            '' Vor dem Laden die evtl vorhandene Daten-Tabelle leeren
            If dsvork.Tables.Contains("M6ESTStuecksaetze") Then
                dsvork.Tables("M6ESTStuecksaetze").Clear()
            End If
            If dsvork.Tables.Contains("M6ZuschlagBaumESTuKSV") Then
                dsvork.Tables("M6ZuschlagBaumESTuKSV").Clear()
            End If
            If dsvork.Tables.Contains("M6ZuschlagBaumWV") Then
                dsvork.Tables("M6ZuschlagBaumWV").Clear()
            End If
            If dsvork.Tables.Contains("M6TeilarbeitLos") Then
                dsvork.Tables("M6TeilarbeitLos").Clear()
            End If
            ' M6Teilarbeit is emptied only after its four child tables, so the parent rows are
            ' cleared when no child rows refer to them through the relations built further down.
            If dsvork.Tables.Contains("M6Teilarbeit") Then
                dsvork.Tables("M6Teilarbeit").Clear()
            End If

            ' Each table below follows the same steps: select with the cut as positional
            ' parameter, add the key on fill, build and attach insert, delete and update commands,
            ' then fill into dsvork under the table's own name.
            If clsDB.DBConnection1.State() = ConnectionState.Closed Then clsDB.DBConnection1.Open()
            Lib_global.strsql = "SELECT IDHieb, IDTeilarbeit, TeilarbeitArtID, LohnformID, EinsatzID, Flaechenanteil_pz, BegrenzungsartID, Begrenzung, BaID, LNK_pz, Rotte, UnternehmerZu_pz, MwSt, MwSt_pz, " & _
                      "ESTSeilZeitWerkzeug_EURh, ESTSeilGarantieLohn_EURh, ESTSeilVerdienstGrenze_EURh, ESTSeilGfaktArbeiter_CtMin, ESTSeilGfaktMS_CtMin, ESTSeilZeitgrad_pz, SeilZeitMietsatz_EURMAS, " & _
                      "ZeitStckMaschineID, ZeitStckBezugID, ZeitStckBezug_Wert, ZeitStckZuschlag_pz, ESTSockellohn_EURh, ESTZuschlagA_pz, " & _
                      "ESTVorliefEntfIL_m, ESTVorliefEntfIS_m, ESTStosslaengeIS_m, " & _
                      "ESTEntrindetManuell, ESTEntrindAbKlasseID, ESTEntrindimSaft_pz, ESTEntrindausserSaft_pz, ESTEntrindnachtraeglich_pz, " & _
                      "ESTZuschlagSth_pz, " & _
                      "SeilTarifID, SeilRueckEntf, SeilKorrFakt, SeilZuschlagAodArb, SeilZuschlagBodMS, " & _
                      "StckTarifID, StckEinheitID, StckAnzahl, StckLohnKosten, StckSachkosten, StckDauer_h, " & _
                      "ZeitFASproMAS, ZeitTarifID, ZeitEinheitID, ZeitAnzahl, ZeitLeistungMaschine, ZeitArbZeit, ZeitMSZeit, " & _
                      "ZeitESTLohn_EURh, ZeitESTMSSatz_EURh, ZeitSonstKosten_EUR " & _
                      "FROM M6Teilarbeit WHERE IDHIEB = ? ORDER BY IDHieb, IDTeilarbeit"
            ' The parent table is filled before its children. Once the relations exist, child rows
            ' loaded on later calls then find their matching IDHieb and IDTeilarbeit parent rows
            ' already present.
            daM6Teilarbeit = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            daM6Teilarbeit.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            daM6Teilarbeit.MissingSchemaAction = MissingSchemaAction.AddWithKey 'Primärschlüssel bei Ergebnistabelle anlegen
            dcbM6Teilarbeit = New OleDbCommandBuilder(daM6Teilarbeit) 'Wird für das Update der Ergebnistabelle benötigt 
            daM6Teilarbeit.InsertCommand = dcbM6Teilarbeit.GetInsertCommand
            daM6Teilarbeit.DeleteCommand = dcbM6Teilarbeit.GetDeleteCommand
            daM6Teilarbeit.UpdateCommand = dcbM6Teilarbeit.GetUpdateCommand
            daM6Teilarbeit.InsertCommand.Connection = clsDB.DBConnection1    'Insert-Update-Delete geht nur auf lokale Verbindung, also alle Command-Objekte konjugieren
            daM6Teilarbeit.DeleteCommand.Connection = clsDB.DBConnection1
            daM6Teilarbeit.UpdateCommand.Connection = clsDB.DBConnection1
            daM6Teilarbeit.Fill(dsvork, "M6Teilarbeit")

            'Tabelle der Teilarbeitlose
            Lib_global.strsql = "SELECT IDHieb, IDTeilarbeit, IDBa, IDKollektiv, IDLosNr " & _
                      "FROM M6TeilarbeitLos WHERE IDHIEB = ? ORDER BY IDHieb, IDTeilarbeit, IDBa, IDKollektiv, IDLosNr "
            ' Each M6TeilarbeitLos row links a Teilarbeit to one lot by IDBa, IDKollektiv and
            ' IDLosNr, the same keys that loadLos reads from M4Los.
            daM6TeilarbeitLos = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            daM6TeilarbeitLos.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            daM6TeilarbeitLos.MissingSchemaAction = MissingSchemaAction.AddWithKey 'Primärschlüssel bei Ergebnistabelle anlegen
            dcbM6TeilarbeitLos = New OleDbCommandBuilder(daM6TeilarbeitLos) 'Wird für das Update der Ergebnistabelle benötigt 
            daM6TeilarbeitLos.InsertCommand = dcbM6TeilarbeitLos.GetInsertCommand
            daM6TeilarbeitLos.DeleteCommand = dcbM6TeilarbeitLos.GetDeleteCommand
            daM6TeilarbeitLos.UpdateCommand = dcbM6TeilarbeitLos.GetUpdateCommand
            daM6TeilarbeitLos.InsertCommand.Connection = clsDB.DBConnection1    'Insert-Update-Delete geht nur auf lokale Verbindung, also alle Command-Objekte konjugieren
            daM6TeilarbeitLos.DeleteCommand.Connection = clsDB.DBConnection1
            daM6TeilarbeitLos.UpdateCommand.Connection = clsDB.DBConnection1
            daM6TeilarbeitLos.Fill(dsvork, "M6TeilarbeitLos")

            'Tabelle der Zuschlaege je Baum Entrinden SthalterKranVorliefern und Kranschwerwert
            Lib_global.strsql = "SELECT IDHieb, IDTeilarbeit, IDBa, Entrindet, Hoehenstufe, SummeZuschlagB " & _
                      "FROM M6ZuschlagBaumESTuKSV WHERE IDHIEB = ? ORDER BY IDHieb, IDTeilarbeit, IDBa, Entrindet "
            ' This table and M6ZuschlagBaumWV carry per-species surcharges for a Teilarbeit; they
            ' are filled after the parent and before the relations are checked.
            daM6ZuschlagBaumESTuKSV = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            daM6ZuschlagBaumESTuKSV.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            daM6ZuschlagBaumESTuKSV.MissingSchemaAction = MissingSchemaAction.AddWithKey 'Primärschlüssel bei Ergebnistabelle anlegen
            dcbM6ZuschlagBaumESTuKSV = New OleDbCommandBuilder(daM6ZuschlagBaumESTuKSV) 'Wird für das Update der Ergebnistabelle benötigt 
            daM6ZuschlagBaumESTuKSV.InsertCommand = dcbM6ZuschlagBaumESTuKSV.GetInsertCommand
            daM6ZuschlagBaumESTuKSV.DeleteCommand = dcbM6ZuschlagBaumESTuKSV.GetDeleteCommand
            daM6ZuschlagBaumESTuKSV.UpdateCommand = dcbM6ZuschlagBaumESTuKSV.GetUpdateCommand
            daM6ZuschlagBaumESTuKSV.InsertCommand.Connection = clsDB.DBConnection1    'Insert-Update-Delete geht nur auf lokale Verbindung, also alle Command-Objekte konjugieren
            daM6ZuschlagBaumESTuKSV.DeleteCommand.Connection = clsDB.DBConnection1
            daM6ZuschlagBaumESTuKSV.UpdateCommand.Connection = clsDB.DBConnection1
            daM6ZuschlagBaumESTuKSV.Fill(dsvork, "M6ZuschlagBaumESTuKSV")

            'Tabelle der Zuschlaege je Baum Winden-Seiten-Gleitseillagerung & Vermessung
            Lib_global.strsql = "SELECT IDHieb, IDTeilarbeit, IDBa, Kurzholz, Vermessen " & _
                      "FROM M6ZuschlagBaumWV WHERE IDHIEB = ? ORDER BY IDHieb, IDTeilarbeit, IDBa "
            ' Same pattern as the tables above, keyed on the cut, the Teilarbeit and the species.
            daM6ZuschlagBaumWV = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            daM6ZuschlagBaumWV.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            daM6ZuschlagBaumWV.MissingSchemaAction = MissingSchemaAction.AddWithKey 'Primärschlüssel bei Ergebnistabelle anlegen
            dcbM6ZuschlagBaumWV = New OleDbCommandBuilder(daM6ZuschlagBaumWV) 'Wird für das Update der Ergebnistabelle benötigt 
            daM6ZuschlagBaumWV.InsertCommand = dcbM6ZuschlagBaumWV.GetInsertCommand
            daM6ZuschlagBaumWV.DeleteCommand = dcbM6ZuschlagBaumWV.GetDeleteCommand
            daM6ZuschlagBaumWV.UpdateCommand = dcbM6ZuschlagBaumWV.GetUpdateCommand
            daM6ZuschlagBaumWV.InsertCommand.Connection = clsDB.DBConnection1    'Insert-Update-Delete geht nur auf lokale Verbindung, also alle Command-Objekte konjugieren
            daM6ZuschlagBaumWV.DeleteCommand.Connection = clsDB.DBConnection1
            daM6ZuschlagBaumWV.UpdateCommand.Connection = clsDB.DBConnection1
            daM6ZuschlagBaumWV.Fill(dsvork, "M6ZuschlagBaumWV")

            'Tabelle der Zuschlaege je Stueckzahlposten
            Lib_global.strsql = "SELECT IDHieb, IDTeilarbeit, KostenartID, EinheitID, AnzahlEinheit, LohnKosten, Sachkosten, Zuschlag_pz, MwSt, MwSt_pz, Dauer_h, Rotte, LNK_pz " & _
                    "FROM M6ESTStuecksaetze WHERE IDHIEB = ? ORDER BY IDHieb, IDTeilarbeit, KostenartID "
            ' The last child table; after this Fill all five tables hold only rows of the current
            ' cut, ordered by their key columns.
            daM6ESTStuecksaetze = New OleDbDataAdapter(Lib_global.strsql, clsDB.DBConnection1)
            daM6ESTStuecksaetze.SelectCommand.Parameters.AddWithValue("IDHieb", ucbHiebID.Value)
            daM6ESTStuecksaetze.MissingSchemaAction = MissingSchemaAction.AddWithKey 'Primärschlüssel bei Ergebnistabelle anlegen
            dcbM6ESTStuecksaetze = New OleDbCommandBuilder(daM6ESTStuecksaetze) 'Wird für das Update der Ergebnistabelle benötigt 
            daM6ESTStuecksaetze.InsertCommand = dcbM6ESTStuecksaetze.GetInsertCommand
            daM6ESTStuecksaetze.DeleteCommand = dcbM6ESTStuecksaetze.GetDeleteCommand
            daM6ESTStuecksaetze.UpdateCommand = dcbM6ESTStuecksaetze.GetUpdateCommand
            daM6ESTStuecksaetze.InsertCommand.Connection = clsDB.DBConnection1    'Insert-Update-Delete geht nur auf lokale Verbindung, also alle Command-Objekte konjugieren
            daM6ESTStuecksaetze.DeleteCommand.Connection = clsDB.DBConnection1
            daM6ESTStuecksaetze.UpdateCommand.Connection = clsDB.DBConnection1
            daM6ESTStuecksaetze.Fill(dsvork, "M6ESTStuecksaetze")

            'DataRelation-Objekte anlegen
            If Not dsvork.Relations.Contains("M6TeilarbeitM6TeilarbeitLos") Then
                'Relation zwischen Teilarbeit und M6TeilarbeitLos
                parentColL(0) = dsvork.Tables("M6Teilarbeit").Columns("IDHieb")
                ' The parent and child column arrays are filled pairwise, IDHieb first and
                ' IDTeilarbeit second, because a DataRelation matches the two arrays position by
                ' position.
                parentColL(1) = dsvork.Tables("M6Teilarbeit").Columns("IDTeilarbeit")
                childColL(0) = dsvork.Tables("M6TeilarbeitLos").Columns("IDHieb")
                childColL(1) = dsvork.Tables("M6TeilarbeitLos").Columns("IDTeilarbeit")
                ' With the default constructor the relation also adds constraints, so each child
                ' row must have a parent row with equal IDHieb and IDTeilarbeit while constraints
                ' are enforced.
                myDataRelation = New DataRelation("M6TeilarbeitM6TeilarbeitLos", parentColL, childColL)
                dsvork.Relations.Add(myDataRelation)
            End If
            ' Each relation is checked by name on its own, so a repeat call adds none of them
            ' again; the tables keep their identity across calls, so relations made on the first
            ' call stay valid.
            If Not dsvork.Relations.Contains("M6TeilarbeitM6ZuschlagBaumESTuKSV") Then
                'Relation zwischen Teilarbeit und M6ZuschlagBaumESTuKSV
                parentColE(0) = dsvork.Tables("M6Teilarbeit").Columns("IDHieb")
                parentColE(1) = dsvork.Tables("M6Teilarbeit").Columns("IDTeilarbeit")
                childColE(0) = dsvork.Tables("M6ZuschlagBaumESTuKSV").Columns("IDHieb")
                childColE(1) = dsvork.Tables("M6ZuschlagBaumESTuKSV").Columns("IDTeilarbeit")
                myDataRelation = New DataRelation("M6TeilarbeitM6ZuschlagBaumESTuKSV", parentColE, childColE)
                dsvork.Relations.Add(myDataRelation)
            End If
            If Not dsvork.Relations.Contains("M6TeilarbeitM6ZuschlagBaumWV") Then
                'Relation zwischen Teilarbeit und M6ZuschlagBaumWV
                parentColW(0) = dsvork.Tables("M6Teilarbeit").Columns("IDHieb")
                parentColW(1) = dsvork.Tables("M6Teilarbeit").Columns("IDTeilarbeit")
                childColW(0) = dsvork.Tables("M6ZuschlagBaumWV").Columns("IDHieb")
                childColW(1) = dsvork.Tables("M6ZuschlagBaumWV").Columns("IDTeilarbeit")
                myDataRelation = New DataRelation("M6TeilarbeitM6ZuschlagBaumWV", parentColW, childColW)
                dsvork.Relations.Add(myDataRelation)
            End If
            If Not dsvork.Relations.Contains("M6TeilarbeitM6ESTStuecksaetze") Then
                'Relation zwischen Teilarbeit und M6ESTStuecksaetze
                parentColEST(0) = dsvork.Tables("M6Teilarbeit").Columns("IDHieb")
                parentColEST(1) = dsvork.Tables("M6Teilarbeit").Columns("IDTeilarbeit")
                childColEST(0) = dsvork.Tables("M6ESTStuecksaetze").Columns("IDHieb")
                childColEST(1) = dsvork.Tables("M6ESTStuecksaetze").Columns("IDTeilarbeit")
                ' The grid is bound to M6Teilarbeit only when this last relation is first created.
                ' On later calls the binding stays on the same refilled table, and the grid shows
                ' the relations as child bands.
                myDataRelation = New DataRelation("M6TeilarbeitM6ESTStuecksaetze", parentColEST, childColEST)
                dsvork.Relations.Add(myDataRelation)
                'Binding dieser Relationen einrichten
                ugrTA.SetDataBinding(dsvork, "M6Teilarbeit")
            End If
            ' The branch depends on whether the current cut has any Teilarbeit rows; with none,
            ' the index is set to -1 and intArbID falls back to 1.
            If ugrTA.Rows.Count > 0 Then
                ' A -1 left by a load without rows is reset to the first row.
                If intTAIndex < 0 Then intTAIndex = 0
                ' A row is activated only when the grid has none active; an existing active row is
                ' left as it is, while intTAIndex stays as left by the earlier load.
                If ugrTA.ActiveRow Is Nothing Then
                    ' On the first load the index is forced to the first row, whatever value
                    ' intTAIndex carried in, and the flag is cleared so later loads keep their
                    ' index.
                    If blnfirstload Then
                        intTAIndex = 0
                        blnfirstload = False
                        ' When the first load follows the creation of a new Teilarbeit, the
                        ' buttons, the selection group and the grid are enabled again here, and
                        ' blnnewTA is cleared so this happens once.
                        If blnnewTA Then
                            blnnewTA = False
                            'postprocessing
                            btnNewtbpgArbeit.Enabled = True
                            btnDeltbpgArbeit.Enabled = True
                            btnVolInfotbpgArbeit.Enabled = True
                            btnBertbpgArbeit.Enabled = True
                            btnExceltbpgArbeit.Enabled = True
                            btnPrinttbpgArbeit.Enabled = True
                            grpSelArbeit.Enabled = True
                            btnAufarbVerm.Enabled = True
                            btnZuschlagB.Enabled = True
                            btnSeilZuB.Enabled = True
                            btnStkEST.Enabled = True
                            btnLosTA.Enabled = True
                            ugrTA.Enabled = True
                        End If
                    End If
                    ' intTAIndex must lie between 0 and Rows.Count - 1 here. An index kept from an
                    ' earlier load that is now past the last row throws and ends in the message box
                    ' below.
                    ugrTA.ActiveRow = ugrTA.Rows(intTAIndex)
                    ' Leaving edit mode after changing the active row keeps the grid from holding
                    ' an open cell editor on the newly selected row.
                    ugrTA.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                End If
                ' intArbID is read from the row at intTAIndex, not from ugrTA.ActiveRow; with
                ' three rows and intTAIndex = 2 it takes TeilarbeitArtID of the third row, even
                ' when a different row was already active.
                intArbID = CInt(ugrTA.Rows(intTAIndex).Cells("TeilarbeitArtID").Value)
            Else
                ' With no rows, the index -1 marks that no Teilarbeit is selected, and the next
                ' load that finds rows turns it back to 0 before any row is read.
                intTAIndex = -1
                intArbID = 1
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
