''' <summary>
''' Imports tree rows from delimited files or OLE DB tables into the work tables M0SerienExternVoll
''' and M0SerienExternSchaetzung. Species codes are mapped, and checks add notes or errors. Rows
''' with errors are skipped.
''' </summary>
Public Class clsHESchnittstellen

#Region "Klassenvariable"
    ' Baumartencode Konstanten (schnittstellentechnisch)
    Public Const SLStandardLaubholz As Short = 35
    Public Const SLStandardKiefer As Short = 70

    ''' <summary>
    ''' Per-parse flag for the missing stem-length note. ParseTextFile and ParseTextFileVoll reset
    ''' it to False before their first row. The full-survey readers call CheckSchaftLaenge only
    ''' while it is False and pass this field ByRef, so once the note has been raised the field
    ''' turns True. The rest of that file is then read without any CheckSchaftLaenge call. The OLE
    ''' DB imports and the estimate readers never touch it.
    ''' </summary>
    Dim FehlerSL As Boolean

    Private connDbHieb As OleDb.OleDbConnection
    ''' <summary>
    ''' Work database connection. Each method that writes a work table opens it when it is closed,
    ''' and the OLE DB imports close it again in Finally, so a caller may hand it over open or
    ''' closed.
    ''' </summary>
    Private connDbWork As OleDb.OleDbConnection
    ''' <summary>
    ''' Grade definitions keyed by grade code, loaded once per instance. CheckGuete only asks
    ''' whether a code is a key; this class never reads the stored values.
    ''' </summary>
    Private htGueteDef As Hashtable
    ''' <summary>
    ''' Looked up with the foreign code as key when the code group is above 1. A missing key returns
    ''' Nothing, which CShort turns into 0, and CheckBaumart reports that 0 as not in the mapping.
    ''' </summary>
    Private htBACodeHolzernte As Hashtable ' Baumartcodezuordnung Fremdschnittstelle --> Holzernte - Code
    ''' <summary>
    ''' Code group kept for the OLE DB table imports, which take no group parameter. The text
    ''' imports receive their own BACodeGruppeID argument, but the mapping table they look up is
    ''' still the one loaded for this field's group.
    ''' </summary>
    Private shtBaumartCodeGruppeID As Short
    ''' <summary>
    ''' Upper limit of valid codes for group 1, read once in the constructor. CheckBaumart accepts 1
    ''' up to this value inclusive. Codes added to the database after construction are not seen by
    ''' this instance.
    ''' </summary>
    Private shtHeBaumartCodeMax As Short
    ''' <summary>
    ''' Instance-wide collector for errors and notes from all imports. Readers first record problems
    ''' on each record's own clsHEError, and the parse loops and table imports copy them here.
    ''' Nothing in this class clears it, so messages from consecutive imports on one instance pile
    ''' up. GetHEErrorListen returns this same object.
    ''' </summary>
    Private ErrorSchnittstelle As New clsHEError
    ''' <summary>
    ''' EPA switch. When True, the estimate readers take field 5 as an area in hectares and require
    ''' it to be positive, and InsertM0SerienExternSchaetzung writes Flaeche_ha instead of
    ''' ModellHiebID. Only the third constructor and the property set it; otherwise it stays False.
    ''' </summary>
    Private blnFlagEPA As Boolean

#End Region

#Region "Konstruktoren (mit bzw ohne Datenbankverbindung initialisieren)"
    ' Konstruktor 1
    Public Sub New(ByVal connHolzernteDatenbankWork As OleDb.OleDbConnection, _
                   ByVal BACodeGruppeID As Integer)
        ' Constructor without the cut database. The EPA flag stays False, and the mapping table,
        ' code maximum and stored group all follow the given BACodeGruppeID.
        connDbWork = connHolzernteDatenbankWork

        ' All three constructors load the same grade list and code maximum from clsDB. They differ
        ' only in which connections and which code group they keep.
        htGueteDef = clsDB.GetGueteKlassenListe()

        ' Baumartencodezuordnung der FaustschnittstellenCodes Fremdschnittstelle --> Holzernte-Baumartencodes
        htBACodeHolzernte = clsDB.GetBACodeListeHolzernte(BACodeGruppeID)
        shtHeBaumartCodeMax = clsDB.GetBACodeHolzernteMax()

        shtBaumartCodeGruppeID = BACodeGruppeID
    End Sub
    ' Konstruktor 2 
    Public Sub New(ByVal connHolzernteDatenbankWork As OleDb.OleDbConnection, _
                    ByVal connHolzernteDatenbankHieb As OleDb.OleDbConnection)

        ' Only this constructor keeps the cut database connection, and it fixes the code group to
        ' 1 whatever the data source is.
        connDbHieb = connHolzernteDatenbankHieb

        connDbWork = connHolzernteDatenbankWork

        htGueteDef = clsDB.GetGueteKlassenListe()

        ' Baumartencodezuordnung der FaustschnittstellenCodes Fremdschnittstelle --> Holzernte-Baumartencodes
        htBACodeHolzernte = clsDB.GetBACodeListeHolzernte(1)
        ' With group 1 the OLE DB imports copy the foreign code unchanged, because they branch on
        ' a group of 1 or less before any lookup. The mapping loaded here is therefore not
        ' consulted by those imports.
        shtHeBaumartCodeMax = clsDB.GetBACodeHolzernteMax()
        shtBaumartCodeGruppeID = 1
    End Sub
    ' Konstruktor 3
    Public Sub New(ByVal connHolzernteDatenbankWork As OleDb.OleDbConnection, _
                   ByVal BACodeGruppeID As Integer, _
                   ByVal FlagEnergieholzPotential As Boolean)
        ' Same as the first constructor, plus the EPA switch, which changes how estimate field 5
        ' is read and which column InsertM0SerienExternSchaetzung fills.
        connDbWork = connHolzernteDatenbankWork

        htGueteDef = clsDB.GetGueteKlassenListe()

        ' Baumartencodezuordnung der FaustschnittstellenCodes Fremdschnittstelle --> Holzernte-Baumartencodes
        htBACodeHolzernte = clsDB.GetBACodeListeHolzernte(BACodeGruppeID)
        shtHeBaumartCodeMax = clsDB.GetBACodeHolzernteMax()

        shtBaumartCodeGruppeID = BACodeGruppeID

        ' Spezialfall für EPA
        blnFlagEPA = FlagEnergieholzPotential

    End Sub
#End Region

