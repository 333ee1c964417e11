' Loads stored cost settings, lot lists and cut-piece totals for a harvest (Hieb) from OLE DB
' databases into the program's objects. The M6Teilarbeit tables are read over clsGlobal.cnnDbHieb.
' M6ResLos and M4Schnittstueck are read over clsGlobal.cnnDbWork. Every method opens its shared
' connection only when it is closed, runs one SELECT (or a second one as a fallback), copies each
' non-null column into a field and closes the reader, but leaves the connection open for later
' calls. Results come back through ByRef objects, through ArrayLists the caller passes in, or as
' return values.
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop


Partial Public Class clsDB


#Region "Methoden"


#Region "M6Teilarbeit"

    ''' <summary>
    ''' Fills oZeit from the first M6Teilarbeit row for this Hieb and oZeit.Teilarbeit.ID, taken in
    ''' BaID order. Columns that are null, and the case where no row exists, leave oZeit's current
    ''' values untouched. oZeit.Teilarbeit must already be set, because its ID is the second key.
    ''' </summary>
    Public Shared Sub ReadM6TeilarbeitZeit(ByVal intHiebID As Integer, ByRef oZeit As clsKosten.Zeit)

        'Beschreibung:  Funktion Liest die Daten für "Zeit" ein 
        'Aufgerufen in: clsDb.fnReadM6Teilarbeit

        Dim strSQL As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim prm As New OleDbParameter
        Dim shrIDTA As Int16

        'DB-Query
        shrIDTA = oZeit.Teilarbeit.ID
        ' Column positions in this list are the ordinals used by the reads below, so adding or
        ' reordering a column means renumbering every reader.IsDBNull/Get call.
        strSQL = "SELECT " & _
            "ESTSeilZeitWerkzeug_EURh, " & _
            " ZeitFASproMAS, " & _
            " ZeitTarifID, " & _
            " ZeitEinheitID, " & _
            " ZeitAnzahl, " & _
            " ZeitLeistungMaschine, " & _
            " ZeitArbZeit, " & _
            " ZeitMSZeit, " & _
            " ZeitESTMSSatz_EURh, " & _
            " ZeitSonstKosten_EUR, " & _
            " ZeitESTLohn_EURh, " & _
            " ZeitStckMaschineID, " & _
            " SeilZeitMietsatz_EURMAS, " & _
            " ZeitStckBezugID, " & _
            " ZeitStckBezug_Wert, " & _
            " ZeitStckZuschlag_pz, " & _
            " Rotte, " & _
            " LNK_pz, " & _
            " MwSt, " & _
            " MwSt_pz " & _
            "FROM M6Teilarbeit " & _
            "WHERE (IDHieb = ?  " & _
            "AND IDTeilarbeit = ? ) ORDER BY BaID;"

        ' The shared connection is opened only when closed and is never closed here, so later
        ' methods reuse it.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmd.Connection = clsGlobal.cnnDbHieb
        cmd.CommandText = strSQL

        ' OLE DB binds "?" placeholders by position, not by name, so the parameters must be added
        ' in the same order as the placeholders: IDHieb first, then IDTeilarbeit.
        prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prm.SourceColumn = "IDHieb"
        prm.Value = intHiebID

        prm = cmd.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prm.SourceColumn = "IDTeilarbeit"
        prm.Value = shrIDTA

        reader = cmd.ExecuteReader

        ' Only one Read is done, so when several rows match, only the one with the lowest BaID is
        ' used.
        If reader.HasRows Then
            Dim intM6MotormanuellID As Integer

            'Eintrag vorhanden
            reader.Read()

            ' GetFloat and GetInt16 do no conversion, so each column must really be stored as
            ' Single or Int16; a Double or Integer column would raise an InvalidCastException.
            With oZeit
                If Not reader.IsDBNull(0) Then .Werkzeug_EURh = reader.GetFloat(0)
                If Not reader.IsDBNull(1) Then .FASproMAS = reader.GetFloat(1)
                If Not reader.IsDBNull(2) Then .TarifID = reader.GetInt16(2)
                ' The stored unit id goes into a local variable, not into oZeit, because
                ' ReadDefM6EinheitZeit below turns it into MotormanuellID and EinheitID.
                If Not reader.IsDBNull(3) Then intM6MotormanuellID = reader.GetInt16(3)
                If Not reader.IsDBNull(4) Then .Anzahl = reader.GetFloat(4)
                If Not reader.IsDBNull(5) Then .LeistungMaschine = reader.GetFloat(5)
                If Not reader.IsDBNull(6) Then .ZeitbedarfArbeiter = reader.GetFloat(6)
                If Not reader.IsDBNull(7) Then .ZeitbedarfMotorsaege = reader.GetFloat(7)
                If Not reader.IsDBNull(8) Then .MotorsaegeSatz_EURh = reader.GetFloat(8)
                If Not reader.IsDBNull(9) Then .SonstigeKosten_EUR = reader.GetFloat(9)
                If Not reader.IsDBNull(10) Then .Lohn_EURh = reader.GetFloat(10)
                If Not reader.IsDBNull(11) Then .IdMaschine = reader.GetInt16(11)
                If Not reader.IsDBNull(12) Then .MietsatzMaschine_EURpMas = reader.GetFloat(12)
                If Not reader.IsDBNull(13) Then .BezugsEinheitID = reader.GetInt16(13)
                If Not reader.IsDBNull(14) Then .BezugWert = reader.GetFloat(14)
                If Not reader.IsDBNull(15) Then .Zuschlag_pz = reader.GetFloat(15)
                If Not reader.IsDBNull(16) Then .Gruppengroesse = reader.GetInt16(16)
                If Not reader.IsDBNull(17) Then .LohnNebenKosten_pz = reader.GetFloat(17)
                If Not reader.IsDBNull(18) Then .MwSteuerID = reader.GetBoolean(18)
                If Not reader.IsDBNull(19) Then .MwSteuer_pz = reader.GetFloat(19)

                ' The machine name is looked up only for a machine id above -1; otherwise
                ' MaschineName keeps its previous value.
                If .IdMaschine > -1 Then .MaschineName = GetDef1MaschineName(.IdMaschine)
                ' Must run before the checks below, because they read the MotormanuellID and
                ' EinheitID values that this call is given to fill.
                ReadDefM6EinheitZeit(intM6MotormanuellID, .MotormanuellID, .EinheitID)

                ' When MotormanuellID is -1 and EinheitID is 1 or 6, the sign of the surcharge is
                ' reversed, e.g. a stored 15 becomes -15. Both comparisons are plain values, so
                ' the non-short-circuit And is harmless here.
                If .MotormanuellID = -1 And (.EinheitID = 1 Or .EinheitID = 6) Then
                    'Wenn ZeitLeistung nicht erfasst ist
                    .Zuschlag_pz = .Zuschlag_pz * (-1)
                End If

                'Defaultwert für Rotte
                If .MotormanuellID = -1 Then .Gruppengroesse = CShort(.FASproMAS)
                ' With MotormanuellID -1 the Rotte value read above is overwritten by FASproMAS
                ' rounded by CShort (banker's rounding, so 2.5 gives 2). A result of 0, e.g. from
                ' FASproMAS 0.4, is raised to 1 so later per-person figures always have a group of
                ' at least one.
                If .Gruppengroesse = 0 Then .Gruppengroesse = 1
            End With
        End If

        ' Closing the reader frees the shared connection for the next command; OLE DB does not
        ' allow a second command to execute while a reader is still open on it.
        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not cmd Is Nothing Then
            cmd = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Fills oStueck from the first M6Teilarbeit row for this Hieb and oStueck.Teilarbeit.ID, taken
    ''' in IDTeilarbeit order. Null columns, and the case where no row exists, leave the existing
    ''' values in place.
    ''' </summary>
    Public Shared Sub ReadM6TeilarbeitStueck(ByVal intHiebID As Integer, ByRef oStueck As clsKosten.Stueck)
        'Beschreibung:  Funktion Liest die Daten für "Stück" ein 
        'Aufgerufen in: clsDb.fnReadM6Teilarbeit

        Dim strSQL As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim prm As New OleDbParameter
        Dim shrIDTA As Int16

        'DB-Query
        shrIDTA = oStueck.Teilarbeit.ID
        ' The ordinals 0 to 13 used below follow this column order; this query shares some columns
        ' with ReadM6TeilarbeitZeit but numbers them differently.
        strSQL = "SELECT " & _
            "ZeitStckMaschineID, " & _
            " ZeitStckBezugID, " & _
            " ZeitStckBezug_Wert, " & _
            " ZeitStckZuschlag_pz, " & _
            " StckTarifID, " & _
            " StckEinheitID, " & _
            " StckAnzahl, " & _
            " StckLohnKosten, " & _
            " StckSachkosten, " & _
            " MwSt, " & _
            " MwSt_pz, " & _
                " StckDauer_h, " & _
            " Rotte, " & _
            " LNK_pz " & _
            "FROM M6Teilarbeit " & _
            "WHERE (IDHieb = ?  " & _
            "AND IDTeilarbeit = ? ) ORDER BY IDTeilarbeit;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmd.Connection = clsGlobal.cnnDbHieb
        cmd.CommandText = strSQL

        prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prm.SourceColumn = "IDHieb"
        prm.Value = intHiebID

        prm = cmd.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prm.SourceColumn = "IDTeilarbeit"
        prm.Value = shrIDTA

        reader = cmd.ExecuteReader

        ' Only one Read is done, so at most one row is copied into oStueck.
        If reader.HasRows Then
            'Eintrag vorhanden
            reader.Read()

            ' As in the Zeit reader, GetFloat and GetInt16 require the columns to be stored
            ' exactly as Single and Int16.
            With oStueck
                If Not reader.IsDBNull(0) Then .IdMaschine = reader.GetInt16(0)
                If Not reader.IsDBNull(1) Then .BezugsEinheitID = reader.GetInt16(1)
                If Not reader.IsDBNull(2) Then .BezugWert = reader.GetFloat(2)
                If Not reader.IsDBNull(3) Then .Zuschlag_pz = reader.GetFloat(3)
                If Not reader.IsDBNull(4) Then .TarifID = reader.GetInt16(4)
                If Not reader.IsDBNull(5) Then .EinheitID = reader.GetInt16(5)
                If Not reader.IsDBNull(6) Then .Anzahl = reader.GetFloat(6)
                If Not reader.IsDBNull(7) Then .LohnKosten = reader.GetFloat(7)
                If Not reader.IsDBNull(8) Then .SachKosten = reader.GetFloat(8)
                If Not reader.IsDBNull(9) Then .MwSteuerID = reader.GetBoolean(9)
                If Not reader.IsDBNull(10) Then .MwSteuer_pz = reader.GetFloat(10)
                If Not reader.IsDBNull(11) Then .Dauer_h = reader.GetFloat(11)
                If Not reader.IsDBNull(12) Then .Gruppengroesse = reader.GetInt16(12)
                If Not reader.IsDBNull(13) Then .LohnNebenKosten_pz = reader.GetFloat(13)
            End With
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not cmd Is Nothing Then
            cmd = Nothing
        End If

        ' Runs after the reader is closed and, unlike the Zeit reader, does so without a check for
        ' -1. It therefore also runs when no row was found, using whatever IdMaschine oStueck
        ' already held.
        oStueck.MaschineName = GetDef1MaschineName(oStueck.IdMaschine)

    End Sub

    ''' <summary>
    ''' Adds one TeilarbeitLos to oTeilarbeit for each M6TeilarbeitLos row of this Hieb and
    ''' oTeilarbeit.ID.
    ''' </summary>
    Public Shared Sub ReadM6TeilarbeitLos(ByVal intHiebID As Integer, ByRef oTeilarbeit As clsTeilarbeit)

        'Beschreibung:  Funktion liest die Lose einer Teilarbeit aus der Teilarbeit Datei 

        Dim strSQL As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim prm As New OleDbParameter
        Dim shrIDTA As Int16

        'DB-Query
        shrIDTA = oTeilarbeit.ID

        ' The ordering by tree species, collective and lot number fixes the order in which lots
        ' are added to oTeilarbeit.
        strSQL = "SELECT IDBa, IDKollektiv, IDLosNr " & _
             "FROM   M6TeilarbeitLos " & _
             "WHERE  (IDHieb = ?  " & _
             "AND IDTeilarbeit = ? ) ORDER BY IDBa, IDKollektiv, IDLosNr; "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        cmd.Connection = clsGlobal.cnnDbHieb
        cmd.CommandText = strSQL

        prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prm.SourceColumn = "IDHieb"
        prm.Value = intHiebID

        prm = cmd.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        prm.SourceColumn = "IDTeilarbeit"
        prm.Value = shrIDTA

        reader = cmd.ExecuteReader

        ' With no rows, oTeilarbeit is left unchanged.
        If reader.HasRows Then
            Dim objLos As clsTeilarbeit.TeilarbeitLos

            While reader.Read()
                objLos = New clsTeilarbeit.TeilarbeitLos

                With objLos
                    If Not reader.IsDBNull(0) Then .BaumartID = reader.GetInt16(0)
                    If Not reader.IsDBNull(1) Then .KollektivID = reader.GetInt16(1)
                    If Not reader.IsDBNull(2) Then .LosNrID = reader.GetInt16(2)
                End With

                ' Lots are appended to whatever oTeilarbeit already holds; nothing is cleared
                ' first. A field whose column is null keeps the default value of a new
                ' TeilarbeitLos.
                oTeilarbeit.LosHinzufügen(objLos)

            End While
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not prm Is Nothing Then
            prm = Nothing
        End If

        If Not cmd Is Nothing Then
            cmd = Nothing
        End If

    End Sub

