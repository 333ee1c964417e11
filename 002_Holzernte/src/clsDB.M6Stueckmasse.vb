' Reads and writes rows of the table M6Stueckmasse, and checks the table M6StueckmasseNK, through
' the shared connection clsGlobal.cnnDbWork. Values are carried between table columns and
' clsM6.clsStueckmasse objects. The insert goes through a DataAdapter with a CommandBuilder, and
' the reads use an OleDbDataReader with positional "?" parameters, so the order in which
' parameters are added must match the order of the placeholders. On writing, -1 (or an empty
' string) in an object field becomes DBNull. On reading, a NULL column leaves the object's default
' untouched. Each method opens the connection if it is closed, but only the insert closes it
' again.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Math
Imports System.Resources
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Partial Public Class clsDB

#Region "Deklarationen"

#End Region

#Region "Datenbankfunktionen Vornutzungs- und Einschlagsmeldungen"


#Region "Stückmasse Vornutzungs- und Einschlag"

    ''' <summary>
    ''' Appends one row built from oStm to M6StueckMasse. The existing rows of the same Teilarbeit
    ''' are filled into a DataSet. This gives the table its schema and lets the OleDbCommandBuilder
    ''' derive the INSERT statement from the SELECT. The new row is then added and written back with
    ''' Update. IDStueckmasse is left unset in the new row. BaumartName and HksSorteName are looked
    ''' up from their IDs rather than taken from oStm.
    ''' </summary>
    Public Shared Sub InsertRecordStueckmasse(ByVal oStm As Holzernte.clsM6.clsStueckmasse)
        Dim dbCommand As OleDb.OleDbCommandBuilder
        Dim dbSelect As String
        Dim dbCmdSelect As OleDb.OleDbCommand
        Dim dbParameter As New OleDb.OleDbParameter
        Dim dbDataAdapter As OleDb.OleDbDataAdapter
        Dim dbDataSet As DataSet
        Dim dbRow As DataRow

        'Vorbereitung INSERT INTO
        dbCommand = New OleDb.OleDbCommandBuilder


        ' The connection is opened only when it is closed, so a connection a caller already opened
        ' is reused as it is.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        'Zur Bestimmung des DataAdapter sql-String und Parameter bestimmen.
        dbSelect = "SELECT " & _
                    "M6Stueckmasse.IDStueckmasse, " & _
                    "M6Stueckmasse.IDTeilarbeit, " & _
                    "M6Stueckmasse.LosNrID, " & _
                    "M6Stueckmasse.NbLb, " & _
                    "M6Stueckmasse.BaumartID, " & _
                    "M6Stueckmasse.BaumartName, " & _
                    "M6Stueckmasse.HksSorteID, " & _
                    "M6Stueckmasse.HksSorteName, " & _
                    "M6Stueckmasse.SortimentName, " & _
                    "M6Stueckmasse.BHD_cmmR, " & _
                    "M6Stueckmasse.Stueckzahl, " & _
                    "M6Stueckmasse.VolumenVerwertet_EfmoR, " & _
                    "M6Stueckmasse.VolumenBaum_EfmoR, " & _
                    "M6Stueckmasse.VolumenBaum_EfmmR, " & _
                    "M6Stueckmasse.VolumenSorten_EfmoR, " & _
                    "M6Stueckmasse.BHDXlang_cmmR, " & _
                    "M6Stueckmasse.StueckzahlXlang, " & _
                    "M6Stueckmasse.VolumenBaumXlang_EfmoR, " & _
                    "M6Stueckmasse.Kurzholz, " & _
                    "M6Stueckmasse.Vermessen, " & _
                    "M6Stueckmasse.VolumenVerwertet_EfmmR, " & _
                    "M6Stueckmasse.VolumenEnergieholz_SrmmR, " & _
                    "M6Stueckmasse.IDEHBezug, " & _
                    "M6Stueckmasse.SortenvolumenFlag, " & _
                    "M6Stueckmasse.AktMasseFlag, " & _
                    "M6Stueckmasse.Datenstand " & _
                    "FROM M6StueckMasse " & _
                    "WHERE IDTeilarbeit = ? ;"

        ' OLE DB binds parameters by position, not by name, so this single parameter fills the
        ' only "?" in the WHERE clause. The name "@IDTeilarbeit" is only a label.
        dbCmdSelect = New OleDb.OleDbCommand(dbSelect, clsGlobal.cnnDbWork)
        'Hier immer zuerst den TA-Identifier angeben, da Teilarbeitsabhängig
        dbParameter = dbCmdSelect.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        dbParameter.SourceColumn = "IDTeilarbeit"
        dbParameter.Value = oStm.IDTeilarbeit
        dbDataAdapter = New OleDb.OleDbDataAdapter(dbCmdSelect)
        dbDataSet = New DataSet

        ' If the connection is not open at this point, the method returns without inserting
        ' anything and without signalling it.
        If clsGlobal.cnnDbWork.State = ConnectionState.Open Then
            dbDataSet.Clear()
            'DataAdapter die Verantwortung für die Neuerstellung des DataSets übergeben
            dbDataAdapter.Fill(dbDataSet, "M6StueckMasse")
            ' The connection is closed right after Fill. Update on the adapter later opens and
            ' closes a closed connection by itself, so after this method the shared connection is
            ' left closed, unlike after the read methods.
            clsGlobal.cnnDbWork.Close()

            ' The builder attached to the adapter generates the INSERT command from the adapter's
            ' SELECT column list when Update runs, so it has to exist before Update is called. The
            ' parameterless builder created earlier is simply replaced.
            dbCommand = New OleDb.OleDbCommandBuilder(dbDataAdapter)

            'Neue Datenzeile erstellen (nur Felder, die über DataGrid bearbeitet werden)
            dbRow = dbDataSet.Tables("M6StueckMasse").NewRow
            ' The convention throughout is that -1 in a numeric field, or String.Empty in
            ' SortimentName, is stored as NULL. For example, LosNrID = -1 is written as DBNull,
            ' and LosNrID = 5 is written as 5. IIf always evaluates both arms, so
            ' FnGetHksSorteName is also called when HksSorteID is -1; only its result is
            ' discarded.
            With oStm
                dbRow("IDTeilarbeit") = .IDTeilarbeit
                dbRow("LosNrID") = IIf(.LosNrID = -1, DBNull.Value, .LosNrID)
                dbRow("NbLb") = IIf(.NbLb = -1, DBNull.Value, .NbLb)
                ' BaumartID is written without the -1 to NULL mapping, and the name for it is
                ' looked up in the language held in clsDB.strSprache.
                dbRow("BaumartID") = .BaumartID
                dbRow("BaumartName") = FnGetBaumartName(.BaumartID, Holzernte.clsDB.strSprache)
                dbRow("HksSorteID") = IIf(.HksSorteID = -1, DBNull.Value, .HksSorteID)
                dbRow("HksSorteName") = IIf(.HksSorteID = -1, DBNull.Value, FnGetHksSorteName(.HksSorteID))
                dbRow("SortimentName") = IIf(.SortimentName = String.Empty, DBNull.Value, .SortimentName)
                dbRow("Bhd_cmmR") = IIf(.BHD_cmmR = -1, DBNull.Value, .BHD_cmmR)
                dbRow("Stueckzahl") = IIf(.Stueckzahl = -1, DBNull.Value, .Stueckzahl)
                dbRow("VolumenVerwertet_EfmoR") = IIf(.VolumenVerwertet_EfmoR = -1, DBNull.Value, .VolumenVerwertet_EfmoR)
                dbRow("VolumenVerwertet_EfmmR") = IIf(.VolumenVerwertet_EfmmR = -1, DBNull.Value, .VolumenVerwertet_EfmmR)
                dbRow("VolumenEnergieholz_SrmmR") = IIf(.VolumenEnergieholz_SrmmR = -1, DBNull.Value, .VolumenEnergieholz_SrmmR)
                dbRow("VolumenBaum_EfmoR") = IIf(.VolumenBaum_EfmoR = -1, DBNull.Value, .VolumenBaum_EfmoR)
                dbRow("VolumenBaum_EfmmR") = IIf(.VolumenBaum_EfmmR = -1, DBNull.Value, .VolumenBaum_EfmmR)
                dbRow("VolumenSorten_EfmoR") = IIf(.VolumenSorten_EfmoR = -1, DBNull.Value, .VolumenSorten_EfmoR)
                ' The object properties carry the prefix Xlang, while the matching columns carry
                ' Xlang later in their names. The mapping here and in the read methods pairs them
                ' explicitly.
                dbRow("BHDXlang_cmmR") = IIf(.XlangBHD_cmmR = -1, DBNull.Value, .XlangBHD_cmmR)
                dbRow("StueckzahlXlang") = IIf(.XlangStueckzahl = -1, DBNull.Value, .XlangStueckzahl)
                dbRow("VolumenBaumXlang_EfmoR") = IIf(.XlangVolumenBaum_EfmoR = -1, DBNull.Value, .XlangVolumenBaum_EfmoR)
                dbRow("Kurzholz") = .Kurzholz
                dbRow("Vermessen") = .Vermessen
                dbRow("IDEHBezug") = IIf(.IDEinheitBezug = -1, DBNull.Value, .IDEinheitBezug)
                ' The flag is derived from VolumenSorten_EfmoR rather than stored on the object. A
                ' value of 0 or more gives intTrue_WORK, and -1 gives intFalse_WORK.
                ' GetM6StueckmasseRecord and GetM6StmasseStueckzahl filter on this column, so a
                ' row inserted with VolumenSorten_EfmoR = -1 is found only when the flag False is
                ' passed.
                dbRow("SortenVolumenFlag") = IIf(.VolumenSorten_EfmoR > -1, intTrue_WORK, intFalse_WORK)
                dbRow("AktMasseFlag") = .AktMasseFlag
                ' Datenstand records the insert time. GetZeitAnzahlausStueckmasse sorts by it in
                ' descending order to pick the newest matching row.
                dbRow("Datenstand") = Now()
            End With
            ' Rows loaded by Fill have the state Unchanged, so the only row with the state Added
            ' is this one.
            dbDataSet.Tables("M6StueckMasse").Rows.Add(dbRow)

            ' Update executes the generated INSERT only for the added row. The rows read earlier
            ' are not written back.
            dbDataAdapter.Update(dbDataSet, "M6StueckMasse")

        End If

        ' Setting the locals to Nothing only drops the references; none of these objects is
        ' disposed here.
        If Not dbCommand Is Nothing Then
            dbCommand = Nothing
        End If
        If Not dbDataAdapter Is Nothing Then
            dbDataAdapter = Nothing
        End If
        If Not dbDataSet Is Nothing Then
            dbDataSet = Nothing
        End If

    End Sub
  
    ''' <summary>
    ''' Returns the first row that matches the Teilarbeit, the Baumart and the SortenvolumenFlag, as
    ''' a clsStueckmasse. If no row matches, the result is a new object with its default values,
    ''' never Nothing. BaumartName, HksSorteName, VolumenEnergieholz_SrmmR, AktMasseFlag and
    ''' Datenstand are not selected, so they keep their defaults on the returned object.
    ''' </summary>
    Public Shared Function GetM6StueckmasseRecord(ByVal shtTaID As Short, ByVal shtIdBA As Short, ByVal flagSortenvolumen As Boolean) As clsM6.clsStueckmasse
        Dim dbReader As Data.OleDb.OleDbDataReader
        Dim dbCommand As New Data.OleDb.OleDbCommand
        Dim dbParameter As New Data.OleDb.OleDbParameter
        Dim dbSelect As String
        Dim oStm As New clsM6.clsStueckmasse

        dbSelect = "SELECT " & _
                  "IDTeilarbeit,  " & _
                  "LosNrID, " & _
                  "NbLb, " & _
                  "BaumartID, " & _
                  "HksSorteID,  " & _
                  "SortimentName, " & _
                  "Bhd_cmmR, " & _
                  "Stueckzahl, " & _
                  "VolumenVerwertet_EfmoR,  " & _
                  "VolumenVerwertet_EfmmR, " & _
                  "VolumenBaum_EfmmR, " & _
                  "VolumenSorten_EfmoR, " & _
                  "BHDXlang_cmmR,  " & _
                  "StueckzahlXlang, " & _
                  "VolumenBaumXlang_EfmoR, " & _
                  "Kurzholz, " & _
                  "Vermessen, " & _
                  "IDEHBezug, " & _
                  "VolumenBaum_EfmoR  " & _
                  "FROM M6Stueckmasse " & _
                  "WHERE IDTeilarbeit = ? " & _
                  "AND BaumartID = ? " & _
                  "AND SortenvolumenFlag = ? ;"

        ' The connection is opened if needed and left open after this method returns.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        dbCommand.Connection = clsGlobal.cnnDbWork
        dbCommand.CommandText = dbSelect

        ' The three parameters are added in the same order as the three "?" placeholders:
        ' Teilarbeit, Baumart, then flag. Reordering either the parameters or the placeholders
        ' would bind values to the wrong column.
        dbParameter = dbCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        dbParameter.SourceColumn = "IDTeilarbeit"
        dbParameter.Value = shtTaID

        dbParameter = dbCommand.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        dbParameter.SourceColumn = "BaumartID"
        dbParameter.Value = shtIdBA

        dbParameter = dbCommand.Parameters.Add("@Sortenvolumen", OleDbType.Boolean)
        ' SourceColumn only matters when a DataAdapter updates rows, so this value has no effect
        ' on ExecuteReader. The Boolean is matched to the third "?" by position.
        dbParameter.SourceColumn = "flagSortenvolumen"
        dbParameter.Value = flagSortenvolumen

        dbReader = dbCommand.ExecuteReader

        ' Only one Read is done, so at most one row is used. The query has no ORDER BY, so when
        ' several rows match, the database decides which one comes first.
        If dbReader.HasRows = True Then
            dbReader.Read()
            With oStm
                ' The indexes 0 to 18 follow the column order of the SELECT above.
                ' VolumenBaum_EfmoR is selected last and is therefore read at index 18. Changing
                ' the SELECT list requires shifting these indexes accordingly.
                If dbReader.IsDBNull(0) = False Then .IDTeilarbeit = CType(dbReader.GetValue(0), Short)
                If dbReader.IsDBNull(1) = False Then .LosNrID = CType(dbReader.GetValue(1), Short)
                If dbReader.IsDBNull(2) = False Then .NbLb = CType(dbReader.GetValue(2), Short)
                If dbReader.IsDBNull(3) = False Then .BaumartID = CType(dbReader.GetValue(3), Short)
                If dbReader.IsDBNull(4) = False Then .HksSorteID = CType(dbReader.GetValue(4), Short)
                If dbReader.IsDBNull(5) = False Then .SortimentName = CType(dbReader.GetValue(5), String)
                If dbReader.IsDBNull(6) = False Then .BHD_cmmR = CType(dbReader.GetValue(6), Single)
                If dbReader.IsDBNull(7) = False Then .Stueckzahl = CType(dbReader.GetValue(7), Single)
                If dbReader.IsDBNull(8) = False Then .VolumenVerwertet_EfmoR = CType(dbReader.GetValue(8), Single)
                If dbReader.IsDBNull(9) = False Then .VolumenVerwertet_EfmmR = CType(dbReader.GetValue(9), Single)
                If dbReader.IsDBNull(10) = False Then .VolumenBaum_EfmmR = CType(dbReader.GetValue(10), Single)
                If dbReader.IsDBNull(11) = False Then .VolumenSorten_EfmoR = CType(dbReader.GetValue(11), Single)
                If dbReader.IsDBNull(12) = False Then .XlangBHD_cmmR = CType(dbReader.GetValue(12), Single)
                ' XlangStueckzahl is converted to Integer, while Stueckzahl is converted to
                ' Single.
                If dbReader.IsDBNull(13) = False Then .XlangStueckzahl = CType(dbReader.GetValue(13), Integer)
                If dbReader.IsDBNull(14) = False Then .XlangVolumenBaum_EfmoR = CType(dbReader.GetValue(14), Single)
                If dbReader.IsDBNull(15) = False Then .Kurzholz = CType(dbReader.GetValue(15), Boolean)
                If dbReader.IsDBNull(16) = False Then .Vermessen = CType(dbReader.GetValue(16), Boolean)
                If dbReader.IsDBNull(17) = False Then .IDEinheitBezug = CType(dbReader.GetValue(17), Short)
                If dbReader.IsDBNull(18) = False Then .VolumenBaum_EfmoR = CType(dbReader.GetValue(18), Single)
            End With
        End If

        'Datenleser schliessen
        If dbReader.IsClosed = False Then
            dbReader.Close()
        End If

        If Not dbReader Is Nothing Then
            dbReader = Nothing
        End If
        If Not dbCommand Is Nothing Then
            dbCommand = Nothing
        End If

        Return oStm

    End Function


    ''' <summary>
    ''' Reports whether any row exists for the given Teilarbeit and LosNrID. Vorkalkulation = True
    ''' searches M6Stueckmasse, and False searches M6StueckmasseNK. Both statements share the same
    ''' placeholders, so the parameter setup below serves either table.
    ''' </summary>
    Public Shared Function FnExistM6StmLos(ByVal Vorkalkulation As Boolean, ByVal shtTaID As Short, ByVal shtLosNr As Short) As Boolean
        Dim dbReader As Data.OleDb.OleDbDataReader
        Dim dbCommand As New Data.OleDb.OleDbCommand
        Dim dbParameter As New Data.OleDb.OleDbParameter
        Dim dbSelect As String
        Dim tmpFound As Boolean = False

        'Datenbankzugriff mit Kriterien
        If Vorkalkulation = True Then
            dbSelect = "SELECT IDTeilarbeit, LosNrID " & _
                    " FROM M6Stueckmasse " & _
                    "WHERE IDTeilarbeit = ? AND LosNrID = ? ;"
        Else
            dbSelect = "SELECT IDTeilarbeit, LosNrID " & _
                        " FROM M6StueckmasseNK " & _
                        "WHERE IDTeilarbeit = ? AND LosNrID = ? ;"
        End If

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        dbCommand.Connection = clsGlobal.cnnDbWork
        dbCommand.CommandText = dbSelect

        '--- Parameterliste bestimmen und den Parameterwerten setzen
        dbParameter = dbCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        dbParameter.SourceColumn = "IDTeilarbeit"
        dbParameter.Value = shtTaID

        dbParameter = dbCommand.Parameters.Add("@LosNrID", OleDbType.SmallInt)
        dbParameter.SourceColumn = "LosNrID"
        dbParameter.Value = shtLosNr

        dbReader = dbCommand.ExecuteReader

        ' HasRows is enough to answer the question, so no row is actually read.
        If dbReader.HasRows = True Then
            tmpFound = True
        End If

        If dbReader.IsClosed = False Then
            dbReader.Close()
        End If

        If Not dbReader Is Nothing Then
            dbReader = Nothing
        End If

        If Not dbCommand Is Nothing Then
            dbCommand = Nothing
        End If

        'Wenn Datensätze existieren, dann True zurückgeben.
        'ansonsten False
        Return tmpFound
    End Function

    ''' <summary>
    ''' Reads Stueckzahl from the row with BaumartID -3 and SortenvolumenFlag True for the given
    ''' Teilarbeit. The result is -1 when no row matches or the column is NULL, which is the same -1
    ''' convention the insert uses. For example, a matching row with Stueckzahl 120 returns 120, and
    ''' no matching row returns -1.
    ''' </summary>
    Public Shared Function GetM6StmasseStueckzahl(ByVal shtTaID As Short) As Single
        Dim dbReader As OleDb.OleDbDataReader
        Dim dbCommand As New OleDb.OleDbCommand
        Dim dbParameter As New OleDb.OleDbParameter
        Dim dbSelect As String
        Dim tmpStueckzahl As Single = -1
        ' The Baumart is fixed at -3, so callers cannot choose another Baumart for this lookup.
        Dim shtBaumartID As Short = -3
        'Unterscheidung zwischen Beständen und Sortenvolumen innerhalb Stückmasse
        'immer mit Sortenvolumen lesen -> Standard
        Dim flagSortenVol As Boolean = True

        dbSelect = "SELECT Stueckzahl " & _
                    " FROM M6Stueckmasse " & _
                    " WHERE IDTeilarbeit = ? AND BaumartID = ? AND SortenvolumenFlag = ? ;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        dbCommand.Connection = clsGlobal.cnnDbWork
        dbCommand.CommandText = dbSelect

        dbParameter = dbCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        dbParameter.SourceColumn = "IDTeilarbeit"
        dbParameter.Value = shtTaID

        dbParameter = dbCommand.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        dbParameter.SourceColumn = "BaumartID"
        dbParameter.Value = shtBaumartID

        dbParameter = dbCommand.Parameters.Add("@Sortenvolumen", OleDbType.Boolean)
        dbParameter.SourceColumn = "flagSortenvolumen"
        dbParameter.Value = flagSortenVol

        dbReader = dbCommand.ExecuteReader

        ' If several rows match, only the first one returned by the database is used.
        If dbReader.HasRows = True Then
            dbReader.Read()
            If dbReader.IsDBNull(0) = False Then
                tmpStueckzahl = CType(dbReader.GetValue(0), Single)
            End If
        End If

        If dbReader.IsClosed = False Then
            dbReader.Close()
        End If

        If Not dbReader Is Nothing Then
            dbReader = Nothing
        End If
        If Not dbCommand Is Nothing Then
            dbCommand = Nothing
        End If

        Return tmpStueckzahl

    End Function


    ''' <summary>
    ''' Returns one clsStueckmasse for every row of the Teilarbeit whose BaumartID is greater than
    ''' 0, which excludes rows with -3 and 0. Unlike the other list reader, index 18 here is
    ''' VolumenEnergieholz_SrmmR, so VolumenBaum_EfmoR keeps its default on every object. When
    ''' nothing matches, an empty list is returned, not Nothing.
    ''' </summary>
    Public Shared Function GetM6StueckmasseEnergieHolz(ByVal shtTaID As Short) As ArrayList
        Dim dbReader As Data.OleDb.OleDbDataReader
        Dim dbCommand As New Data.OleDb.OleDbCommand
        Dim dbParameter As New Data.OleDb.OleDbParameter
        Dim dbSelect As String
        Dim m6StueckList As New ArrayList
        Dim shtBaumartID As Short = 0

        'BaumartID > 0

        dbSelect = "SELECT " & _
                  "IDTeilarbeit,  " & _
                  "LosNrID, " & _
                  "NbLb, " & _
                  "BaumartID, " & _
                  "HksSorteID,  " & _
                  "SortimentName, " & _
                  "Bhd_cmmR, " & _
                  "Stueckzahl, " & _
                  "VolumenVerwertet_EfmoR,  " & _
                  "VolumenVerwertet_EfmmR, " & _
                  "VolumenBaum_EfmmR, " & _
                  "VolumenSorten_EfmoR, " & _
                  "BHDXlang_cmmR,  " & _
                  "StueckzahlXlang, " & _
                  "VolumenBaumXlang_EfmoR, " & _
                  "Kurzholz, " & _
                  "Vermessen, " & _
                  "IDEHBezug, " & _
                  "VolumenEnergieholz_SrmmR  " & _
                  "FROM M6Stueckmasse " & _
                  "WHERE IDTeilarbeit = ? " & _
                  "AND BaumartID > ? " & _
                  " ORDER BY SortenvolumenFlag;" 'sehr wichtig

        ' There is no filter on SortenvolumenFlag. Instead the ORDER BY groups the rows by that
        ' flag, so the list holds all rows of one flag value before those of the other. Callers
        ' may rely on that order.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        dbCommand.Connection = clsGlobal.cnnDbWork
        dbCommand.CommandText = dbSelect

        dbParameter = dbCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        dbParameter.SourceColumn = "IDTeilarbeit"
        dbParameter.Value = shtTaID

        dbParameter = dbCommand.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        dbParameter.SourceColumn = "BaumartID"
        dbParameter.Value = shtBaumartID

        dbReader = dbCommand.ExecuteReader

        If dbReader.HasRows = True Then
            ' A new object is created for every row, so the list entries share no state. Setting
            ' oStm to Nothing afterwards only clears the loop variable; the list still holds the
            ' object.
            While dbReader.Read

                'neues Objekt
                Dim oStm As New clsM6.clsStueckmasse
                With oStm
                    If dbReader.IsDBNull(0) = False Then .IDTeilarbeit = CType(dbReader.GetValue(0), Short)
                    If dbReader.IsDBNull(1) = False Then .LosNrID = CType(dbReader.GetValue(1), Short)
                    If dbReader.IsDBNull(2) = False Then .NbLb = CType(dbReader.GetValue(2), Short)
                    If dbReader.IsDBNull(3) = False Then .BaumartID = CType(dbReader.GetValue(3), Short)
                    If dbReader.IsDBNull(4) = False Then .HksSorteID = CType(dbReader.GetValue(4), Short)
                    If dbReader.IsDBNull(5) = False Then .SortimentName = CType(dbReader.GetValue(5), String)
                    If dbReader.IsDBNull(6) = False Then .BHD_cmmR = CType(dbReader.GetValue(6), Single)
                    If dbReader.IsDBNull(7) = False Then .Stueckzahl = CType(dbReader.GetValue(7), Single)
                    If dbReader.IsDBNull(8) = False Then .VolumenVerwertet_EfmoR = CType(dbReader.GetValue(8), Single)
                    If dbReader.IsDBNull(9) = False Then .VolumenVerwertet_EfmmR = CType(dbReader.GetValue(9), Single)
                    If dbReader.IsDBNull(10) = False Then .VolumenBaum_EfmmR = CType(dbReader.GetValue(10), Single)
                    If dbReader.IsDBNull(11) = False Then .VolumenSorten_EfmoR = CType(dbReader.GetValue(11), Single)
                    If dbReader.IsDBNull(12) = False Then .XlangBHD_cmmR = CType(dbReader.GetValue(12), Single)
                    If dbReader.IsDBNull(13) = False Then .XlangStueckzahl = CType(dbReader.GetValue(13), Integer)
                    If dbReader.IsDBNull(14) = False Then .XlangVolumenBaum_EfmoR = CType(dbReader.GetValue(14), Single)
                    If dbReader.IsDBNull(15) = False Then .Kurzholz = CType(dbReader.GetValue(15), Boolean)
                    If dbReader.IsDBNull(16) = False Then .Vermessen = CType(dbReader.GetValue(16), Boolean)
                    If dbReader.IsDBNull(17) = False Then .IDEinheitBezug = CType(dbReader.GetValue(17), Short)
                    If dbReader.IsDBNull(18) = False Then .VolumenEnergieholz_SrmmR = CType(dbReader.GetValue(18), Single)
                End With
                m6StueckList.Add(oStm)
                oStm = Nothing

            End While
        End If

        ' The return value is assigned through the function name before cleanup. The list is
        ' complete at this point, so closing the reader afterwards does not affect it.
        GetM6StueckmasseEnergieHolz = m6StueckList

        If dbReader.IsClosed = False Then
            dbReader.Close()
        End If

        If Not dbReader Is Nothing Then
            dbReader = Nothing
        End If
        If Not dbParameter Is Nothing Then
            dbParameter = Nothing
        End If
        If Not dbCommand Is Nothing Then
            dbCommand = Nothing
        End If

    End Function

    ''' <summary>
    ''' Returns every row of the Teilarbeit whose BaumartID is greater than -3. Rows with -3 are
    ''' therefore left out, but rows with 0 or other values above -3 are included. For example, rows
    ''' with BaumartID -3, 0 and 5 yield two objects, for 0 and 5. There is no ORDER BY and no flag
    ''' filter, and index 18 fills VolumenBaum_EfmoR.
    ''' </summary>
    Public Shared Function GetM6StueckmasseNotAlleBA(ByVal shtTaID As Short) As ArrayList
        Dim dbReader As Data.OleDb.OleDbDataReader
        Dim dbCommand As New Data.OleDb.OleDbCommand
        Dim dbParameter As New Data.OleDb.OleDbParameter
        Dim dbSelect As String
        Dim m6StueckList As New ArrayList
        Dim shtBaumartID As Short = -3

        dbSelect = "SELECT " & _
                  "IDTeilarbeit,  " & _
                  "LosNrID, " & _
                  "NbLb, " & _
                  "BaumartID, " & _
                  "HksSorteID,  " & _
                  "SortimentName, " & _
                  "Bhd_cmmR, " & _
                  "Stueckzahl, " & _
                  "VolumenVerwertet_EfmoR,  " & _
                  "VolumenVerwertet_EfmmR, " & _
                  "VolumenBaum_EfmmR, " & _
                  "VolumenSorten_EfmoR, " & _
                  "BHDXlang_cmmR,  " & _
                  "StueckzahlXlang, " & _
                  "VolumenBaumXlang_EfmoR, " & _
                  "Kurzholz, " & _
                  "Vermessen, " & _
                  "IDEHBezug, " & _
                  "VolumenBaum_EfmoR  " & _
                  "FROM M6Stueckmasse " & _
                  "WHERE IDTeilarbeit = ? " & _
                  "AND BaumartID > ? " & _
                  " ;"


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If


        dbCommand.Connection = clsGlobal.cnnDbWork
        dbCommand.CommandText = dbSelect

        dbParameter = dbCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        dbParameter.SourceColumn = "IDTeilarbeit"
        dbParameter.Value = shtTaID

        dbParameter = dbCommand.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        dbParameter.SourceColumn = "BaumartID"
        dbParameter.Value = shtBaumartID

        dbReader = dbCommand.ExecuteReader


        ' An empty list is returned when nothing matches.
        If dbReader.HasRows = True Then
            While dbReader.Read

                'neues Objekt
                Dim oStm As New clsM6.clsStueckmasse
                With oStm
                    If dbReader.IsDBNull(0) = False Then .IDTeilarbeit = CType(dbReader.GetValue(0), Short)
                    If dbReader.IsDBNull(1) = False Then .LosNrID = CType(dbReader.GetValue(1), Short)
                    If dbReader.IsDBNull(2) = False Then .NbLb = CType(dbReader.GetValue(2), Short)
                    If dbReader.IsDBNull(3) = False Then .BaumartID = CType(dbReader.GetValue(3), Short)
                    If dbReader.IsDBNull(4) = False Then .HksSorteID = CType(dbReader.GetValue(4), Short)
                    If dbReader.IsDBNull(5) = False Then .SortimentName = CType(dbReader.GetValue(5), String)
                    If dbReader.IsDBNull(6) = False Then .BHD_cmmR = CType(dbReader.GetValue(6), Single)
                    If dbReader.IsDBNull(7) = False Then .Stueckzahl = CType(dbReader.GetValue(7), Single)
                    If dbReader.IsDBNull(8) = False Then .VolumenVerwertet_EfmoR = CType(dbReader.GetValue(8), Single)
                    If dbReader.IsDBNull(9) = False Then .VolumenVerwertet_EfmmR = CType(dbReader.GetValue(9), Single)
                    If dbReader.IsDBNull(10) = False Then .VolumenBaum_EfmmR = CType(dbReader.GetValue(10), Single)
                    If dbReader.IsDBNull(11) = False Then .VolumenSorten_EfmoR = CType(dbReader.GetValue(11), Single)
                    If dbReader.IsDBNull(12) = False Then .XlangBHD_cmmR = CType(dbReader.GetValue(12), Single)
                    If dbReader.IsDBNull(13) = False Then .XlangStueckzahl = CType(dbReader.GetValue(13), Integer)
                    If dbReader.IsDBNull(14) = False Then .XlangVolumenBaum_EfmoR = CType(dbReader.GetValue(14), Single)
                    If dbReader.IsDBNull(15) = False Then .Kurzholz = CType(dbReader.GetValue(15), Boolean)
                    If dbReader.IsDBNull(16) = False Then .Vermessen = CType(dbReader.GetValue(16), Boolean)
                    If dbReader.IsDBNull(17) = False Then .IDEinheitBezug = CType(dbReader.GetValue(17), Short)
                    If dbReader.IsDBNull(18) = False Then .VolumenBaum_EfmoR = CType(dbReader.GetValue(18), Single)
                End With
                m6StueckList.Add(oStm)
                oStm = Nothing

            End While
        End If

        If dbReader.IsClosed = False Then
            dbReader.Close()
        End If

        If Not dbReader Is Nothing Then
            dbReader = Nothing
        End If
        If Not dbParameter Is Nothing Then
            dbParameter = Nothing
        End If
        If Not dbCommand Is Nothing Then
            dbCommand = Nothing
        End If

        Return m6StueckList

    End Function


    ''' <summary>
    ''' Returns VolumenVerwertet_EfmoR from the newest row, by Datenstand, that has BaumartID -3 and
    ''' the given AktMasseFlag. The result is 0 when no row matches or when that newest value is
    ''' NULL. For example, two matching rows with 3.5 (newer) and 2.0 (older) return 3.5. If the
    ''' newer value is NULL, 0 is returned and the older row is not consulted.
    ''' </summary>
    Public Shared Function GetZeitAnzahlausStueckmasse(ByVal shtTaID As Short, ByVal AktMasseFlag As Boolean) As Single
        Dim dbReader As Data.OleDb.OleDbDataReader
        Dim dbCommand As New Data.OleDb.OleDbCommand
        Dim dbParameter As New Data.OleDb.OleDbParameter
        Dim sqlString As String
        Dim sngAnzahl As Single
        Dim shtBaumartID As Short

        ' The fallback here is 0, not -1 as in GetM6StmasseStueckzahl, so callers cannot tell "no
        ' row" from a stored 0.
        sngAnzahl = 0

        sqlString = "SELECT VolumenVerwertet_EfmoR " & _
                    " FROM M6Stueckmasse " & _
                    "WHERE IDTeilarbeit = ? " & _
                    "AND BaumartID = ? " & _
                    "AND AktMasseFlag = ? " & _
                    " ORDER BY Datenstand Desc;"

        shtBaumartID = -3

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then
            clsGlobal.cnnDbWork.Open()
        End If

        dbCommand.Connection = clsGlobal.cnnDbWork
        dbCommand.CommandText = sqlString

        'Nach Vorkalkulation suchen.
        'Parameterliste bestimmen und den Parameterwerten setzen
        dbParameter = dbCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        dbParameter.SourceColumn = "IDTeilarbeit"
        dbParameter.Value = shtTaID

        ' As in the other reads, the parameters follow placeholder order: Teilarbeit, Baumart,
        ' then AktMasseFlag.
        dbParameter = dbCommand.Parameters.Add("@BaumartID", OleDbType.SmallInt)
        dbParameter.SourceColumn = "BaumartID"
        dbParameter.Value = shtBaumartID

        dbParameter = dbCommand.Parameters.Add("@AktMasseFlag", OleDbType.Boolean)
        dbParameter.SourceColumn = "AktMasseFlag"
        dbParameter.Value = AktMasseFlag

        dbReader = dbCommand.ExecuteReader

        If dbReader.HasRows = True Then
            While dbReader.Read
                ' A NULL in the newest row ends the search and keeps the 0.
                If dbReader.IsDBNull(0) = False Then
                    'aktuelles Datum, eintragen
                    sngAnzahl = CType(dbReader.GetValue(0), Single)
                Else
                    Exit While
                End If
                ' The loop is left after its first row in both branches, so because of the
                ' descending sort only the newest row is ever examined.
                Exit While
            End While
        End If

        ' The connection stays open after this method; only the reader is closed.
        If dbReader.IsClosed = False Then
            dbReader.Close()
        End If

        If Not dbReader Is Nothing Then
            dbReader = Nothing
        End If
        If Not dbParameter Is Nothing Then
            dbParameter = Nothing
        End If
        If Not dbCommand Is Nothing Then
            dbCommand = Nothing
        End If

        Return sngAnzahl

    End Function

#End Region

#End Region

End Class