#Region "Eigenschaften"
    ''' <summary>
    ''' Read both when estimate rows are parsed and when InsertM0SerienExternSchaetzung writes them.
    ''' Within one ImportTextdatei call nothing in this class changes it, so both steps use the same
    ''' layout.
    ''' </summary>
    Public Property FlagEnergieholzPotential() As Boolean
        Get
            Return blnFlagEPA
        End Get
        Set(ByVal value As Boolean)
            blnFlagEPA = value
        End Set
    End Property

#End Region




#Region "Methoden"

    ''' <summary>
    ''' Returns the shared collector itself. The caller therefore sees messages from every import
    ''' made on this instance so far, and any added later.
    ''' </summary>
    Public Function GetHEErrorListen() As clsHEError
        Return ErrorSchnittstelle
    End Function


    ''' <summary>
    ''' Plausibilitätscheck  für D7 (mit bzw ohne H und BHD Angabe)
    ''' (evt. wird anstelle von H auch H/2 geschätzt übergeben)
    ''' </summary>
    ''' <param name="satz"></param>
    ''' <remarks></remarks>
    Private Sub CheckD7(ByRef satz As DatensatzVollerhebung)
        ' Adds only a note, never an error, so the row is still imported. All tests are skipped
        ' when BHD is 0 or less, which also avoids dividing by zero. Example with BHD 30: height
        ' 25 gives 0.83, inside 0.1 to 2, and passes. Height 2 gives 0.067 and raises the note,
        ' and a missing height (0) raises it too. D7 is tested only when above 0: D7 27 gives 0.9
        ' and passes, while D7 30 gives 1.0, above 0.99, and raises the note.
        Dim strMeldung As String
        With satz

            ' Plausibilitätscheck  für D7 (mit bzw ohne H und BHD Angabe)
            ' (evt. wird anstelle von H auch H/2 geschätzt übergeben)
            If .BHD_cm > 0 AndAlso ((.Hoehe_m / .BHD_cm < 0.1) Or (.Hoehe_m / .BHD_cm > 2) Or _
                                    (.D7_cm > 0 And (.D7_cm / .BHD_cm < 0.3 Or (.D7_cm / .BHD_cm > 0.99)))) Then
                ' The note names the Holzernte code and the three raw values but no row. The text
                ' parse loops append the row number afterwards.
                strMeldung = "HINWEIS : Importdaten bei BaumartCode=" & CInt(.BaumartCodeHolzernte) & " nachprüfen! " & _
                                            "(BHD=" & .BHD_cm.ToString & _
                                            "  D7=" & .D7_cm.ToString & _
                                            "  H=" & .Hoehe_m.ToString & ")"
                satz.GetHEErrorListen.HinweisHinzufügen(strMeldung)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns String.Empty when the code is accepted, otherwise the error text; callers add that
    ''' text as an error, which gets the row skipped. Group 1 accepts 1 through shtHeBaumartCodeMax
    ''' inclusive, so with a maximum of 20 both 0 and 21 fail. Every other group rejects only 0, the
    ''' value a failed lookup in htBACodeHolzernte leaves; any code the lookup produced is taken as
    ''' valid.
    ''' </summary>
    Private Function CheckBaumart(ByVal BaCode As Short, _
                                  ByVal BaumartGruppeID As Short) As String

        Dim strMeldung As String = String.Empty

        ' Only a group of exactly 1 gets the range test. The readers copy codes unchanged for any
        ' group of 1 or less, so a group of 0 or below keeps the foreign code but falls into the
        ' Else branch here, which rejects only 0.
        If BaumartGruppeID = 1 Then
            ' Baumartcode muss in EMR vorkommen bzw. größer als 0 sein
            If BaCode > shtHeBaumartCodeMax Or BaCode < 1 Then
                strMeldung = "Import-FEHLER:  falscher Baumartcode; " & _
                                "Code=" & BaCode.ToString & " kein Holzernte-Baumartcode !"
            End If
        Else
            ' Baumartcode muss in Bacodezuordnung vorkommen
            If BaCode = 0 Then
                strMeldung = "Import-FEHLER:  falscher Baumartcode; " & _
                                "Code=" & BaCode.ToString & " nicht in Zuordnungstabelle vorhanden !"
            End If
        End If

        Return strMeldung

    End Function

    ''' <summary>
    ''' Adds an error, not a note, so a failing grade gets the row skipped. Sections without a grade
    ''' keep their default 0 and are looked up like any other code. The lookup uses the Short value
    ''' as key, so it matches only keys that compare equal to a boxed Short.
    ''' </summary>
    Private Sub CheckGuete(ByVal keywert As Short, ByRef satz As DatensatzVollerhebung)

        If Not htGueteDef.ContainsKey(keywert) Then
            Dim strMeldung As String = "Import-FEHLER :  falscher Code für Güte in Importdatei ! (Gütecode: " & _
                                        CInt(keywert) & ")"
            satz.GetHEErrorListen().FehlerHinzufügen(strMeldung)
        End If
    End Sub

    ''' <summary>
    ''' Rejects grade codes by range, independent of the grade list. Codes above 200, from 121 to
    ''' 199 and from 71 to 99 are errors. Codes 1 to 70, 100 to 120, exactly 200, and 0 or negative
    ''' values pass. Example: 85 and 150 fail, while 110 and 200 pass. One code can therefore
    ''' produce two errors for a row, one here and one from CheckGuete.
    ''' </summary>
    Private Sub CheckGueten(ByVal G1 As Short, ByVal L1 As Single, _
                            ByVal G2 As Short, ByVal L2 As Single, _
                            ByVal G3 As Short, ByRef satz As DatensatzVollerhebung)
        Dim strMeldung As String

        ' dies ist Code für Vmp  --> wird  in HolzernteEMR nicht importiert
        If G1 > 0 And (G1 > 200 Or (G1 > 120 And G1 < 200) Or (G1 > 70 And G1 < 100)) Then
            strMeldung = "Import-FEHLER: falscher Code für Güte in Importdatei ! (Güte 1: " & CInt(G1) & ")"
            satz.GetHEErrorListen().FehlerHinzufügen(strMeldung)
        End If

        ' Abschnitt 2 wird nur geprüft, wenn Abschnitt 1 vorhanden ist (Länge > 0), Abschnitt 3 nur, wenn auch Abschnitt 2 vorhanden ist
        If L1 > 0 Then
            ' Example: with L1 = 0 and G2 = 85 nothing is reported here, because section 2 is then
            ' not examined at all.
            If G2 > 0 And (G2 > 200 Or (G2 > 120 And G2 < 200) Or (G2 > 70 And G2 < 100)) Then
                strMeldung = "Import-FEHLER: falscher Code für Güte in Importdatei ! (Güte 2: " & CInt(G2) & ")"
                satz.GetHEErrorListen().FehlerHinzufügen(strMeldung)
            End If
            If L2 > 0 Then
                If G3 > 0 And (G3 > 200 Or (G3 > 120 And G3 < 200) Or (G3 > 70 And G3 < 100)) Then
                    strMeldung = "Import-FEHLER: falscher Code für Güte in Importdatei ! (Güte 3: " & CInt(G3) & ")"
                    satz.GetHEErrorListen().FehlerHinzufügen(strMeldung)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises two separate notes. The first fires for every tree whose branch-free length exceeds
    ''' its height and names the foreign species code. The second fires for the listed Holzernte
    ''' codes when no length is given, and sets the ByRef flag. Callers pass the FehlerSL field
    ''' itself and call this method only while it is False, so after the second note no later tree
    ''' of that file reaches either check. Example: tree 1, code 12, length 0 gives the second note;
    ''' tree 2 with length 30 and height 25 then gets none.
    ''' </summary>
    Private Sub CheckSchaftLaenge(ByRef FlagFehlerSLchecked As Boolean, _
                                  ByRef satz As DatensatzVollerhebung)
        Dim strMeldung As String = String.Empty

        If satz.AstfreieSchaftlaenge_m > satz.Hoehe_m Then
            strMeldung = String.Empty
            strMeldung = "Import-HINWEIS : Astfreie Schaftlänge größer als Höhe bei " & _
                            "Baumartcode=" & CInt(satz.BaumartCodeFremd) & _
                            " (Sl=" & (satz.AstfreieSchaftlaenge_m) & ", H=" & (satz.Hoehe_m) & ")"
            satz.GetHEErrorListen().HinweisHinzufügen(strMeldung)
        End If

        If FlagFehlerSLchecked = False Then
            With satz
                ' The codes 6, 8, 9 and anything above 10 are taken as they stand; codes 1 to 5, 7
                ' and 10 never get this note. A length of exactly 0 counts as missing, and a blank
                ' or unparsable field also leaves 0.
                If .AstfreieSchaftlaenge_m = 0 And (.BaumartCodeHolzernte = 6 Or .BaumartCodeHolzernte = 8 Or .BaumartCodeHolzernte = 9 Or .BaumartCodeHolzernte > 10) And FehlerSL = False Then
                    strMeldung = "Import-HINWEIS : Baumartcode " & .BaumartCodeHolzernte.ToString & " " & _
                        "Bei fehlender Angabe wird die mittlere Schaftlänge des Bestandes übernommen. " & _
                        "Wenn im Bestand keine Schaftlänge angegeben ist, wird bei Lbh " & SLStandardLaubholz.ToString & "%, bei Kiefer " & SLStandardKiefer.ToString & "% der Baumhöhe angenommen."
                    satz.GetHEErrorListen().HinweisHinzufügen(strMeldung)
                    FlagFehlerSLchecked = True
                End If
            End With
        End If

    End Sub

#Region "Textdatei Importieren"

    ' Hauptroutine zum Import von Tabellen (Textdateiimport im Excelformat)
    Public Sub ImportTextdatei(ByVal Dateiname As String, _
                               ByVal TrennzeichenID As Short, _
                               ByVal ErhebungsartID As Short, _
                               ByVal BACodeGruppeID As Integer, _
                               ByVal flagIndikator As Boolean, _
                               ByVal FlagTitel As Boolean, _
                               ByVal flagCSV As Boolean, _
                               ByVal intIdSerie As Integer)

        Dim TextTrennzeichen As String
        Dim arlSerienTextdatei As ArrayList

        ' Code   Trennzeichen
        ' 1 Komma
        ' 2 Semikolon
        ' 3 Space
        ' 4 Tabulator
        ' 5 Doppelpunkt

        Select Case TrennzeichenID
            Case 1
                TextTrennzeichen = ","
            Case 2
                TextTrennzeichen = ";"
            Case 3
                ' Each single space separates a field. Two spaces in a row therefore yield an
                ' empty field and move the following values one column to the right.
                TextTrennzeichen = " "
            Case 4
                TextTrennzeichen = vbTab
            Case 5
                TextTrennzeichen = ":"
            Case Else
                ' Any ID outside 1 to 5 leaves an empty delimiter, which is handed unchanged to
                ' the TextFieldParser in ParseTextFile.
                TextTrennzeichen = String.Empty
        End Select

        ' Parses the whole file before anything is written. ParseTextFile returns Nothing when a
        ' row has fewer than 4 fields. Both insert methods test for Nothing, so the work table is
        ' then left untouched rather than cleared.
        arlSerienTextdatei = ParseTextFile(Dateiname, ErhebungsartID, TextTrennzeichen, flagIndikator, FlagTitel, flagCSV, BACodeGruppeID)

        ' Types 1 (full survey) and 3 (estimate) are written to their work tables with the given
        ' series ID. For type 2 the file has already been parsed, but ParseTextFile builds no
        ' records for it, and only a message box follows. Any other ID writes nothing and shows
        ' nothing.
        Select Case ErhebungsartID
            Case Is = 1
                Me.InsertM0SerienExternVoll(arlSerienTextdatei, intIdSerie)
            Case Is = 2
                MsgBox("Serienberechnung für Stichproben werden noch nicht unterstützt. Abbruch !")
            Case Is = 3
                Me.InsertM0SerienExternSchaetzung(arlSerienTextdatei, intIdSerie)
        End Select
    End Sub

    ''' <summary>
    ''' Reads the file row by row and returns the accepted records: DatensatzVollerhebung for type
    ''' 1, DatensatzSchaetzung for type 3. A row whose record carries an error is reported in a
    ''' message box and left out. Its notes and errors are still copied to ErrorSchnittstelle,
    ''' followed by its row number. A row with fewer than 4 fields ends the whole parse with Nothing
    ''' and drops the records already collected. The Using block still disposes the parser on that
    ''' early return.
    ''' </summary>
    Private Function ParseTextFile(ByVal Dateiname As String,
                                   ByVal ErhebungsartID As Short,
                                   ByVal Trennzeichen As String,
                                   ByVal TextIndikator As Boolean,
                                   ByVal FlagTitel As Boolean,
                                   ByVal flagCSV As Boolean, _
                                   ByVal BACodeGruppeID As Integer) As ArrayList

        Dim arlSerienTextdatei As New ArrayList
        Dim strResultMeldung As String = String.Empty

        ' Typed as Object and late bound, so the GetHEErrorListen calls below are resolved at run
        ' time against whichever record class the reader returned. It lives outside the loop and
        ' stays Nothing for types other than 1 and 3, so such files yield an empty list.
        Dim recDatensatz As Object = Nothing

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Dateiname)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.Delimiters = New String() {Trennzeichen}
            ' When True, a field enclosed in quotes may contain the delimiter. When False, quotes
            ' are ordinary characters.
            MyReader.HasFieldsEnclosedInQuotes = TextIndikator

            Dim CurrentRow As String()
            ' Counts data rows, header excluded. The row suffix in the message lists uses this
            ' value, while the message boxes add one. With a header, the first data row appears as
            ' "Zeile 1" in the lists and "Datenzeile 2" in the box.
            Dim lngLaufindex As Int64 = 0

            ' Reset per file, so the missing stem-length note of CheckSchaftLaenge can appear once
            ' in each imported file.
            FehlerSL = False

            Do While Not MyReader.EndOfData
                Try
                    strResultMeldung = String.Empty

                    ' The header is consumed only on the first pass, while the counter is still 0.
                    ' The counter is raised right after, so this branch never runs again.
                    If FlagTitel = True And lngLaufindex <= 0 Then
                        CurrentRow = MyReader.ReadFields()
                    End If

                    lngLaufindex = lngLaufindex + 1

                    ' Splits the line on the chosen delimiter and, when quoting is on, strips
                    ' enclosing quotes. Blank lines are skipped by TextFieldParser and do not
                    ' raise the counter.
                    CurrentRow = MyReader.ReadFields()

                    ' Only the first 4 fields are ensured here, while the full-survey readers read
                    ' up to field 5 without a length test. For a 4- or 5-field full-survey row,
                    ' the text reader catches the index error and returns Nothing. The CSV reader
                    ' lets IndexOutOfRangeException reach the handler below, which skips the row
                    ' with a message. Both estimate readers read field 5 the same way and also end
                    ' up in that handler.
                    If CurrentRow.Length < 4 Then
                        ErrorSchnittstelle.FehlerHinzufügen("Für Datenquelldatei hat zuwenig Spalten. Überprüfen Sie die Schnittstellenangaben der Serie.")
                        Return Nothing
                    End If

                    Select Case ErhebungsartID
                        Case Is = 1
                            recDatensatz = CType(recDatensatz, DatensatzVollerhebung)
                            If flagCSV = True Then
                                recDatensatz = Me.ReadRecordCSVdateiVoll(CurrentRow, _
                                                                         BACodeGruppeID)
                            Else
                                recDatensatz = Me.ReadRecordTextdateiVoll(CurrentRow, _
                                                                          BACodeGruppeID)
                            End If
                        Case Is = 3
                            recDatensatz = CType(recDatensatz, DatensatzSchaetzung)
                            If flagCSV = True Then
                                recDatensatz = Me.ReadRecordCSVdateiSchaetzung(CurrentRow, _
                                                                               BACodeGruppeID)
                            Else
                                recDatensatz = Me.ReadRecordTextdateiSchaetzung(CurrentRow, _
                                                                                BACodeGruppeID)
                            End If
                    End Select
                    ' Nothing comes only from ReadRecordTextdateiVoll after it caught an
                    ' exception. Its error is already in ErrorSchnittstelle, so the row is dropped
                    ' here without a message box.
                    If recDatensatz IsNot Nothing Then
                        If recDatensatz.GetHEErrorListen.HinweisVorhanden Then
                            ' The suffix is appended to the record's own list before the copy, so
                            ' in the collector it directly follows that row's notes.
                            recDatensatz.GetHEErrorListen.GetHinweisliste.Add("--> festgestellt in Zeile " & lngLaufindex.ToString)
                            ErrorSchnittstelle.GetHinweisliste().AddRange(recDatensatz.GetHEErrorListen.GetHinweisliste)
                        End If

                        If recDatensatz.GetHEErrorListen.FehlerVorhanden Then
                            recDatensatz.GetHEErrorListen.GetFehlerliste.Add("--> festgestellt in Zeile " & lngLaufindex.ToString)
                            ErrorSchnittstelle.GetFehlerliste().AddRange(recDatensatz.GetHEErrorListen.GetFehlerliste)
                            ' The last error text is kept for the message box, since the exception
                            ' thrown next carries no text of its own.
                            strResultMeldung = recDatensatz.GetHEErrorListen.GetTextLetzterFehler
                            ' Jumps into the handler below, which shows the message and ends this
                            ' pass before the record is added. Notes were already copied above, so
                            ' a rejected row still leaves its notes in the collector.
                            Throw New Microsoft.VisualBasic.FileIO.MalformedLineException
                        Else
                            arlSerienTextdatei.Add(recDatensatz)
                        End If

                    End If
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MsgBox("Importfehler: Datenzeile " & CStr(lngLaufindex + 1) & " ist ungültig und wird übergangen. (" & strResultMeldung & ")")
                Catch ex As Exception When TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is FormatException
                    MsgBox("Importfehler: Datenzeile " & CStr(lngLaufindex + 1) & " ist ungültig und wird übergangen. (" & ex.Message & ")")
                Finally
                    ' Cleared in Finally as well as at the top of each pass, so a message never
                    ' carries over into the next row's box.
                    strResultMeldung = String.Empty
                End Try
            Loop
        End Using
        Return arlSerienTextdatei

    End Function

    ''' <summary>
    ''' Full-survey-only variant of ParseTextFile, with the same header handling, flag reset and
    ''' note and error copying. It requires 6 fields instead of 4 and calls the readers without a
    ''' type switch. It catches only MalformedLineException, so an IndexOutOfRangeException or
    ''' FormatException from a reader leaves the method.
    ''' </summary>
    Private Function ParseTextFileVoll(ByVal Dateiname As String,
                                   ByVal Trennzeichen As String, _
                                   ByVal TextIndikator As Boolean, _
                                   ByVal FlagTitel As Boolean, _
                                   ByVal flagCSV As Boolean, _
                                   ByVal BACodeGruppeID As Integer) As ArrayList
        Dim arlSerienTextdatei As New ArrayList
        Dim strResultMeldung As String = String.Empty

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Dateiname)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.Delimiters = New String() {Trennzeichen}
            MyReader.HasFieldsEnclosedInQuotes = TextIndikator

            Dim CurrentRow As String()
            Dim lngLaufindex As Int64 = 0

            FehlerSL = False

            Do While Not MyReader.EndOfData
                Try
                    strResultMeldung = String.Empty

                    If FlagTitel = True And lngLaufindex <= 0 Then
                        CurrentRow = MyReader.ReadFields()
                    End If

                    lngLaufindex = lngLaufindex + 1

                    CurrentRow = MyReader.ReadFields()

                    ' Six fields match the indices 0 to 5 that the full-survey readers read
                    ' without a length test.
                    If CurrentRow.Length < 6 Then
                        ErrorSchnittstelle.FehlerHinzufügen("Für Vollerhebung hat Datenquelldatei hat zuwenig Spalten. Überprüfen Sie die Schnittstellenangaben der Serie.")
                        Return Nothing
                    End If

                    Dim recDataSatzVollerhebung As DatensatzVollerhebung
                    If flagCSV = True Then
                        recDataSatzVollerhebung = Me.ReadRecordCSVdateiVoll(CurrentRow, _
                                                                            BACodeGruppeID)
                    Else
                        recDataSatzVollerhebung = Me.ReadRecordTextdateiVoll(CurrentRow, _
                                                                             BACodeGruppeID)
                    End If
                    If recDataSatzVollerhebung.GetHEErrorListen.HinweisVorhanden Then
                        recDataSatzVollerhebung.GetHEErrorListen.GetHinweisliste.Add("--> festgestellt in Zeile " & lngLaufindex.ToString)
                        ErrorSchnittstelle.GetHinweisliste().AddRange(recDataSatzVollerhebung.GetHEErrorListen.GetHinweisliste)
                    End If

                    If recDataSatzVollerhebung.GetHEErrorListen.FehlerVorhanden Then
                        recDataSatzVollerhebung.GetHEErrorListen.GetFehlerliste.Add("--> festgestellt in Zeile " & lngLaufindex.ToString)
                        ErrorSchnittstelle.GetFehlerliste().AddRange(recDataSatzVollerhebung.GetHEErrorListen.GetFehlerliste)
                        strResultMeldung = recDataSatzVollerhebung.GetHEErrorListen.GetTextLetzterFehler
                        Throw New Microsoft.VisualBasic.FileIO.MalformedLineException
                    Else
                        arlSerienTextdatei.Add(recDataSatzVollerhebung)
                    End If

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MsgBox("Importfehler: Datenzeile " & CStr(lngLaufindex + 1) & " ist ungültig und wird übergangen. (" & strResultMeldung & ")")
                Finally
                    strResultMeldung = String.Empty
                End Try
            Loop
        End Using
        Return arlSerienTextdatei
    End Function

    ''' <summary>
    ''' Estimate-only variant of ParseTextFile. It does not reset FehlerSL, which the estimate
    ''' readers never use, and its message box omits the error text. Only MalformedLineException is
    ''' caught. Because the readers read field 5 unconditionally, a 4- or 5-field row raises
    ''' IndexOutOfRangeException out of this method.
    ''' </summary>
    Private Function ParseTextFileSchaetzung(ByVal Dateiname As String, _
                                             ByVal Trennzeichen As String, _
                                             ByVal TextIndikator As Boolean, _
                                             ByVal FlagTitel As Boolean, _
                                             ByVal flagCSV As Boolean, _
                                             ByVal BACodeGruppeID As Integer) As ArrayList

        Dim arlSerienTextdatei As New ArrayList
        Dim strResultMeldung As String = String.Empty

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Dateiname)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.Delimiters = New String() {Trennzeichen}
            MyReader.HasFieldsEnclosedInQuotes = TextIndikator

            Dim CurrentRow As String()
            Dim lngLaufindex As Int64 = 0

            Do While Not MyReader.EndOfData
                Try
                    strResultMeldung = String.Empty
                    If FlagTitel = True And lngLaufindex <= 0 Then
                        CurrentRow = MyReader.ReadFields()
                    End If
                    lngLaufindex = lngLaufindex + 1

                    CurrentRow = MyReader.ReadFields()

                    If CurrentRow.Length < 4 Then
                        ErrorSchnittstelle.FehlerHinzufügen("Für Schätzung hat Datenquelldatei hat zuwenig Spalten. Überprüfen Sie die Schnittstellenangaben der Serie.")
                        Return Nothing
                    End If

                    Dim recDataSatzSchaetzung As DatensatzSchaetzung
                    If flagCSV = True Then
                        recDataSatzSchaetzung = Me.ReadRecordCSVdateiSchaetzung(CurrentRow, _
                                                                                BACodeGruppeID)
                    Else
                        recDataSatzSchaetzung = Me.ReadRecordTextdateiSchaetzung(CurrentRow, BACodeGruppeID)
                    End If
                    If recDataSatzSchaetzung.GetHEErrorListen.HinweisVorhanden Then
                        recDataSatzSchaetzung.GetHEErrorListen.GetHinweisliste.Add("--> festgestellt in Zeile " & lngLaufindex.ToString)
                        ErrorSchnittstelle.GetHinweisliste().AddRange(recDataSatzSchaetzung.GetHEErrorListen.GetHinweisliste)
                    End If
                    If recDataSatzSchaetzung.GetHEErrorListen.FehlerVorhanden Then
                        recDataSatzSchaetzung.GetHEErrorListen.GetFehlerliste.Add("--> festgestellt in Zeile " & lngLaufindex.ToString)
                        ErrorSchnittstelle.GetFehlerliste().AddRange(recDataSatzSchaetzung.GetHEErrorListen.GetFehlerliste)
                        strResultMeldung = recDataSatzSchaetzung.GetHEErrorListen.GetTextLetzterFehler
                        Throw New Microsoft.VisualBasic.FileIO.MalformedLineException
                    Else
                        arlSerienTextdatei.Add(recDataSatzSchaetzung)
                    End If
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MsgBox("Datenzeile " & CStr(lngLaufindex + 1) & " ist ungültig und wird übergangen.")
                Finally
                    strResultMeldung = String.Empty
                End Try
            Loop
        End Using

        Return arlSerienTextdatei
    End Function

    ''' <summary>
    ''' Maps one split row onto a full-survey record by position: 0 stand ID, 1 foreign species
    ''' code, 2 BHD, 3 height, 4 count, 5 branch-free length, 6 description, 7 crown break, 8 X
    ''' length, 9 to 13 grades and lengths of three sections, 14 D7, 15 model cut ID, 16 collective
    ''' ID, 17 collective description. Blank fields keep their defaults. Numbers use the current
    ''' culture, and a value TryParse cannot read becomes 0 without an error. Any exception makes
    ''' the method return Nothing after logging straight to ErrorSchnittstelle.
    ''' </summary>
    Private Function ReadRecordTextdateiVoll(ByVal currentRow() As String, _
                                             ByVal BACodeGruppeID As Integer) As DatensatzVollerhebung

        Dim strMeldung As String

        Dim recDatensatz As New DatensatzVollerhebung

        ' Rows with 6, 7, 16 or at least 18 fields are read in full. Rows with 8 to 15 or exactly
        ' 17 fields fail at the first missing index and end in the general handler with Nothing.
        Try
            With recDatensatz
                If Not String.IsNullOrEmpty(currentRow(0).Trim) Then
                    .KennungBestand = currentRow(0)
                End If

                If Not String.IsNullOrEmpty(currentRow(1).Trim) Then
                    ' A code that is not a whole number, such as "12.0", leaves 0, which
                    ' CheckBaumart then rejects in group 1.
                    Short.TryParse(currentRow(1), .BaumartCodeFremd)
                End If

                ' Baumartcode noch Code-konvertieren bei FremdBaumartCode<>HEBaumartCode
                If BACodeGruppeID <= 1 Then
                    .BaumartCodeHolzernte = .BaumartCodeFremd
                Else
                    ' For other groups the foreign code is looked up. A code missing from the
                    ' mapping returns Nothing, which CShort turns into 0, and CheckBaumart then
                    ' reports it as not in the table.
                    .BaumartCodeHolzernte = CShort(htBACodeHolzernte.Item(.BaumartCodeFremd))
                End If
                strMeldung = Me.CheckBaumart(.BaumartCodeHolzernte, BACodeGruppeID)
                ' IsNot compares references here. It recognizes success because CheckBaumart hands
                ' back the String.Empty instance itself when it built no message.
                If strMeldung IsNot String.Empty Then
                    recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
                End If

                If Not String.IsNullOrEmpty(currentRow(2).Trim) Then
                    ' The species code must be set before BHD and height, because their setters
                    ' copy BaumartCodeHolzernte into the above-120 cm and above-70 m notes.
                    Single.TryParse(currentRow(2), .BHD_cm)
                End If

                If Not String.IsNullOrEmpty(currentRow(3).Trim) Then
                    Single.TryParse(currentRow(3), .Hoehe_m)
                End If

                If Not String.IsNullOrEmpty(currentRow(4).Trim) Then
                    ' The count is read as a whole number only, so "3.0" or "2,5" leave 0.
                    Integer.TryParse(currentRow(4), .Anzahl)
                End If

                If Not String.IsNullOrEmpty(currentRow(5).Trim) Then
                    Single.TryParse(currentRow(5), .AstfreieSchaftlaenge_m)
                End If

                ' Runs after height, length and species code are in place, since its two notes
                ' compare or name them.
                If FehlerSL = False Then
                    Me.CheckSchaftLaenge(FehlerSL, recDatensatz)
                End If

                If currentRow.Length > 6 Then
                    If Not String.IsNullOrEmpty(currentRow(6).Trim) Then
                        .Beschreibung = currentRow(6)
                    End If

                End If
                ' Everything from crown break to collective data, including the grade and D7
                ' checks, runs only for rows with more than 7 fields. A 6- or 7-field row is
                ' accepted without those checks.
                If currentRow.Length > 7 Then

                    Dim shtKronenbruch As Short = 0
                    If Not String.IsNullOrEmpty(currentRow(7).Trim) Then
                        Short.TryParse(currentRow(7), shtKronenbruch)
                    End If
                    ' Only the value 1 means crown break; 0, 2, a blank or text all give False.
                    .Kronenbruch = (shtKronenbruch = 1)

                    If Not String.IsNullOrEmpty(currentRow(8).Trim) Then
                        Single.TryParse(currentRow(8), .XHolzLaenge_m)
                    End If

                    If Not String.IsNullOrEmpty(currentRow(9).Trim) Then
                        Short.TryParse(currentRow(9), .GueteIdAbschnitt1)
                    End If
                    If Not String.IsNullOrEmpty(currentRow(10).Trim) Then
                        Single.TryParse(currentRow(10), .LaengeAbschnitt1_m)
                    End If

                    If Not String.IsNullOrEmpty(currentRow(11).Trim) Then
                        Short.TryParse(currentRow(11), .GueteIdAbschnitt2)
                    End If
                    If Not String.IsNullOrEmpty(currentRow(12).Trim) Then
                        Single.TryParse(currentRow(12), .LaengeAbschnitt2_m)
                    End If

                    If Not String.IsNullOrEmpty(currentRow(13).Trim) Then
                        Short.TryParse(currentRow(13), .GueteIdAbschnitt3)
                    End If

                    If Not String.IsNullOrEmpty(currentRow(14).Trim) Then
                        Single.TryParse(currentRow(14), .D7_cm)
                    End If

                    ' Each grade, including the 0 of an unused section, must be a key of the grade
                    ' list, or the row gets an error.
                    Me.CheckGuete(.GueteIdAbschnitt1, recDatensatz)
                    Me.CheckGuete(.GueteIdAbschnitt2, recDatensatz)
                    Me.CheckGuete(.GueteIdAbschnitt3, recDatensatz)

                    Me.CheckGueten(.GueteIdAbschnitt1, .LaengeAbschnitt1_m, _
                                   .GueteIdAbschnitt2, .LaengeAbschnitt2_m, _
                                   .GueteIdAbschnitt3, recDatensatz)
                    ' Called after BHD, height and D7 are all parsed, since it divides height and
                    ' D7 by BHD.
                    Me.CheckD7(recDatensatz)

                    ' The model cut ID is read after the checks and plays no part in them.
                    If Not String.IsNullOrEmpty(currentRow(15).Trim) Then
                        Integer.TryParse(currentRow(15), .HiebIdModell)
                    End If
                    If currentRow.Length > 16 Then
                        If Not String.IsNullOrEmpty(currentRow(16).Trim) Then
                            Short.TryParse(currentRow(16), .KollektivID)
                        End If
                        If Not String.IsNullOrEmpty(currentRow(17).Trim) Then
                            .KollektivBeschreibung = currentRow(17)
                        End If
                    End If
                End If

            End With

        Catch ex As FormatException
            ' Returning Nothing makes ParseTextFile drop the row without a message box. The logged
            ' text here names the routine but not the row.
            recDatensatz = Nothing
            ErrorSchnittstelle.FehlerHinzufügen("Externe Schnittstelle verletzt Formatregeln. (Routine ReadRecordTextdateiVoll)")
        Catch ex As Exception
            ' Catches, among others, the index errors of rows with 8 to 15 or 17 fields. The
            ' logged text includes time, message, source, method and stack trace, but not the row
            ' number.
            recDatensatz = Nothing
            Dim strErrorMessage As String
            strErrorMessage = Now.ToLongTimeString & " - Fehler !" & _
                                vbNewLine & " Meldung: " & ex.Message & _
                                vbNewLine & " Quelle:" & vbTab & ex.Source & _
                                vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & _
                                vbNewLine & " Stack:" & vbNewLine & " Fehler" & ex.StackTrace.ToString & _
                                vbNewLine & "------------------------------"
            ErrorSchnittstelle.FehlerHinzufügen(strErrorMessage)
        End Try
        ' On the normal path the record is returned even when it carries errors; the parse loop
        ' decides whether it is skipped.
        Return recDatensatz
    End Function
    ''' <summary>
    ''' Same layout and field order as ReadRecordTextdateiVoll, with "." replaced by "," in decimal
    ''' fields. There is no exception handler here; ParseTextFile skips a row whose index error
    ''' leaves this method.
    ''' </summary>
    Private Function ReadRecordCSVdateiVoll(ByVal currentRow() As String, _
                                            ByVal BACodeGruppeID As Integer) As DatensatzVollerhebung

        Dim recDatensatz As New DatensatzVollerhebung

        With recDatensatz
            If Not String.IsNullOrEmpty(currentRow(0).Trim) Then
                .KennungBestand = currentRow(0)
            End If

            If Not String.IsNullOrEmpty(currentRow(1).Trim) Then
                Short.TryParse(currentRow(1), .BaumartCodeFremd)
            End If


            ' Baumartcode noch Code-konvertieren bei FremdBaumartCode<>HEBaumartCode

            If BACodeGruppeID <= 1 Then
                .BaumartCodeHolzernte = .BaumartCodeFremd
            Else
                .BaumartCodeHolzernte = CShort(htBACodeHolzernte.Item(.BaumartCodeFremd))
            End If

            Dim strMeldung As String = Me.CheckBaumart(.BaumartCodeHolzernte, BACodeGruppeID)
            If strMeldung IsNot String.Empty Then
                recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
            End If

            If Not String.IsNullOrEmpty(currentRow(2).Trim) Then
                ' Replacing "." by "," lets a value like "12.5" be read as 12.5 only when the
                ' current culture uses a comma as decimal separator.
                Single.TryParse(currentRow(2).Replace(".", ","), .BHD_cm)
            End If

            If Not String.IsNullOrEmpty(currentRow(3).Trim) Then
                Single.TryParse(currentRow(3).Replace(".", ","), .Hoehe_m)
            End If

            If Not String.IsNullOrEmpty(currentRow(4).Trim) Then
                ' Whole-number fields get no replacement, so a count written as "3.0" still yields
                ' 0.
                Integer.TryParse(currentRow(4), .Anzahl)
            End If

            If Not String.IsNullOrEmpty(currentRow(5).Trim) Then
                Single.TryParse(currentRow(5).Replace(".", ","), .AstfreieSchaftlaenge_m)
            End If

            If currentRow.Length > 6 Then
                If Not String.IsNullOrEmpty(currentRow(6).Trim) Then
                    .Beschreibung = currentRow(6)
                End If
            End If

            ' Same flag rule as in ReadRecordTextdateiVoll: after the first missing-length note,
            ' later rows of the file skip CheckSchaftLaenge.
            If FehlerSL = False Then
                Me.CheckSchaftLaenge(FehlerSL, recDatensatz)
            End If

            ' As in the text reader, rows with 8 to 15 or exactly 17 fields hit a missing index
            ' below.
            If currentRow.Length > 7 Then

                Dim shtKronenbruch As Short = 0
                If Not String.IsNullOrEmpty(currentRow(7).Trim) Then
                    Short.TryParse(currentRow(7), shtKronenbruch)
                End If
                .Kronenbruch = (shtKronenbruch = 1)

                If Not String.IsNullOrEmpty(currentRow(8).Trim) Then
                    Single.TryParse(currentRow(8).Replace(".", ","), .XHolzLaenge_m)
                End If

                If Not String.IsNullOrEmpty(currentRow(9).Trim) Then
                    Short.TryParse(currentRow(9), .GueteIdAbschnitt1)
                End If
                If Not String.IsNullOrEmpty(currentRow(10).Trim) Then
                    Single.TryParse(currentRow(10).Replace(".", ","), .LaengeAbschnitt1_m)
                End If

                If Not String.IsNullOrEmpty(currentRow(11).Trim) Then
                    Short.TryParse(currentRow(11), .GueteIdAbschnitt2)
                End If
                If Not String.IsNullOrEmpty(currentRow(12).Trim) Then
                    Single.TryParse(currentRow(12).Replace(".", ","), .LaengeAbschnitt2_m)
                End If

                If Not String.IsNullOrEmpty(currentRow(13).Trim) Then
                    Short.TryParse(currentRow(13), .GueteIdAbschnitt3)
                End If

                If Not String.IsNullOrEmpty(currentRow(14).Trim) Then
                    Single.TryParse(currentRow(14).Replace(".", ","), .D7_cm)
                End If

                Me.CheckGuete(.GueteIdAbschnitt1, recDatensatz)
                Me.CheckGuete(.GueteIdAbschnitt2, recDatensatz)
                Me.CheckGuete(.GueteIdAbschnitt3, recDatensatz)

                Me.CheckGueten(.GueteIdAbschnitt1, .LaengeAbschnitt1_m, _
                               .GueteIdAbschnitt2, .LaengeAbschnitt2_m, _
                               .GueteIdAbschnitt3, recDatensatz)

                Me.CheckD7(recDatensatz)

                If Not String.IsNullOrEmpty(currentRow(15).Trim) Then
                    Integer.TryParse(currentRow(15), .HiebIdModell)
                End If

                If currentRow.Length > 16 Then

                    If Not String.IsNullOrEmpty(currentRow(16).Trim) Then
                        Short.TryParse(currentRow(16), .KollektivID)
                    End If

                    If Not String.IsNullOrEmpty(currentRow(17).Trim) Then
                        .KollektivBeschreibung = currentRow(17)
                    End If

                End If
            End If
        End With

        Return recDatensatz
    End Function

    ''' <summary>
    ''' Maps one row onto an estimate record by position: 0 stand ID, 1 foreign species code, 2 mean
    ''' BHD, 3 mean height, 4 felling amount, 5 model cut ID or, with the EPA flag, area in
    ''' hectares, 6 description, 7 collective ID, 8 collective description. There is no exception
    ''' handler, so index and format errors reach the parse loop. Range errors are added to the
    ''' record and get the row skipped there.
    ''' </summary>
    Private Function ReadRecordTextdateiSchaetzung(ByVal currentRow() As String, _
                                                   ByVal BACodeGruppeID As Integer) As DatensatzSchaetzung

        ' A local True used as the second Case value, so the Select below simply splits on False
        ' and True.
        Dim FlagEPA As Boolean = True
        Dim strMeldung As String
        Dim recDatensatz As New DatensatzSchaetzung

        With recDatensatz
            If Not String.IsNullOrEmpty(currentRow(0).Trim) Then
                .KennungBestand = currentRow(0)
            End If

            If Not String.IsNullOrEmpty(currentRow(1).Trim) Then
                Short.TryParse(currentRow(1), .BaumartCodeFremd)
            End If

            ' Baumartcode noch Code-konvertieren bei FremdBaumartCode<>HEBaumartCode

            If BACodeGruppeID <= 1 Then

                .BaumartCodeHolzernte = .BaumartCodeFremd

            Else

                .BaumartCodeHolzernte = CShort(htBACodeHolzernte.Item(.BaumartCodeFremd))

            End If
            strMeldung = Me.CheckBaumart(.BaumartCodeHolzernte, BACodeGruppeID)

            If strMeldung IsNot String.Empty Then
                recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
            End If

            If Not String.IsNullOrEmpty(currentRow(2).Trim) Then
                Single.TryParse(currentRow(2), .MittlBHD_cm)
            End If

            If Not String.IsNullOrEmpty(currentRow(3).Trim) Then
                Single.TryParse(currentRow(3), .MittlHoehe_m)
            End If

            If Not String.IsNullOrEmpty(currentRow(4).Trim) Then
                Integer.TryParse(currentRow(4), .MengeAushieb)
            End If

            Select Case Me.FlagEnergieholzPotential

                Case False

                    If Not String.IsNullOrEmpty(currentRow(5).Trim) Then
                        ' Convert.ToInt32 throws FormatException on text such as "12a" or "3.5";
                        ' ParseTextFile catches it and skips the row with a message. The CSV
                        ' reader uses TryParse here and leaves 0 instead.
                        .HiebIdModell = Convert.ToInt32(currentRow(5))
                    End If

                Case FlagEPA

                    If Not String.IsNullOrEmpty(currentRow(5).Trim) Then
                        Single.TryParse(currentRow(5), .Flaeche_ha)
                    End If

                    ' An area of 0 or less is an error, and so is a blank or unreadable field,
                    ' which leaves 0; an area of 0.5 passes.
                    If .Flaeche_ha < 0.000000001 Then
                        strMeldung = "Fehler Importdatensatz: keine bzw. fehlerhafte Flächenangabe . " & _
                                "(KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                        recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
                    End If

            End Select

            If currentRow.Length > 6 Then
                If Not String.IsNullOrEmpty(currentRow(6).Trim) Then
                    .Beschreibung = currentRow(6)
                End If
            End If

            ' Collective data is read only with more than 8 fields, so a row of exactly 8 fields
            ' ignores field 7. With 9 or more fields both are read.
            If currentRow.Length > 8 Then
                If Not String.IsNullOrEmpty(currentRow(7).Trim) Then
                    Short.TryParse(currentRow(7), .KollektivID)
                End If

                If Not String.IsNullOrEmpty(currentRow(8).Trim) Then
                    .KollektivBeschreibung = currentRow(8)
                End If

            End If

            ' Mean BHD is mandatory: a blank or unreadable value gives 0 and fails. The test is 6
            ' or less, so 6 fails and 6.5 passes.
            If .MittlBHD_cm <= 6 Then
                strMeldung = "Fehler Importdatensatz: BHD kleiner 7 cm nicht erlaubt. " & _
                            "(KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
            End If

            ' A height of 0 means not given and passes. Values above 0 up to 1 fail, for example
            ' 0.8 and 1.0, while 1.2 passes. Both checks run after all fields are read, so the
            ' messages carry the stand ID and Holzernte code.
            If recDatensatz.MittlHoehe_m > 0 And recDatensatz.MittlHoehe_m <= 1 Then
                strMeldung = "Fehler Importdatensatz: mittlere Höhe muß größer als 1 m sein. " & _
                                "(KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
            End If

        End With

        Return recDatensatz
    End Function
    ''' <summary>
    ''' Same layout and checks as ReadRecordTextdateiSchaetzung. Mean BHD and height get "."
    ''' replaced by ",", but the area does not. The model cut ID uses TryParse, so unreadable text
    ''' yields 0 instead of an exception.
    ''' </summary>
    Private Function ReadRecordCSVdateiSchaetzung(ByVal currentRow() As String, _
                                                  ByVal BACodeGruppeID As Integer) As DatensatzSchaetzung

        Dim FlagEPA As Boolean = True

        Dim recDatensatz As New DatensatzSchaetzung

        With recDatensatz
            If Not String.IsNullOrEmpty(currentRow(0).Trim) Then
                .KennungBestand = currentRow(0)
            End If

            If Not String.IsNullOrEmpty(currentRow(1).Trim) Then
                Short.TryParse(currentRow(1), .BaumartCodeFremd)
            End If

            ' Baumartcode noch Code-konvertieren bei FremdBaumartCode<>HEBaumartCode
            If BACodeGruppeID <= 1 Then
                .BaumartCodeHolzernte = .BaumartCodeFremd
            Else
                .BaumartCodeHolzernte = CShort(htBACodeHolzernte.Item(.BaumartCodeFremd))
            End If
            Dim strMeldung As String = Me.CheckBaumart(.BaumartCodeHolzernte, BACodeGruppeID)
            If strMeldung IsNot String.Empty Then
                recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
            End If

            If Not String.IsNullOrEmpty(currentRow(2).Trim) Then
                Single.TryParse(currentRow(2).Replace(".", ","), .MittlBHD_cm)
            End If

            If Not String.IsNullOrEmpty(currentRow(3).Trim) Then
                Single.TryParse(currentRow(3).Replace(".", ","), .MittlHoehe_m)
            End If

            If Not String.IsNullOrEmpty(currentRow(4).Trim) Then
                Integer.TryParse(currentRow(4), .MengeAushieb)
            End If

            Select Case Me.FlagEnergieholzPotential

                Case False

                    If Not String.IsNullOrEmpty(currentRow(5).Trim) Then
                        Integer.TryParse(currentRow(5), .HiebIdModell)
                    End If

                Case FlagEPA

                    If Not String.IsNullOrEmpty(currentRow(5).Trim) Then
                        Single.TryParse(currentRow(5), .Flaeche_ha)
                    End If

                    If .Flaeche_ha < 0.000000001 Then
                        strMeldung = "Fehler Importdatensatz: keine bzw. fehlerhafte Flächenangabe . " & _
                                "(KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                        recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
                    End If

            End Select

            If currentRow.Length > 6 Then
                If Not String.IsNullOrEmpty(currentRow(6).Trim) Then
                    .Beschreibung = currentRow(6)
                End If
            End If

            If currentRow.Length > 8 Then
                If Not String.IsNullOrEmpty(currentRow(7).Trim) Then
                    Short.TryParse(currentRow(7), .KollektivID)
                End If

                If Not String.IsNullOrEmpty(currentRow(8).Trim) Then
                    .KollektivBeschreibung = currentRow(8)
                End If

            End If

            If .MittlBHD_cm <= 6 Then
                strMeldung = "Fehler Importdatensatz: BHD kleiner 7 cm nicht erlaubt. " & _
                            "( KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
            End If

            If recDatensatz.MittlHoehe_m > 0 And recDatensatz.MittlHoehe_m <= 1 Then
                strMeldung = "Fehler Importdatensatz: mittlerer Höhe muß größer als 1 m sein. " & _
                            "(KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
            End If

        End With

        Return recDatensatz
    End Function

