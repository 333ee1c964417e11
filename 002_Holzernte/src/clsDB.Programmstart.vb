Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class clsDB

#Region "Declarations"
    ''' <summary>
    ''' Further connections to the HIEB database, used while a reader holds DBConnection1 or 2.
    ''' </summary>
    Public Shared DBConnection2 As OleDbConnection
    Public Shared DBConnection3 As OleDbConnection
    Public Shared DBConnection4 As OleDbConnection
    ''' <summary>
    ''' The WORK database of the user (= clsGlobal.cnnDbWork).
    ''' </summary>
    Public Shared UserDBConnection1 As OleDbConnection
    Public Shared strDBConnection As String
    Public Shared strDBTyp As String
    ''' <summary>
    ''' Follows the FROM clause of the lookups, so the Standard row (-1) comes first.
    ''' </summary>
    Public Shared strStandardSort As String
    Public Shared strUSER As String
    Public Shared strUGRUPPE As String
    Public Shared strEXCELExportPath As String
    Public Shared strELDATExportPath As String
    Public Shared strKLUPPImportPath As String
    Public Shared strKLUPPAlreadyImpPath As String
    Public Shared strKluppFileTyp As String
    Public Shared strInstart As String
    Public Shared strZBaum As String
    Public Shared intchecked As Short
    Public Shared strLibHESchaftDLL As String
    Public Shared strLibHEBhdVerteilDLL As String
    Public Shared strLibHEHoehenkurvenDLL As String
    Public Shared strLibHEEnergieholzDLL As String
    Public Shared strLibHEBiomasseDLL As String
    Public Shared strLibHEEstDLL As String
#End Region

    ''' <summary>
    ''' Sets the start-up state from the settings and opens the connections to HIEB and WORK.
    ''' </summary>
    Public Shared Sub Programmstart()
        With My.Settings
            strDBConnection = .nethiebConnectionString
            strDBTyp = .Database_DBTyp
            strSprache = .Workplace_Sprache
            strUSER = .Workplace_DefaultUserName
            strInstart = .Workplace_Instart
            strKluppFileTyp = .Workplace_KluppFileTyp
            strZBaum = .Workplace_ZBaum
            strEXCELExportPath = .ReportsPath_EXCELPath
            strELDATExportPath = .ReportsPath_EXCELPath
            strKLUPPImportPath = System.IO.Path.Combine(Application.StartupPath, .KluppPath_Import)
            strKLUPPAlreadyImpPath = System.IO.Path.Combine(Application.StartupPath, .KluppPath_AlreadyImported)
            strLibHESchaftDLL = .HolzernteAssemblys_Schaft
            strLibHEBhdVerteilDLL = .HolzernteAssemblys_BhdVerteilung
            strLibHEHoehenkurvenDLL = .HolzernteAssemblys_Hoehenkurven
            strLibHEEnergieholzDLL = .HolzernteAssemblys_Energieholz
            strLibHEBiomasseDLL = .HolzernteAssemblys_Biomasse
            strLibHEEstDLL = .HolzernteAssemblys_EST
            clsGlobal.LogDateiName = System.IO.Path.Combine(Application.StartupPath, "Holzernte.log")
        End With
        ' Access stores Yes/No as -1/0.
        intTrue = -1 : intFalse = 0
        intTrue_WORK = -1 : intFalse_WORK = 0
        strDelete = "DELETE" : strDelete_WORK = "DELETE"
        strStandardSort = " ORDER BY Standard"
        clsGlobal.serieErrorListen = New clsHEError

        DBConnection1 = New OleDbConnection(strDBConnection)
        DBConnection2 = New OleDbConnection(strDBConnection)
        DBConnection3 = New OleDbConnection(strDBConnection)
        DBConnection4 = New OleDbConnection(strDBConnection)
        UserDBConnection1 = New OleDbConnection(My.Settings.networkConnectionString)
        DBConnection1.Open()
        UserDBConnection1.Open()
        clsGlobal.cnnDbHieb = DBConnection1
        clsGlobal.cnnDbWork = UserDBConnection1

        sqlCommand = New OleDbCommand("SELECT Major, Minor FROM Version", DBConnection1)
        reader = sqlCommand.ExecuteReader()
        If reader.Read() Then clsGlobal.flagDBVersion82andHigher = CInt(reader(0)) * 100 + CInt(reader(1)) >= 802
        reader.Close()
        sqlCommand = New OleDbCommand("SELECT UGruppe FROM Def1User WHERE UID = ?", DBConnection1)
        sqlCommand.Parameters.AddWithValue("@UID", strUSER)
        strUGRUPPE = CStr(sqlCommand.ExecuteScalar())
        ' The day's date of the session, and the program's own forest office and state. strDate
        ' is both a header's text and a value for date columns, so it takes the form that the
        ' database reads as a date in any locale.
        Lib_global.dtakt = Now
        Lib_global.strDate = Format(Lib_global.dtakt, "yyyy-MM-dd")
        Lib_IROM.readForstamt()
    End Sub

    ''' <summary>
    ''' The highest species code of the program (Def1BaZuordnung); codes of an interface above it
    ''' are refused.
    ''' </summary>
    Public Shared Function GetBACodeHolzernteMax() As Short
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        Return CShort(New OleDbCommand("SELECT Max(IDBa) FROM Def1BaZuordnung", clsGlobal.cnnDbHieb).ExecuteScalar())
    End Function

    ''' <summary>
    ''' The highest series number in M0Serien, 0 without a series.
    ''' </summary>
    Public Shared Function GetM0SerienIDSerieMax() As Integer
        If clsGlobal.cnnDbHieb.State = ConnectionState.Closed Then clsGlobal.cnnDbHieb.Open()
        Dim objMax As Object = New OleDbCommand("SELECT Max(IDSerie) FROM M0Serien", clsGlobal.cnnDbHieb).ExecuteScalar()
        Return If(IsDBNull(objMax), 0, CInt(objMax))
    End Function

End Class