#End Region

#Region "M6ResLos"

    ''' <summary>
    ''' Appends one clsM6Los per M6ResLos row of the Hieb to arlESTLosListe. The list must not be
    ''' Nothing, because Add is called on it directly.
    ''' </summary>
    Public Shared Sub ReadM6ResLos(ByVal intHiebID As Integer, ByVal strBAFilter As String, ByRef arlESTLosListe As ArrayList)
        'Beschreibung:  Funktion liefert die Liste der erfassten Lose 
        'Aufgerufen in: frmHieb.fnReadHolzartList


        Dim strSQL As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim prm As New OleDbParameter


        ' strBAFilter is inserted after "IDHieb = ?" inside the parentheses, so it must be empty
        ' or begin with a connector such as " AND ...". It adds no placeholder, so the single
        ' IDHieb parameter still lines up.
        strSQL = "SELECT " & _
            "IDKollektiv, IDLosNr, IDBa, SortimentName, " & _
            "HKSSorteID, KurzHolz, Entrindet, Mittenring, " & _
            "Vermessen, Abgelaengt, Gesetzt, Abgelegt, " & _
            "SumEfmoR, SumEfmmR, Anzahl, NbLb " & _
            " FROM M6ResLos " & " WHERE (IDHieb = ? " & strBAFilter & ") " & _
            " ORDER BY IDBa, IDKollektiv, IDLosNr; "

        ' The lot tables live on cnnDbWork, not on the cnnDbHieb connection used for M6Teilarbeit.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        cmd.Connection = clsGlobal.cnnDbWork
        cmd.CommandText = strSQL

        prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prm.SourceColumn = "IDHieb"
        prm.Value = intHiebID

        reader = cmd.ExecuteReader

        ' Only ordinals 0 to 13 are copied; Anzahl and NbLb are selected but not read.
        If reader.HasRows Then
            Dim objLos As clsM6.clsM6Los
            While reader.Read()
                objLos = New clsM6.clsM6Los

                With objLos
                    If Not reader.IsDBNull(0) Then .KollektivID = reader.GetInt16(0)
                    If Not reader.IsDBNull(1) Then .LosNrID = reader.GetInt16(1)
                    If Not reader.IsDBNull(2) Then .BaumartID = reader.GetInt16(2)
                    If Not reader.IsDBNull(3) Then .SortimentName = reader.GetString(3)
                    If Not reader.IsDBNull(4) Then .HKSSorteID = reader.GetInt16(4)
                    If Not reader.IsDBNull(5) Then .KurzHolz = reader.GetBoolean(5)
                    If Not reader.IsDBNull(6) Then .Entrindet = reader.GetBoolean(6)
                    If Not reader.IsDBNull(7) Then .Mittenring = reader.GetBoolean(7)
                    If Not reader.IsDBNull(8) Then .Vermessen = reader.GetBoolean(8)
                    If Not reader.IsDBNull(9) Then .Abgelaengt = reader.GetBoolean(9)
                    If Not reader.IsDBNull(10) Then .Gesetzt = reader.GetBoolean(10)
                    If Not reader.IsDBNull(11) Then .Abgelegt = reader.GetBoolean(11)
                    If Not reader.IsDBNull(12) Then .SumVol_EfmoR = reader.GetFloat(12)
                    If Not reader.IsDBNull(13) Then .SumVol_EfmmR = reader.GetFloat(13)
                End With

                arlESTLosListe.Add(objLos)
                objLos = Nothing
            End While

            ' The list is trimmed only when rows were added; an empty result leaves the caller's
            ' list as it was.
            arlESTLosListe.TrimToSize()
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not prm Is Nothing Then
            prm = Nothing
        End If

        If Not cmd Is Nothing Then
            cmd = Nothing
        End If


    End Sub


    ''' <summary>
    ''' Returns a new ArrayList, so the caller never receives Nothing: the list holds one new
    ''' clsM6Los per row, or is empty when neither execution returns rows.
    ''' </summary>
    Public Shared Function FnGetM6ResLosNachkalkulation(ByVal intHiebID As Integer, ByVal intHKSSorteID As Int16, ByVal strBAFilter As String) As ArrayList
        'Beschreibung:  Funktion liefert die Liste der zu berechnenden Lose 
        'Aufgerufen in: clsHolzSortierung.fnBerechneDatumSortiment  

        Dim strSQL As String = String.Empty
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim prm As New OleDbParameter
        Dim lstLose As New ArrayList

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmd.Connection = clsGlobal.cnnDbWork
        cmd.CommandText = strSQL

        prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prm.SourceColumn = "IDHieb"
        prm.Value = intHiebID

        prm = cmd.Parameters.Add("@HKSSorteID", OleDbType.SmallInt)
        prm.SourceColumn = "HKSSorteID"
        prm.Value = intHKSSorteID

        reader = cmd.ExecuteReader

        ' When the first execution returns no rows, the reader is closed and the command runs
        ' again with the IDHieb and Gesetzt = True parameters in place of the sort id.
        If reader.HasRows = False Then
            reader.Close()

            cmd.Parameters.Clear()

            cmd.CommandText = strSQL

            prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
            prm.SourceColumn = "IDHieb"
            prm.Value = intHiebID

            prm = cmd.Parameters.Add("@Gesetzt", OleDbType.Boolean)
            prm.SourceColumn = "Gesetzt"
            prm.Value = True

            reader = cmd.ExecuteReader
        End If

        ' Each row adds a clsM6Los without copying any column values into it, so only the number
        ' of rows reaches the caller.
        If reader.HasRows Then
            Dim objLos As clsM6.clsM6Los
            While reader.Read()
                objLos = New clsM6.clsM6Los

                lstLose.Add(objLos)
                objLos = Nothing
            End While

            lstLose.TrimToSize()
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not prm Is Nothing Then
            prm = Nothing
        End If

        If Not cmd Is Nothing Then
            cmd = Nothing
        End If

        Return lstLose

    End Function

    ''' <summary>
    ''' Returns the lots of the Hieb that have the given sort id. When there are none, it returns
    ''' all lots of the Hieb whose Gesetzt flag is true. The list is empty, never Nothing, when
    ''' neither query finds anything.
    ''' </summary>
    Public Shared Function FnGetM6ResLos(ByVal intHiebID As Integer, ByVal intHKSSorteID As Int16, ByVal strBAFilter As String) As ArrayList
        'Beschreibung:  Funktion liefert die Liste der zu berechnenden Lose 
        'Aufgerufen in: clsHolzSortierung.fnBerechneDatumSortiment  

        Dim strSQL As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim prm As New OleDbParameter
        Dim lstLose As New ArrayList

        ' The order of the placeholders is IDHieb, then HKSSorteID; strBAFilter is appended inside
        ' the parentheses and must be empty or start with a connector such as " AND ".
        strSQL = "SELECT " & _
            "IDKollektiv, IDLosNr, IDBa, SortimentName, " & _
            "HKSSorteID, KurzHolz, Entrindet, Mittenring, " & _
            "Vermessen, Abgelaengt, Gesetzt, Abgelegt, " & _
            "SumEfmoR, SumEfmmR, Anzahl, NbLb " & _
            " FROM M6ResLos " & " WHERE (IDHieb = ? And HKSSorteID = ? " & strBAFilter & " ) " & _
            " ORDER BY IDBa, IDKollektiv, IDLosNr;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmd.Connection = clsGlobal.cnnDbWork
        cmd.CommandText = strSQL

        prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
        prm.SourceColumn = "IDHieb"
        prm.Value = intHiebID

        prm = cmd.Parameters.Add("@HKSSorteID", OleDbType.SmallInt)
        prm.SourceColumn = "HKSSorteID"
        prm.Value = intHKSSorteID

        reader = cmd.ExecuteReader

        ' The fallback only applies when the sort query has no rows at all. Example: sort id 3
        ' matches nothing, so every lot of the Hieb with Gesetzt = True is returned, whatever its
        ' sort.
        If reader.HasRows = False Then
            reader.Close()

            ' The parameters are cleared because positional binding would otherwise bind the old
            ' HKSSorteID value to the new Gesetzt placeholder.
            cmd.Parameters.Clear()

            ' Same column list as the first query, so the ordinals used below fit both queries;
            ' strBAFilter is applied again.
            strSQL = "SELECT " & _
            "IDKollektiv, IDLosNr, IDBa, SortimentName, " & _
            "HKSSorteID, KurzHolz, Entrindet, Mittenring, " & _
            "Vermessen, Abgelaengt, Gesetzt, Abgelegt, " & _
            "SumEfmoR, SumEfmmR, Anzahl, NbLb" & _
            " FROM   M6ResLos " & _
            "WHERE (IDHieb = ? And Gesetzt = ? " & strBAFilter & ") ORDER BY IDBa, IDKollektiv, IDLosNr;"

            cmd.CommandText = strSQL

            prm = cmd.Parameters.Add("@IDHieb", OleDbType.Integer)
            prm.SourceColumn = "IDHieb"
            prm.Value = intHiebID

            ' The parameter is added after IDHieb to match the placeholder order "IDHieb = ? And
            ' Gesetzt = ?".
            prm = cmd.Parameters.Add("@Gesetzt", OleDbType.Boolean)
            prm.SourceColumn = "Gesetzt"
            prm.Value = True

            reader = cmd.ExecuteReader
        End If

        ' Reads from whichever reader is current: the one from the sort query, or the one from the
        ' Gesetzt fallback.
        If reader.HasRows Then
            Dim objLos As clsM6.clsM6Los
            While reader.Read()
                objLos = New clsM6.clsM6Los

                With objLos
                    If Not reader.IsDBNull(0) Then .KollektivID = reader.GetInt16(0)
                    If Not reader.IsDBNull(1) Then .LosNrID = reader.GetInt16(1)
                    If Not reader.IsDBNull(2) Then .BaumartID = reader.GetInt16(2)
                    If Not reader.IsDBNull(3) Then .SortimentName = reader.GetString(3)
                    If Not reader.IsDBNull(4) Then .HKSSorteID = reader.GetInt16(4)
                    If Not reader.IsDBNull(5) Then .KurzHolz = reader.GetBoolean(5)
                    If Not reader.IsDBNull(6) Then .Entrindet = reader.GetBoolean(6)
                    If Not reader.IsDBNull(7) Then .Mittenring = reader.GetBoolean(7)
                    If Not reader.IsDBNull(8) Then .Vermessen = reader.GetBoolean(8)
                    If Not reader.IsDBNull(9) Then .Abgelaengt = reader.GetBoolean(9)
                    If Not reader.IsDBNull(10) Then .Gesetzt = reader.GetBoolean(10)
                    If Not reader.IsDBNull(11) Then .Abgelegt = reader.GetBoolean(11)
                    If Not reader.IsDBNull(12) Then .SumVol_EfmoR = reader.GetFloat(12)
                    If Not reader.IsDBNull(13) Then .SumVol_EfmmR = reader.GetFloat(13)
                End With

                lstLose.Add(objLos)
                objLos = Nothing
            End While

            lstLose.TrimToSize()
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not prm Is Nothing Then
            prm = Nothing
        End If

        If Not cmd Is Nothing Then
            cmd = Nothing
        End If

        ' The list has been trimmed to its count when it has entries.
        Return lstLose

    End Function


#End Region

#Region "M4Schnittstueck"


    ''' <summary>
    ''' Returns the piece count, AnzahlStueck times BaumNrAnzahl summed, for M4Schnittstueck rows
    ''' with LosNr -2 that match the combined filters. It returns -1 when no row or only a null sum
    ''' comes back.
    ''' </summary>
    Public Shared Function GetM6AnzahlSchnittstueckXHolzKurz(ByVal sqlFilterBegrenzung As String, _
                ByVal sqlFilterBaumart As String) As Single
        ' Aufgerufen von: clsHolzSortierung.fnBerechneDatumSortiment
        ' Beschreibung: Funktion liefert die Anzahl der Schnittstücke
        Dim strSQLFrom As String = String.Empty
        Dim strSQLwhere As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim prm As New OleDbParameter
        ' -1 marks "nothing found", so callers can tell it apart from a real total of 0.
        Dim sngAnzahl As Single = -1

        ' DB-Query
        If sqlFilterBaumart.Trim <> String.Empty Then strSQLFrom = sqlFilterBaumart
        ' The species filter and the limit filter are joined with AND; when only one of them is
        ' non-blank, that one is used on its own. Example: "IDBa = 5" plus "Lage = 1" gives "IDBa
        ' = 5 AND Lage = 1".
        If sqlFilterBegrenzung.Trim <> String.Empty Then
            If strSQLFrom <> String.Empty Then
                strSQLFrom &= " AND " & sqlFilterBegrenzung
            Else
                strSQLFrom = sqlFilterBegrenzung
            End If
        End If

        'Entrindete Schnittstücke sind als Fuss gespeichert;
        'Stamm kann in mehr als einem Prod. Kollektiv angelegt sein
        strSQLwhere = "SELECT " & _
                "SUM(AnzahlStueck * BaumNrAnzahl) AS Anzahl" & _
                " FROM M4Schnittstueck " & _
                "WHERE ( " & strSQLFrom & " ) AND LosNr = -2" & _
                " GROUP BY IDBa, LosNr, HksSorteID; "

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmd.Connection = clsGlobal.cnnDbWork
        cmd.CommandText = strSQLwhere
        reader = cmd.ExecuteReader

        ' The query groups by IDBa, LosNr and HksSorteID, and only the first group returned is
        ' read.
        If reader.HasRows Then
            reader.Read()
            ' SUM may come back as Double or another numeric type, so GetValue with CType is used
            ' instead of GetFloat.
            If Not reader.IsDBNull(0) Then
                sngAnzahl = CType(reader.GetValue(0), Single)
            End If
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not prm Is Nothing Then prm = Nothing

        Return sngAnzahl
    End Function

    ''' <summary>
    ''' Appends to arlSchnittstueckXHolz one entry per species, lot number and sort group with
    ''' HksSorteID 4. Each entry holds the piece count, the total volume and the piece-weighted mean
    ''' top diameter, length and tree diameter.
    ''' </summary>
    Public Shared Sub ReadM6ESTSchnittstueckeXHolz(ByVal strSQLFilter As String, ByRef arlSchnittstueckXHolz As ArrayList)
        'Beschreibung: Funktion liefert alle Schnittstücke des aktuellen Hiebs, die in einem WP oder Kurzholz erfasst sind.
        'Aufgerufen in: frmHieb.fnReadHolzartList

        Dim strSQL As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim strFilterWP As String = String.Empty

        ' A non-empty filter is joined to the fixed sort condition with AND; an empty filter
        ' leaves only "HksSorteID = 4".
        If strSQLFilter <> String.Empty Then strFilterWP = strSQLFilter & " AND "

        ' Each measurement is multiplied by AnzahlStueck * BaumNrAnzahl, so the sums are weighted
        ' by piece count and can be divided by Anzahl to give means.
        strSQL = "SELECT " & _
                "IDBa, LosNr, HksSorteID, " & _
                "Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl, " & _
                " Sum(DmoR * AnzahlStueck * BaumNrAnzahl) AS SumDmoR, " & _
                " Sum(Laenge * AnzahlStueck * BaumNrAnzahl) AS SumLaenge, " & _
                " Sum(Vol_EfmoR * AnzahlStueck * BaumNrAnzahl) AS SumVol, " & _
                " Sum(BaumBHD * AnzahlStueck * BaumNrAnzahl) AS SumBHD " & _
                "FROM M4Schnittstueck " & _
                "WHERE ( " & strFilterWP & " HksSorteID = 4 )" & _
                " GROUP BY IDBa, LosNr, HksSorteID; "
        'Ich habe BaumNrAnzahl hinzugefügt, da man nach 1.6.0.1f Stämme für jedes Sortiment anlegen kann.

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmd.Connection = clsGlobal.cnnDbWork
        cmd.CommandText = strSQL
        reader = cmd.ExecuteReader

        If reader.HasRows Then

            While reader.Read()
                ' A fresh structure is created for each row, so fields left unset because their
                ' column is null start at their default values.
                Dim stcSortiment As New clsGlobal.stcESTSortenstueckXHolz

                With stcSortiment
                    If Not reader.IsDBNull(0) Then .BaumartID = reader.GetInt16(0)
                    If Not reader.IsDBNull(1) Then .LosNr = reader.GetInt16(1)
                    If Not reader.IsDBNull(2) Then .HksSorteID = reader.GetInt16(2)
                    ' The aggregate columns may be Double or Decimal, so they are converted with
                    ' CType rather than read with GetFloat.
                    If Not reader.IsDBNull(3) Then .Anzahl = CType(reader.GetValue(3), Single)
                    If Not reader.IsDBNull(4) Then .mDmoR = CType(reader.GetValue(4), Single)
                    If Not reader.IsDBNull(5) Then .mLaenge = CType(reader.GetValue(5), Single)
                    If Not reader.IsDBNull(6) Then .SumVolumen = CType(reader.GetValue(6), Single)
                    If Not reader.IsDBNull(7) Then .mBHDBaum = CType(reader.GetValue(7), Single)

                    ' Groups with a count of 0, or a null count, are skipped entirely, which also
                    ' avoids a division by zero.
                    If .Anzahl > 0 Then
                        ' Int(x + 0.5) rounds half up. Example: SumDmoR 110 over Anzahl 3 gives
                        ' 36.67 + 0.5 = 37.17, stored as 37. The tree diameter is rounded the same
                        ' way.
                        .mDmoR = Int(.mDmoR / .Anzahl + 0.5)
                        .mBHDBaum = Int(.mBHDBaum / .Anzahl + 0.5)
                        ' Length is averaged without rounding, e.g. 18 over 4 pieces gives 4.5.
                        .mLaenge = .mLaenge / .Anzahl

                        arlSchnittstueckXHolz.Add(stcSortiment)
                        stcSortiment = New clsGlobal.stcESTSortenstueckXHolz
                    End If
                End With

            End While

            arlSchnittstueckXHolz.TrimToSize()
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If


        If Not cmd Is Nothing Then cmd = Nothing

    End Sub

    ''' <summary>
    ''' Appends one stcESTResSortenstueck per Lage group of M4Schnittstueck rows that match
    ''' strSQLFilter. Each holds the weighted piece count and volume, the rounded mean top diameter
    ''' and the mean length.
    ''' </summary>
    Public Shared Sub ReadM6ESTSchnittstueckeIV(ByVal strSQLFilter As String, ByRef arlSchnittstueckEST_IS As ArrayList)
        'Beschreibung: Funktion liefert alle Schnittstücke des aktuellen Hiebs, die in einem WP oder Kurzholz erfasst sind.
        'Aufgerufen in: frmHieb.fnReadHolzartList

        Dim strSQL As String
        Dim cmd As New OleDbCommand
        Dim reader As OleDbDataReader

        ' strSQLFilter is used as the whole condition inside the parentheses. Lage is only grouped
        ' on, not selected, so the entries do not record which Lage they belong to.
        strSQL = "SELECT " & _
                " Sum(AnzahlStueck * BaumNrAnzahl) AS Anzahl, " & _
                " Sum(DmoR * AnzahlStueck * BaumNrAnzahl) AS SumDmoR, " & _
                " Sum(Laenge * AnzahlStueck * BaumNrAnzahl) AS SumLaenge, " & _
                " Sum(Vol_EfmoR * AnzahlStueck * BaumNrAnzahl) AS SumVol " & _
                "FROM M4Schnittstueck " & _
                "WHERE ( " & strSQLFilter & ")" & _
                " GROUP BY Lage; "
        'Ich habe BaumNrAnzahl hinzugefügt, da man nach 1.6.0.1f Stämme für jedes Sortiment anlegen kann.

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        cmd.Connection = clsGlobal.cnnDbWork
        cmd.CommandText = strSQL
        reader = cmd.ExecuteReader

        If reader.HasRows Then
            While reader.Read()
                Dim stcSortiment As New clsGlobal.stcESTResSortenstueck

                With stcSortiment
                    If Not reader.IsDBNull(0) Then .SumAnzahl = CType(reader.GetValue(0), Single)
                    If Not reader.IsDBNull(1) Then .mDmoR = CType(reader.GetValue(1), Single)
                    If Not reader.IsDBNull(2) Then .mLaenge = CType(reader.GetValue(2), Single)
                    If Not reader.IsDBNull(3) Then .SumVolumen = CType(reader.GetValue(3), Single)


                    ' Only groups with a positive count are added. Example: SumAnzahl 4, SumDmoR
                    ' 98 and SumLaenge 18 give mDmoR Int(24.5 + 0.5) = 25 and mLaenge 4.5.
                    If .SumAnzahl > 0 Then
                        .mDmoR = Int(.mDmoR / .SumAnzahl + 0.5)
                        .mLaenge = .mLaenge / .SumAnzahl

                        arlSchnittstueckEST_IS.Add(stcSortiment)
                        stcSortiment = New clsGlobal.stcESTResSortenstueck
                    End If
                End With
            End While

            arlSchnittstueckEST_IS.TrimToSize()
        End If

        If Not reader Is Nothing Then
            If Not reader.IsClosed Then reader.Close()
            reader = Nothing
        End If

        If Not cmd Is Nothing Then cmd = Nothing

    End Sub


#End Region


#End Region

End Class