#End Region
#Region "Tabelle importieren"
    ''' <summary>
    ''' Imports a full-survey table from an Access file or a UDL-described source straight into
    ''' M0SerienExternVoll, without ImportTextdatei's parse step. Source columns are taken by
    ''' position in the text layout: 0 to 6 always, 7 to 17 only if the table has that many columns.
    ''' The code group is the one fixed at construction. Rows with errors are skipped. An exception
    ''' after the delete leaves the work table empty.
    ''' </summary>
    Public Sub ImportOLEDbTabelleVollerhebung(ByVal Dateiname As String, _
                                              ByVal Tabellenname As String)

        Dim connDbIndex As OleDb.OleDbConnection = Nothing
        Dim strSelectSerie As String
        Dim sqlCmdSerie As OleDb.OleDbCommand
        Dim dsSerien As DataSet
        Dim tblIndSerie As DataTable

        Try

            '' Anlegen der Verbindung zur Datenbank
            If Dateiname.ToString.ToLower.EndsWith(".mdb") Then
                ' Only the extension decides how the source is opened. A name ending in neither
                ' extension leaves connDbIndex Nothing, so the Open call below fails and the
                ' general handler logs it.
                connDbIndex = Me.GetConnectionMDB(Dateiname)
            End If
            If Dateiname.ToString.ToLower.EndsWith(".udl") Then
                connDbIndex = Me.GetConnectionUDL(Dateiname)
            End If

            '' Aufbauen der SelectAnweisung. 
            strSelectSerie = "SELECT * FROM " & Tabellenname

            Dim daIndSerie As OleDb.OleDbDataAdapter
            ' The table name is inserted verbatim into the SELECT, so a name that needs brackets
            ' must be passed with them.
            sqlCmdSerie = New OleDb.OleDbCommand(strSelectSerie, connDbIndex)
            daIndSerie = New OleDb.OleDbDataAdapter(sqlCmdSerie)

            '' Einlesen der Tabelle in DataSet und DataTable
            dsSerien = New DataSet
            tblIndSerie = New DataTable

            connDbIndex.Open()
            sqlCmdSerie.ExecuteNonQuery()
            ' Fill reads the whole source table into memory; the loop below works on that
            ' DataTable, not on a live reader.
            daIndSerie.Fill(dsSerien, "SerienDaten")

            tblIndSerie = dsSerien.Tables("SerienDaten")

            '' workdatabase Konvertierung ...
            Dim strSelect1 As String
            Dim sqlCmd1 As OleDb.OleDbCommand

            '' Löschen der vorhandenen Werte in der Arbeitstabelle M0SerienExternVoll
            clsDB.DeleteTabelleWork("M0SerienExternVoll")

            '' Äquivalente Tabelle in arbeitsdb (M0SerienExternVoll)
            If Me.connDbWork.State = ConnectionState.Closed Then Me.connDbWork.Open()
            ' From here on the work table is empty. An exception in the loop or in Update
            ' therefore leaves it empty rather than holding the previous series.
            strSelect1 _
                = "SELECT M0SerienExternVoll.ID, " & _
                "M0SerienExternVoll.KennungBestand, " & _
                "M0SerienExternVoll.BaumartID, " & _
                "M0SerienExternVoll.BHD_cm, " & _
                "M0SerienExternVoll.Hoehe_m, " & _
                "M0SerienExternVoll.Anzahl, " & _
                "M0SerienExternVoll.AstfreieSchaftlaenge_m, " & _
                "M0SerienExternVoll.Beschreibung, " & _
                "M0SerienExternVoll.Kronenbruch, " & _
                "M0SerienExternVoll.XHolzLaenge_m, " & _
                "M0SerienExternVoll.GueteIdAbschnitt1, " & _
                "M0SerienExternVoll.LaengeAbschnitt1_m, " & _
                "M0SerienExternVoll.GueteIdAbschnitt2, " & _
                "M0SerienExternVoll.LaengeAbschnitt2_m, " & _
                "M0SerienExternVoll.GueteIdAbschnitt3, " & _
                "M0SerienExternVoll.D7_cm, " & _
                "M0SerienExternVoll.ModellHiebID, " & _
                "M0SerienExternVoll.KollektivID, " & _
                "M0SerienExternVoll.KollektivBeschreibung" & _
                " FROM M0SerienExternVoll;"


            sqlCmd1 = New OleDb.OleDbCommand(strSelect1, Me.connDbWork)
            Dim da1 As New OleDb.OleDbDataAdapter(sqlCmd1)
            ' The table was just emptied, so Fill only brings the column schema that NewRow needs.
            ' IDSerie is not in this SELECT, so this method does not set a series ID.
            da1.Fill(dsSerien, "M0SerienExternVoll")

            ' Never read again, but it must exist before da1.Update, because the builder supplies
            ' the INSERT command that Update uses for the added rows.
            Dim cb1 As New OleDb.OleDbCommandBuilder(da1)

            '' Einlesen der Datenwerte aus der Importtabelle (tblIndSerie) und Eingabe prüfen ...
            Dim recDatensatz As DatensatzVollerhebung
            ' Counts only accepted rows, so IDs run 1, 2, 3 without gaps even when rows are
            ' skipped.
            Dim i As Integer = 0
            Dim row As DataRow

            ' Each field is converted with Convert, not TryParse, so text in a numeric column
            ' throws. The general handler then ends the whole import before Update, and nothing is
            ' written.
            For Each row In tblIndSerie.Rows

                recDatensatz = New DatensatzVollerhebung

                With recDatensatz

                    If Not TypeOf row(0) Is System.DBNull Then
                        .KennungBestand = Convert.ToString(row(0))
                    End If

                    If Not TypeOf row(1) Is System.DBNull Then
                        .BaumartCodeFremd = Convert.ToInt16(row(1))
                    End If

                    If Not TypeOf row(2) Is System.DBNull Then
                        ' The species code is mapped only after all fields are read, so in this
                        ' method the setter notes for BHD above 120 and height above 70 show code
                        ' 0.
                        .BHD_cm = Convert.ToSingle(row(2))
                    End If

                    If Not TypeOf row(3) Is System.DBNull Then
                        .Hoehe_m = Convert.ToSingle(row(3))
                    End If

                    If Not TypeOf row(4) Is System.DBNull Then
                        .Anzahl = Convert.ToInt32(row(4))
                    End If

                    If Not TypeOf row(5) Is System.DBNull Then
                        .AstfreieSchaftlaenge_m = Convert.ToSingle(row(5))
                    End If

                    If Not TypeOf row(6) Is System.DBNull Then
                        .Beschreibung = Convert.ToString(row(6))
                    End If

                    ' Positions 7 to 17 are optional, each guarded by the column count, so a table
                    ' with just the seven base columns is enough.
                    If tblIndSerie.Columns.Count > 7 Then
                        If Not TypeOf row(7) Is System.DBNull Then
                            ' Only a value of 1 sets crown break. CInt fails for text that is not
                            ' a number, which aborts the import.
                            .Kronenbruch = CBool((CInt(row(7)) = 1))
                        End If
                    End If
                    If tblIndSerie.Columns.Count > 8 Then
                        If Not TypeOf row(8) Is System.DBNull Then
                            .XHolzLaenge_m = Convert.ToSingle(row(8))
                        End If
                    End If
                    If tblIndSerie.Columns.Count > 9 Then
                        If Not TypeOf row(9) Is System.DBNull Then
                            .GueteIdAbschnitt1 = Convert.ToInt16(row(9))
                        End If
                    End If
                    If tblIndSerie.Columns.Count > 10 Then
                        If Not TypeOf row(10) Is System.DBNull Then
                            .LaengeAbschnitt1_m = Convert.ToSingle(row(10))
                        End If
                    End If

                    If tblIndSerie.Columns.Count > 11 Then
                        If Not TypeOf row(11) Is System.DBNull Then
                            .GueteIdAbschnitt2 = Convert.ToInt16(row(11))
                        End If
                    End If
                    If tblIndSerie.Columns.Count > 12 Then
                        If Not TypeOf row(12) Is System.DBNull Then
                            .LaengeAbschnitt2_m = Convert.ToSingle(row(12))
                        End If
                    End If

                    If tblIndSerie.Columns.Count > 13 Then
                        If Not TypeOf row(13) Is System.DBNull Then
                            .GueteIdAbschnitt3 = Convert.ToInt16(row(13))
                        End If
                    End If

                    If tblIndSerie.Columns.Count > 14 Then
                        If Not TypeOf row(14) Is System.DBNull Then
                            .D7_cm = Convert.ToSingle(row(14))
                        End If
                    End If

                    If tblIndSerie.Columns.Count > 15 Then
                        If Not TypeOf row(15) Is System.DBNull Then
                            .HiebIdModell = Convert.ToInt32(row(15))
                        End If
                    End If

                    If tblIndSerie.Columns.Count > 16 Then
                        If Not TypeOf row(16) Is System.DBNull Then
                            .KollektivID = Convert.ToInt16(row(16))
                        End If
                    End If

                    If tblIndSerie.Columns.Count > 17 Then
                        If Not TypeOf row(17) Is System.DBNull Then
                            .KollektivBeschreibung = Convert.ToString(row(17))
                        End If
                    End If

                    ' Mapping and code check mirror the text readers but use the group stored at
                    ' construction.
                    If shtBaumartCodeGruppeID <= 1 Then
                        .BaumartCodeHolzernte = .BaumartCodeFremd
                    Else
                        .BaumartCodeHolzernte = CShort(htBACodeHolzernte.Item(.BaumartCodeFremd))
                    End If
                    Dim strMeldung As String = Me.CheckBaumart(.BaumartCodeHolzernte, shtBaumartCodeGruppeID)
                    If strMeldung IsNot String.Empty Then
                        recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
                    End If

                    ' A grade is checked only when the source has its column; a missing column leaves 0.
                    If tblIndSerie.Columns.Count > 9 Then Me.CheckGuete(.GueteIdAbschnitt1, recDatensatz)
                    If tblIndSerie.Columns.Count > 11 Then Me.CheckGuete(.GueteIdAbschnitt2, recDatensatz)
                    If tblIndSerie.Columns.Count > 13 Then Me.CheckGuete(.GueteIdAbschnitt3, recDatensatz)

                    ' Called even when the section columns are absent; their fields then stay 0
                    ' and pass the range check.
                    Me.CheckGueten(.GueteIdAbschnitt1, .LaengeAbschnitt1_m, _
                                   .GueteIdAbschnitt2, .LaengeAbschnitt2_m, _
                                   .GueteIdAbschnitt3, recDatensatz)

                    Me.CheckD7(recDatensatz)

                End With

                ' Rows with errors are skipped and their errors are copied to ErrorSchnittstelle.
                ' Notes stay in the record's own lists.
                If recDatensatz.GetHEErrorListen.FehlerVorhanden Then
                    ErrorSchnittstelle.GetFehlerliste().AddRange(recDatensatz.GetHEErrorListen.GetFehlerliste)
                    Continue For
                End If

                i = i + 1

                ' Columns not assigned below keep DBNull in the new row.
                Dim rucDatenreihe As DataRow = dsSerien.Tables("M0SerienExternVoll").NewRow

                rucDatenreihe("ID") = i
                rucDatenreihe("KennungBestand") = recDatensatz.KennungBestand
                rucDatenreihe("BaumartID") = recDatensatz.BaumartCodeHolzernte
                rucDatenreihe("BHD_cm") = recDatensatz.BHD_cm
                rucDatenreihe("Hoehe_m") = recDatensatz.Hoehe_m
                rucDatenreihe("Anzahl") = recDatensatz.Anzahl
                rucDatenreihe("AstfreieSchaftlaenge_m") = recDatensatz.AstfreieSchaftlaenge_m
                rucDatenreihe("Beschreibung") = recDatensatz.Beschreibung
                ' Target columns are written only when the source had the matching column,
                ' mirroring the reads above.
                If tblIndSerie.Columns.Count > 7 Then
                    rucDatenreihe("Kronenbruch") = recDatensatz.Kronenbruch
                End If
                If tblIndSerie.Columns.Count > 8 Then
                    rucDatenreihe("XHolzLaenge_m") = recDatensatz.XHolzLaenge_m
                End If
                If tblIndSerie.Columns.Count > 9 Then
                    rucDatenreihe("GueteIdAbschnitt1") = recDatensatz.GueteIdAbschnitt1
                End If
                If tblIndSerie.Columns.Count > 10 Then
                    rucDatenreihe("LaengeAbschnitt1_m") = recDatensatz.LaengeAbschnitt1_m
                End If
                If tblIndSerie.Columns.Count > 11 Then
                    rucDatenreihe("GueteIdAbschnitt2") = recDatensatz.GueteIdAbschnitt2
                End If
                If tblIndSerie.Columns.Count > 12 Then
                    rucDatenreihe("LaengeAbschnitt2_m") = recDatensatz.LaengeAbschnitt2_m
                End If
                If tblIndSerie.Columns.Count > 13 Then
                    rucDatenreihe("GueteIdAbschnitt3") = recDatensatz.GueteIdAbschnitt3
                End If
                If tblIndSerie.Columns.Count > 14 Then
                    rucDatenreihe("D7_cm") = recDatensatz.D7_cm
                End If
                If tblIndSerie.Columns.Count > 15 Then
                    rucDatenreihe("ModellHiebID") = recDatensatz.HiebIdModell
                End If
                If tblIndSerie.Columns.Count > 16 Then
                    rucDatenreihe("KollektivID") = recDatensatz.KollektivID
                End If
                If tblIndSerie.Columns.Count > 17 Then
                    rucDatenreihe("KollektivBeschreibung") = recDatensatz.KollektivBeschreibung
                End If

                dsSerien.Tables("M0SerienExternVoll").Rows.Add(rucDatenreihe)

            Next

            '' Arbeitstabelle "M0SerienExternVoll"  in Workdatabase aktualisieren ...
            da1.Update(dsSerien, "M0SerienExternVoll")

            '' Close Datenbanken/Tabellen
            connDbWork.Close()
            ' After an exception, Finally closes both connections.
            connDbIndex.Close()

        Catch ex As Exception

            ' The message carries no row number, because a failure here aborts the whole import.
            Dim strErrorMessage As String = Now.ToLongTimeString & " - Fehler !" & _
                      vbNewLine & "Externe Datenquelle erfüllt wahrscheinlich nicht die Schnittstellendefinition! ( Meldung: " & ex.Message & ")" & _
                      vbNewLine
            ErrorSchnittstelle.FehlerHinzufügen(strErrorMessage)

        Finally
            ' Close on an already closed connection does nothing, so both the normal and the
            ' failing path end here with the connections closed.
            If connDbIndex IsNot Nothing Then connDbIndex.Close()
            connDbWork.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Estimate counterpart of ImportOLEDbTabelleVollerhebung. Source columns by position: 0 stand
    ''' ID, 1 foreign species code, 2 mean BHD, 3 mean height, 4 felling amount, 5 model cut ID, 6
    ''' description, then collective ID and description. Area and HStufeID are neither read nor
    ''' written, and the EPA flag plays no part. A FormatException from a Convert call gets its own
    ''' message naming the source file and table.
    ''' </summary>
    Public Sub ImportOLEDbTabelleSchaetzung(ByVal Dateiname As String, _
                                            ByVal Tabellenname As String)

        Dim connDbIndex As OleDb.OleDbConnection = Nothing
        Dim strSelectSerie As String
        Dim sqlCmdSerie As OleDb.OleDbCommand
        Dim dsSerien As DataSet
        Dim tblIndSerie As DataTable

        Try

            ' Same extension rules as in ImportOLEDbTabelleVollerhebung: neither ".mdb" nor ".udl"
            ' is case-sensitive.
            If Dateiname.ToString.ToLower.EndsWith(".mdb") Then
                connDbIndex = Me.GetConnectionMDB(Dateiname)
            End If
            If Dateiname.ToString.ToLower.EndsWith(".udl") Then
                connDbIndex = Me.GetConnectionUDL(Dateiname)
            End If
            strSelectSerie = "SELECT * FROM " & Tabellenname

            '' Inhalte Tabelle Lesen
            Dim daIndSerie As OleDb.OleDbDataAdapter

            sqlCmdSerie = New OleDb.OleDbCommand(strSelectSerie, connDbIndex)
            daIndSerie = New OleDb.OleDbDataAdapter(sqlCmdSerie)

            dsSerien = New DataSet
            tblIndSerie = New DataTable

            connDbIndex.Open()
            sqlCmdSerie.ExecuteNonQuery()

            daIndSerie.Fill(dsSerien, "SerienDaten")

            tblIndSerie = dsSerien.Tables("SerienDaten")

            '' dann workdatabase Konvertierung ...
            Dim strSelect1 As String
            Dim sqlCmd1 As OleDb.OleDbCommand

            '' Löschen der vorhandenen Werte in der Arbeitstabelle M0SerienExternSchaetzung
            clsDB.DeleteTabelleWork("M0SerienExternSchaetzung")

            '' Äquivalente Tabelle in arbeitsdb (M0SerienExternSchaetzung)
            If Me.connDbWork.State = ConnectionState.Closed Then Me.connDbWork.Open()
            ' Flaeche_ha and HStufeID are selected, so the schema has them, but this import never
            ' assigns them.
            strSelect1 = "SELECT M0SerienExternSchaetzung.ID, " & _
                "M0SerienExternSchaetzung.KennungBestand, " & _
                "M0SerienExternSchaetzung.BaumartID, " & _
                "M0SerienExternSchaetzung.MittlBHD_cm, " & _
                "M0SerienExternSchaetzung.MittlHoehe_m, " & _
                "M0SerienExternSchaetzung.MengeAushieb, " & _
                "M0SerienExternSchaetzung.Beschreibung, " & _
                "M0SerienExternSchaetzung.ModellHiebID, " & _
                "M0SerienExternSchaetzung.KollektivID, " & _
                "M0SerienExternSchaetzung.KollektivBeschreibung, " & _
                "M0SerienExternSchaetzung.Flaeche_ha, " & _
                "M0SerienExternSchaetzung.HStufeID " & _
                "FROM M0SerienExternSchaetzung;"


            sqlCmd1 = New OleDb.OleDbCommand(strSelect1, Me.connDbWork)

            Dim da1 As New OleDb.OleDbDataAdapter(sqlCmd1)

            da1.Fill(dsSerien, "M0SerienExternSchaetzung")


            ' Needed for the INSERT command of da1.Update, as in the full-survey import.
            Dim cb1 As New OleDb.OleDbCommandBuilder(da1)

            ' Einlesen der Datenwerte aus der Importtabelle ..
            Dim recDatensatz As DatensatzSchaetzung
            Dim i As Integer = 0
            Dim row As DataRow

            For Each row In tblIndSerie.Rows

                recDatensatz = New DatensatzSchaetzung

                With recDatensatz

                    If Not TypeOf row(0) Is System.DBNull Then
                        .KennungBestand = Convert.ToString(row(0))
                    End If

                    If Not TypeOf row(1) Is System.DBNull Then
                        .BaumartCodeFremd = Convert.ToInt16(row(1))
                    End If

                    If Not TypeOf row(2) Is System.DBNull Then
                        .MittlBHD_cm = Convert.ToSingle(row(2))
                    End If

                    If Not TypeOf row(3) Is System.DBNull Then
                        .MittlHoehe_m = Convert.ToSingle(row(3))
                    End If

                    If Not TypeOf row(4) Is System.DBNull Then
                        .MengeAushieb = Convert.ToInt32(row(4))
                    End If

                    If Not TypeOf row(5) Is System.DBNull Then
                        .HiebIdModell = Convert.ToInt32(row(5))
                    End If

                    If Not TypeOf row(6) Is System.DBNull Then
                        .Beschreibung = Convert.ToString(row(6))
                    End If

                    ' The collective ID at position 7 is read only with more than 8 columns, and
                    ' its description at 8 only with more than 9. A table of exactly 9 columns
                    ' therefore yields the ID but not the description.
                    If tblIndSerie.Columns.Count > 8 Then
                        If Not TypeOf row(7) Is System.DBNull Then
                            .KollektivID = Convert.ToInt16(row(7))
                        End If
                    End If

                    If tblIndSerie.Columns.Count > 9 Then
                        If Not TypeOf row(8) Is System.DBNull Then
                            .KollektivBeschreibung = Convert.ToString(row(8))
                        End If
                    End If

                    If shtBaumartCodeGruppeID <= 1 Then
                        .BaumartCodeHolzernte = .BaumartCodeFremd
                    Else
                        .BaumartCodeHolzernte = CShort(htBACodeHolzernte.Item(.BaumartCodeFremd))
                    End If
                    Dim strMeldung As String = Me.CheckBaumart(.BaumartCodeHolzernte, shtBaumartCodeGruppeID)
                    If strMeldung IsNot String.Empty Then
                        recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
                    End If


                    ' Plausibilitätscheck  :
                    If .MittlBHD_cm <= 6 Then
                        ' DatensatzNr is the number of rows accepted before this one, so a
                        ' rejected first row of a table reports 0.
                        strMeldung = "Fehler Importdatensatz: BHD kleiner 7 cm nicht erlaubt. " & _
                                        "( DatensatzNr=" & CStr(i) & ", KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                        recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
                    End If

                    If recDatensatz.MittlHoehe_m > 0 And recDatensatz.MittlHoehe_m <= 1 Then
                        strMeldung = "Fehler Importdatensatz: mittlerer Höhe muß größer als 1 m sein. " & _
                                        "( DatensatzNr=" & CStr(i) & ", KennungBestand=" & recDatensatz.KennungBestand & ", BaumartID=" & CInt(recDatensatz.BaumartCodeHolzernte) & ")"
                        recDatensatz.GetHEErrorListen.FehlerHinzufügen(strMeldung)
                    End If

                End With

                If recDatensatz.GetHEErrorListen.FehlerVorhanden Then
                    ErrorSchnittstelle.GetFehlerliste().AddRange(recDatensatz.GetHEErrorListen.GetFehlerliste)
                    Continue For
                End If

                ' Counted after the error test, as in the full-survey import, so IDs have no gaps.
                i = i + 1

                ' externe Ids werden nicht übernommen, da sie in HR nicht benötigt werden
                Dim rucDatenreihe As DataRow = dsSerien.Tables("M0SerienExternSchaetzung").NewRow

                rucDatenreihe("ID") = i
                rucDatenreihe("KennungBestand") = recDatensatz.KennungBestand
                rucDatenreihe("BaumartID") = recDatensatz.BaumartCodeHolzernte
                rucDatenreihe("MittlBHD_cm") = recDatensatz.MittlBHD_cm
                rucDatenreihe("MittlHoehe_m") = recDatensatz.MittlHoehe_m
                rucDatenreihe("MengeAushieb") = recDatensatz.MengeAushieb
                rucDatenreihe("ModellHiebID") = recDatensatz.HiebIdModell
                rucDatenreihe("Beschreibung") = recDatensatz.Beschreibung
                ' The source value itself is tested for DBNull again, so a null source leaves
                ' DBNull in the work row rather than 0.
                If tblIndSerie.Columns.Count > 8 Then
                    If Not TypeOf row(7) Is System.DBNull Then
                        rucDatenreihe("KollektivID") = recDatensatz.KollektivID
                    End If
                End If
                If tblIndSerie.Columns.Count > 9 Then
                    If Not TypeOf row(8) Is System.DBNull Then
                        rucDatenreihe("KollektivBeschreibung") = recDatensatz.KollektivBeschreibung
                    End If
                End If

                dsSerien.Tables("M0SerienExternSchaetzung").Rows.Add(rucDatenreihe)

            Next


            '' Arbeitstabelle M0SerienExternSchaetzung  in Workdatabase aktualisieren ...
            da1.Update(dsSerien, "M0SerienExternSchaetzung")

            '' Close Datenbanken/DBTabellen
            connDbWork.Close()
            connDbIndex.Close()

        Catch ex As FormatException

            ' Convert failures, for example text in the BHD column, land here and end the whole
            ' import. The work table stays emptied.
            Dim strErrorMessage As String = "Fehler - Import externe Daten: Falsches Format der Datenschnittstelle. " & _
                                            "Prüfen Sie, ob die externen Daten (aus Datenbank " & Dateiname & "/" & Tabellenname & " ) die Schnittstellenvorgaben erfüllen. " & _
                                            "Abbruch des Importvorgangs."

            ErrorSchnittstelle.FehlerHinzufügen(strErrorMessage)

        Catch ex As Exception

            Dim strErrorMessage As String
            strErrorMessage = Now.ToLongTimeString & " - Fehler !" & _
                                vbNewLine & " Meldung: " & ex.Message & _
                                vbNewLine & " Quelle:" & vbTab & ex.Source & _
                                vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & _
                                vbNewLine & " Stack:" & vbNewLine & " Fehler" & ex.StackTrace.ToString & _
                                vbNewLine & "------------------------------"

            ErrorSchnittstelle.FehlerHinzufügen(strErrorMessage)

        Finally
            If connDbIndex IsNot Nothing Then connDbIndex.Close()
            connDbWork.Close()
        End Try

    End Sub

