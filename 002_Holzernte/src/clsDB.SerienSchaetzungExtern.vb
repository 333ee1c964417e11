' Shared database helpers on clsDB that read lookup values and series data and write series and
' harvest rows through OLE DB. Two shared connections from clsGlobal are used: cnnDbWork for the
' external series tables (M0SerienExternVoll, M0SerienExternSchaetzung) and cnnDbHieb for the
' assignment, species, harvest and definition tables. Every method opens its connection if it is
' closed and leaves it open afterwards, so later calls reuse the same connection. Every method
' builds a command with positional ? placeholders, and OLE DB binds the parameters by the order
' they are added, not by their names. Missing or null data comes back as defaults such as -1, 0,
' False, an empty string or unchanged ByRef arguments. Some methods report exceptions as text or a
' message box; the others let them propagate.
Imports System.Data
Imports System.Data.odbc
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Partial Public Class clsDB

    ''' <summary>
    ''' prüft ob guteangaben gibt ja/nein
    ''' </summary>
    ''' <param name="strKennungBestand"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ExistsExterneGuteangaben(ByVal strKennungBestand As String) As Boolean

        ' The result stays False when no row is read, when the sum is null, or when it is zero or
        ' negative.
        Dim bln As Boolean = False
        Dim comSQL As New OleDbCommand
        Dim sSQL As String
        Dim MydbReader As OleDbDataReader
        Dim MydbParaKennung As New OleDbParameter
        Dim lngSumme As Long = 0

        ' Zählen
        sSQL = "SELECT SUM(GueteIdAbschnitt1) FROM M0SerienExternVoll WHERE KennungBestand= ?  ;"

        ' The connection is opened only when it is closed and is not closed here, so it stays
        ' available to the other methods that share cnnDbWork.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
        comSQL.Connection = clsGlobal.cnnDbWork
        comSQL.CommandText = sSQL

        ' Parameter für Query 
        MydbParaKennung = comSQL.Parameters.Add("@KennungBestand", OleDbType.VarWChar)
        ' OLE DB ignores the name "@KennungBestand"; the value is bound to the single ? in the
        ' WHERE clause by position.
        MydbParaKennung.SourceColumn = "KennungBestand"
        MydbParaKennung.Value = strKennungBestand

        ' SUM over an aggregate query still yields one row when nothing matches, but its value is
        ' DBNull; for example, no rows for the key gives DBNull and so False, while matching rows
        ' with 0 and 2 give 2 and so True.
        MydbReader = comSQL.ExecuteReader()
        If MydbReader.HasRows Then
            MydbReader.Read()
            If Not MydbReader.IsDBNull(0) Then
                ' GetValue returns Object and is converted implicitly to Long, so the column must
                ' hold a whole number that fits.
                lngSumme = MydbReader.GetValue(0)
            End If
            bln = lngSumme > 0
        End If
        ' The reader is closed before returning, so the shared connection can run another command.
        If Not MydbReader.IsClosed Then MydbReader.Close()

        If Not (MydbReader Is Nothing) Then MydbReader = Nothing
        If Not (MydbParaKennung Is Nothing) Then MydbParaKennung = Nothing

        Return bln

    End Function

    ''' <summary>
    ''' Reads the rows of M0SerienZuordnung for one series, ordered by IDBestand, and fills three
    ''' SortedLists keyed by IDBestand: the stand code, the model harvest ID and the quality flag.
    ''' The caller's lists are replaced only when at least one row exists; with no rows they keep
    ''' whatever the caller passed in. A null IDBestand becomes key 0, and a repeated key makes
    ''' SortedList.Add throw. If any row has a null or zero ModellHiebID, ListeModellHiebID is set
    ''' to Nothing and the method stops at once, so callers must test it for Nothing. Example: rows
    ''' (1,"A",5,True) and (2,"B",0,False) give stand codes {1:"A",2:"B"}, flags {1:True} and
    ''' ListeModellHiebID Nothing.
    ''' </summary>
    Public Shared Sub GetSerienBestanduModell(ByVal IdSerie As Integer, ByRef ListeBestandKennung As SortedList, ByRef ListeModellHiebID As SortedList, ByRef ListeFlagGuete As SortedList)

        Dim MydbReader As OleDbDataReader
        Dim sSql As String
        Dim comSQL As New OleDbCommand
        Dim MydbParaName As New OleDbParameter

        sSql = "SELECT IDBestand, Kennung, ModellHiebID, FlagMitGueten  FROM M0SerienZuordnung WHERE IDSerie = ?  ORDER BY IDBestand"

        ' Uses cnnDbHieb, not cnnDbWork, because M0SerienZuordnung is read there.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        comSQL.Connection = clsGlobal.cnnDbHieb
        comSQL.CommandText = sSql
        ' A single Integer parameter fills the only ? placeholder (IDSerie).
        MydbParaName = comSQL.Parameters.Add("@IDserie", OleDbType.Integer)
        MydbParaName.SourceColumn = "IDserie"
        MydbParaName.Value = IdSerie

        MydbReader = comSQL.ExecuteReader()

        If MydbReader.HasRows Then

            ' New lists are created only after HasRows is confirmed; this assignment replaces the
            ' caller's references through ByRef.
            ListeBestandKennung = New System.Collections.SortedList()
            ListeModellHiebID = New System.Collections.SortedList()
            ListeFlagGuete = New System.Collections.SortedList()

            Do While MydbReader.Read
                Dim sBestKennung As String
                Dim flagGuete As Boolean
                ' Row values are reset on every pass so a null column falls back to 0, empty or
                ' False instead of keeping the previous row's value.
                Dim iBestID As Short = 0

                sBestKennung = System.String.Empty
                Dim iModellID As Integer = 0
                flagGuete = False

                If Not MydbReader.IsDBNull(0) Then
                    ' GetInt16 needs a 16-bit column; another storage type throws instead of
                    ' converting.
                    iBestID = MydbReader.GetInt16(0)
                End If

                If Not MydbReader.IsDBNull(1) Then
                    sBestKennung = MydbReader.GetString(1)
                End If

                If Not MydbReader.IsDBNull(2) Then
                    iModellID = MydbReader.GetInt32(2)
                End If

                If Not MydbReader.IsDBNull(3) Then
                    flagGuete = MydbReader.GetBoolean(3)
                End If

                ' A stand without a code is skipped here, so this list can hold fewer keys than
                ' the model and flag lists.
                If sBestKennung <> System.String.Empty Then
                    ListeBestandKennung.Add(iBestID, sBestKennung)
                End If

                ' The flag is stored only together with a model ID, so ListeModellHiebID and
                ' ListeFlagGuete always share the same keys while filling.
                If iModellID <> 0 Then
                    ListeModellHiebID.Add(iBestID, iModellID)
                    ListeFlagGuete.Add(iBestID, flagGuete)
                Else
                    ' Keine Datensätze 
                    ListeModellHiebID = Nothing
                    ' The reader must be closed here because the early Return skips the cleanup at
                    ' the end; the stand code and flag lists keep the entries added so far.
                    MydbReader.Close()
                    Return
                End If

            Loop
        End If

        ' Reached after a full loop or when no rows exist; in both cases the reader is still open
        ' and is closed here.
        If Not MydbReader Is Nothing Then
            If Not MydbReader.IsClosed Then MydbReader.Close()
        End If
        If Not (MydbReader Is Nothing) Then MydbReader = Nothing
        If Not (comSQL Is Nothing) Then comSQL = Nothing

    End Sub



    ''' <summary>
    ''' Ermitteln der IDHieb zu einer Serie
    '''     
    ''' </summary>
    ''' <param name="IdSerie"></param>
    ''' <returns>Arraylist</returns>
    ''' <remarks></remarks>
    Public Shared Function GetSerienHiebIdListe(ByVal IdSerie As Integer) As ArrayList

        ' Returns HiebIDNeu for each assignment row of the series, one entry per row in IDBestand
        ' order, with 0 for a null value and an empty list when nothing matches.
        Dim MydbReader As OleDbDataReader
        Dim sSql As String
        Dim comSQL As New OleDbCommand
        Dim MydbParaName As New OleDbParameter
        Dim iZielHiebID As Integer
        Dim AListe As New ArrayList

        ' This uses the same WHERE and ORDER BY as GetSerienBestanduModell, so the list position
        ' follows the same IDBestand order; HiebIDNeu is the column written by
        ' UpdateM0SerienZuordnung.
        sSql = "SELECT HiebIDNeu  FROM M0SerienZuordnung WHERE IDSerie = ?  ORDER BY IDBestand"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        comSQL.Connection = clsGlobal.cnnDbHieb
        comSQL.CommandText = sSql
        MydbParaName = comSQL.Parameters.Add("@IDSerie", OleDbType.Integer)
        MydbParaName.SourceColumn = "IDSerie"
        MydbParaName.Value = IdSerie

        MydbReader = comSQL.ExecuteReader()

        If MydbReader.HasRows Then
            Do While MydbReader.Read
                ' Reset per row so a null HiebIDNeu adds 0 rather than repeating the previous ID,
                ' which keeps one list entry per row.
                iZielHiebID = 0
                If Not MydbReader.IsDBNull(0) Then
                    iZielHiebID = MydbReader.GetInt32(0)
                End If
                AListe.Add(iZielHiebID)
            Loop
        End If

        ' Assigning to the function name sets the return value while the cleanup below still runs.
        GetSerienHiebIdListe = AListe

        If Not MydbReader Is Nothing Then
            If Not MydbReader.IsClosed Then MydbReader.Close()
        End If
        If Not (MydbReader Is Nothing) Then MydbReader = Nothing
        If Not (comSQL Is Nothing) Then comSQL = Nothing

    End Function

    ' Formigkeit
    Public Shared Function FnGetBaumartFormigkeit(ByVal shtIDBa As Short) As Short

        Dim sSQL As String
        ' -1 is returned when no row matches IDBa or the Formigkeit column is null.
        Dim shtFormigkeit As Short = -1
        Dim mydbReader As OleDbDataReader
        Dim mydbCom As New OleDbCommand
        Dim myDbParaBa As New OleDbParameter

        sSQL = "SELECT Formigkeit FROM Def1BaZuordnung WHERE IDBa = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        mydbCom.Connection = clsGlobal.cnnDbHieb
        mydbCom.CommandText = sSQL
        ' The species ID is bound as SmallInt to the only placeholder.
        myDbParaBa = mydbCom.Parameters.Add("@IDBa", OleDbType.SmallInt)
        myDbParaBa.SourceColumn = "IDBa"
        myDbParaBa.Value = shtIDBa

        mydbReader = mydbCom.ExecuteReader()

        If mydbReader.HasRows Then
            ' If several rows share the same IDBa, every row is read and the last non-null value
            ' wins.
            Do While mydbReader.Read
                If Not mydbReader.IsDBNull(0) Then
                    ' The Object from GetValue is narrowed implicitly to Short; a value outside
                    ' the Short range throws OverflowException.
                    shtFormigkeit = mydbReader.GetValue(0)
                End If
            Loop
        End If

        If Not mydbReader.IsClosed Then mydbReader.Close()
        If Not (mydbReader Is Nothing) Then mydbReader = Nothing
        If Not (myDbParaBa Is Nothing) Then myDbParaBa = Nothing
        If Not (mydbCom Is Nothing) Then mydbCom = Nothing

        Return shtFormigkeit

    End Function

    ' BHD-Kurve
    Public Shared Function FnGetBaumartBHDKurve(ByVal shtIDBa As Short) As Short

        Dim sSQL As String
        ' Same lookup pattern as FnGetBaumartFormigkeit on the BHDKurve column; -1 means no row or
        ' a null value.
        Dim shtBHDKurve As Short = -1
        Dim mydbReader As OleDbDataReader
        Dim mydbCom As New OleDbCommand
        Dim myDbParaBa As New OleDbParameter

        sSQL = "SELECT BHDKurve FROM Def1BaZuordnung WHERE IDBa = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        mydbCom.Connection = clsGlobal.cnnDbHieb
        mydbCom.CommandText = sSQL
        myDbParaBa = mydbCom.Parameters.Add("@IDBa", OleDbType.SmallInt)
        myDbParaBa.SourceColumn = "IDBa"
        myDbParaBa.Value = shtIDBa

        mydbReader = mydbCom.ExecuteReader()

        If mydbReader.HasRows Then
            ' With several matching rows the last non-null BHDKurve is returned.
            Do While mydbReader.Read
                If Not mydbReader.IsDBNull(0) Then
                    shtBHDKurve = mydbReader.GetValue(0)
                End If
            Loop
        End If

        If Not mydbReader.IsClosed Then mydbReader.Close()
        If Not (mydbReader Is Nothing) Then mydbReader = Nothing
        If Not (myDbParaBa Is Nothing) Then myDbParaBa = Nothing
        If Not (mydbCom Is Nothing) Then mydbCom = Nothing

        Return shtBHDKurve

    End Function

    ' BWI
    Public Shared Function GetBaumartBWI(ByVal shtIDBa As Short) As Short

        Dim sSQL As String
        ' Same pattern for the BWI column; -1 signals no row or a null value.
        Dim shtBWI As Short = -1
        Dim mydbReader As OleDbDataReader
        Dim mydbCom As New OleDbCommand
        Dim myDbParaBa As New OleDbParameter

        sSQL = "SELECT BWI FROM Def1BaZuordnung WHERE IDBa = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        mydbCom.Connection = clsGlobal.cnnDbHieb
        mydbCom.CommandText = sSQL
        myDbParaBa = mydbCom.Parameters.Add("@IDBa", OleDbType.SmallInt)
        myDbParaBa.SourceColumn = "IDBa"
        myDbParaBa.Value = shtIDBa

        mydbReader = mydbCom.ExecuteReader()

        If mydbReader.HasRows Then
            ' The last non-null BWI of all matching rows is kept.
            Do While mydbReader.Read
                If Not mydbReader.IsDBNull(0) Then
                    shtBWI = mydbReader.GetValue(0)
                End If
            Loop
        End If

        If Not mydbReader.IsClosed Then mydbReader.Close()
        If Not (mydbReader Is Nothing) Then mydbReader = Nothing
        If Not (myDbParaBa Is Nothing) Then myDbParaBa = Nothing
        If Not (mydbCom Is Nothing) Then mydbCom = Nothing

        Return shtBWI

    End Function

    ' Schaftform
    Public Shared Function FnGetBaumartSchaftform(ByVal shtIDBa As Short) As Short

        Dim sSQL As String
        ' Same pattern for Schaftform; -1 signals no row or a null value.
        Dim shtSchaftform As Short = -1
        Dim mydbReader As OleDbDataReader
        Dim mydbCom As New OleDbCommand
        Dim myDbParaBa As New OleDbParameter

        sSQL = "SELECT Schaftform FROM Def1BaZuordnung WHERE IDBa = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        mydbCom.Connection = clsGlobal.cnnDbHieb
        mydbCom.CommandText = sSQL
        myDbParaBa = mydbCom.Parameters.Add("@IDBa", OleDbType.SmallInt)
        myDbParaBa.SourceColumn = "IDBa"
        myDbParaBa.Value = shtIDBa

        mydbReader = mydbCom.ExecuteReader()

        If mydbReader.HasRows Then
            ' While … End While behaves the same as the Do While loops in the sibling lookups; the
            ' last non-null value wins.
            While mydbReader.Read
                If Not mydbReader.IsDBNull(0) Then
                    shtSchaftform = mydbReader.GetValue(0)
                End If
            End While
        End If

        If Not mydbReader.IsClosed Then mydbReader.Close()
        If Not (mydbReader Is Nothing) Then mydbReader = Nothing
        If Not (myDbParaBa Is Nothing) Then myDbParaBa = Nothing
        If Not (mydbCom Is Nothing) Then mydbCom = Nothing

        Return shtSchaftform

    End Function

    ''' <summary>
    ''' UPDATE einer Netzhiebtabelle 
    ''' Tbl 1: M2EinheitAushiebID, M2VerteilungsbreiteID, M2AstHoeheID
    ''' Tbl 2: IDAusleger, IDIsoPreisklasse
    ''' </summary>
    ''' <param name="sSQL"></param>
    ''' <param name="HiebId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function UPDATEnetHiebTabelle(ByVal sSQL As String, _
                                                        ByVal HiebId As Integer) As Integer

        ' Runs a caller-supplied statement whose only ? placeholder receives HiebId and returns
        ' the number of affected rows from ExecuteNonQuery; exceptions propagate to the caller.
        Dim i As Integer = 0
        Dim mydbCom As OleDbCommand

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        ' The statement text comes from the caller, so it must contain exactly one ? for the
        ' single parameter added below.
        mydbCom = New OleDbCommand(sSQL, clsGlobal.cnnDbHieb)
        Dim MydbPara As New OleDbParameter

        '''' Parameter 
        MydbPara = mydbCom.Parameters.Add("@IDHieb", OleDbType.Integer)
        MydbPara.SourceColumn = "IDHieb"
        MydbPara.Value = HiebId

        ' The count is 0 when no row matches the harvest ID.
        i = mydbCom.ExecuteNonQuery

        If Not (mydbCom Is Nothing) Then mydbCom = Nothing

        Return i

    End Function

    ''' <summary>
    ''' Update auf Tbl M0SerienZuordnung mit Angabe der neuen ZielhiebID
    ''' </summary>
    ''' <param name="ZielHiebID"></param>
    ''' <param name="IdSerie"></param>
    ''' <param name="IdBestand"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function UpdateM0SerienZuordnung(ByVal ZielHiebID As Integer, _
                                            ByVal IdSerie As Short, _
                                            ByVal IdBestand As Short) As Integer

        ' Writes the target harvest ID into HiebIdNeu for one series/stand pair and returns the
        ' number of rows changed, which GetSerienHiebIdListe later reads back.
        Dim sSQL As String
        Dim i As Integer = 0
        Dim mydbCom As OleDbCommand

        Try
            ' The parameters must be added in the order SET value, IDSerie, IDBestand, matching
            ' the three ? placeholders from left to right.
            sSQL = "UPDATE M0SerienZuordnung Set HiebIdNeu = ? WHERE (IDSerie= ? AND IDBestand= ?)"
            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

            mydbCom = New OleDbCommand(sSQL, clsGlobal.cnnDbHieb)
            Dim MydbPara As New OleDbParameter
            ' Parameter 
            MydbPara = mydbCom.Parameters.Add("@HiebIdNeu", OleDbType.Integer)
            MydbPara.SourceColumn = "HiebIdNeu"
            MydbPara.Value = ZielHiebID

            MydbPara = mydbCom.Parameters.Add("@IDSerie", OleDbType.SmallInt)
            MydbPara.SourceColumn = "IDSerie"
            MydbPara.Value = IdSerie

            MydbPara = mydbCom.Parameters.Add("@IDBestand", OleDbType.SmallInt)
            MydbPara.SourceColumn = "IDBestand"
            MydbPara.Value = IdBestand

            i = mydbCom.ExecuteNonQuery
            If Not (mydbCom Is Nothing) Then mydbCom = Nothing

        Catch myException As Exception
            ' On failure the user sees a message box and the method returns the count captured so
            ' far, normally 0.
            MsgBox("Fehler clsDB.UpdateM0SerienZuordnung: " & myException.Message)
        Finally
            ' Set in Finally so the return value is assigned on both the success and the error
            ' path.
            UpdateM0SerienZuordnung = i
        End Try

    End Function

    ''' <summary>
    ''' Abfrage ob Formigkeit in Kombi Hieb-Bart-Kollektiv der DBnetHiebe größer Null ist 
    ''' </summary>
    ''' <param name="HiebID">Zu prüfender Hieb</param>
    ''' <param name="BaumartID">Zu prüfende Baumart im Hieb</param>
    ''' <param name="KollektivID">Zu prüfendes Kollektiv zur Baumart im Hieb</param>
    ''' <returns>Fehlermeldung bei nicht-Vorhandensein des Formstufenpunktes in der DB</returns>
    ''' <remarks></remarks>
    Public Shared Function GetFormigkeitFehler(ByVal HiebID As Integer, ByVal BaumartID As Short, ByVal KollektivID As Short) As String

        ' Returns an empty string when the form level is positive, when no row matches or when
        ' FStufeID is null; it returns a message only for a value of 0 or less, or for an
        ' exception.
        Dim strSQL As String
        Dim mydbReader As OleDbDataReader = Nothing
        Dim mydbCom As New OleDbCommand
        Dim mydbParaHiebID As New OleDbParameter
        Dim mydbParaBaID As OleDbParameter
        Dim mydbParaKollID As OleDbParameter
        Dim iFormigkeit As Integer
        Dim strFehler As String = String.Empty

        Try
            ' The three placeholders are filled by the parameters below in the order IDHieb, IDBa,
            ' IDKollektiv.
            strSQL = "SELECT FStufeID FROM M2BaKollInfo" & _
                     " WHERE ((IDHieb = ? ) AND (IDBa = ? ) AND (IDKollektiv = ? ))"

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

            mydbCom.Connection = clsGlobal.cnnDbHieb
            mydbCom.CommandText = strSQL
            mydbParaHiebID = mydbCom.Parameters.Add("@IDHieb", OleDbType.Integer)
            mydbParaHiebID.SourceColumn = "IDHieb"
            mydbParaHiebID.Value = HiebID

            mydbParaBaID = mydbCom.Parameters.Add("@IDBa", OleDbType.SmallInt)
            mydbParaBaID.SourceColumn = "IDBa"
            mydbParaBaID.Value = BaumartID

            mydbParaKollID = mydbCom.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
            mydbParaKollID.SourceColumn = "IDKollektiv"
            mydbParaKollID.Value = KollektivID

            mydbReader = mydbCom.ExecuteReader()
            If mydbReader.HasRows Then
                ' nur ein Datensatz möglich
                mydbReader.Read()
                If Not mydbReader.IsDBNull(0) Then
                    iFormigkeit = mydbReader.GetValue(0)
                    ' Example: FStufeID 0 for HiebID 12, BaumartID 3, KollektivID 1 returns
                    ' "Fehler - Formstufe= 0 für HiebID=12 BaumartID=3 IdKollektiv=1".
                    If iFormigkeit <= 0 Then
                        strFehler = "Fehler - Formstufe= " & iFormigkeit.ToString & " für HiebID=" & HiebID.ToString & " BaumartID=" & BaumartID.ToString & " IdKollektiv=" & KollektivID.ToString
                    Else
                        strFehler = String.Empty
                    End If
                End If
                ' Verbindung wieder schließen...
                mydbReader.Close()
                mydbCom = Nothing
            End If
        Catch myException As Exception
            ' Exceptions are turned into multi-line text with message, source, method and stack
            ' instead of being thrown to the caller.
            strFehler = "Fehler !" & vbCrLf & vbCrLf & "Meldung: " & myException.Message _
                      & vbCrLf & vbCrLf & "Quelle:" & vbTab & myException.Source _
                      & vbCrLf & vbCrLf & "Methode:" & vbTab & myException.TargetSite.ToString _
                      & vbCrLf & vbCrLf & "Stack:" & vbCrLf & "Fehler" & myException.StackTrace.ToString
        Finally
            ' Closes the reader on the no-row path and the exception path, where the close inside
            ' the If block was not reached.
            If mydbReader IsNot Nothing AndAlso Not mydbReader.IsClosed Then mydbReader.Close()
            GetFormigkeitFehler = strFehler
        End Try

    End Function

    ''' <summary>
    ''' Erstfunktion, um Sollsortiment auf der Basis der altenHolzernte zu ermitteln
    '''         Abfrage nach Variabilität der Breite und nach Variabilität der Astungshöhe
    ''' Werte aus Tabelle IDHieb, 1 True, 2 False
    ''' </summary>
    ''' <param name="HiebID"></param>
    ''' <param name="BaumartID"></param>
    ''' <param name="KollektivID"></param>
    ''' <param name="refEinheitAushiebID"></param>
    ''' <param name="refVerteilungsbreiteID"></param>
    ''' <param name="strFehlerMeldung"></param>
    ''' <remarks></remarks>
    Public Shared Sub GetVarBreiteUAushiebID(ByVal HiebID As Integer, _
                                           ByVal BaumartID As Short, _
                                           ByVal KollektivID As Short, _
                                           ByRef refEinheitAushiebID As Short, _
                                           ByRef refVerteilungsbreiteID As Short, _
                                           ByRef strFehlerMeldung As String)

        ' Reads EinheitAushiebID and VerteilungsbreiteID for one harvest/species/collective
        ' combination and returns them through ByRef; both come back as 0 when no row exists or a
        ' column is null, because the locals start at 0.
        Dim strSQL As String
        Dim mydbReader As OleDbDataReader = Nothing
        Dim mydbCom As New OleDbCommand
        Dim mydbParaHiebID As New OleDbParameter
        Dim mydbParaBaID As OleDbParameter
        Dim mydbParaKollID As OleDbParameter
        Dim shtEinheitAushiebID As Short ' Einheit für die Schaftform
        Dim shtVerteilungsbreiteID As Short ' Einheit für die Verteilungsbreite
        Dim strFehler As String = String.Empty ' Fehlermeldung

        Try
            ' Placeholder order is IDHieb, IDBa, IDKollektiv, matching the order in which the
            ' parameters are added.
            strSQL = "SELECT EinheitAushiebID, VerteilungsbreiteID FROM M2BaKollInfo" & _
                     " WHERE ((IDHieb = ? ) AND (IDBa = ? ) AND (IDKollektiv = ? ))"

            If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

            mydbCom.Connection = clsGlobal.cnnDbHieb
            mydbCom.CommandText = strSQL
            mydbParaHiebID = mydbCom.Parameters.Add("@IDHieb", OleDbType.Integer)
            mydbParaHiebID.SourceColumn = "IDHieb"
            mydbParaHiebID.Value = HiebID

            mydbParaBaID = mydbCom.Parameters.Add("@IDBa", OleDbType.SmallInt)
            mydbParaBaID.SourceColumn = "IDBa"
            mydbParaBaID.Value = BaumartID

            mydbParaKollID = mydbCom.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
            mydbParaKollID.SourceColumn = "IDKollektiv"
            mydbParaKollID.Value = KollektivID

            mydbReader = mydbCom.ExecuteReader()
            If mydbReader.HasRows Then
                ' nur ein Datensatz möglich
                mydbReader.Read()
                If Not mydbReader.IsDBNull(0) Then
                    ' GetValue is narrowed implicitly to Short, so values outside the Short range
                    ' throw and go to the Catch block.
                    shtEinheitAushiebID = mydbReader.GetValue(0)
                End If
                If Not mydbReader.IsDBNull(1) Then
                    shtVerteilungsbreiteID = mydbReader.GetValue(1)
                End If
            End If
            ' Verbindung wieder schließen...
            mydbReader.Close()
            mydbCom = Nothing

        Catch myException As Exception
            strFehler = "Fehler !" & vbCrLf & vbCrLf & "Meldung: " & myException.Message _
                      & vbCrLf & vbCrLf & "Quelle:" & vbTab & myException.Source _
                      & vbCrLf & vbCrLf & "Methode:" & vbTab & myException.TargetSite.ToString _
                      & vbCrLf & vbCrLf & "Stack:" & vbCrLf & "Fehler" & myException.StackTrace.ToString
            ' Unlike GetFormigkeitFehler, this method both shows the error text in a message box
            ' and hands it back through strFehlerMeldung.
            MsgBox(strFehler)
        Finally
            If mydbReader IsNot Nothing AndAlso Not mydbReader.IsClosed Then mydbReader.Close()

            ' The outputs are assigned in Finally, so the caller receives values even after an
            ' exception: whatever was read, or 0.
            refEinheitAushiebID = shtEinheitAushiebID
            refVerteilungsbreiteID = shtVerteilungsbreiteID

            strFehlerMeldung = strFehler

        End Try

    End Sub

    ''' <summary>
    ''' Prüfen ob HE mit Optimierungsart "2 - Mit Optimierung Zopfpreis" vorliegt
    ''' </summary>
    ''' <param name="intIDHieb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IstHiebMitOptimierungZopfpreis(ByVal intIDHieb As Integer) As Boolean

        ' Returns True only when the harvest's M4_OptimierungsartID equals 2; a missing row or a
        ' null value gives False.
        Dim bln As Boolean = False
        Dim sht As Int16 = 0
        Dim mydbCom As New OleDbCommand
        Dim mydbPara As New OleDbParameter
        Dim mydbReader As OleDbDataReader
        Dim strSQL As String = String.Empty

        strSQL = "SELECT M4_OptimierungsartID FROM M1HiebID WHERE (IDHieb = ? ) ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        mydbCom.Connection = clsGlobal.cnnDbHieb
        mydbCom.CommandText = strSQL

        mydbPara = mydbCom.Parameters.Add("@IDHieb", OleDbType.Integer)
        mydbPara.SourceColumn = "IDHieb"
        mydbPara.Value = intIDHieb

        mydbReader = mydbCom.ExecuteReader()
        If mydbReader.HasRows Then
            mydbReader.Read()
            If Not mydbReader.IsDBNull(0) Then
                ' GetInt16 requires the column to be stored as a 16-bit integer.
                sht = mydbReader.GetInt16(0)
            End If
            ' The second = is a comparison in VB, so bln receives the Boolean result of sht = 2; a
            ' null value leaves sht at 0 and gives False.
            bln = sht = 2
        End If
        ' The reader is closed unconditionally; exceptions from the query propagate because there
        ' is no Try block.
        mydbReader.Close()

        Return bln

    End Function

    ''' <summary>
    ''' Prüfen ob in DefM2 Ha als Bezugsgröße abgelegt ist
    ''' </summary>
    ''' <param name="EinheitAushiebID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IstBezugHektar(ByVal EinheitAushiebID As Short) As Boolean

        ' Returns the Boolean ha column of the unit definition with the given ID; False when no
        ' row matches or the value is null.
        Dim mydbCom As New OleDbCommand
        Dim mydbPara As New OleDbParameter
        Dim bln As Boolean
        Dim mydbReader As OleDbDataReader
        Dim strSQL As String = String.Empty

        strSQL = "SELECT ha FROM DefM2EinheitAushieb WHERE (IDEHAus = ? ) ;"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        mydbCom.Connection = clsGlobal.cnnDbHieb
        mydbCom.CommandText = strSQL

        ' The name "@EinheitAushiebID" does not matter; the value fills the IDEHAus placeholder by
        ' position.
        mydbPara = mydbCom.Parameters.Add("@EinheitAushiebID", OleDbType.SmallInt)
        mydbPara.SourceColumn = "EinheitAushiebID"
        mydbPara.Value = EinheitAushiebID

        mydbReader = mydbCom.ExecuteReader()
        If mydbReader.HasRows Then
            mydbReader.Read()
            If Not mydbReader.IsDBNull(0) Then
                ' GetBoolean needs a Boolean column; another type throws.
                bln = mydbReader.GetBoolean(0)
            End If
        End If
        mydbReader.Close()

        IstBezugHektar = bln

    End Function

    ''' <summary>
    ''' Abfrage der Schätzungsdaten IDSchaftform,mBHD, mHoe,und AushiebMenge zu einer Baumart/Kollektiv der externen Sortierung
    ''' </summary>
    ''' <param name="BestandKennung">ID des Bestandes</param>
    ''' <param name="ExternBaumartID">BaumartID Extern</param>
    ''' <param name="ExternKollektivID">KollektivID Extern</param>
    ''' <param name="mBHD">mittlere BHD</param>
    ''' <param name="mHoehe">mittlere Höhe</param>
    ''' <param name="MengeAushieb">GesamtMenge der Sortimenate</param>
    ''' <param name="Fehlertext">evtl.Fehlertext</param>
    ''' <remarks></remarks>
    Public Shared Sub GetDataSchaetzungExtern(ByVal BestandKennung As String, _
                                                        ByVal ExternBaumartID As Short, _
                                                        ByVal ExternKollektivID As Short, _
                                                        ByRef mBHD As Single, _
                                                        ByRef mHoehe As Single, _
                                                        ByRef MengeAushieb As Integer, _
                                                        ByRef Fehlertext As String)

        ' Reads the mean diameter, mean height and removal amount for a stand, species and
        ' collective from the external estimation table on cnnDbWork. The ByRef outputs are
        ' overwritten only for non-null columns of a matching row, so the caller's prior values
        ' remain when nothing matches.
        Dim strFehler As String = String.Empty

        Dim MydbReader As OleDbDataReader = Nothing

        Dim MyDbComSql As New OleDbCommand
        Dim myDbParaKennung As New OleDbParameter
        Dim myDbParaBaID As OleDbParameter
        Dim myDbParaKollID As OleDbParameter

        Dim strQuery As String = String.Empty

        ' Liste für die Kollektiv Query
        Dim mapList As New SortedList

        Try
            ' Placeholder order is KennungBestand, BaumartID, KollektivID, matching the parameter
            ' order below.
            strQuery = "SELECT MittlBHD_cm, MittlHoehe_m, MengeAushieb " & _
                        " FROM M0SerienExternSchaetzung " & _
                        " WHERE ((KennungBestand = ? ) " & _
                                " AND (BaumartID = ? ) " & _
                                " AND (KollektivID = ? ));"

            If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
            MyDbComSql.Connection = clsGlobal.cnnDbWork
            MyDbComSql.CommandText = strQuery
            myDbParaKennung = MyDbComSql.Parameters.Add("@KennungBestand", OleDbType.VarWChar)
            myDbParaKennung.SourceColumn = "KennungBestand"
            myDbParaKennung.Value = BestandKennung
            myDbParaBaID = MyDbComSql.Parameters.Add("@BaumartID", OleDbType.SmallInt)
            myDbParaBaID.SourceColumn = "BaumartID"
            myDbParaBaID.Value = ExternBaumartID
            myDbParaKollID = MyDbComSql.Parameters.Add("@KollektivID", OleDbType.SmallInt)
            myDbParaKollID.SourceColumn = "KollektivID"
            myDbParaKollID.Value = ExternKollektivID


            MydbReader = MyDbComSql.ExecuteReader()

            If MydbReader.HasRows Then

                ' If several rows match, each column keeps the last non-null value read, so
                ' outputs can come from different rows.
                While MydbReader.Read

                    If Not MydbReader.IsDBNull(0) Then
                        ' GetValue is converted implicitly to Single for the diameter;
                        ' MengeAushieb below is converted to Integer, and a value out of range
                        ' throws into the Catch block.
                        mBHD = MydbReader.GetValue(0)
                    End If
                    If Not MydbReader.IsDBNull(1) Then
                        mHoehe = MydbReader.GetValue(1)
                    End If
                    If Not MydbReader.IsDBNull(2) Then
                        MengeAushieb = MydbReader.GetValue(2)
                    End If
                End While

                MydbReader.Close()
                MyDbComSql = Nothing
            End If


        Catch e As Exception
            ' Errors are returned as text in Fehlertext rather than thrown; an empty Fehlertext
            ' means success, including the no-match case.
            strFehler = "Fehler !" & vbCrLf & vbCrLf & "Meldung: " & e.Message _
                      & vbCrLf & vbCrLf & "Quelle:" & vbTab & e.Source _
                      & vbCrLf & vbCrLf & "Methode:" & vbTab & e.TargetSite.ToString _
                      & vbCrLf & vbCrLf & "Stack:" & vbCrLf & "Fehler" & e.StackTrace.ToString
        Finally
            ' Closes the reader when no rows were found or an exception occurred, since the close
            ' inside the If block ran only for rows found.
            If MydbReader IsNot Nothing AndAlso Not MydbReader.IsClosed Then MydbReader.Close()

            Fehlertext = strFehler

        End Try

    End Sub

    ''' <summary>
    ''' Abfrage der Schätzungsdaten IDSchaftform,mBHD, mHoe,und AushiebMenge zu einer Baumart/Kollektiv der externen Sortierung
    ''' </summary>
    ''' <param name="BestandKennung">ID des Bestandes</param>
    ''' <param name="ExternBaumartID">BaumartID Extern</param>
    ''' <param name="ExternKollektivID">KollektivID Extern</param>
    ''' <param name="mBHD">mittlere BHD</param>
    ''' <param name="mHoehe">mittlere Höhe</param>
    ''' <param name="MengeAushieb">GesamtMenge der Sortimenate</param>
    ''' <param name="HStufeID">Schaftform</param>
    ''' <param name="Fehlertext">evtl.Fehlertext</param>
    ''' <remarks></remarks>
    Public Shared Sub GetDataSchaetzungExternSoTa(ByVal BestandKennung As String, _
                                                        ByVal ExternBaumartID As Short, _
                                                        ByVal ExternKollektivID As Short, _
                                                        ByRef mBHD As Single, _
                                                        ByRef mHoehe As Single, _
                                                        ByRef MengeAushieb As Integer, _
                                                        ByRef HStufeID As Short, _
                                                        ByRef Fehlertext As String)

        ' Same as GetDataSchaetzungExtern with HStufeID as a fourth output; each ByRef output
        ' changes only when its column is non-null in a matching row.
        Dim strFehler As String = String.Empty

        Dim MydbReader As OleDbDataReader = Nothing

        Dim MyDbComSql As New OleDbCommand
        Dim myDbParaKennung As New OleDbParameter
        Dim myDbParaBaID As OleDbParameter
        Dim myDbParaKollID As OleDbParameter

        Dim strQuery As String = String.Empty

        ' Liste für die Kollektiv Query
        Dim mapList As New SortedList

        Try
            ' The extra HStufeID column is read at index 3; the placeholder order is the same as
            ' in GetDataSchaetzungExtern.
            strQuery = "SELECT MittlBHD_cm, MittlHoehe_m, MengeAushieb, HStufeID " & _
                        " FROM M0SerienExternSchaetzung " & _
                        " WHERE ((KennungBestand = ? ) " & _
                                " AND (BaumartID = ? ) " & _
                                " AND (KollektivID = ? ));"

            If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()
            MyDbComSql.Connection = clsGlobal.cnnDbWork
            MyDbComSql.CommandText = strQuery
            myDbParaKennung = MyDbComSql.Parameters.Add("@KennungBestand", OleDbType.VarWChar)
            myDbParaKennung.SourceColumn = "KennungBestand"
            myDbParaKennung.Value = BestandKennung
            myDbParaBaID = MyDbComSql.Parameters.Add("@BaumartID", OleDbType.SmallInt)
            myDbParaBaID.SourceColumn = "BaumartID"
            myDbParaBaID.Value = ExternBaumartID
            myDbParaKollID = MyDbComSql.Parameters.Add("@KollektivID", OleDbType.SmallInt)
            myDbParaKollID.SourceColumn = "KollektivID"
            myDbParaKollID.Value = ExternKollektivID


            MydbReader = MyDbComSql.ExecuteReader()

            If MydbReader.HasRows Then

                While MydbReader.Read

                    If Not MydbReader.IsDBNull(0) Then
                        mBHD = MydbReader.GetValue(0)
                    End If
                    If Not MydbReader.IsDBNull(1) Then
                        mHoehe = MydbReader.GetValue(1)
                    End If
                    If Not MydbReader.IsDBNull(2) Then
                        MengeAushieb = MydbReader.GetValue(2)
                    End If
                    If Not MydbReader.IsDBNull(3) Then
                        ' HStufeID is narrowed implicitly to Short; an out-of-range value throws
                        ' and becomes error text.
                        HStufeID = MydbReader.GetValue(3)
                    End If
                End While

                MydbReader.Close()
                MyDbComSql = Nothing
            End If


        Catch e As Exception
            ' The error text is built the same way as in GetDataSchaetzungExtern and returned
            ' through Fehlertext.
            strFehler = "Fehler !" & vbCrLf & vbCrLf & "Meldung: " & e.Message _
                      & vbCrLf & vbCrLf & "Quelle:" & vbTab & e.Source _
                      & vbCrLf & vbCrLf & "Methode:" & vbTab & e.TargetSite.ToString _
                      & vbCrLf & vbCrLf & "Stack:" & vbCrLf & "Fehler" & e.StackTrace.ToString
        Finally
            ' Ensures the reader is closed on the no-row and exception paths.
            If MydbReader IsNot Nothing AndAlso Not MydbReader.IsClosed Then MydbReader.Close()

            Fehlertext = strFehler

        End Try

    End Sub


    ''' <summary>
    ''' Ermitteln des Kollektivs und der Verteilung nach Vorgabe der BHDKurve und Verteilungsbreite
    ''' </summary>
    ''' <param name="IdBaumartBHDKurve">Id der Baumart aus der Struktur Baumartzuordnung</param>
    ''' <param name="VerteilungsbreiteID">1(eng)-4(sehr weit)</param>
    ''' <param name="MittlBHD"></param>
    ''' <param name="BhdVertKurveNr">DefinitionNr der Verteilung (ähnlich Kollektivnummer)</param>
    ''' <param name="BHDVon">BHD von (Durchmesser Klasse)</param>
    ''' <param name="BHDbis">BHD bis (Durchmesser Klasse)</param>
    ''' <param name="strBHDVonBis">BHDVonBis</param>
    ''' <remarks></remarks>
    Public Shared Sub GetDataBhdVerteilung(ByVal IdBaumartBHDKurve As Short, _
                                           ByVal VerteilungsbreiteID As Short, _
                                           ByVal MittlBHD As Short, _
                                           ByRef BhdVertKurveNr As Short, _
                                           ByRef BHDVon As Short, _
                                           ByRef BHDbis As Short, _
                                           ByRef strBHDVonBis As String)

        ' Looks up the distribution curve number and BHD range for a species curve ID, a mean BHD
        ' and a distribution width. Only the first matching row is read, and each ByRef output
        ' stays unchanged when no row is found or its column is null. Exceptions propagate because
        ' there is no Try block.
        Dim sSQL As String
        Dim mydbReader As OleDbDataReader
        Dim mydbCom As New OleDbCommand
        Dim mydbParaBa As New OleDbParameter
        ' Tracks whether the SQL gained an mBHD placeholder, so the number of parameters added
        ' matches the number of ? marks.
        Dim blnMitBHD As Boolean = True

        sSQL = "SELECT Kurve, BHDvon, BHDbis, BHDVonBis" & _
               " FROM DefM2Verteilungskurven" & _
               " WHERE IDBa = ? "

        ' A width of 1 to 5 adds an mBHD filter and requires the column named by that number to
        ' equal 11. For example, VerteilungsbreiteID 3 with MittlBHD 28 produces "... WHERE IDBa =
        ' ? AND mBHD= ? AND [DefM2Verteilungskurven].[3]=11 ;" bound to the species ID and 28. Any
        ' other width keeps only the IDBa filter.
        Select Case VerteilungsbreiteID
            Case 1
                ' The numeric column names must be bracketed so the database reads them as column
                ' names rather than literals.
                sSQL = sSQL & " AND mBHD= ? AND [DefM2Verteilungskurven].[1]=11 ;"
            Case 2
                sSQL = sSQL & " AND mBHD= ? AND [DefM2Verteilungskurven].[2]=11 ;"
            Case 3
                sSQL = sSQL & " AND mBHD= ? AND [DefM2Verteilungskurven].[3]=11 ;"
            Case 4
                sSQL = sSQL & " AND mBHD= ? AND [DefM2Verteilungskurven].[4]=11 ;"
            Case 5
                sSQL = sSQL & " AND mBHD= ? AND [DefM2Verteilungskurven].[5]=11 ;"
            Case Else
                ' Without a width filter the query returns every curve row of the species, and
                ' only the first one the reader returns is used.
                blnMitBHD = False
        End Select

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        mydbCom.Connection = clsGlobal.cnnDbHieb
        mydbCom.CommandText = sSQL

        mydbParaBa = mydbCom.Parameters.Add("@IDBa", OleDbType.SmallInt)
        mydbParaBa.SourceColumn = "IDBa"
        mydbParaBa.Value = IdBaumartBHDKurve

        If blnMitBHD Then
            ' Added after the IDBa parameter because mBHD= ? follows IDBa = ? in the text;
            ' MittlBHD is widened to Integer for the Integer parameter.
            Dim mydbParaBHD As OleDbParameter = mydbCom.Parameters.Add("@mBHD", OleDbType.Integer)
            mydbParaBHD.SourceColumn = "mBHD"
            mydbParaBHD.Value = CInt(MittlBHD)
        End If

        mydbReader = mydbCom.ExecuteReader()
        If mydbReader.HasRows Then
            ' Only the first row is read even if several rows match.
            mydbReader.Read()
            If Not mydbReader.IsDBNull(0) Then
                BhdVertKurveNr = mydbReader.GetValue(0)
            End If
            If Not mydbReader.IsDBNull(1) Then
                BHDVon = mydbReader.GetValue(1)
            End If
            If Not mydbReader.IsDBNull(2) Then
                BHDbis = mydbReader.GetValue(2)
            End If
            If Not mydbReader.IsDBNull(3) Then
                ' GetValue is converted implicitly to String for the range label.
                strBHDVonBis = mydbReader.GetValue(3)
            End If
        End If

        If Not mydbReader.IsClosed Then mydbReader.Close()
        If Not (mydbReader Is Nothing) Then mydbReader = Nothing
        If Not (mydbCom Is Nothing) Then mydbCom = Nothing

    End Sub


End Class
