' Reads piece-volume rows from M6Stueckmasse and M6StueckmasseNK over the shared work connection,
' and reads tariff and unit definitions over cnnDbHieb, as shared functions of the partial class
' clsDB. Every routine follows the same sequence. It opens its connection if it is closed, binds
' OleDb parameters in the order of the ? placeholders, and runs a data reader. It then copies
' non-NULL columns into locals, clsStueckmasse objects or ByRef arguments, closes the reader and
' drops the command. Several queries filter on the fixed BaumartID value -3 held in
' shtBaumartFaellkopf, and the single-record readers stop after the first row. Connections are
' opened on demand and left open, so later calls find them ready.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports libHESchaft

Imports Microsoft.Office.Interop

Partial Public Class clsDB

    '---------------------------------------------------------------------------------------
    ' Procedure : GetZeitAnzahlausStueckmasseEH
    ' Purpose   : gibt die Energieholz-Stückmasse des Fällkopfes für die Definition der Zeit zurück
    '---------------------------------------------------------------------------------------
    Public Shared Function GetZeitAnzahlausStueckmasseEH(ByVal shtTaID As Short, ByVal AktMasseFlag As Boolean) As Single

        ' Returns VolumenEnergieholz_SrmmR of the newest M6Stueckmasse row for the given
        ' IDTeilarbeit, BaumartID -3 and AktMasseFlag. It yields 0 when no row matches or when
        ' that newest row holds NULL.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim sngVolumen As Single
        ' Fixed BaumartID filter; the WHERE clause compares with =, so only rows whose BaumartID
        ' equals -3 are considered.
        Dim shtBaumartFaellkopf As Short = -3

        ' Sorting Datenstand descending puts the newest row first, and that first row is the only
        ' one the loop below looks at.
        strSql = "SELECT VolumenEnergieholz_SrmmR " & _
                 " FROM M6Stueckmasse " & _
                 "WHERE IDTeilarbeit = ? AND " & _
                       "BaumartID = ? AND " & _
                       "AktMasseFlag = ? " & _
                 " ORDER BY Datenstand Desc;"

        ' The shared work connection is opened only when it is closed and is not closed again
        ' here, so subsequent calls on cnnDbWork reuse it.
        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        objCmd.Connection = clsGlobal.cnnDbWork
        objCmd.CommandText = strSql

        ' OleDb binds ? placeholders by position, not by name, so these Add calls must stay in the
        ' order IDTeilarbeit, BaumartID, AktMasseFlag as in the WHERE clause. SourceColumn plays
        ' no part in a plain ExecuteReader.
        param = objCmd.Parameters.Add("@IDTeilarbeit", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTeilarbeit"
        param.Value = shtTaID

        param = objCmd.Parameters.Add("@BaumartID", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "BaumartID"
        param.Value = shtBaumartFaellkopf

        param = objCmd.Parameters.Add("@AktMasseFlag", System.Data.OleDb.OleDbType.Boolean)
        param.SourceColumn = "AktMasseFlag"
        param.Value = AktMasseFlag

        ' Nothing in this function catches exceptions, so a failing query or connection propagates
        ' straight to the caller.
        Reader = objCmd.ExecuteReader()

        ' Both branches leave the loop after the first row. A NULL in the newest row therefore
        ' leaves sngVolumen at 0 instead of falling back to an older Datenstand.
        If Reader.HasRows Then
            While Reader.Read()
                If Reader.IsDBNull(0) Then
                    Exit While
                Else
                    ' With Option Strict Off the Object from GetValue is converted to Single
                    ' implicitly.
                    sngVolumen = Reader.GetValue(0)
                    Exit While
                End If
            End While
        End If

        ' While a reader is open its OleDb connection can do nothing else, so the reader must be
        ' closed before the next command runs on cnnDbWork.
        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not param Is Nothing Then param = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        GetZeitAnzahlausStueckmasseEH = sngVolumen

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetM6StueckmasseGesamt
    ' Purpose   : gibt alle Stückmassen zurück
    '---------------------------------------------------------------------------------------
    Public Shared Function GetM6StueckmasseGesamt(ByVal shtTaID As Short) As clsM6.clsStueckmasse

        ' Fills one clsStueckmasse from the first M6Stueckmasse row for the given IDTeilarbeit and
        ' BaumartID -3. The object is created before the query, so with no matching row the caller
        ' still gets an instance, holding only its default property values.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim objStueckmasse As New clsM6.clsStueckmasse
        Dim shtBaumartFaellkopf As Short = -3

        ' The column order of this SELECT fixes the ordinals 0 to 19 used below; inserting or
        ' moving a column means renumbering every IsDBNull and GetValue index.
        strSql = "SELECT IDTeilarbeit, " & _
                        " LosNrID, NbLb, " & _
                        "BaumartID, HksSorteID, " & _
                        " SortimentName, Bhd_cmmR, Stueckzahl, " & _
                        "VolumenVerwertet_EfmoR, " & _
                        " VolumenVerwertet_EfmmR, VolumenBaum_EfmmR, VolumenSorten_EfmoR, BHDXlang_cmmR, " & _
                        " StueckzahlXlang, VolumenBaumXlang_EfmoR, Kurzholz, Vermessen, IDEHBezug, " & _
                        "VolumenBaum_EfmoR, VolumenEnergieholz_SrmmR " & _
                 " FROM M6Stueckmasse WHERE IDTeilarbeit = ? AND BaumartID = ? " & _
                 " ORDER BY SortenvolumenFlag;"

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        objCmd.Connection = clsGlobal.cnnDbWork
        objCmd.CommandText = strSql

        ' Parameters are bound by position: IDTeilarbeit first, then BaumartID, matching the two ?
        ' in the WHERE clause.
        param = objCmd.Parameters.Add("@IDTeilarbeit", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTeilarbeit"
        param.Value = shtTaID

        param = objCmd.Parameters.Add("@BaumartID", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "BaumartID"
        param.Value = shtBaumartFaellkopf

        Reader = objCmd.ExecuteReader()

        ' Only the first row is copied, so ORDER BY SortenvolumenFlag decides which matching row
        ' supplies the values: the one whose SortenvolumenFlag sorts lowest.
        If Reader.HasRows Then
            While Reader.Read()
                With objStueckmasse
                    'IDTeilarbeit
                    If Not Reader.IsDBNull(0) Then
                        ' Each column is copied only when it is not NULL, so a NULL leaves the
                        ' property at the value clsStueckmasse starts with.
                        .IDTeilarbeit = Reader.GetValue(0)
                    End If
                    'LosNrID
                    If Not Reader.IsDBNull(1) Then
                        .LosNrID = Reader.GetValue(1)
                    End If
                    'NbLb
                    If Not Reader.IsDBNull(2) Then
                        .NbLb = Reader.GetValue(2)
                    End If
                    'BaumartID
                    If Not Reader.IsDBNull(3) Then
                        .BaumartID = Reader.GetValue(3)
                    End If
                    'HksSorteID
                    If Not Reader.IsDBNull(4) Then
                        .HksSorteID = Reader.GetValue(4)
                    End If
                    'SortimentName
                    If Not Reader.IsDBNull(5) Then
                        .SortimentName = Reader.GetValue(5)
                    End If
                    'BHD_cmmR
                    If Not Reader.IsDBNull(6) Then
                        .BHD_cmmR = Reader.GetValue(6)
                    End If
                    'Stueckzahl
                    If Not Reader.IsDBNull(7) Then
                        .Stueckzahl = Reader.GetValue(7)
                    End If
                    'VolumenVerwertet_EfmoR 
                    If Not Reader.IsDBNull(8) Then
                        .VolumenVerwertet_EfmoR = Reader.GetValue(8)
                    End If
                    'VolumenVerwertet_EfmmR
                    If Not Reader.IsDBNull(9) Then
                        .VolumenVerwertet_EfmmR = Reader.GetValue(9)
                    End If
                    'VolumenBaum_EfmmR
                    If Not Reader.IsDBNull(10) Then
                        .VolumenBaum_EfmmR = Reader.GetValue(10)
                    End If
                    'VolumenSorten_EfmoR
                    If Not Reader.IsDBNull(11) Then
                        .VolumenSorten_EfmoR = Reader.GetValue(11)
                    End If
                    'BHDXlang_cmmR
                    If Not Reader.IsDBNull(12) Then
                        ' The table column BHDXlang_cmmR goes into the property XlangBHD_cmmR; the
                        ' Xlang columns 12 to 14 put the words in a different order than the class
                        ' properties.
                        .XlangBHD_cmmR = Reader.GetValue(12)
                    End If
                    'StueckzahlXlang
                    If Not Reader.IsDBNull(13) Then
                        .XlangStueckzahl = Reader.GetValue(13)
                    End If
                    'VolumenBaumXlang_EfmoR
                    If Not Reader.IsDBNull(14) Then
                        .XlangVolumenBaum_EfmoR = Reader.GetValue(14)
                    End If
                    'Kurzholz
                    If Not Reader.IsDBNull(15) Then
                        .Kurzholz = Reader.GetValue(15)
                    End If
                    'Vermessen
                    If Not Reader.IsDBNull(16) Then
                        .Vermessen = Reader.GetValue(16)
                    End If
                    'IDEinheitBezug
                    If Not Reader.IsDBNull(17) Then
                        ' The table column IDEHBezug is stored in the property IDEinheitBezug.
                        .IDEinheitBezug = Reader.GetValue(17)
                    End If
                    'VolumenBaum_EfmoR
                    If Not Reader.IsDBNull(18) Then
                        .VolumenBaum_EfmoR = Reader.GetValue(18)
                    End If
                    'VolumenEnergieholz_SrmmR
                    If Reader.IsDBNull(19) Then
                        ' Leaving here on a NULL keeps every property already copied from this
                        ' row; the only difference from the exit below is that
                        ' VolumenEnergieholz_SrmmR stays unset.
                        Exit While
                    Else
                        .VolumenEnergieholz_SrmmR = Reader.GetValue(19)
                    End If
                    ' Unconditional exit: whatever the data, only the first row of the ordered
                    ' result is copied and later rows are ignored.
                    Exit While
                End With
            End While
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not param Is Nothing Then param = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        GetM6StueckmasseGesamt = objStueckmasse

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetM6StmNKEinzelBA 
    ' Purpose   : holt die Volumen nicht verkaufter Stämme einzelner Baumarten
    '---------------------------------------------------------------------------------------
    Public Shared Sub GetM6StmNKEinzelBA(ByVal shtTaID As Short, ByRef arlBaumartID As ArrayList, ByRef arlVolumenVerwertet_EfmoR As ArrayList)

        ' Appends VolumenVerwertet_EfmoR and IDBaumart of each M6StueckmasseNK row that has the
        ' given IDTeilarbeit, a BaumartID above -3 and no LosNrID. Both ArrayLists must already
        ' exist. They are not cleared, so earlier contents stay in front of the new entries.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        ' Bound into BaumartID > ?, so only rows with BaumartID -3 or lower are excluded; for
        ' example, rows with BaumartID 0 or 5 are kept and a row with -3 is dropped.
        Dim shtBaumartFaellkopf As Short = -3

        ' LosNrID IS NULL limits the result to rows without a LosNrID; the volume comes back as
        ' column 0 and IDBaumart as column 1.
        strSql = "SELECT VolumenVerwertet_EfmoR, IDBaumart " & _
                 " FROM M6StueckmasseNK  WHERE IDTeilarbeit = ? AND BaumartID > ? And LosNrID IS NULL "


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        objCmd.Connection = clsGlobal.cnnDbWork
        objCmd.CommandText = strSql

        param = objCmd.Parameters.Add("@IDTeilarbeit", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTeilarbeit"
        param.Value = shtTaID

        param = objCmd.Parameters.Add("@BaumartID", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "BaumartID"
        param.Value = shtBaumartFaellkopf

        Reader = objCmd.ExecuteReader()

        If Reader.HasRows Then
            While Reader.Read()
                'VolumenVerwertet_EfmoR
                If Not Reader.IsDBNull(0) AndAlso Not Reader.IsDBNull(1) Then
                    ' Both values are added only when neither is NULL, so the two lists always
                    ' grow together and index i in one belongs to index i in the other.
                    arlVolumenVerwertet_EfmoR.Add(Reader.GetValue(0))
                    'IDBaumart
                    arlBaumartID.Add(Reader.GetValue(1))
                End If
            End While
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not param Is Nothing Then param = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : GetM6StueckmasseNKEnergieHolz
    ' Purpose   : gibt die nicht verkaufbaren Stückmassen Energieholz zurück
    '---------------------------------------------------------------------------------------
    Public Shared Function GetM6StueckmasseNKEnergieHolz(ByVal shtTaID As Short) As ArrayList

        ' Returns one clsStueckmasse per M6StueckmasseNK row that has the given IDTeilarbeit, a
        ' BaumartID above 0 and no LosNrID, in the order the database delivers them. When nothing
        ' matches, an empty ArrayList is returned rather than Nothing.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim arlStueckmasse As New ArrayList
        ' Used in BaumartID > ?, so rows with BaumartID 0 or below, including -3, are left out,
        ' unlike the -3 filters of the neighbouring functions.
        Dim shtBaumartFaellkopf As Short = 0

        ' Columns 0 to 14 are read by ordinal below. Entrindet lands in NkEntrindet,
        ' VolumenStueck_EfmoR in NkVolumenStueck_EfmoR and VolumenEnergieholz_EfmmR in
        ' NkVolumenEnergieholz_EfmmR.
        strSql = "SELECT IDTeilarbeit, " & _
                        " LosNrID, NbLb, " & _
                        "BaumartID, HksSorteID, SortimentName, Bhd_cmmR, Stueckzahl, " & _
                        " Kurzholz, Entrindet, " & _
                        "VolumenVerwertet_EfmoR, " & _
                        " VolumenVerwertet_EfmmR, VolumenStueck_EfmoR, " & _
                        " VolumenEnergieholz_EfmmR, VolumenEnergieholz_SrmmR " & _
                 " FROM M6StueckmasseNK " & _
                 " WHERE IDTeilarbeit = ? AND BaumartID > ? And LosNrID IS NULL"


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        objCmd.Connection = clsGlobal.cnnDbWork
        objCmd.CommandText = strSql

        param = objCmd.Parameters.Add("@IDTeilarbeit", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTeilarbeit"
        param.Value = shtTaID

        param = objCmd.Parameters.Add("@BaumartID", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "BaumartID"
        param.Value = shtBaumartFaellkopf

        Reader = objCmd.ExecuteReader()

        If Reader.HasRows Then
            While Reader.Read()
                ' Dim with New inside the loop runs New on every pass, so each row gets its own
                ' object and the list never holds the same instance twice.
                Dim objStueckmasse As New clsM6.clsStueckmasse
                With objStueckmasse
                    'IDTeilarbeit
                    If Not Reader.IsDBNull(0) Then
                        .IDTeilarbeit = Reader.GetValue(0)
                    End If
                    'LosNrID
                    If Not Reader.IsDBNull(1) Then
                        .LosNrID = Reader.GetValue(1)
                    End If
                    'NbLb
                    If Not Reader.IsDBNull(2) Then
                        .NbLb = Reader.GetValue(2)
                    End If
                    'BaumartID
                    If Not Reader.IsDBNull(3) Then
                        .BaumartID = Reader.GetValue(3)
                    End If
                    'HksSorteID
                    If Not Reader.IsDBNull(4) Then
                        .HksSorteID = Reader.GetValue(4)
                    End If
                    'SortimentName
                    If Not Reader.IsDBNull(5) Then
                        .SortimentName = Reader.GetValue(5)
                    End If
                    'BHD_cmmR
                    If Not Reader.IsDBNull(6) Then
                        .BHD_cmmR = Reader.GetValue(6)
                    End If
                    'Stueckzahl
                    If Not Reader.IsDBNull(7) Then
                        .Stueckzahl = Reader.GetValue(7)
                    End If
                    'Kurzholz
                    If Not Reader.IsDBNull(8) Then
                        .Kurzholz = Reader.GetValue(8)
                    End If
                    'Entrindet
                    If Not Reader.IsDBNull(9) Then
                        .NkEntrindet = Reader.GetValue(9)
                    End If
                    'VolumenVerwertet_EfmoR 
                    If Not Reader.IsDBNull(10) Then
                        .VolumenVerwertet_EfmoR = Reader.GetValue(10)
                    End If
                    'VolumenVerwertet_EfmmR
                    If Not Reader.IsDBNull(11) Then
                        .VolumenVerwertet_EfmmR = Reader.GetValue(11)
                    End If
                    'NkVolumenStueck_EfmoR
                    If Not Reader.IsDBNull(12) Then
                        .NkVolumenStueck_EfmoR = Reader.GetValue(12)
                    End If
                    'NkVolumenEnergieholz_EfmmR
                    If Not Reader.IsDBNull(13) Then
                        .NkVolumenEnergieholz_EfmmR = Reader.GetValue(13)
                    End If
                    'VolumenEnergieholz_SrmmR
                    If Not Reader.IsDBNull(14) Then
                        .VolumenEnergieholz_SrmmR = Reader.GetValue(14)
                    End If
                    ' The list keeps its own reference to the object, so setting objStueckmasse to
                    ' Nothing afterwards neither removes nor clears the added entry.
                    arlStueckmasse.Add(objStueckmasse)
                    objStueckmasse = Nothing
                End With
            End While
            ' Shrinks the list capacity to its element count after all rows are added; it runs
            ' only when at least one row was found.
            arlStueckmasse.TrimToSize()
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not param Is Nothing Then param = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        GetM6StueckmasseNKEnergieHolz = arlStueckmasse

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetM6StueckmasseNKGesamt
    ' Purpose   : gibt alle nicht verkaufbaren Stückmassen zurück
    '---------------------------------------------------------------------------------------
    Public Shared Function GetM6StueckmasseNKGesamt(ByVal shtTaID As Short) As clsM6.clsStueckmasse

        ' Follows the single-record pattern of GetM6StueckmasseGesamt, but reads M6StueckmasseNK
        ' with BaumartID exactly -3 and has no ORDER BY, so which matching row comes first is up
        ' to the database. A default clsStueckmasse is returned when nothing matches.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim objStueckmasse As New clsM6.clsStueckmasse
        Dim shtBaumartFaellkopf As Short = -3

        ' Ordinals 0 to 14 follow this column list. Unlike GetM6StueckmasseNKEnergieHolz there is
        ' no LosNrID IS NULL condition, so a row with a LosNrID can be the one returned.
        strSql = "SELECT IDTeilarbeit, " & _
                        " LosNrID, NbLb, " & _
                        "BaumartID, HksSorteID, SortimentName, Bhd_cmmR, Stueckzahl, " & _
                        " Kurzholz, Entrindet, " & _
                        "VolumenVerwertet_EfmoR, " & _
                        " VolumenVerwertet_EfmmR, VolumenStueck_EfmoR, " & _
                        " VolumenEnergieholz_EfmmR, VolumenEnergieholz_SrmmR " & _
                 " FROM M6StueckmasseNK " & _
                 " WHERE IDTeilarbeit = ? AND BaumartID = ? "

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        objCmd.Connection = clsGlobal.cnnDbWork
        objCmd.CommandText = strSql

        param = objCmd.Parameters.Add("@IDTeilarbeit", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTeilarbeit"
        param.Value = shtTaID

        param = objCmd.Parameters.Add("@BaumartID", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "BaumartID"
        param.Value = shtBaumartFaellkopf

        Reader = objCmd.ExecuteReader()

        If Reader.HasRows Then
            While Reader.Read()
                With objStueckmasse
                    'IDTeilarbeit
                    If Not Reader.IsDBNull(0) Then
                        .IDTeilarbeit = Reader.GetValue(0)
                    End If
                    'LosNrID
                    If Not Reader.IsDBNull(1) Then
                        .LosNrID = Reader.GetValue(1)
                    End If
                    'NbLb
                    If Not Reader.IsDBNull(2) Then
                        .NbLb = Reader.GetValue(2)
                    End If
                    'BaumartID
                    If Not Reader.IsDBNull(3) Then
                        .BaumartID = Reader.GetValue(3)
                    End If
                    'HksSorteID
                    If Not Reader.IsDBNull(4) Then
                        .HksSorteID = Reader.GetValue(4)
                    End If
                    'SortimentName
                    If Not Reader.IsDBNull(5) Then
                        .SortimentName = Reader.GetValue(5)
                    End If
                    'BHD_cmmR
                    If Not Reader.IsDBNull(6) Then
                        .BHD_cmmR = Reader.GetValue(6)
                    End If
                    'Stueckzahl
                    If Not Reader.IsDBNull(7) Then
                        .Stueckzahl = Reader.GetValue(7)
                    End If
                    'Kurzholz
                    If Not Reader.IsDBNull(8) Then
                        .Kurzholz = Reader.GetValue(8)
                    End If
                    'Entrindet
                    If Not Reader.IsDBNull(9) Then
                        .NkEntrindet = Reader.GetValue(9)
                    End If
                    'VolumenVerwertet_EfmoR 
                    If Not Reader.IsDBNull(10) Then
                        .VolumenVerwertet_EfmoR = Reader.GetValue(10)
                    End If
                    'VolumenVerwertet_EfmmR
                    If Not Reader.IsDBNull(11) Then
                        .VolumenVerwertet_EfmmR = Reader.GetValue(11)
                    End If
                    'NkVolumenStueck_EfmoR
                    If Not Reader.IsDBNull(12) Then
                        .NkVolumenStueck_EfmoR = Reader.GetValue(12)
                    End If
                    'NkVolumenEnergieholz_EfmmR
                    If Not Reader.IsDBNull(13) Then
                        .NkVolumenEnergieholz_EfmmR = Reader.GetValue(13)
                    End If
                    'VolumenEnergieholz_SrmmR
                    If Reader.IsDBNull(14) Then
                        ' Leaving on a NULL keeps everything already copied from this row; only
                        ' VolumenEnergieholz_SrmmR stays unset.
                        Exit While
                    Else
                        .VolumenEnergieholz_SrmmR = Reader.GetValue(14)
                    End If
                    ' Ends the loop after the first row in every case.
                    Exit While
                End With
            End While
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not param Is Nothing Then param = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        GetM6StueckmasseNKGesamt = objStueckmasse

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : ExistLosM6StueckmasseNK
    ' Purpose   : prüft in der Stückmasse ob zu dem angegebenen Los Eingaben vorhanden sind
    '---------------------------------------------------------------------------------------
    Public Shared Function ExistLosM6StueckmasseNK(ByVal shtTaID As Short, ByVal shtLosID As Short) As Boolean

        ' Reports whether M6StueckmasseNK holds at least one row for the given IDTeilarbeit and
        ' LosNrID; no column values are read.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim bolResult As Boolean = False

        strSql = "SELECT IDTeilarbeit, LosNrID FROM M6StueckmasseNK " & _
                 " WHERE IDTeilarbeit = ? AND LosNrID = ? "

        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        objCmd.Connection = clsGlobal.cnnDbWork
        objCmd.CommandText = strSql

        param = objCmd.Parameters.Add("@IDTeilarbeit", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTeilarbeit"
        param.Value = shtTaID

        param = objCmd.Parameters.Add("@LosNrID", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "LosNrID"
        param.Value = shtLosID

        Reader = objCmd.ExecuteReader()

        ' HasRows is True as soon as one row matches, so several rows for the same Los still give
        ' True and no row gives False.
        bolResult = Reader.HasRows

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        ExistLosM6StueckmasseNK = bolResult

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetTextKostenart 
    ' Purpose   : Funktion gibt den Text von den länderspezifischen Definitionslisten zurück
    '---------------------------------------------------------------------------------------
    Public Shared Function GetTextKostenart(ByVal Sprache As Short, ByVal shtKostenartID As Short) As String
        ' Starts with the Germ column. The Select Case has no Case Else, so a Sprache value other
        ' than 1, 2 or 3 keeps this Germ query.
        Dim strSql As String = "SELECT Germ FROM DefM6ESTStuecksaetze"
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim strText As String = String.Empty

        'Check nach Sprache
        Select Case Sprache
            'Germ
            Case 1
                strSql = "SELECT Germ FROM DefM6ESTStuecksaetze"
                'Franz
            Case 2
                strSql = "SELECT Franz FROM DefM6ESTStuecksaetze"
                'Engl
            Case 3
                strSql = "SELECT Engl FROM DefM6ESTStuecksaetze"
        End Select

        ' The WHERE clause is appended after the language choice, so all three column variants
        ' share the same IDEST filter.
        strSql = strSql & " WHERE IDEST = ? "

        ' The definition tables are read over cnnDbHieb, not over the work connection used by the
        ' Stueckmasse functions above.
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        objCmd.Connection = clsGlobal.cnnDbHieb
        objCmd.CommandText = strSql

        param = objCmd.Parameters.Add("@IDEST", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDEST"
        param.Value = shtKostenartID

        Reader = objCmd.ExecuteReader()
        ' Only the first matching row is read; with no row or a NULL text the function returns
        ' String.Empty.
        If Reader.HasRows Then
            Reader.Read()
            If Not Reader.IsDBNull(0) Then
                strText = Reader.GetValue(0)
            End If
            ' Closing and clearing here makes the checks after End If skip their work when a row
            ' was found; without a row, those checks close the reader instead.
            Reader.Close()
            objCmd = Nothing
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        GetTextKostenart = strText

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetDef1TarifZeitEinheitID
    ' Purpose   : holt in der Definition der Tarife die Einheit-ID zurück
    '---------------------------------------------------------------------------------------
    Public Shared Function GetDef1TarifZeitEinheitID(ByVal Lohnform As Short, ByVal TarifID As Short) As Short

        ' Looks up the unit ID of a tariff, keyed by IDTarifNr. Lohnform 1 reads EinheitZeitID
        ' from Def1TarifZeit, and any other Lohnform reads EinheitStueckID from Def1TarifStueck.
        ' Returns 0 when the tariff is missing or its unit is NULL.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim shtEinheitID As Short

        ' Case Else also catches 0 and any unexpected Lohnform, so these query Def1TarifStueck.
        Select Case Lohnform
            Case 1
                strSql = "SELECT EinheitZeitID FROM Def1TarifZeit WHERE IDTarifNr = ? "
            Case Else
                strSql = "SELECT EinheitStueckID FROM Def1TarifStueck WHERE IDTarifNr = ? "
        End Select

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        objCmd.Connection = clsGlobal.cnnDbHieb
        objCmd.CommandText = strSql

        ' One parameter serves both queries, because each has a single ? for IDTarifNr.
        param = objCmd.Parameters.Add("@IDTarifNr", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTarifNr"
        param.Value = TarifID

        Reader = objCmd.ExecuteReader()
        If Reader.HasRows Then
            Reader.Read()
            If Not Reader.IsDBNull(0) Then
                ' The value is narrowed implicitly to Short under Option Strict Off.
                shtEinheitID = Reader.GetValue(0)
            End If
            Reader.Close()
            objCmd = Nothing
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        GetDef1TarifZeitEinheitID = shtEinheitID

    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetTextDefM6EinheitZeit
    ' Purpose   : holt in der Definition der Einheiten den Text für Einheiten aus DefM6EinheitZeit
    '---------------------------------------------------------------------------------------
    Public Shared Function GetTextDefM6EinheitZeit(Sprache As Short, EinheitID As Integer, IDMotormanuell As Short) As String
        ' Returns the Germ, Franz or Engl text from DefM6EinheitZeit for the pair of unit ID and
        ' IDMotormanuell. Any other Sprache falls back to the Germ column, and the result is
        ' String.Empty when no row matches or the text is NULL.
        Dim strSql As String = "SELECT Germ FROM DefM6EinheitZeit"
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim strText As String = String.Empty

        'Check nach Sprache
        Select Case Sprache
            'Germ
            Case 1
                strSql = "SELECT Germ FROM DefM6EinheitZeit"
                'Franz
            Case 2
                strSql = "SELECT Franz FROM DefM6EinheitZeit"
                'Engl
            Case 3
                strSql = "SELECT Engl FROM DefM6EinheitZeit"
        End Select

        strSql = strSql & " WHERE IDEHZeit = ? AND IDMotormanuell = ? "

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        objCmd.Connection = clsGlobal.cnnDbHieb
        objCmd.CommandText = strSql

        ' EinheitID is bound as Integer and IDMotormanuell as SmallInt; their order must match the
        ' two ? in the WHERE clause.
        param = objCmd.Parameters.Add("@IDEHZeit", System.Data.OleDb.OleDbType.Integer)
        param.SourceColumn = "IDEHZeit"
        param.Value = EinheitID

        param = objCmd.Parameters.Add("@IDMotormanuell", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDMotormanuell"
        param.Value = IDMotormanuell


        Reader = objCmd.ExecuteReader()
        If Reader.HasRows Then
            Reader.Read()
            If Not Reader.IsDBNull(0) Then
                strText = Reader.GetValue(0)
            End If
            Reader.Close()
            objCmd = Nothing
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

        GetTextDefM6EinheitZeit = strText
    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetDef1TarifZeitWertGrenzen
    ' Purpose   : gibt für den übergebenen Zeittarif die Grenzen und die ersten und letzten Werte zurück
    '---------------------------------------------------------------------------------------
    Public Shared Sub GetDef1TarifZeitWertGrenzen(ByVal TarifID As Short, _
                                                  ByRef BezugVonMin As Single, _
                                                  ByRef BezugBisMax As Single, _
                                                  ByRef WertLeistungMaschineFirst As Single, _
                                                  ByRef WertLeistungMaschineLast As Single, _
                                                  ByRef WertArbeiterFirst As Single, _
                                                  ByRef WertArbeiterLast As Single, _
                                                  ByRef WertMSaegeFirst As Single, _
                                                  ByRef WertMSaegeLast As Single)

        ' Walks all Def1TarifZeitWert rows of a time tariff, sorted by BezugVon then BezugBis.
        ' Through ByRef arguments it returns the BezugVon and three values of the first row, plus
        ' the BezugBis and three values of the last row. With no rows, none of the ByRef arguments
        ' is touched, so the caller's previous values remain.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        ' Per-row buffers that are not reset between rows: a NULL column repeats the previous
        ' row's value, and a NULL in the first row leaves 0.
        Dim sngBezugVon As Single
        Dim sngWertLeistungMaschine As Single
        Dim sngWertArbeiter As Single
        Dim sngWertMSaege As Single

        strSql = "SELECT BezugVon, BezugBis, WertLeistungMaschine, WertArbeiter, WertMSaege " & _
                 "FROM Def1TarifZeitWert WHERE  IDTarifNr = ? " & _
                 "ORDER BY BezugVon, BezugBis"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        objCmd.Connection = clsGlobal.cnnDbHieb
        objCmd.CommandText = strSql

        param = objCmd.Parameters.Add("@IDTarifNr", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTarifNr"
        param.Value = TarifID

        Reader = objCmd.ExecuteReader()

        If Reader.HasRows = True Then
            ' Row counter, used only to tell the first row apart from the later ones.
            Dim Cnt As Integer = 0
            While Reader.Read()
                If Not Reader.IsDBNull(0) Then
                    sngBezugVon = Reader.GetValue(0)
                End If
                If Not Reader.IsDBNull(1) Then
                    ' Written straight into the ByRef argument on every non-NULL row. After the
                    ' loop it holds the BezugBis of the last such row in BezugVon order, which is
                    ' the largest value only if the ranges follow that order.
                    BezugBisMax = Reader.GetValue(1)
                End If
                If Not Reader.IsDBNull(2) Then
                    sngWertLeistungMaschine = Reader.GetValue(2)
                End If
                If Not Reader.IsDBNull(3) Then
                    sngWertArbeiter = Reader.GetValue(3)
                End If
                If Not Reader.IsDBNull(4) Then
                    sngWertMSaege = Reader.GetValue(4)
                End If

                ' Applies to the first row only. For rows 0–10, 10–20 and 20–30 with WertArbeiter
                ' 5, 7 and 9, BezugVonMin becomes 0 and WertArbeiterFirst becomes 5.
                If Cnt = 0 Then
                    BezugVonMin = sngBezugVon
                    WertLeistungMaschineFirst = sngWertLeistungMaschine
                    WertArbeiterFirst = sngWertArbeiter
                    WertMSaegeFirst = sngWertMSaege
                End If

                ' Overwritten on every row, so in the example above WertArbeiterLast ends at 9 and
                ' BezugBisMax at 30, both taken from the 20–30 row.
                WertLeistungMaschineLast = sngWertLeistungMaschine
                WertArbeiterLast = sngWertArbeiter
                WertMSaegeLast = sngWertMSaege
                Cnt = Cnt + 1
            End While
            ' Closed inside the branch, so the general cleanup below only has real work in the
            ' no-row case.
            Reader.Close()
            objCmd = Nothing
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not param Is Nothing Then param = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : GetDef1TarifStueckWertGrenzen
    ' Purpose   : gibt für den übergebenen Stücktarif die Grenzen und die ersten und letzten Werte zurück
    '---------------------------------------------------------------------------------------
    Public Shared Sub GetDef1TarifStueckWertGrenzen(ByVal TarifID As Short, _
                                                    ByRef BezugVonMin As Single, _
                                                    ByRef BezugBisMax As Single, _
                                                    ByRef LohnkostenFirst As Single, _
                                                    ByRef LohnkostenLast As Single, _
                                                    ByRef SachkostenFirst As Single, _
                                                    ByRef SachkostenLast As Single)

        ' Piece-tariff counterpart of GetDef1TarifZeitWertGrenzen. It applies the same ordering
        ' and first/last logic to Def1TarifStueckWert, returning Lohnkosten and Sachkosten instead
        ' of the three time values. ByRef arguments stay unchanged when the tariff has no rows.
        Dim strSql As String
        Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim objCmd As New System.Data.OleDb.OleDbCommand
        Dim param As New System.Data.OleDb.OleDbParameter
        Dim sngBezugVon As Single
        Dim sngLohnkosten As Single
        Dim sngSachkosten As Single

        ' Sorting by BezugVon and BezugBis is what makes the first row the one with the lowest
        ' BezugVon; without it, first and last would depend on the database's row order.
        strSql = "SELECT BezugVon, BezugBis, Lohnkosten, Sachkosten FROM Def1TarifStueckWert WHERE IDTarifNr = ? ORDER BY BezugVon, BezugBis"

        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()

        objCmd.Connection = clsGlobal.cnnDbHieb
        objCmd.CommandText = strSql

        param = objCmd.Parameters.Add("@IDTarifNr", System.Data.OleDb.OleDbType.SmallInt)
        param.SourceColumn = "IDTarifNr"
        param.Value = TarifID

        Reader = objCmd.ExecuteReader()

        If Reader.HasRows = True Then
            Dim Cnt As Integer = 0
            While Reader.Read()
                If Not Reader.IsDBNull(0) Then
                    sngBezugVon = Reader.GetValue(0)
                End If
                If Not Reader.IsDBNull(1) Then
                    ' As in the time version, BezugBisMax ends up holding the last non-NULL
                    ' BezugBis in sort order.
                    BezugBisMax = Reader.GetValue(1)
                End If
                If Not Reader.IsDBNull(2) Then
                    sngLohnkosten = Reader.GetValue(2)
                End If
                If Not Reader.IsDBNull(3) Then
                    sngSachkosten = Reader.GetValue(3)
                End If

                ' Example: rows 0–50 with Lohnkosten 2.0 and 50–100 with Lohnkosten 3.5 give
                ' BezugVonMin 0, BezugBisMax 100, LohnkostenFirst 2.0 and LohnkostenLast 3.5.
                If Cnt = 0 Then
                    BezugVonMin = sngBezugVon
                    LohnkostenFirst = sngLohnkosten
                    SachkostenFirst = sngSachkosten
                End If

                LohnkostenLast = sngLohnkosten
                SachkostenLast = sngSachkosten
                Cnt = Cnt + 1
            End While
            Reader.Close()
            objCmd = Nothing
        End If

        If Reader.IsClosed = False Then Reader.Close()
        If Not Reader Is Nothing Then Reader = Nothing
        If Not param Is Nothing Then param = Nothing
        If Not objCmd Is Nothing Then objCmd = Nothing

    End Sub

End Class