#End Region

#Region "Verbindung Datenbank"

    ''' <summary>
    ''' Verbindung zu einem OLE DB Provider über eine UDL-Datei herstellen
    ''' </summary>
    ''' <param name="Filename">Dateipfad zur UDL-Datei</param>
    ''' <returns>Connection zu einem OLE DB Provider</returns>
    ''' <remarks></remarks>
    Public Shared Function GetConnectionUDL(ByVal Filename As String) As OleDb.OleDbConnection
        ' Shared, and returns an unopened connection whose string only names the UDL file; the
        ' provider settings come from that file. On an exception the user sees a message box and
        ' the returned connection has no connection string, so the caller's Open fails next.
        Dim _Connection As New OleDb.OleDbConnection
        Dim ocsb As New OleDb.OleDbConnectionStringBuilder
        ' Create Data Link file.
        Try
            ocsb.FileName = Filename
            _Connection.ConnectionString = ocsb.ConnectionString
        Catch ex As Exception
            MsgBox("Öffnen einer Datenverbindung mittels UDL-Datei schlug fehl: " & "UDL-Dateiname: " & Filename)
        End Try
        Return _Connection
    End Function

    ''' <summary>
    ''' Verbindung zu einer Datenbank (mdb) herstellen
    ''' </summary>
    ''' <param name="Filename">Dateipfad zur Datenbank (mdb)</param>
    ''' <returns>Connection zu einer Datenbank</returns>
    ''' <remarks></remarks>
    Public Function GetConnectionMDB(ByVal Filename As String) As OleDb.OleDbConnection
        ' Builds an unopened Jet 4.0 connection to the given Access file. The Jet 4.0 provider is
        ' available only to 32-bit processes, so Open fails in a 64-bit process.
        Dim _Connection As New OleDb.OleDbConnection
        Dim ocsb As New OleDb.OleDbConnectionStringBuilder
        Try
            ocsb.DataSource = Filename
            ocsb.Provider = "Microsoft.Jet.OLEDB.4.0"


            _Connection.ConnectionString = ocsb.ConnectionString
        Catch ex As Exception
            MsgBox("Öffnen einer MS Access Datenverbindung schlug fehl: " & "Datenbank-Dateiname: " & Filename)
        End Try
        Return _Connection
    End Function
