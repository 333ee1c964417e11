Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The form holds both the dialog and all update logic. The text boxes tbPfadNameHiebDB, tbExePfad
''' and tbStandardpfad are read directly as inputs by the methods below.
''' </summary>
Public Class Form1

    Dim cat As New ADOX.Catalog
    Public flagDBVersion82andHigher As Boolean = False
    ''' <summary>
    ''' Shared connection used by every database helper. Start builds it, each helper opens it when
    ''' State is 0 (Closed), and it stays open until the end of the Start handler.
    ''' </summary>
    Public connHieb As OleDb.OleDbConnection
    ''' <summary>
    ''' Written as a quoted text literal into the Datum column of the Version table, both when that
    ''' table is created and when it is updated.
    ''' </summary>
    Public strDatumNeueVersion As String = "01.05.2020"
    ''' <summary>
    ''' Target version of this updater. Start compares it with the stored version, and only a
    ''' database older than this one triggers any change.
    ''' </summary>
    Public vUpdateVersion As Version = New Version("8.2.0.0")
    ''' <summary>
    ''' Result of GetDBVersion for the current run. Nothing means the version could not be read, and
    ''' the Start run then leaves the database schema untouched.
    ''' </summary>
    Public vVorhandeneDBVersion As Version = Nothing
    ''' <summary>
    ''' Version assumed when the database has no usable Version table. Start also uses it as the
    ''' signal to create and seed that table before stamping the new version.
    ''' </summary>
    Public vErstVersion As Version = New Version("8.0.0.0")

    'Pfad und Dateiname Holzernte Access Datenbank (befüllt beim LOAD des Formulars)
    Private Const constStandardpfad As String = "C:\Holzernte82"
    ''' <summary>
    ''' Backing field for HolzernteStandardPfad. Form1_Load fills it from the constant, and the
    ''' folder dialog can replace it.
    ''' </summary>
    Private strHolzernteStandardPfad As String

    ''' <summary>
    ''' Root folder that CheckFolderHolzernte uses to derive the default paths of netHieb.accdb and
    ''' App\Holzernte.exe.
    ''' </summary>
    Property HolzernteStandardPfad As String
        Get
            Return strHolzernteStandardPfad
        End Get
        Set(value As String)
            strHolzernteStandardPfad = value
        End Set
    End Property


    ''' <summary>
    ''' Runs the whole update. Backups can abort it before the database is touched, while failures
    ''' after that point are only logged and the sequence continues.
    ''' </summary>
    Private Sub butStart_Click(sender As Object, e As EventArgs) Handles butStart.Click

        ' Assigning rather than appending discards the messages written earlier by the load and
        ' folder checks.
        tbStatus.Text = "Start Update Datenbank" & vbCrLf

        Dim fUpdateTable As Boolean = False

        Dim strFullPfadDBSource As String
        strFullPfadDBSource = tbPfadNameHiebDB.Text
        Dim strFullPfadEXE As String
        strFullPfadEXE = tbExePfad.Text

        ' Only a blank or whitespace path is rejected here. The placeholder "   ???
        ' \netHieb.accdb" that CheckFolderHolzernte writes for a missing file is not blank, so it
        ' passes this check.
        If strFullPfadDBSource.Trim = "" Then
            MsgBox("Keine Datenbank angegeben.")
            tbStatus.Text = "Abbruch Update Datenbank." & vbCrLf
            Exit Sub
        End If

        'Datenbanksicherung erstellen
        If Not SicherungDatenbank() Then Exit Sub

        'Programm-Exe-Sicherung erstellen
        If Not SicherungProgramm() Then Exit Sub

        ' The connection object is only constructed here. GetDBVersion is the first call that
        ' actually opens it.
        connHieb = GetConnectionOleDb(strFullPfadDBSource)

        'Füge neue Spalten zu existierender Datenbank hinzu
        vVorhandeneDBVersion = GetDBVersion(connHieb)
        ' With Nothing, none of the Select cases run and fUpdateTable stays False, so the run goes
        ' straight to closing the connection and "Update beendet".
        If Not vVorhandeneDBVersion Is Nothing Then

            Select Case vUpdateVersion.CompareTo(vVorhandeneDBVersion)
                ' The database is newer than 8.2.0.0. Nothing is changed and no status line is
                ' written.
                Case -1
                Case 0
                    tbStatus.Text = "Datenbank ist auf dem aktuellen Stand." & vbCrLf
                Case 1
                    fUpdateTable = True
            End Select

        End If

        If fUpdateTable Then
            If (vVorhandeneDBVersion.Major = 8) And (vVorhandeneDBVersion.Minor < 2) Then 'Version 8.0.0.0 und 8.1.0.1  auf 8.2.0.0

                If vVorhandeneDBVersion.CompareTo(vErstVersion) = 0 Then
                    'Erstelle neue Versionstabelle und trage aktuellen Versionseintrag in Tabelle ein
                    CreateTable_Version(vErstVersion, strDatumNeueVersion)
                End If

                UpdateTableVersion(vUpdateVersion, strDatumNeueVersion)

                tbStatus.Text &= vbCrLf

                'Erstelle Holzernte-Allgemein Definitionstabellen
                Dim bCreateDefTab_zDefBioKompBA As Boolean
                ' Each CreateTable call returns True only when its CREATE TABLE succeeded. If the
                ' table already exists from an earlier run, the call returns False and the
                ' matching Fill below is skipped, so the reference rows are not inserted a second
                ' time.
                bCreateDefTab_zDefBioKompBA = CreateTable_zDefBioKompBA()

                Dim bCreateDefTab_zDefBioKompKoeff As Boolean
                bCreateDefTab_zDefBioKompKoeff = CreateTable_zDefBioKompKoeff()

                Dim bCreateDefTab_zDefStoffgehaltBA As Boolean
                bCreateDefTab_zDefStoffgehaltBA = CreateTable_zDefStoffgehaltBA()

                Dim bCreateDefTab_zDefStoffgehaltKoeff As Boolean
                bCreateDefTab_zDefStoffgehaltKoeff = CreateTable_zDefStoffgehaltKoeff()

                '  Erstelle XML-Schema- und Daten-Files als Behelf für die Aktualisierung der Stammdatentabellen
                ErstelleStammdatenXMLFiles()

                ' Bedingtes Import der Inhalte der Stammdatentabellen von den  XML-Files in die AccessDBase

                If bCreateDefTab_zDefBioKompBA Then
                    ' The Fill methods read the XML schema and data files that
                    ' ErstelleStammdatenXMLFiles has just written into Application.StartupPath.
                    FillDefBioKompBA()
                End If

                If bCreateDefTab_zDefBioKompKoeff Then
                    FillDefBioKompKoeff()
                End If

                If bCreateDefTab_zDefStoffgehaltBA Then
                    FillDefStoffgehaltBA()
                End If

                If bCreateDefTab_zDefStoffgehaltKoeff Then
                    FillDefStoffgehaltKoeff()
                End If

                'Holzernte-Spezifisch----- Spalten Tabelle tblM4Los
                Dim bColEnergieholzLostblM4Los As Boolean = CreateColumn("M4Los", "EnergieholzLos", "YESNO")

                ' The empty lines separate the column groups of each table in the status log.
                tbStatus.Text &= vbCrLf

                'Holzernte-Spezifisch----- Spalten Tabelle tblVor4Sortimente
                Dim bColEnergieholzLostblVor4Sortimente As Boolean = CreateColumn("Vor4Sortimente", "EnergieholzLos", "YESNO")

                tbStatus.Text &= vbCrLf

                'Holzernte-Spezifisch----- Spalten Tabelle tblResBaHieb
                Dim bCol_BiomasseKomp_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseKomp_kg", "SINGLE")
                ' Each CreateColumn call sends one ALTER TABLE. If a column already exists, only
                ' that call fails and logs an error, and the remaining columns are still
                ' attempted.
                Dim bCol_BiomasseStock_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseStock_kg", "SINGLE")
                Dim bCol_BiomasseStockRinde_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseStockrinde_kg", "SINGLE")
                Dim bCol_BiomasseStockMitRinde_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseStockMitRinde_kg", "SINGLE")
                Dim bCol_BiomasseDerbGesamt_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseDerbGesamt_kg", "SINGLE")
                Dim bCol_BiomasseRindeDerbGesamt_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseRindeDerbGesamt_kg", "SINGLE")
                Dim bCol_BiomasseDerbGesamtMitRinde_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseDerbGesamtMitRinde_kg", "SINGLE")
                Dim bCol_BiomasseNichtDerbMitRinde_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseNichtDerbMitRinde_kg", "SINGLE")
                Dim bCol_BiomasseNadeln_kg As Boolean = CreateColumn("ResBaHieb", "BiomasseNadeln_kg", "SINGLE")

                tbStatus.Text &= vbCrLf

                'Holzernte-Spezifisch-----Spalten Tabelle tblResBaKollHieb
                Dim bCol_BiomasseKomp_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseKomp_kg", "SINGLE")
                ' The ResBaKollHieb table receives the same nine biomass columns as ResBaHieb,
                ' with identical names and type SINGLE.
                Dim bCol_BiomasseStock_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseStock_kg", "SINGLE")
                Dim bCol_BiomasseStockRinde_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseStockrinde_kg", "SINGLE")
                Dim bCol_BiomasseStockMitRinde_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseStockMitRinde_kg", "SINGLE")
                Dim bCol_BiomasseDerbGesamt_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseDerbGesamt_kg", "SINGLE")
                Dim bCol_BiomasseRindeDerbGesamt_kg_Bako As Boolean = CreateColumn("ResBaKollHieb", "BiomasseRindeDerbGesamt_kg", "SINGLE")
                Dim bCol_BiomasseDerbGesamtMitRinde_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseDerbGesamtMitRinde_kg", "SINGLE")
                Dim bCol_BiomasseNichtDerbMitRinde_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseNichtDerbMitRinde_kg", "SINGLE")
                Dim bCol_BiomasseNadeln_kg_BaKo As Boolean = CreateColumn("ResBaKollHieb", "BiomasseNadeln_kg", "SINGLE")

                tbStatus.Text &= vbCrLf

                'Holzernte-Spezifisch-----Spalten Tabelle tblResSorterloes
                Dim bCol_Vol_VfmoR_oA As Boolean = CreateColumn("ResSorterloes", "Vol_VfmoR_oA", "SINGLE")
                ' The five volume, weight and biomass columns for ResSorterloes are added the same
                ' way, each as SINGLE.
                Dim bCol_Vol_VfmmR_oA As Boolean = CreateColumn("ResSorterloes", "Vol_VfmmR_oA", "SINGLE")
                Dim bCol_Gewicht_tatro_oA As Boolean = CreateColumn("ResSorterloes", "Gewicht_tatro_oA", "SINGLE")
                Dim bCol_Biomasse_mR_kg As Boolean = CreateColumn("ResSorterloes", "Biomasse_mR_kg", "SINGLE")
                Dim bCol_Biomasse_oR_kg As Boolean = CreateColumn("ResSorterloes", "Biomasse_oR_kg", "SINGLE")

            ElseIf (vVorhandeneDBVersion.Major = 8) And (vVorhandeneDBVersion.Minor = 2) Then 'Übergang zu Version 83

            End If
        End If

        ' Files are copied only when the schema update ran in this session. A database that is
        ' already current or newer receives neither the new program nor the new work database.
        If fUpdateTable Then
            'Kopiere die update-Programmversion(exe) aus dem Applicationordner nach Holzernte
            Dim strExeNameNew As String = My.Settings.DateiNameEXENeu
            ' The program file is copied only when the program scope box is checked. The work
            ' database is copied unconditionally inside this block.
            If cbxUmfangProg.CheckState = CheckState.Checked Then
                NeueExeKopieren(strExeNameNew)
            End If

            'Kopiere die updatete netWork-Datenbankdatei aus dem Applicationordner nach Holzernte
            NeueWorkDBKopieren()
        End If

        ' Closes the shared connection that the helpers left open. The next Start run builds a
        ' fresh connection object.
        If connHieb.State = ConnectionState.Open Then
            connHieb.Close()
        End If

        tbStatus.Text &= vbCrLf
        tbStatus.Text &= "Update beendet."

    End Sub

    ''' <summary>
    ''' Writes the four reference tables as schema/data XML file pairs into the application folder.
    ''' The Fill methods later import these files into the newly created Access tables.
    ''' </summary>
    Private Sub ErstelleStammdatenXMLFiles()

        ' Behelf, aber auch hilfreich für Hotfixes:
        ' Erstellung XML-Files für Import Inhalt Stammdatentabellen nach AccessDB

        ' Definitionen über Biokompartimente:
        '       - zDef_BioKompBA --> Zuordnung über IDBAHolzernte zu den Biomassenkompartimenten
        '       - zDef_BioKompKoeff --> Koeffizienten der Biomassenkompartimente
        '
        ' Definitionen über Nährstoffkompartimente
        '       - zDef_StoffgehaltBA---> Zuordnung über IDBAHolzernte zu den Nährstoffkompartimenten
        '       - zDef_StoffgehaltKoeff--> Stoffgehalte der Nährstoffkompartimente


        'BioKomp
        '=======
        'Definitionen über Biomassenkompartimente

        '   Stammdatentabellen bereitstellen (zDef___ xxxx Tabellen)
        Dim m_clsBiomasseKompartiment As New clsBiomasseKompartiment
        ' The source tables are taken from properties of freshly created class instances, not from
        ' the database. Whatever those classes build is exactly what gets imported.
        Dim tblEistDefBioKompBA As DataTable
        tblEistDefBioKompBA = m_clsBiomasseKompartiment.tblBA
        Dim tblEistDefBioKompKoeff As DataTable
        tblEistDefBioKompKoeff = m_clsBiomasseKompartiment.tblCoef

        '   Stammdatentabellen als XML-Files schreiben (Inhalt für zDefXML-Stammdatentabellen Accessdb)
        '       Tabellenname vor dem Schreiben mit Default StandardTabellennamen überschreiben, um 
        '       Standardnamen der Tabelle im  _schema und _data - Dateiname in der weiterverarbeitung
        '       dort zu generieren. Bsp zDef_BioKompBA_schema.xml--> Tabelle-Name "zDef_BioKompBA"
        tblEistDefBioKompBA.TableName = "zDef_BioKompBA"
        ' Renaming the table before writing makes the schema file carry the table name
        ' zDef_BioKompBA, so ReadXmlSchema in the Fill method rebuilds a table of that name with
        ' typed columns. Existing files are replaced on every run.
        tblEistDefBioKompBA.WriteXmlSchema(Application.StartupPath & "\zDef_BioKompBA_schema.xml", True)
        tblEistDefBioKompBA.WriteXml(Application.StartupPath & "\zDef_BioKompBA_data.xml", True)

        tblEistDefBioKompKoeff.TableName = "zDef_BioKompKoeff"
        ' The same schema-then-data pair is written for the coefficient table, under the name
        ' zDef_BioKompKoeff.
        tblEistDefBioKompKoeff.WriteXmlSchema(Application.StartupPath & "\zDef_BioKompKoeff_schema.xml", True)
        tblEistDefBioKompKoeff.WriteXml(Application.StartupPath & "\zDef_BioKompKoeff_data.xml", True)


        'StoffGehalt (Definitionen über Nährstoff-Kompartimente) und deren Koeffizienten
        '==
        Dim m_clsStoffgehalt As New clsStoffgehalt
        Dim tblEistDefStoffgehaltBA As DataTable
        ' These two tables come from the nutrient-content class and become the files for
        ' zDef_StoffgehaltBA and zDef_StoffgehaltKoeff.
        tblEistDefStoffgehaltBA = m_clsStoffgehalt.tblBA
        Dim tblEistDefStoffgehaltKoeff As DataTable
        tblEistDefStoffgehaltKoeff = m_clsStoffgehalt.tblStoffGehalt

        '   Stammdatentabellen als XML-Files schreiben (Inhalt für zDefXML-Stammdatentabellen Accessdb)
        '       Tabellenname vor dem Schreiben mit Default StandardTabellennamen überschreiben, um 
        '       Standardnamen der Tabelle im  _schema und _data - Dateiname in der weiterverarbeitung
        '       dort zu generieren. Bsp zDef_StoffgehaltBA_schema.xml--> Tabelle-Name "zDef_StoffgehaltBA"
        tblEistDefStoffgehaltBA.TableName = "zDef_StoffgehaltBA"
        tblEistDefStoffgehaltBA.WriteXmlSchema(Application.StartupPath & "\zDef_StoffgehaltBA_schema.xml", True)
        tblEistDefStoffgehaltBA.WriteXml(Application.StartupPath & "\zDef_StoffgehaltBA_data.xml", True)

        tblEistDefStoffgehaltKoeff.TableName = "zDef_StoffgehaltKoeff"
        ' The file names here must match the names that FillDefStoffgehaltKoeff opens, or the
        ' import reads nothing.
        tblEistDefStoffgehaltKoeff.WriteXmlSchema(Application.StartupPath & "\zDef_StoffgehaltKoeff_schema.xml", True)
        tblEistDefStoffgehaltKoeff.WriteXml(Application.StartupPath & "\zDef_StoffgehaltKoeff_data.xml", True)

    End Sub


    'Suche Access-Datenbankdatei  netHieb.accdb
    Private Sub butOpenFile_Click(sender As Object, e As EventArgs) Handles butOpenFile.Click

        ' Lets the user pick the database file. The dialog shows only .accdb files.
        OpenFileDialogDB.DefaultExt = ".accdb"
        OpenFileDialogDB.CheckPathExists = True
        ' The dialog starts in the fixed constant folder, not in a folder the user chose with the
        ' standard path button.
        OpenFileDialogDB.InitialDirectory = constStandardpfad
        OpenFileDialogDB.Filter = "MSAccess 2010|*.accdb"

        If OpenFileDialogDB.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strFilename As String
            strFilename = OpenFileDialogDB.FileName

            ' The chosen path is used as given. Start and SicherungDatenbank read it back from
            ' this text box.
            tbPfadNameHiebDB.Text = strFilename
        End If

    End Sub

    ''' <summary>
    ''' Builds an ACE OLE DB connection for the given file. It never opens the connection and
    ''' returns Nothing if the constructor throws.
    ''' </summary>
    Public Function GetConnectionOleDb(strDBPath As String) As OleDb.OleDbConnection

        Dim oleDBConnection As OleDbConnection = Nothing
        ' The Microsoft.ACE.OLEDB.12.0 provider must be installed. The path is appended without
        ' quoting.
        Dim strConnectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strDBPath

        Try
            ' The "ok" status line only means the connection object was created. Whether the file
            ' can actually be opened is first tested in GetDBVersion.
            oleDBConnection = New OleDbConnection(strConnectionString)

            tbStatus.Text &= "Datenbankverbindung ok" & vbCrLf
        Catch ex As Exception
            Dim strLog = "Verbindung zur Datenbank (" & strDBPath & ") schlug fehl: "
            tbStatus.Text &= strLog & vbCrLf & " " & ex.Message

        End Try

        Return oleDBConnection

    End Function

    ''' <summary>
    ''' Returns True when no backup is requested or the backup succeeded. It returns False, which
    ''' makes Start stop, when the path is blank or the copy failed.
    ''' </summary>
    Private Function SicherungDatenbank() As Boolean

        'Datenbank-Dateisicherung erstellen
        Dim strFullPfadDBSource As String
        strFullPfadDBSource = tbPfadNameHiebDB.Text

        ' Exit Function leaves the return value at its default of False, so the caller aborts.
        If strFullPfadDBSource.Trim = String.Empty Then
            MsgBox("Abbruch: Keine Datenbank im Textfeld angegeben !")
            Exit Function
        End If

        'Datei sichern wenn cbxUmfangDB und cbxBackupDB angeklickt
        If cbxUmfangDB.CheckState = CheckState.Checked Then
            ' A backup is made only when both the database scope box and the backup box are
            ' checked. Otherwise the method falls through to True.
            If cbxBackupDB.CheckState = CheckState.Checked Then
                If Not SicherungErstellenDB(strFullPfadDBSource) Then
                    tbStatus.Text &= "Update abgebrochen - Datenbanksicherung gescheitert !"
                    MsgBox("Hinweis zur Selbsthilfe: " & "Erstellen Sie eine Sicherung der Datenbank netHieb.accdb von Hand " & "und deaktivieren Sie danach die Sicherungsoption bevor Sie das Update erneut starten.")
                    Exit Function
                Else
                    ' The assignment replaces the whole status text, including the backup path
                    ' that SicherungErstellenDB had just appended.
                    tbStatus.Text = "Sicherung Datenbank erfolgreich." & vbCrLf

                End If


            End If
        End If

        ' Also reached when the backup options are unchecked, so skipping the backup still allows
        ' the update to continue.
        Return True
    End Function

    ''' <summary>
    ''' Same contract as SicherungDatenbank, but for the program file, driven by the program scope
    ''' and EXE backup boxes.
    ''' </summary>
    Private Function SicherungProgramm() As Boolean

        'Programm-Dateisicherung erstellen
        Dim strFullPfadEXE As String
        ' The EXE path is not checked for blank here. A blank or placeholder path makes the copy
        ' in SicherungErstellenEXE throw, which returns False and stops the update.
        strFullPfadEXE = tbExePfad.Text

        'Datei sichern wenn cbxUmfangProg und cbxBackupEXE angeklickt
        If cbxUmfangProg.CheckState = CheckState.Checked Then
            If cbxBackupEXE.CheckState = CheckState.Checked Then
                ' Exit Function below returns the default False, so Start stops before any
                ' database change.
                If Not SicherungErstellenEXE(strFullPfadEXE) Then
                    tbStatus.Text &= "Update abgebrochen - Sicherung bestehendes Programm gescheitert !"
                    MsgBox("Hinweis zur Selbsthilfe: " & "Erstellen Sie eine Sicherung der Holzernte Programmdatei Holzernte.exe von Hand " & "und deaktivieren Sie danach die Sicherungsoption bevor Sie das Update erneut starten.")
                    Exit Function

                Else
                    ' This assignment also replaces the whole status text, including any database
                    ' backup messages written before it.
                    tbStatus.Text = "Sicherung Holzernte-Programm erfolgreich" & vbCrLf

                End If

            End If

        End If

        ' True when no program backup is requested or the backup was created.
        Return True
    End Function

    ''' <summary>
    ''' Reads the stored schema version from the first row of the Version table. It maps a missing
    ''' table or a null first field to vErstVersion and any other read error to Nothing.
    ''' </summary>
    Public Function GetDBVersion(oleDBConnection As OleDbConnection) As Version

        Dim vRet As Version = Nothing
        ' Sets the return value early. The Finally block overwrites it on every path.
        GetDBVersion = Nothing

        'Get current version of DB
        Dim strDBVersion As String
        Dim nMajor As Integer
        Dim nMinor As Integer
        Dim nRevision As Integer
        Dim nBuild As Integer
        Dim strSQL As String
        Dim dr As OleDbDataReader = Nothing
        Dim cmd As New OleDbCommand
        ' Only the first row returned is used. If the table holds several rows, the rest are
        ' ignored.
        strSQL = "SELECT Version, Major, Minor, Revision, Buildnummer FROM Version"
        cmd = New OleDbCommand(strSQL, oleDBConnection)
        Try
            ' A State of 0 means ConnectionState.Closed. The connection opened here stays open for
            ' all later helpers.
            If oleDBConnection.State = 0 Then
                oleDBConnection.Open()
            End If
            dr = cmd.ExecuteReader
            ' The result of Read is not checked. With an empty table, IsDBNull has no row to read,
            ' and the resulting exception is caught by the general handler, which returns Nothing.
            dr.Read()
            ' A null in the Version text column counts as the first version, even if the numeric
            ' columns hold values.
            Dim istNichtNull As Boolean = Not dr.IsDBNull(0)
            If istNichtNull Then
                strDBVersion = dr.GetValue(0)
                ' The Object values are converted implicitly to the Integer locals.
                nMajor = dr.GetValue(1)
                nMinor = dr.GetValue(2)
                nRevision = dr.GetValue(3)
                nBuild = dr.GetValue(4)
                vRet = New Version(nMajor, nMinor, nRevision, nBuild)
            Else
                vRet = vErstVersion
            End If

        Catch ex As OleDbException 'Ohne Tabelle Version gilt die Erstversion
            ' Only this one provider error code is treated as "no Version table" and mapped to
            ' vErstVersion. Any other OleDbException yields Nothing and a status line.
            If ex.ErrorCode = -2147217865 Then
                vRet = vErstVersion
            Else
                vRet = Nothing
                tbStatus.Text &= "Kein Zugriff auf Tabelle Version." & vbCrLf & " " & ex.Message & vbCrLf
            End If

        Catch ex As Exception
            tbStatus.Text &= "Kein Zugriff auf Tabelle Version." & vbCrLf & " " & ex.Message & vbCrLf
            vRet = Nothing
        Finally
            ' Runs on every path, so the function always returns vRet. The reader is closed, but
            ' the connection is deliberately left open.
            GetDBVersion = vRet
            If dr IsNot Nothing Then
                dr.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Adds one column through Access DDL. It returns True on success and False, with a status
    ''' line, on any error, such as the column already existing or the table being missing.
    ''' </summary>
    Public Function CreateColumn(sTableName As String, sColumnName As String, sColumnType As String) As Boolean

        Dim ret As Boolean = False
        Try

            ' Add the column to the table.
            If connHieb.State = 0 Then
                connHieb.Open()
            End If

            ' Add Column sColumnName to table sTableName.
            'CHAR, VARCHAR, VARCHAR2 - String type
            'NUMBER - Integer type
            'NUMERIC - Decimal type
            'SMALLDATETIME, DATETIME, DATE - Date and time type
            'BIT BINARY VARBINARY BLOB 
            'BYTE - Byte type
            'with bit(1) - Bool type
            Dim strSqlAddColumn As String
            ' Worked example: CreateColumn("M4Los", "EnergieholzLos", "YESNO") produces "ALTER
            ' TABLE M4Los ADD COLUMN [EnergieholzLos] YESNO;". The column name is bracketed, while
            ' the table name and type are inserted as given.
            strSqlAddColumn = "ALTER TABLE " & sTableName & " ADD COLUMN [" & sColumnName & "] " & sColumnType & ";"
            Dim cmdCreateColumn As OleDbCommand = New OleDbCommand("", connHieb)
            cmdCreateColumn.CommandText = strSqlAddColumn
            ' A failure here jumps to the Catch, so the success status line and ret = True are
            ' skipped.
            cmdCreateColumn.ExecuteNonQuery()

            tbStatus.Text &= "Tabelle " & sTableName & ": Spalte " & sColumnName & " angelegt." & vbCrLf
            ret = True

        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Tabelle " & sTableName & ": Spalte " & sColumnName & " angelegen gescheitert." & vbCrLf & ex.Message & vbCrLf

        Finally
            ' The Finally block assigns the function result from ret, which is False unless
            ' ExecuteNonQuery completed.
            CreateColumn = ret

        End Try

    End Function

    ''' <summary>
    ''' Creates the Version table and inserts one row for the given version. It returns True only
    ''' when the insert succeeded.
    ''' </summary>
    Public Function CreateTable_Version(Version As Version, strDatum As String) As Boolean

        Dim ret As Boolean = False

        Dim Major As String = Version.Major.ToString
        Dim Minor As String = Version.Minor.ToString
        Dim Revision As String = Version.Revision.ToString
        Dim Buildnummer As String = Version.Build.ToString

        Dim cmd As OleDbCommand
        cmd = New OleDbCommand("", connHieb)

        ' Create a version table
        If connHieb.State = 0 Then
            ' This is opened outside any Try, so a failing Open propagates to the caller instead
            ' of being logged.
            connHieb.Open()
        End If

        Try
            ' If CREATE TABLE fails, for example because the table already exists, the error is
            ' logged and execution still continues to the INSERT. An existing table therefore
            ' gains an extra row.
            cmd.CommandText = "CREATE TABLE Version (Version CHAR, Major SHORT, Minor SHORT, Revision SHORT, Buildnummer SHORT, Datum DATETIME);"
            cmd.ExecuteNonQuery()
            tbStatus.Text &= "Tabelle [Version] angelegt." & vbCrLf

        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Tabelle [Version] angelegen gescheitert." & vbCrLf & ex.Message & vbCrLf
        End Try

        Try
            cmd.CommandText = "INSERT INTO Version (Version, Major, Minor, Revision, Buildnummer, Datum) VALUES ('" & Version.ToString & "', " & Major & ", " & Minor & ", " & Revision & ", " & Buildnummer & ", '" & strDatum & "')"
            cmd.ExecuteNonQuery()

            ret = True

        Catch ex As Exception
            ret = False
            ' Unlike the other handlers, this message does not include ex.Message.
            tbStatus.Text &= "Fehler: Datensatz einfügen in Tabelle [Version] gescheitert." & vbCrLf

        End Try

        CreateTable_Version = ret

    End Function

    ''' <summary>
    ''' Stamps the given version and date into the Version table. It returns False and logs when the
    ''' UPDATE fails, for example when the table does not exist.
    ''' </summary>
    Private Function UpdateTableVersion(Version As Version, strDatum As String) As Boolean
        Dim ret As Boolean = False

        Dim Major As String = Version.Major.ToString
        Dim Minor As String = Version.Minor.ToString
        Dim Revision As String = Version.Revision.ToString
        Dim Buildnummer As String = Version.Build.ToString

        Dim cmd As OleDbCommand
        cmd = New OleDbCommand("", connHieb)
        If connHieb.State = 0 Then
            connHieb.Open()
        End If

        Try
            Dim strUpdate As String
            strUpdate = "UPDATE Version SET " & " Version = '" & Version.ToString & "', Major = " & Version.Major.ToString & ", Minor = " & Version.Minor.ToString & ", Revision = " & Version.Revision.ToString & ", Buildnummer = " & Version.Build.ToString & ", Datum = '" & strDatum & "' ;"
            cmd.CommandText = strUpdate
            cmd.ExecuteNonQuery()

            ret = True
        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Aktualisierung Tabelle [Version] gescheitert." & vbCrLf & ex.Message & vbCrLf

        End Try

        UpdateTableVersion = ret
    End Function

    Private Function DateiUmbenennen() As Boolean

        'Das EXE File im Holzernteverzeichnis bekommt eine Sicherungsidentifizierung als Ersatz.
        Dim strDatum As String = Now.ToShortDateString
        Dim s1 As String = strDatum.Replace(".", "_")
        strDatum = "_" & strDatum

        Dim strFullPfadEXE As String = tbExePfad.Text

        'Sicherungsdateinamen zusammenbauen
        Dim strSave As String

        strSave = strFullPfadEXE.Replace(".exe", "_Sicherung" & strDatum & ".exe")
        Try

            My.Computer.FileSystem.RenameFile(strFullPfadEXE, strSave)

        Catch ex As UnauthorizedAccessException
            MsgBox("Fehler: Der Benutzer hat nicht die erforderliche Berechtigung zur Dateiumbenennung.")


        Catch ex As Security.SecurityException
            MsgBox("Fehler: Dem Benutzer fehlen die erforderlichen Berechtigungen zum Anzeigen des Pfades.")

        Catch ex As Exception
            MsgBox("Fehler: " & ex.Message)
            tbStatus.Text &= "Fehler: ProgrammdateiErsetzen gescheitert !" & vbCrLf & ex.Message & vbCrLf
        End Try

        Return True


    End Function

    ''' <summary>
    ''' Copies the database file next to itself under a time-stamped name. It returns False when the
    ''' source is missing or the copy throws.
    ''' </summary>
    Private Function SicherungErstellenDB(strPfad As String) As Boolean

        'Holzernte-DB sichern
        Dim uhr As String = Now.ToShortTimeString.Replace(":", "_")
        Dim datum As String = Now.ToShortDateString.Replace(".", "_") & "-" & uhr
        ' Worked example: with a short date of "01.05.2020" and a short time of "14:30",
        ' netHieb.accdb becomes netHieb_01_05_2020-14_30_Sicherung.accdb. Replace is
        ' case-sensitive, so a path ending in ".ACCDB" is left unchanged, and the copy onto itself
        ' then fails.
        Dim strSave As String = strPfad.Replace(".accdb", "_" & datum & "_Sicherung.accdb")

        Dim ret As Boolean = False

        Try
            ' Tests the text box rather than strPfad. Start passes the same text, so the two
            ' normally agree.
            If System.IO.File.Exists(tbPfadNameHiebDB.Text) Then
                ' Overwrite is False, so a second backup within the same minute produces the same
                ' name and throws. The copy is reported as failed and the update is aborted.
                System.IO.File.Copy(strPfad, strSave, False)
                tbStatus.Text &= "Datenbank-Dateisicherung (" & strSave & ") erstellt" & vbCrLf & vbCrLf

                ret = True
            Else
                tbStatus.Text &= "Datenbank-Dateisicherung gescheitert, Quelldatei(" & strPfad & ") existiert nicht" & vbCrLf & vbCrLf

                ret = False

            End If
        Catch ex As Exception
            tbStatus.Text &= "Fehler: Dateisicherung gescheitert !" & vbCrLf & ex.Message & vbCrLf
            ret = False

        Finally
            SicherungErstellenDB = ret

        End Try

    End Function

    ''' <summary>
    ''' Makes the time-stamped copy of the program file, using the same naming scheme as the
    ''' database backup with ".exe" in place of ".accdb".
    ''' </summary>
    Private Function SicherungErstellenEXE(strPfadEXE As String) As Boolean

        'Holzernte-EXE sichern
        Dim uhr As String = Now.ToShortTimeString.Replace(":", "_")
        Dim datum As String = Now.ToShortDateString.Replace(".", "_") & "-" & uhr
        Dim strSave As String = strPfadEXE.Replace(".exe", "_" & datum & "_Sicherung.exe")
        Dim ret As Boolean = False

        Try
            ' There is no existence check before copying. A missing file throws, the error is
            ' logged, and the method returns False.
            System.IO.File.Copy(strPfadEXE, strSave, False)
            tbStatus.Text &= "Dateisicherung erstellt" & vbCrLf & "(" & strSave & ")" & vbCrLf & vbCrLf
            ret = True

        Catch ex As Exception
            tbStatus.Text &= "Fehler: Dateisicherung gescheitert !" & vbCrLf & ex.Message & vbCrLf
            ret = False

        Finally
            SicherungErstellenEXE = ret

        End Try


    End Function

    ''' <summary>
    ''' Copies the new program file from the updater's own folder into the App subfolder of the
    ''' Holzernte root. It returns False and shows a message box on failure.
    ''' </summary>
    Private Function NeueExeKopieren(strExeNameNeu As String) As Boolean

        Dim ret As Boolean = False

        ' The file name comes from the DateiNameEXENeu setting that Start passes in. The file is
        ' expected beside this updater's executable.
        Dim strExePfadSource As String = Application.StartupPath & "\" & strExeNameNeu


        Try
            ' Overwrite is True, so a file of that name in the App folder is replaced; the backup
            ' step saved the old program before.
            System.IO.File.Copy(strExePfadSource, tbStandardpfad.Text & "\App\" & strExeNameNeu, True)
            ret = True
            tbStatus.Text &= "Neue Programmdatei nach " & tbStandardpfad.Text & "\App\ erfolgreich kopiert" & vbCrLf

        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Kopieren von neuer Programm-Version (" & strExePfadSource & ") gescheitert !" & vbCrLf
            MsgBox("Fehler: Neu Exe-Version kopieren gescheitert ! " & vbCrLf & ex.Message)

        End Try

        ' The result is only logged. Start continues with the work database copy whether or not
        ' this copy succeeded.
        NeueExeKopieren = ret
    End Function

    ''' <summary>
    ''' Replaces Default\netWORK.accdb under the Holzernte root with the copy shipped beside the
    ''' updater. It returns True only when the copy succeeds.
    ''' </summary>
    Private Function NeueWorkDBKopieren() As Boolean

        Dim ret As Boolean = False

        'Kopiere die vorbereitete Arbeitsdatenbankdatei netWork.accdb vom Applikationsordner in den Default-Ordner im Holzernteverzeichnis.
        Dim strArbeitsDatenbankdateiPfadSource As String = Application.StartupPath & "\netWORK.accdb"
        ' The target root is taken from tbStandardpfad.Text, which is set by the standard path
        ' button, not from the HolzernteStandardPfad property.
        Dim strArbeitsDatenbankdateiPfadTarget As String = tbStandardpfad.Text & "\Default\netWORK.accdb"

        'Existenz-check netWork-Datenbank am Applikationsordner
        If Not System.IO.File.Exists(strArbeitsDatenbankdateiPfadSource) Then

            ' The existence check only informs the user. The copy below is still attempted and
            ' fails into the Catch when the source is missing.
            MsgBox("netWork-Datenbank konnte im angegebenen Pfad nicht gefunden werden (" & strArbeitsDatenbankdateiPfadSource & ") . Bitte geben Sie ihr Holzernte-Stammverzeichnis an.")
            ' This assignment replaces the whole status log built during the update so far.
            tbStatus.Text = "netWork-Datenbank " & strArbeitsDatenbankdateiPfadSource & " nicht gefunden." & vbCrLf
        Else
            tbStatus.Text &= "netWork-Datenbank  gefunden. " & vbCrLf
        End If

        ' Kopie der netWork.accdb im Applicationsordner in den Default-Ordner im Holzernteverzeichnis
        Try
            ' Overwrite is True, so an existing work database in the Default folder is replaced
            ' without a backup.
            System.IO.File.Copy(strArbeitsDatenbankdateiPfadSource, strArbeitsDatenbankdateiPfadTarget, True)
            ret = True
            tbStatus.Text &= "Neue Arbeitsdatenbankdatei netWork nach " & tbStandardpfad.Text & "\Default\netWORK.accdb erfolgreich kopiert" & vbCrLf

        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Hinweis: Kopieren von neuer Arbeitsdatenbankdatei (" & strArbeitsDatenbankdateiPfadSource & ") gescheitert !" & vbCrLf
            MsgBox("Hinweis: Neue netWork-Arbeitsdatenbank kopieren gescheitert ! " & vbCrLf & ex.Message)

        End Try

        NeueWorkDBKopieren = ret
    End Function

    ''' <summary>
    ''' Creates the nutrient-content coefficient table, keyed on element, tree species, compartment
    ''' and classification together. It returns False and logs when the table cannot be created,
    ''' including when it already exists.
    ''' </summary>
    Public Function CreateTable_zDefStoffgehaltKoeff() As Boolean

        ' Koeffizienten Nährstoffkompartimente    zDef_StoffgehaltKoeff
        Dim ret As Boolean = False

        Dim cmdCreateTable As OleDbCommand
        cmdCreateTable = New OleDbCommand("", connHieb)

        If connHieb.State = 0 Then
            connHieb.Open()
        End If

        Try
            ' All four key columns are declared NOT NULL. An imported row missing any of them
            ' makes the adapter Update in FillDefStoffgehaltKoeff fail.
            cmdCreateTable.CommandText = "CREATE TABLE zDef_StoffgehaltKoeff (IDElement SHORT NOT NULL, ElementName STRING
                                , IDBaumart SHORT NOT NULL, BaumartName STRING, IDKompartiment SHORT NOT NULL, KompartimentName STRING
                                , Stoffgehalt_gProKg SINGLE, IDBKEinordnung SHORT NOT NULL, BKEinordnungBez STRING,
                                 CONSTRAINT  PK_DefStoffgehaltKoeff PRIMARY KEY (IDElement, IDBaumart, IDKompartiment, IDBKEinordnung) );"

            cmdCreateTable.ExecuteNonQuery()
            ret = True
            tbStatus.Text &= "Tabelle [zDef_StoffgehaltKoeff] angelegt." & vbCrLf
        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Tabelle [zDef_StoffgehaltKoeff] angelegen gescheitert." & vbCrLf & ex.Message & vbCrLf
        End Try

        CreateTable_zDefStoffgehaltKoeff = ret

    End Function

    ''' <summary>
    ''' Creates the species mapping table for nutrient compartments, with one row per IDBAHolzernte
    ''' because that column is the primary key.
    ''' </summary>
    Public Function CreateTable_zDefStoffgehaltBA() As Boolean

        ' Zuordnung Baumarten Nährstoffkompartimente    zDef_StoffgehaltBA
        Dim ret As Boolean = False


        Dim cmdCreateTable As OleDbCommand

        cmdCreateTable = New OleDbCommand("", connHieb)
        If connHieb.State = 0 Then
            connHieb.Open()
        End If
        Try
            cmdCreateTable.CommandText = "CREATE TABLE zDef_StoffgehaltBA (IDBAHolzernte SHORT PRIMARY KEY, IDBANaehrstoff SHORT );"

            cmdCreateTable.ExecuteNonQuery()
            ret = True
            tbStatus.Text &= "Tabelle [zDef_StoffgehaltBA] angelegt." & vbCrLf
        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Tabelle [zDef_StoffgehaltBA] angelegen gescheitert." & vbCrLf & ex.Message & vbCrLf
        End Try

        CreateTable_zDefStoffgehaltBA = ret

    End Function

    ''' <summary>
    ''' Creates the species mapping table for biomass compartments, keyed on IDBAHolzernte, with a
    ''' SINGLE correction factor per species.
    ''' </summary>
    Public Function CreateTable_zDefBioKompBA() As Boolean

        ' Zuordnung Baumarten Biomassenkompartimente    zDef_BioKompBA 
        Dim ret As Boolean = False

        Dim cmdCreateTable As OleDbCommand

        cmdCreateTable = New OleDbCommand("", connHieb)
        If connHieb.State = 0 Then
            connHieb.Open()
        End If
        Try
            cmdCreateTable.CommandText = "CREATE TABLE zDef_BioKompBA (IDBAHolzernte SHORT PRIMARY KEY, IDBABiomasseKompartiment SHORT, BiomasseKorrFaktor SINGLE );"
            cmdCreateTable.ExecuteNonQuery()
            ret = True
            tbStatus.Text &= "Tabelle [zDef_BioKompBA] angelegt." & vbCrLf
        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Tabelle [zDef_BioKompBA] angelegen gescheitert." & vbCrLf & ex.Message & vbCrLf
        End Try

        CreateTable_zDefBioKompBA = ret

    End Function

    ''' <summary>
    ''' Creates the biomass coefficient table, keyed on the pair (IDBaumart, IDKompartiment).
    ''' </summary>
    Public Function CreateTable_zDefBioKompKoeff() As Boolean

        ' Default Koeffizienten Biomassenkompartimente    zDef_BioKompKoeff
        Dim ret As Boolean = False

        Dim cmdCreateTable As OleDbCommand

        cmdCreateTable = New OleDbCommand("", connHieb)
        If connHieb.State = 0 Then
            connHieb.Open()
        End If
        Try
            ' Duplicate (IDBaumart, IDKompartiment) pairs in the imported XML violate this key,
            ' and the import logs an error.
            cmdCreateTable.CommandText = "CREATE TABLE zDef_BioKompKoeff (IDBaumart SHORT NOT NULL, IDKompartiment SHORT NOT NULL, koeff_bhd SINGLE, exp_bhd SINGLE, 
                               exp_hoe SINGLE, shift SINGLE, Function STRING, Model STRING, Baumart STRING, KompartimentName STRING, 
                               CONSTRAINT PK_DefBioKompKoeff PRIMARY KEY (IDBaumart, IDKompartiment) );"

            cmdCreateTable.ExecuteNonQuery()
            ret = True
            tbStatus.Text &= "Tabelle [zDef_BioKompKoeff] angelegt." & vbCrLf
        Catch ex As Exception
            ret = False
            tbStatus.Text &= "Fehler: Tabelle [zDef_BioKompKoeff] angelegen gescheitert." & vbCrLf & ex.Message & vbCrLf
        End Try

        CreateTable_zDefBioKompKoeff = ret

    End Function

    ''' <summary>
    ''' Imports zDef_BioKompBA rows from the XML pair into the Access table through a DataAdapter.
    ''' Start calls it only right after the table was created in the same run.
    ''' </summary>
    Public Sub FillDefBioKompBA()

        'XML-File zDef_BioKompBA_data.xml/_schema.xml muss zuvor erstellt sein.

        ' XML-Datei einlesen und als datatable bereitstellen
        Dim tbl As New DataTable()
        ' The schema is read first so that ReadXml loads typed columns. If either read fails, tbl
        ' keeps whatever it has, possibly no rows, and the import below then inserts nothing while
        ' the table stays empty.
        Try
            'Schema zuerst lesen
            tbl.ReadXmlSchema(Application.StartupPath & "\zDef_BioKompBA_schema.xml")
            'Dann DATA-Inhalte lesen und mit Schema abgleichen
            tbl.ReadXml(Application.StartupPath & "\zDef_BioKompBA_data.xml")

        Catch ex As Exception
            tbStatus.Text &= "Fehler: XML-Datei " & Application.StartupPath & "\zDef_BioKompBA_data (~_schema).xml konnte nicht gelesen werden." & vbCrLf

        End Try

        'Neu angelegte Tabelle zDef_BioKompBA befüllen

        Dim strSQLSelect As String
        Dim leCmd As OleDbCommand
        Dim leAdapt As OleDbDataAdapter
        Dim leDataSet As DataSet

        ' Re-opens the shared connection if Start or an earlier helper has left it closed.
        If connHieb.State = 0 Then
            connHieb.Open()
        End If

        ' The SELECT defines both the adapter's table layout and the INSERT that the command
        ' builder derives from it. Its column list must match the created table.
        strSQLSelect = "SELECT IDBAHolzernte, IDBABiomasseKompartiment, BiomasseKorrFaktor FROM zDef_BioKompBA;"

        leCmd = New OleDbCommand(strSQLSelect, connHieb)
        leAdapt = New OleDbDataAdapter(leCmd)
        leDataSet = New DataSet

        Dim leCoBu As OleDbCommandBuilder

        ' After the Open above, this is normally True. If the connection is still closed, the
        ' import is skipped silently.
        If connHieb.State = ConnectionState.Open Then

            ' Fill the dataset
            leDataSet.Clear()

            ' Filling from the new, empty table loads no rows but creates a DataSet table with the
            ' database column types. New rows are added to that table.
            leAdapt.Fill(leDataSet, "zDef_BioKompBA") 'Tablename in DB-DataSet; not DataTable!
            ' Creating the builder is what gives the adapter its generated INSERT for Update. The
            ' variable itself is not read again.
            leCoBu = New OleDbCommandBuilder(leAdapt)

            Dim nRow As Integer
            Dim i As Integer
            Dim leExistingRow As DataRow
            Dim leNewRow As DataRow

            'Read XML data rows into dataset
            nRow = tbl.Rows.Count - 1
            ' With an empty XML table, nRow is -1 and the loop body never runs.
            For i = 0 To nRow
                leExistingRow = tbl.Rows(i)

                leNewRow = leDataSet.Tables("zDef_BioKompBA").NewRow()

                ' Only non-null values are copied, so a null in the XML leaves the field null in
                ' the new row. A null key then makes the database reject that row during Update.
                If Not IsDBNull(leExistingRow("IDBAHolzernte")) Then

                    leNewRow("IDBAHolzernte") = leExistingRow("IDBAHolzernte")

                End If

                If Not IsDBNull(leExistingRow("IDBABiomasseKompartiment")) Then

                    leNewRow("IDBABiomasseKompartiment") = leExistingRow("IDBABiomasseKompartiment")

                End If

                If Not IsDBNull(leExistingRow("BiomasseKorrFaktor")) Then

                    leNewRow("BiomasseKorrFaktor") = leExistingRow("BiomasseKorrFaktor")

                End If


                ' Each added row has state Added, which is what makes Update send an INSERT for
                ' it.
                leDataSet.Tables("zDef_BioKompBA").Rows.Add(leNewRow)

            Next

            'Insert new rows into database file
            Try
                ' Sends one INSERT per added row. No transaction wraps them here, and any failure
                ' is reduced to a single status line without ex.Message.
                leAdapt.Update(leDataSet, "zDef_BioKompBA")

            Catch ex As Exception
                tbStatus.Text &= "Fehler: Daten konnten nicht von der XML-Datei in Tabelle netHieb.[zDef_BioKompBA] importiert werden." & vbCrLf
            End Try

        End If

        ' Only the local references are cleared. The shared connection stays open for the next
        ' helper.
        leAdapt = Nothing
        leCmd = Nothing
        leDataSet = Nothing
    End Sub

    ''' <summary>
    ''' Same import pattern as FillDefBioKompBA, applied to the ten columns of zDef_BioKompKoeff.
    ''' </summary>
    Public Sub FillDefBioKompKoeff()

        'XML-File zDef_BioKompKoeff_data.xml/_schema.xml muss zuvor erstellt sein.

        ' XML-Datei einlesen und als datatable bereitstellen
        Dim tbl As New DataTable()
        Try
            'Schema zuerst lesen
            tbl.ReadXmlSchema(Application.StartupPath & "\zDef_BioKompKoeff_schema.xml")
            'Dann DATA-Inhalte lesen und mit Schema abgleichen
            tbl.ReadXml(Application.StartupPath & "\zDef_BioKompKoeff_data.xml")

        Catch ex As Exception
            tbStatus.Text &= "Fehler: XML-Datei " & Application.StartupPath & "\zDef_BioKompKoeff_data (~_schema).xml konnte nicht gelesen werden." & vbCrLf

        End Try

        'Neu angelegte Tabelle zDef_BioKompKoeff befüllen

        Dim strSQLSelect As String
        Dim leCmd As OleDbCommand
        Dim leAdapt As OleDbDataAdapter
        Dim leDataSet As DataSet

        If connHieb.State = 0 Then
            connHieb.Open()
        End If

        ' These column names must exist in both the created table and the XML schema. A name
        ' missing from the XML makes the row lookup below throw outside any Try.
        strSQLSelect = "SELECT IDBaumart, IDKompartiment, koeff_bhd, exp_bhd, exp_hoe, shift, Function, Model, Baumart, KompartimentName FROM zDef_BioKompKoeff;"

        leCmd = New OleDbCommand(strSQLSelect, connHieb)
        leAdapt = New OleDbDataAdapter(leCmd)
        leDataSet = New DataSet

        Dim leCoBu As OleDbCommandBuilder

        If connHieb.State = ConnectionState.Open Then

            ' Fill the dataset
            leDataSet.Clear()

            leAdapt.Fill(leDataSet, "zDef_BioKompKoeff") 'Tablename in DB-DataSet; not DataTable!
            leCoBu = New OleDbCommandBuilder(leAdapt)

            Dim nRow As Integer
            Dim i As Integer
            Dim leExistingRow As DataRow
            Dim leNewRow As DataRow

            'Read XML data rows into dataset
            nRow = tbl.Rows.Count - 1
            ' Each XML row becomes one new Added row. Null fields are skipped one column at a
            ' time.
            For i = 0 To nRow
                leExistingRow = tbl.Rows(i)

                leNewRow = leDataSet.Tables("zDef_BioKompKoeff").NewRow()

                If Not IsDBNull(leExistingRow("IDBaumart")) Then

                    leNewRow("IDBaumart") = leExistingRow("IDBaumart")

                End If

                If Not IsDBNull(leExistingRow("IDKompartiment")) Then

                    leNewRow("IDKompartiment") = leExistingRow("IDKompartiment")

                End If

                If Not IsDBNull(leExistingRow("koeff_bhd")) Then

                    leNewRow("koeff_bhd") = leExistingRow("koeff_bhd")

                End If

                If Not IsDBNull(leExistingRow("exp_bhd")) Then

                    leNewRow("exp_bhd") = leExistingRow("exp_bhd")

                End If

                If Not IsDBNull(leExistingRow("exp_hoe")) Then

                    leNewRow("exp_hoe") = leExistingRow("exp_hoe")

                End If

                If Not IsDBNull(leExistingRow("shift")) Then

                    leNewRow("shift") = leExistingRow("shift")

                End If

                If Not IsDBNull(leExistingRow("Function")) Then

                    leNewRow("Function") = leExistingRow("Function")

                End If

                If Not IsDBNull(leExistingRow("Model")) Then

                    leNewRow("Model") = leExistingRow("Model")

                End If

                If Not IsDBNull(leExistingRow("Baumart")) Then

                    leNewRow("Baumart") = leExistingRow("Baumart")

                End If

                If Not IsDBNull(leExistingRow("KompartimentName")) Then

                    leNewRow("KompartimentName") = leExistingRow("KompartimentName")

                End If

                leDataSet.Tables("zDef_BioKompKoeff").Rows.Add(leNewRow)

            Next

            'Insert new rows into database file
            Try
                ' Any key violation or type mismatch among the inserted rows is reported as one
                ' generic failure line.
                leAdapt.Update(leDataSet, "zDef_BioKompKoeff")

            Catch ex As Exception
                tbStatus.Text &= "Fehler: Daten konnten nicht von der XML-Datei in Tabelle netHieb.[zDef_BioKompKoeff] importiert werden." & vbCrLf
            End Try

        End If

        leAdapt = Nothing
        leCmd = Nothing
        leDataSet = Nothing

    End Sub

    ''' <summary>
    ''' Same import pattern for the two-column zDef_StoffgehaltBA table. The Button1_Click_1 handler
    ''' also calls it directly.
    ''' </summary>
    Public Sub FillDefStoffgehaltBA()

        'XML-File zDef_StoffgehaltBA_data.xml/_schema.xml muss zuvor erstellt sein.

        ' XML-Datei einlesen und als datatable bereitstellen
        Dim tbl As New DataTable()
        Try
            'Schema zuerst lesen
            tbl.ReadXmlSchema(Application.StartupPath & "\zDef_StoffgehaltBA_schema.xml")
            'Dann DATA-Inhalte lesen und mit Schema abgleichen
            tbl.ReadXml(Application.StartupPath & "\zDef_StoffgehaltBA_data.xml")

        Catch ex As Exception
            tbStatus.Text &= "Fehler: XML-Datei " & Application.StartupPath & "\zDef_StoffgehaltBA_data (~schema).xml konnte nicht gelesen werden." & vbCrLf

        End Try

        'Neu angelegte Tabelle zDef_StoffgehaltBA befüllen

        Dim strSQLSelect As String
        Dim leCmd As OleDbCommand
        Dim leAdapt As OleDbDataAdapter
        Dim leDataSet As DataSet

        If connHieb.State = 0 Then
            connHieb.Open()
        End If

        ' The adapter's generated INSERT covers exactly these two columns. IDBAHolzernte, as the
        ' primary key, must be unique across the XML rows.
        strSQLSelect = "SELECT IDBAHolzernte, IDBANaehrstoff FROM zDef_StoffgehaltBA;"

        leCmd = New OleDbCommand(strSQLSelect, connHieb)
        leAdapt = New OleDbDataAdapter(leCmd)
        leDataSet = New DataSet

        Dim leCoBu As OleDbCommandBuilder

        If connHieb.State = ConnectionState.Open Then

            ' Fill the dataset
            leDataSet.Clear()

            leAdapt.Fill(leDataSet, "zDef_StoffgehaltBA") 'Tablename in DB-DataSet; not DataTable!
            leCoBu = New OleDbCommandBuilder(leAdapt)

            Dim nRow As Integer
            Dim i As Integer
            Dim leExistingRow As DataRow
            Dim leNewRow As DataRow

            'Read XML data rows into dataset
            nRow = tbl.Rows.Count - 1
            ' Each XML row becomes one new Added row. If the XML could not be read, no rows exist
            ' and nothing is inserted.
            For i = 0 To nRow
                leExistingRow = tbl.Rows(i)

                leNewRow = leDataSet.Tables("zDef_StoffgehaltBA").NewRow()

                If Not IsDBNull(leExistingRow("IDBAHolzernte")) Then

                    leNewRow("IDBAHolzernte") = leExistingRow("IDBAHolzernte")

                End If

                If Not IsDBNull(leExistingRow("IDBANaehrstoff")) Then

                    leNewRow("IDBANaehrstoff") = leExistingRow("IDBANaehrstoff")

                End If

                leDataSet.Tables("zDef_StoffgehaltBA").Rows.Add(leNewRow)

            Next

            'Insert new rows into database file
            Try
                ' When this runs against a table that already holds the same keys, for example
                ' through the extra button, the insert fails and only this line is logged.
                leAdapt.Update(leDataSet, "zDef_StoffgehaltBA")

            Catch ex As Exception
                tbStatus.Text &= "Fehler: Daten konnten nicht von der XML-Datei in Tabelle netHieb.[zDef_StoffgehaltBA] importiert werden." & vbCrLf
            End Try

        End If

        leAdapt = Nothing
        leCmd = Nothing
        leDataSet = Nothing

    End Sub

    ''' <summary>
    ''' Same import pattern for the nine-column zDef_StoffgehaltKoeff table, whose four-part key
    ''' must be complete in every XML row.
    ''' </summary>
    Public Sub FillDefStoffgehaltKoeff()

        'XML-File zDef_StoffgehaltKoeff_data.xml/_schema.xml muss zuvor erstellt sein.

        ' XML-Datei einlesen und als datatable bereitstellen
        Dim tbl As New DataTable()
        Try
            'Schema zuerst lesen
            tbl.ReadXmlSchema(Application.StartupPath & "\zDef_StoffgehaltKoeff_schema.xml")
            'Dann DATA-Inhalte lesen und mit Schema abgleichen
            tbl.ReadXml(Application.StartupPath & "\zDef_StoffgehaltKoeff_data.xml")

        Catch ex As Exception
            tbStatus.Text &= "Fehler: XML-Datei " & Application.StartupPath & "\zDef_StoffgehaltKoeff_data(~schema).xml konnte nicht gelesen werden." & vbCrLf

        End Try

        'Neu angelegte Tabelle zDef_StoffgehaltKoeff befüllen

        Dim strSQLSelect As String
        Dim leCmd As OleDbCommand
        Dim leAdapt As OleDbDataAdapter
        Dim leDataSet As DataSet

        If connHieb.State = 0 Then
            connHieb.Open()
        End If

        ' The SQL string literal spans two source lines. The column list must stay in step with
        ' the CREATE TABLE in CreateTable_zDefStoffgehaltKoeff.
        strSQLSelect = "SELECT IDElement, ElementName, IDBaumart, BaumartName, IDKompartiment, KompartimentName
                                , Stoffgehalt_gProKg, IDBKEinordnung, BKEinordnungBez FROM zDef_StoffgehaltKoeff;"

        leCmd = New OleDbCommand(strSQLSelect, connHieb)
        leAdapt = New OleDbDataAdapter(leCmd)
        leDataSet = New DataSet

        Dim leCoBu As OleDbCommandBuilder

        If connHieb.State = ConnectionState.Open Then

            ' Fill the dataset
            leDataSet.Clear()

            leAdapt.Fill(leDataSet, "zDef_StoffgehaltKoeff") 'Tablename in DB-DataSet; not DataTable!
            leCoBu = New OleDbCommandBuilder(leAdapt)

            Dim nRow As Integer
            Dim i As Integer
            Dim leExistingRow As DataRow
            Dim leNewRow As DataRow

            'Read XML data rows into dataset
            nRow = tbl.Rows.Count - 1
            ' For each XML row, every non-null field is copied by name into the new row.
            For i = 0 To nRow
                leExistingRow = tbl.Rows(i)

                leNewRow = leDataSet.Tables("zDef_StoffgehaltKoeff").NewRow()

                If Not IsDBNull(leExistingRow("IDElement")) Then

                    leNewRow("IDElement") = leExistingRow("IDElement")

                End If

                If Not IsDBNull(leExistingRow("ElementName")) Then

                    leNewRow("ElementName") = leExistingRow("ElementName")

                End If

                If Not IsDBNull(leExistingRow("IDBaumart")) Then

                    leNewRow("IDBaumart") = leExistingRow("IDBaumart")

                End If

                If Not IsDBNull(leExistingRow("BaumartName")) Then

                    leNewRow("BaumartName") = leExistingRow("BaumartName")

                End If

                If Not IsDBNull(leExistingRow("IDKompartiment")) Then

                    leNewRow("IDKompartiment") = leExistingRow("IDKompartiment")

                End If

                If Not IsDBNull(leExistingRow("KompartimentName")) Then

                    leNewRow("KompartimentName") = leExistingRow("KompartimentName")

                End If

                If Not IsDBNull(leExistingRow("Stoffgehalt_gProKg")) Then

                    leNewRow("Stoffgehalt_gProKg") = leExistingRow("Stoffgehalt_gProKg")

                End If


                ' IDBKEinordnung is part of the primary key. A null here leaves the key incomplete
                ' and makes Update fail.
                If Not IsDBNull(leExistingRow("IDBKEinordnung")) Then

                    leNewRow("IDBKEinordnung") = leExistingRow("IDBKEinordnung")

                End If

                If Not IsDBNull(leExistingRow("BKEinordnungBez")) Then

                    leNewRow("BKEinordnungBez") = leExistingRow("BKEinordnungBez")

                End If

                leDataSet.Tables("zDef_StoffgehaltKoeff").Rows.Add(leNewRow)

            Next

            'Insert new rows into database file
            Try
                ' Generic failure line again, with no detail from ex.Message.
                leAdapt.Update(leDataSet, "zDef_StoffgehaltKoeff")

            Catch ex As Exception
                tbStatus.Text &= "Fehler: Daten konnten nicht von der XML-Datei in Tabelle netHieb.[zDef_StoffgehaltKoeff] importiert werden." & vbCrLf
            End Try

        End If

        leAdapt = Nothing
        leCmd = Nothing
        leDataSet = Nothing

    End Sub

    ''' <summary>
    ''' End stops the application immediately without closing connHieb or running further form code.
    ''' </summary>
    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click

        End

    End Sub

    ''' <summary>
    ''' Initialises the root path from the constant. In extended mode it shows the backup and
    ''' program controls and checks the folder right away.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        HolzernteStandardPfad = constStandardpfad
        ' In the normal view, the database backup box, the program group and the program scope box
        ' are hidden. Their current check states still decide what Start does.
        cbxBackupDB.Visible = My.Settings.ErweiterteDarstellung
        grpProgramm.Visible = My.Settings.ErweiterteDarstellung
        cbxBackupEXE.Visible = My.Settings.ErweiterteDarstellung
        cbxUmfangProg.Visible = My.Settings.ErweiterteDarstellung

        'Prüfen, ob das Holzernte-Verzeichnis existiert
        If My.Settings.ErweiterteDarstellung Then
            ' Outside extended mode, no folder check runs at load, so the database path stays
            ' empty until the user picks a file or a folder.
            CheckFolderHolzernte()
        End If


    End Sub

    ''' <summary>
    ''' Lets the user choose the Holzernte root and then re-derives the database and program paths
    ''' from it.
    ''' </summary>
    Private Sub butStandardPfad_Click(sender As Object, e As EventArgs) Handles butStandardPfad.Click

        tbStatus.Text = String.Empty

        If FolderBrowserDialogSTD.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The property and the text box are both set here. NeueExeKopieren and
            ' NeueWorkDBKopieren read the text box.
            HolzernteStandardPfad = FolderBrowserDialogSTD.SelectedPath
            tbStandardpfad.Text = HolzernteStandardPfad
            CheckFolderHolzernte()

        End If

    End Sub

    ''' <summary>
    ''' Checks the root folder and fills the database path, plus the program path in extended mode,
    ''' writing a placeholder path when a file is missing.
    ''' </summary>
    Public Sub CheckFolderHolzernte()

        'Check ob Pfad HolzernteStandardPfad existiert
        If Not System.IO.Directory.Exists(HolzernteStandardPfad) Then
            ' A missing folder is only reported. The file checks below still run and then also
            ' fail.
            MsgBox("Holzernte-Verzeichnis konnte im angegebenen Standardpfad nicht gefunden werden. Bitte geben Sie ihr Holzernte-Stammverzeichnis an.")
            ' The assignment starts a new status text, discarding earlier lines.
            tbStatus.Text = "Pfad " & HolzernteStandardPfad & " nicht gefunden." & vbCrLf
        Else
            tbStatus.Text &= "Holzernteverzeichnis gefunden. " & vbCrLf

        End If

        ' Check tbPfadNameHiebDB.Text auf Existenz
        tbPfadNameHiebDB.Text = HolzernteStandardPfad & "\netHieb.accdb"
        ' The derived path is written into the text box first, so File.Exists tests exactly what
        ' the user will see.
        If Not System.IO.File.Exists(tbPfadNameHiebDB.Text) Then
            tbStatus.Text &= "Datenbankdatei " & tbPfadNameHiebDB.Text & " nicht gefunden." & vbCrLf
            ' The placeholder is not blank, so Start's blank-path check accepts it. The failure
            ' only surfaces later, in the backup or the version read.
            tbPfadNameHiebDB.Text = "   ???   " & "\netHieb.accdb"
        Else
            tbPfadNameHiebDB.Text = HolzernteStandardPfad & "\netHieb.accdb"
            tbStatus.Text &= "vorh. Datenbankdatei gefunden." & vbCrLf

        End If

        ' The program path is derived only in extended mode. Otherwise tbExePfad keeps whatever
        ' text it already holds.
        If My.Settings.ErweiterteDarstellung Then
            ' Check tbExePfad.Text auf Existenz
            tbExePfad.Text = HolzernteStandardPfad & "\App\Holzernte.exe"
            If Not System.IO.File.Exists(tbExePfad.Text) Then
                tbStatus.Text &= "Datei " & tbExePfad.Text & " nicht gefunden." & vbCrLf
                ' The same kind of non-blank placeholder as for the database path. If a program
                ' backup is requested, the copy of this path fails and Start aborts.
                tbExePfad.Text = "   ???   " & "\App\Holzernte.exe"

            Else
                tbExePfad.Text = HolzernteStandardPfad & "\App\Holzernte.exe"
                tbStatus.Text &= "vorh. Holzernteprogramm gefunden." & vbCrLf

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the same four schema/data XML pairs as ErstelleStammdatenXMLFiles, with the same
    ''' table renames and file names.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Hilfsweise Anweisungen für Erstellung von Standarddaten

        'Hilfsexport-Stammdatentabellen als xml-files
        '------------------
        Dim m_clsBiomasseKompartiment As New clsBiomasseKompartiment
        Dim tblEistDefBioKompBA As DataTable
        tblEistDefBioKompBA = m_clsBiomasseKompartiment.tblBA
        Dim tblEistDefBioKompKoeff As DataTable
        tblEistDefBioKompKoeff = m_clsBiomasseKompartiment.tblCoef

        'Stammdatentabellen als XML-Files schreiben (Inhalt für zDefXML-Stammdatentabellen Accessdb)
        'Tabellenname vor dem Schreiben mit Default StandardTabellennamen überschreiben, um 
        'Standardnamen der Tabelle im  _schema und _data - Dateiname in der weiterverarbeitung
        'dort zu generieren. Bsp zDef_BioKompBA_schema.xml--> Tabelle-Name "zDef_BioKompBA"
        tblEistDefBioKompBA.TableName = "zDef_BioKompBA"
        tblEistDefBioKompBA.WriteXmlSchema(Application.StartupPath & "\zDef_BioKompBA_schema.xml", True)
        tblEistDefBioKompBA.WriteXml(Application.StartupPath & "\zDef_BioKompBA_data.xml", True)

        tblEistDefBioKompKoeff.TableName = "zDef_BioKompKoeff"
        tblEistDefBioKompKoeff.WriteXmlSchema(Application.StartupPath & "\zDef_BioKompKoeff_schema.xml", True)
        tblEistDefBioKompKoeff.WriteXml(Application.StartupPath & "\zDef_BioKompKoeff_data.xml", True)

        'StoffGehalt und deren Koeffizienten 
        '---------------------
        Dim m_clsStoffgehalt As New clsStoffgehalt
        Dim tblEistDefStoffgehaltBA As DataTable
        tblEistDefStoffgehaltBA = m_clsStoffgehalt.tblBA
        Dim tblEistDefStoffgehaltKoeff As DataTable
        tblEistDefStoffgehaltKoeff = m_clsStoffgehalt.tblStoffGehalt

        'Stammdatentabellen als XML-Files schreiben (Inhalt für zDefXML-Stammdatentabellen Accessdb)
        'Tabellenname vor dem Schreiben mit Default StandardTabellennamen überschreiben, um 
        'Standardnamen der Tabelle im  _schema und _data - Dateiname in der weiterverarbeitung
        'dort zu generieren. Bsp zDef_StoffgehaltBA_schema.xml--> Tabelle-Name "zDef_StoffgehaltBA"
        tblEistDefStoffgehaltBA.TableName = "zDef_StoffgehaltBA"
        tblEistDefStoffgehaltBA.WriteXmlSchema(Application.StartupPath & "\zDef_StoffgehaltBA_schema.xml", True)
        tblEistDefStoffgehaltBA.WriteXml(Application.StartupPath & "\zDef_StoffgehaltBA_data.xml", True)

        tblEistDefStoffgehaltKoeff.TableName = "zDef_StoffgehaltKoeff"
        tblEistDefStoffgehaltKoeff.WriteXmlSchema(Application.StartupPath & "\zDef_StoffgehaltKoeff_schema.xml", True)
        tblEistDefStoffgehaltKoeff.WriteXml(Application.StartupPath & "\zDef_StoffgehaltKoeff_data.xml", True)
    End Sub

    ''' <summary>
    ''' Shows the program group only while the program scope box is checked. The same box decides in
    ''' Start whether the program is backed up and copied.
    ''' </summary>
    Private Sub cbxUmfangProg_CheckedChanged(sender As Object, e As EventArgs) Handles cbxUmfangProg.CheckedChanged

        If cbxUmfangProg.CheckState = CheckState.Checked Then
            grpProgramm.Visible = True
        Else
            grpProgramm.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the database group only while the database scope box is checked. This box also gates
    ''' the database backup.
    ''' </summary>
    Private Sub cbxUmfangDB_CheckedChanged(sender As Object, e As EventArgs) Handles cbxUmfangDB.CheckedChanged

        If cbxUmfangDB.CheckState = CheckState.Checked Then
            grpDatenbank.Visible = True
        Else
            grpDatenbank.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Imports zDef_StoffgehaltBA on its own. It needs connHieb from an earlier Start run, the XML
    ''' files in the application folder, and an existing table without those keys.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Call FillDefStoffgehaltBA()
    End Sub
End Class