#End Region

#End Region

#Region " Daten der Datenbank in Arbeitstabelle übertragen (Routinen "

    ''' <summary>
    ''' Replaces the contents of M0SerienExternVoll with the given full-survey records, tagging each
    ''' row with intIDSerie and numbering IDs from 1 in list order. Every column is written from the
    ''' record, including optional ones, which hold their defaults when the source lacked them.
    ''' Exceptions are logged to ErrorSchnittstelle and the method returns normally.
    ''' </summary>
    Public Sub InsertM0SerienExternVoll(ByVal arlRecord As ArrayList, _
                                   ByVal intIDSerie As Integer)
        Dim intzaehler As Integer = 0

        Try
            ' wenn  Datensätze vorhanden sind
            If Not arlRecord Is Nothing AndAlso arlRecord.Count >= 0 Then
                ' Count >= 0 holds for any list, so only Nothing skips this block. An empty list
                ' still clears the work table and adds nothing.
                If connDbWork.State = ConnectionState.Closed Then Me.connDbWork.Open()

                clsDB.DeleteTabelleWork("M0SerienExternVoll")

                ' Select-Statement
                Dim strSelect As String
                strSelect = "SELECT M0SerienExternVoll.IDSerie, " & _
                          "M0SerienExternVoll.ID, " & _
                          "M0SerienExternVoll.KennungBestand, " & _
                          "M0SerienExternVoll.BaumartID, " & _
                          "M0SerienExternVoll.BHD_cm, " & _
                          "M0SerienExternVoll.Hoehe_m, " & _
                          "M0SerienExternVoll.Anzahl, " & _
                          "M0SerienExternVoll.AstfreieSchaftlaenge_m, " & _
                          "M0SerienExternVoll.Beschreibung, " & _
                          "M0SerienExternVoll.Kronenbruch, " & _
                          "M0SerienExternVoll.XHolzLaenge_m, " & _
                          "M0SerienExternVoll.GueteIdAbschnitt1, " & _
                          "M0SerienExternVoll.LaengeAbschnitt1_m, " & _
                          "M0SerienExternVoll.GueteIdAbschnitt2, " & _
                          "M0SerienExternVoll.LaengeAbschnitt2_m, " & _
                          "M0SerienExternVoll.GueteIdAbschnitt3, " & _
                          "M0SerienExternVoll.D7_cm, " & _
                          "M0SerienExternVoll.ModellHiebID, " & _
                          "M0SerienExternVoll.KollektivID, " & _
                          "M0SerienExternVoll.KollektivBeschreibung" & _
                          " FROM M0SerienExternVoll;"


                Dim sqlCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(strSelect, Me.connDbWork)

                Dim da As OleDb.OleDbDataAdapter
                da = New OleDb.OleDbDataAdapter(sqlCmd)

                ' Dataset erzeugen
                Dim ds As DataSet
                ds = New DataSet


                If connDbWork.State = ConnectionState.Closed Then connDbWork.Open()

                If connDbWork.State = ConnectionState.Open Then
                    ds.Clear()
                    ' Fill only supplies the schema, since the table was just cleared. The
                    ' connection can be closed right after, because da.Update opens a closed
                    ' connection by itself and closes it again.
                    da.Fill(ds, "M0SerienExternVoll")

                    ' Schliessen der Connection
                    connDbWork.Close()

                    ' CommandBuilder erzeugen
                    Dim cb = New OleDb.OleDbCommandBuilder(da)
                    Dim i As Integer

                    ' Eintragen der Werte in die Tabelle
                    For i = 0 To arlRecord.Count - 1

                        ' Datensatz in Datenbank-Sammeltabelle einfügen
                        Dim rucDatenreihe As DataRow = ds.Tables("M0SerienExternVoll").NewRow()

                        ' The cast requires every element to be a DatensatzVollerhebung, which
                        ' ParseTextFile builds for survey type 1.
                        Dim recDatensatz As DatensatzVollerhebung = CType(arlRecord.Item(i), DatensatzVollerhebung)

                        rucDatenreihe("IDSerie") = intIDSerie
                        ' IDs follow list order: the third record gets ID 3, whatever file row it
                        ' came from.
                        rucDatenreihe("Id") = intzaehler + 1


                        rucDatenreihe("KennungBestand") = recDatensatz.KennungBestand
                        rucDatenreihe("BaumartID") = recDatensatz.BaumartCodeHolzernte
                        rucDatenreihe("BHD_cm") = recDatensatz.BHD_cm
                        rucDatenreihe("Hoehe_m") = recDatensatz.Hoehe_m
                        rucDatenreihe("Anzahl") = recDatensatz.Anzahl
                        rucDatenreihe("AstfreieSchaftlaenge_m") = recDatensatz.AstfreieSchaftlaenge_m
                        rucDatenreihe("Beschreibung") = recDatensatz.Beschreibung
                        rucDatenreihe("Kronenbruch") = recDatensatz.Kronenbruch
                        rucDatenreihe("XHolzLaenge_m") = recDatensatz.XHolzLaenge_m
                        rucDatenreihe("GueteIdAbschnitt1") = recDatensatz.GueteIdAbschnitt1
                        rucDatenreihe("LaengeAbschnitt1_m") = recDatensatz.LaengeAbschnitt1_m
                        rucDatenreihe("GueteIdAbschnitt2") = recDatensatz.GueteIdAbschnitt2
                        rucDatenreihe("LaengeAbschnitt2_m") = recDatensatz.LaengeAbschnitt2_m
                        rucDatenreihe("GueteIdAbschnitt3") = recDatensatz.GueteIdAbschnitt3
                        rucDatenreihe("D7_cm") = recDatensatz.D7_cm

                        rucDatenreihe("ModellHiebID") = recDatensatz.HiebIdModell
                        rucDatenreihe("KollektivID") = recDatensatz.KollektivID
                        rucDatenreihe("KollektivBeschreibung") = recDatensatz.KollektivBeschreibung


                        ' neuen Datensatz anhängen
                        ds.Tables("M0SerienExternVoll").Rows.Add(rucDatenreihe)

                        intzaehler = intzaehler + 1

                    Next i

                    ' Speichern der Daten in DB
                    da.Update(ds, "M0SerienExternVoll")
                    connDbWork.Close()

                End If
                da = Nothing
                sqlCmd = Nothing
                ds = Nothing

            End If

        Catch ex As Exception

            Dim strErrorMessage As String
            strErrorMessage = Now.ToLongTimeString & " - Fehler !" & _
                                vbNewLine & " Meldung: " & ex.Message & _
                                vbNewLine & " Quelle:" & vbTab & ex.Source & _
                                vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & _
                                vbNewLine & " Stack:" & vbNewLine & " Fehler" & ex.StackTrace.ToString & _
                                vbNewLine & "------------------------------"
            ' Logged, not rethrown; the caller learns of the failure only through
            ' GetHEErrorListen.
            ErrorSchnittstelle.FehlerHinzufügen(strErrorMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the contents of M0SerienExternSchaetzung with the given estimate records, with
    ''' series ID and IDs from 1 as in InsertM0SerienExternVoll. The EPA flag decides whether
    ''' ModellHiebID or Flaeche_ha is filled; the other column keeps DBNull in the new row.
    ''' </summary>
    Public Sub InsertM0SerienExternSchaetzung(ByVal arlRecord As ArrayList, _
                                   ByVal intIDSerie As Integer)
        ' anfügen in M0SerienExternSchaetzung (nur benötigte Felder)

        Dim FlagEPA As Boolean = True
        Dim intZaehler As Integer = 0

        Try
            ' wenn  Datensätze vorhanden sind
            If Not arlRecord Is Nothing AndAlso arlRecord.Count >= 0 Then
                If connDbWork.State = ConnectionState.Closed Then Me.connDbWork.Open()

                clsDB.DeleteTabelleWork("M0SerienExternSchaetzung")


                ' SelectAnweisung zusammenbauen
                Dim strSelect As String
                strSelect = "SELECT M0SerienExternSchaetzung.IDSerie, " & _
                            "M0SerienExternSchaetzung.ID, " & _
                        "M0SerienExternSchaetzung.KennungBestand, " & _
                        "M0SerienExternSchaetzung.BaumartID, " & _
                        "M0SerienExternSchaetzung.MittlBHD_cm, " & _
                        "M0SerienExternSchaetzung.MittlHoehe_m, " & _
                        "M0SerienExternSchaetzung.MengeAushieb, " & _
                        "M0SerienExternSchaetzung.Beschreibung, " & _
                        "M0SerienExternSchaetzung.ModellHiebID, " & _
                        "M0SerienExternSchaetzung.KollektivID, " & _
                        "M0SerienExternSchaetzung.KollektivBeschreibung, " & _
                        "M0SerienExternSchaetzung.Flaeche_ha, " & _
                        "M0SerienExternSchaetzung.HStufeID " & _
                        "FROM M0SerienExternSchaetzung;"

                Dim sqlCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(strSelect, Me.connDbWork)

                Dim da As OleDb.OleDbDataAdapter
                da = New OleDb.OleDbDataAdapter(sqlCmd)

                ' Dataset erzeugen
                Dim ds As DataSet
                ds = New DataSet


                If connDbWork.State = ConnectionState.Closed Then connDbWork.Open()

                If connDbWork.State = ConnectionState.Open Then
                    ds.Clear()
                    da.Fill(ds, "M0SerienExternSchaetzung")


                    ' Schliessen der Connection
                    connDbWork.Close()

                    ' CommandBuilder erzeugen
                    Dim cb = New OleDb.OleDbCommandBuilder(da)
                    Dim i As Integer

                    ' Eintragen der Werte in die Tabelle
                    For i = 0 To arlRecord.Count - 1

                        ' Datensatz in Datenbank-Sammeltabelle einfügen
                        Dim rucDatenreihe As DataRow = ds.Tables("M0SerienExternSchaetzung").NewRow()

                        ' Elements must be DatensatzSchaetzung, which ParseTextFile builds for
                        ' survey type 3.
                        Dim recDat As DatensatzSchaetzung = CType(arlRecord.Item(i), DatensatzSchaetzung)

                        rucDatenreihe("IDSerie") = intIDSerie
                        rucDatenreihe("Id") = intZaehler + 1

                        rucDatenreihe("KennungBestand") = recDat.KennungBestand
                        rucDatenreihe("BaumartID") = recDat.BaumartCodeHolzernte
                        rucDatenreihe("MittlBHD_cm") = recDat.MittlBHD_cm
                        rucDatenreihe("MittlHoehe_m") = recDat.MittlHoehe_m
                        rucDatenreihe("MengeAushieb") = recDat.MengeAushieb
                        rucDatenreihe("Beschreibung") = recDat.Beschreibung

                        ' Same True/False split as in the estimate readers, with the local FlagEPA
                        ' as the True case.
                        Select Case Me.FlagEnergieholzPotential

                            Case False

                                rucDatenreihe("ModellHiebID") = recDat.HiebIdModell

                            Case FlagEPA

                                rucDatenreihe("Flaeche_ha") = recDat.Flaeche_ha

                        End Select

                        ' None of this class's readers set HStufeID, so records built here write
                        ' its default 0.
                        rucDatenreihe("HStufeID") = recDat.HStufeID
                        rucDatenreihe("KollektivID") = recDat.KollektivID
                        rucDatenreihe("KollektivBeschreibung") = recDat.KollektivBeschreibung


                        ds.Tables("M0SerienExternSchaetzung").Rows.Add(rucDatenreihe)

                        intZaehler = intZaehler + 1

                    Next i


                    ' Speichern der Daten in DB
                    da.Update(ds, "M0SerienExternSchaetzung")
                    connDbWork.Close()

                End If
                da = Nothing
                sqlCmd = Nothing

                ds = Nothing

            End If
        Catch ex As Exception

            Dim strErrorMessage As String
            strErrorMessage = Now.ToLongTimeString & " - Fehler !" & _
                        vbNewLine & " Meldung: " & ex.Message & _
                        vbNewLine & vbNewLine & " Quelle:" & vbTab & ex.Source & _
                        vbNewLine & vbNewLine & " Methode:" & vbTab & ex.TargetSite.ToString & _
                        vbNewLine & vbNewLine & " Stack:" & vbNewLine & " Fehler" & ex.StackTrace.ToString & _
                        vbNewLine & "------------------------------"

            ErrorSchnittstelle.FehlerHinzufügen(strErrorMessage)


        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Opens the source the same way as the OLE DB imports, reads the whole table into a local
    ''' DataSet and closes the connection again. There is no handler, so connection or query errors
    ''' reach the caller.
    ''' </summary>
    Private Sub ZeigeTabelleninhalt(ByVal Dateiname As String, ByVal Tabellenname As String)

        Dim connDbIndex As OleDb.OleDbConnection = Nothing


        '' Anlegen der Verbindung zur Datenbank

        If Dateiname.ToString.EndsWith(".mdb") Then
            connDbIndex = Me.GetConnectionMDB(Dateiname)
        End If
        If Dateiname.ToString.ToLower.EndsWith(".udl") Then
            connDbIndex = Me.GetConnectionUDL(Dateiname)
        End If

        '' Aufbauen der SelectAnweisung. 
        Dim strSelectSerie As String
        Dim sqlCmdSerie As OleDb.OleDbCommand
        strSelectSerie = "SELECT * FROM " & Tabellenname

        '' Inhalte Tabelle Lesen
        Dim daIndSerie As OleDb.OleDbDataAdapter
        sqlCmdSerie = New OleDb.OleDbCommand(strSelectSerie, connDbIndex)
        daIndSerie = New OleDb.OleDbDataAdapter(sqlCmdSerie)

        '' Dataset und Datatable anlegen und Daten aus Datenbank und Tabelle füllen
        Dim dsSerien As New DataSet
        Dim tblIndSerie As New DataTable

        connDbIndex.Open()
        sqlCmdSerie.ExecuteNonQuery()
        daIndSerie.Fill(dsSerien, "SerienDaten")

        tblIndSerie = dsSerien.Tables("SerienDaten")

        '' Verbindung zur Datenbank schließen
        connDbIndex.Close()

    End Sub


#Region "spezielle Klassen für Importdaten aus Excel"

    ''' <summary>
    ''' One full-survey row. Each instance owns its own clsHEError, so setter notes and check
    ''' results stay with the row until a parse loop or table import copies them to the shared
    ''' collector. Only the BHD and height setters contain checks; all other properties store the
    ''' value as given.
    ''' </summary>
    Public Class DatensatzVollerhebung

        Private ErrorHandler As clsHEError

        Public Sub New()
            ErrorHandler = New clsHEError()
        End Sub

        Public Function GetHEErrorListen() As clsHEError
            Return ErrorHandler
        End Function

        Private strBeschreibung As String
        Public Property Beschreibung() As String
            Get
                Return strBeschreibung
            End Get
            Set(ByVal value As String)
                strBeschreibung = value
            End Set
        End Property


        Private strKennungBestand As String
        Public Property KennungBestand() As String
            Get
                Return strKennungBestand
            End Get
            Set(ByVal value As String)
                strKennungBestand = value
            End Set
        End Property


        Private shtBaumartCodeHolzernte As Short
        Public Property BaumartCodeHolzernte() As Short
            Get
                Return shtBaumartCodeHolzernte
            End Get
            Set(ByVal value As Short)
                shtBaumartCodeHolzernte = value
            End Set
        End Property

        Private shtBaumartCodeFremd As Short
        Public Property BaumartCodeFremd() As Short
            Get
                Return shtBaumartCodeFremd
            End Get
            Set(ByVal value As Short)
                shtBaumartCodeFremd = value
            End Set
        End Property

        Private sngBHD_cm As Single
        Public Property BHD_cm() As Single
            Get
                Return sngBHD_cm
            End Get
            Set(ByVal value As Single)
                Dim strMeldung As String
                ' A note only, no error: 120 passes silently, 120.5 adds a note, and the value is
                ' stored either way.
                If value > 120 Then
                    strMeldung = "Import-Hinweis: BHD größer 120 cm bei " & _
                                        BaumartCodeHolzernte.ToString & _
                                        "  BHD=" & value.ToString
                    ErrorHandler.HinweisHinzufügen(strMeldung)
                End If

                sngBHD_cm = value
            End Set
        End Property

        Private sngHoehe_m As Single
        Public Property Hoehe_m() As Single
            Get
                Return sngHoehe_m
            End Get
            Set(ByVal value As Single)
                Dim strMeldung As String

                ' Same pattern at 70 m: 70 is silent, 71 adds a note, and the value is always
                ' stored.
                If value > 70 Then
                    strMeldung = "Import-Hinweis Import: Höhe größer 70 m bei " & _
                                    BaumartCodeHolzernte.ToString & _
                                    "  H=" & value.ToString
                    ErrorHandler.HinweisHinzufügen(strMeldung)
                End If
                sngHoehe_m = value
            End Set
        End Property


        Private intAnzahl As Integer
        Public Property Anzahl() As Integer
            Get
                Return intAnzahl
            End Get
            Set(ByVal value As Integer)
                intAnzahl = value
            End Set
        End Property

        Private sngAstfreieSchaftlaenge_m As Single
        Public Property AstfreieSchaftlaenge_m() As Single
            Get
                Return sngAstfreieSchaftlaenge_m
            End Get
            Set(ByVal value As Single)
                sngAstfreieSchaftlaenge_m = value
            End Set
        End Property

        Private blnKronenbruch As Boolean
        Public Property Kronenbruch() As Boolean
            Get
                Return blnKronenbruch
            End Get
            Set(ByVal value As Boolean)
                blnKronenbruch = value
            End Set
        End Property

        Private sngXHolzLaenge_m As Single
        Public Property XHolzLaenge_m() As Single
            Get
                Return sngXHolzLaenge_m
            End Get
            Set(ByVal value As Single)
                sngXHolzLaenge_m = value
            End Set
        End Property

        Private shtGueteId1 As Short
        Public Property GueteIdAbschnitt1() As Short
            Get
                Return shtGueteId1
            End Get
            Set(ByVal value As Short)
                shtGueteId1 = value
            End Set
        End Property

        Private sngLaengeAbschnitt1_m As Single
        Public Property LaengeAbschnitt1_m() As Single
            Get
                Return sngLaengeAbschnitt1_m
            End Get
            Set(ByVal value As Single)
                sngLaengeAbschnitt1_m = value
            End Set
        End Property

        Private shtGueteId2 As Short
        Public Property GueteIdAbschnitt2() As Short
            Get
                Return shtGueteId2
            End Get
            Set(ByVal value As Short)
                shtGueteId2 = value
            End Set
        End Property

        Private sngLaengeAbschnitt2_m As Single
        Public Property LaengeAbschnitt2_m() As Single
            Get
                Return sngLaengeAbschnitt2_m
            End Get
            Set(ByVal value As Single)
                sngLaengeAbschnitt2_m = value
            End Set
        End Property

        Private shtGueteId3 As Short
        Public Property GueteIdAbschnitt3() As Short
            Get
                Return shtGueteId3
            End Get
            Set(ByVal value As Short)
                shtGueteId3 = value
            End Set
        End Property

        Private sngD7_cm As Single
        Public Property D7_cm() As Single
            Get
                Return sngD7_cm
            End Get
            Set(ByVal value As Single)
                sngD7_cm = value
            End Set
        End Property

        Private intHiebIdModell As Integer
        Public Property HiebIdModell() As Integer
            Get
                Return intHiebIdModell
            End Get
            Set(ByVal value As Integer)
                intHiebIdModell = value
            End Set
        End Property

        Private shtKollektivID As Short
        Public Property KollektivID() As Short
            Get
                Return shtKollektivID
            End Get
            Set(ByVal value As Short)
                shtKollektivID = value
            End Set
        End Property

        Private strKollektivBeschreibung As String
        Public Property KollektivBeschreibung() As String
            Get
                Return strKollektivBeschreibung
            End Get
            Set(ByVal value As String)
                strKollektivBeschreibung = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One estimate row. Unlike DatensatzVollerhebung, no setter checks anything; the BHD, height
    ''' and area rules live in the readers and the table import, which add to this record's own
    ''' clsHEError.
    ''' </summary>
    Public Class DatensatzSchaetzung

        Private ErrorHandler As clsHEError

        Public Sub New()
            ErrorHandler = New clsHEError()
        End Sub

        Public Function GetHEErrorListen() As clsHEError
            Return ErrorHandler
        End Function

        Private strBeschreibung As String
        Public Property Beschreibung() As String
            Get
                Return strBeschreibung
            End Get
            Set(ByVal value As String)
                strBeschreibung = value
            End Set
        End Property

        Private strKennungBestand As String
        Public Property KennungBestand() As String
            Get
                Return strKennungBestand
            End Get
            Set(ByVal value As String)
                strKennungBestand = value
            End Set
        End Property


        Private shtBaumartCodeHolzernte As Short
        Public Property BaumartCodeHolzernte() As Short
            Get
                Return shtBaumartCodeHolzernte
            End Get
            Set(ByVal value As Short)
                shtBaumartCodeHolzernte = value
            End Set
        End Property

        Private shtBaumartCodeFremd As Short
        Public Property BaumartCodeFremd() As Short
            Get
                Return shtBaumartCodeFremd
            End Get
            Set(ByVal value As Short)
                shtBaumartCodeFremd = value
            End Set
        End Property

        Private sngMittlBHD_cm As Single
        Public Property MittlBHD_cm() As Single
            Get
                Return sngMittlBHD_cm
            End Get
            Set(ByVal value As Single)
                sngMittlBHD_cm = value
            End Set
        End Property

        Private sngMittlHoehe_m As Single
        Public Property MittlHoehe_m() As Single
            Get
                Return sngMittlHoehe_m
            End Get
            Set(ByVal value As Single)
                sngMittlHoehe_m = value
            End Set
        End Property

        Private intMengeAushieb As Integer
        Public Property MengeAushieb() As Integer
            Get
                Return intMengeAushieb
            End Get
            Set(ByVal value As Integer)
                intMengeAushieb = value
            End Set
        End Property

        Private intHiebIdModell As Integer
        Public Property HiebIdModell() As Integer
            Get
                Return intHiebIdModell
            End Get
            Set(ByVal value As Integer)
                intHiebIdModell = value
            End Set
        End Property

        Private shtKollektivID As Short
        Public Property KollektivID() As Short
            Get
                Return shtKollektivID
            End Get
            Set(ByVal value As Short)
                shtKollektivID = value
            End Set
        End Property

        Private strKollektivBeschreibung As String
        Public Property KollektivBeschreibung() As String
            Get
                Return strKollektivBeschreibung
            End Get
            Set(ByVal value As String)
                strKollektivBeschreibung = value
            End Set
        End Property

        Private sngFlaeche_ha As Single
        Public Property Flaeche_ha() As Single
            Get
                Return sngFlaeche_ha
            End Get
            Set(ByVal value As Single)
                sngFlaeche_ha = value
            End Set
        End Property

        Private shtHStufeID As Short
        Public Property HStufeID() As Short
            Get
                Return shtHStufeID
            End Get
            Set(ByVal value As Short)
                shtHStufeID = value
            End Set
        End Property
    End Class

#End Region

    ''' <summary>
    ''' Plain holder for the settings of one external data source; only the Vollerhebung setter
    ''' contains logic.
    ''' </summary>
    Public Class DatenquelleSerie

        ' Datenquellspezifikation
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Goes through the Vollerhebung setter, so ErhebungsartID becomes 1 or 3 at once. The
        ''' parameterless constructor leaves it at 0.
        ''' </summary>
        Public Sub New(ByVal flagVollerhebung As Boolean)
            Me.Vollerhebung = flagVollerhebung
        End Sub

        Private shtErhebungsart As Short

        ' HE_ErhebungsartTabelle
        Public Property ErhebungsartID() As Short
            Get
                Return shtErhebungsart
            End Get
            Set(ByVal value As Short)
                shtErhebungsart = value
            End Set
        End Property

        Private strExterneDatei As String

        Public Property DateiName() As String
            Get
                Return strExterneDatei
            End Get
            Set(ByVal value As String)
                strExterneDatei = value
            End Set
        End Property

        Private strExterneDBTabelle As String
        Public Property DatenbankTabellenName() As String
            Get
                Return strExterneDBTabelle
            End Get
            Set(ByVal value As String)
                strExterneDBTabelle = value
            End Set
        End Property


        Private shtExterneDateiTyp As Short
        Public Property DateiTyp() As Short
            Get
                Return shtExterneDateiTyp
            End Get
            Set(ByVal value As Short)
                shtExterneDateiTyp = value
            End Set
        End Property

        Private shtExtDatTrennZeichen As Short
        ''' <summary>
        ''' Holds the delimiter as a numeric ID rather than a character. ImportTextdatei maps IDs 1
        ''' to 5 to comma, semicolon, space, tab and colon.
        ''' </summary>
        Public Property TrennZeichen() As Short
            Get
                Return shtExtDatTrennZeichen
            End Get
            Set(ByVal value As Short)
                shtExtDatTrennZeichen = value
            End Set
        End Property

        Private blnTextindikator As Boolean
        Public Property Textindikator() As Boolean
            Get
                Return blnTextindikator
            End Get
            Set(ByVal value As Boolean)
                blnTextindikator = value
            End Set
        End Property

        Private blnVollerhebung As Boolean
        ''' <summary>
        ''' The setter also overwrites the survey type: True sets 1, False sets 3. The link runs one
        ''' way only, so setting ErhebungsartID to 2 afterwards leaves Vollerhebung unchanged.
        ''' </summary>
        Public Property Vollerhebung() As Boolean
            Get
                Return blnVollerhebung
            End Get
            Set(ByVal value As Boolean)

                blnVollerhebung = value

                If blnVollerhebung Then

                    shtErhebungsart = 1

                Else

                    shtErhebungsart = 3

                End If

            End Set
        End Property

        Private blnErsteZeileIstTitel As Boolean
        Public Property ErsteZeileIstTitel() As Boolean
            Get
                Return blnErsteZeileIstTitel
            End Get
            Set(ByVal value As Boolean)
                blnErsteZeileIstTitel = value
            End Set
        End Property

        ''' <summary>
        ''' Baumartcode-Gruppe (1 = EMR; >1 gemäß Tabelle)
        ''' </summary>
        ''' <remarks></remarks>
        Private shtBaumartCodeGruppe As Short

        Public Property BaumartCodeGruppe() As Short
            Get
                Return shtBaumartCodeGruppe
            End Get
            Set(ByVal value As Short)
                shtBaumartCodeGruppe = value
            End Set
        End Property

    End Class

End Class
