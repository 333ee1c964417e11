' Runs the series calculation for a harvest series. For each stand assigned to the series it
' copies the assigned model harvest into a new harvest record, overwrites that record's
' species-collective rows with values from the external survey tables, and then runs the
' calculation modules on the new harvest. StartBerechnung and StartBerechnungSortentafel drive the
' per-stand loop and choose StartModulM2SerieVollerhebung, StartModulM2SerieSchaetzung or
' StartModulM2SerieSortentafel by ErhebungsArt. All database work goes through clsDB. Messages
' from every step, including those gathered by the plausibility objects, end up in this object's
' own error and hint lists, which the run itself never clears, so they accumulate across stands.
' Progress is reported per stand through a start event and an end event, each followed by
' Application.DoEvents.
Imports libHESchaft

''' <summary>
''' Series object that also acts as its own message collector. IHEErrorList is backed by two
''' ArrayLists plus the text of the last entry added through FehlerHinzufügen or HinweisHinzufügen.
''' </summary>
Public Class clsSerie
    Inherits clsHESchnittstellen.DatenquelleSerie
    Implements IHEErrorList
    '-----------------------------------------------------------------------------------------------'
    Private oPlausiSerien As clsSerienPlausi
    ''' <summary>
    ''' Hints collected during a calculation run, including those copied over from the plausibility
    ''' checks in Gueten, Lose, Holzpreise and Arbeitsverfahren.
    ''' </summary>
    Private arlHinweisListe As New ArrayList
    ''' <summary>
    ''' Errors collected during a calculation run. Its Count is passed to BestandBerechnet after
    ''' each stand, so the event reports a running total, not a per-stand count.
    ''' </summary>
    Private arlFehlerListe As New ArrayList
    ''' <summary>
    ''' Raised once at the end of each stand's processing. The arguments carry the closing log text
    ''' and the error count so far.
    ''' </summary>
    Public Event BestandBerechnet(ByVal sender As Object, ByVal e As BestandBerechnetEventArgs)
    ''' <summary>
    ''' Overridable so that a derived class can act before or instead of raising the event.
    ''' </summary>
    Protected Overridable Sub OnBestandFertig(ByVal e As BestandBerechnetEventArgs)
        RaiseEvent BestandBerechnet(Me, e)
    End Sub
    ''' <summary>
    ''' Raised once at the start of each stand, before any database work for that stand.
    ''' </summary>
    Public Event BestandBerechnungsSTART(ByVal sender As Object, ByVal e As BestandBerechnungsSTARTEventArgs)
    Protected Overridable Sub OnBestandStart(ByVal e As BestandBerechnungsSTARTEventArgs)
        RaiseEvent BestandBerechnungsSTART(Me, e)
    End Sub
    ''' <summary>
    ''' Returns the live list field itself. Gueten, Lose, Holzpreise and Arbeitsverfahren call
    ''' AddRange on it directly, and entries added that way do not change the last-hint text.
    ''' </summary>
    Public Function GetHinweisliste() As ArrayList Implements IHEErrorList.GetHinweisliste
        Return arlHinweisListe
    End Function
    ''' <summary>
    ''' Returns the live error list. AddRange on it from the check wrappers bypasses
    ''' FehlerHinzufügen, so GetTextLetzterFehler does not reflect those entries.
    ''' </summary>
    Public Function GetFehlerliste() As ArrayList Implements IHEErrorList.GetFehlerliste
        Return arlFehlerListe
    End Function
    ''' <summary>
    ''' Single entry point that both records the error and remembers it as the latest one for
    ''' GetTextLetzterFehler.
    ''' </summary>
    Public Sub FehlerHinzufügen(ByVal strFehlertext As String) Implements IHEErrorList.FehlerHinzufügen
        arlFehlerListe.Add(strFehlertext)
        strLetzterFehler = strFehlertext
    End Sub
    Public Sub HinweisHinzufügen(ByVal strHinweistext As String) Implements IHEErrorList.HinweisHinzufügen
        arlHinweisListe.Add(strHinweistext)
        strLetzterHinweis = strHinweistext
    End Sub
    ''' <summary>
    ''' Clears the list and the last-error text together, so FehlerVorhanden and
    ''' GetTextLetzterFehler agree afterwards.
    ''' </summary>
    Public Sub LoescheFehlerliste() Implements IHEErrorList.LoescheFehlerliste
        arlFehlerListe.Clear()
        strLetzterFehler = String.Empty
    End Sub
    Public Sub LoescheHinweisliste() Implements IHEErrorList.LoescheHinweisliste
        arlHinweisListe.Clear()
        strLetzterHinweis = String.Empty
    End Sub
    Public ReadOnly Property FehlerVorhanden() As Boolean Implements IHEErrorList.FehlerVorhanden
        Get
            ' True as soon as at least one error exists, however it was added, including through
            ' AddRange on the returned list.
            If arlFehlerListe.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property HinweisVorhanden() As Boolean Implements IHEErrorList.HinweisVorhanden
        Get
            If arlHinweisListe.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Set only by HinweisHinzufügen and reset by LoescheHinweisliste. It stays Nothing until the
    ''' first hint is added.
    ''' </summary>
    Private strLetzterHinweis As String
    Public ReadOnly Property GetTextLetzterHinweis() As String Implements IHEErrorList.GetTextLetzterHinweis
        Get
            Return strLetzterHinweis
        End Get
    End Property
    ''' <summary>
    ''' Set only by FehlerHinzufügen and reset by LoescheFehlerliste. It stays Nothing until the
    ''' first error is added.
    ''' </summary>
    Private strLetzterFehler As String
    Public ReadOnly Property GetTextLetzterFehler() As String Implements IHEErrorList.GetTextLetzterFehler
        Get
            Return strLetzterFehler
        End Get
    End Property


    ''' <summary>
    ''' The ID and the database language code must be stored before the plausibility object is
    ''' built, because that object takes the language from Me.Sprache.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal strSprachKuerzelDatenbank As String)
        MyBase.New()
        intID = ID
        strSprachKuerzel = strSprachKuerzelDatenbank
        ' Me.Sprache reads strSprachKuerzel, which is assigned on the line above, so these two
        ' lines must stay in this order.
        oPlausiSerien = New clsSerienPlausi(Me.Sprache)
    End Sub
    Private blnFlagEPA As Boolean
    Public Property FlagEnergieholzPotential() As Boolean
        Get
            Return blnFlagEPA
        End Get
        Set(ByVal Value As Boolean)
            blnFlagEPA = Value
        End Set
    End Property


    'Properties
    Private intID As Integer
    Public Property ID() As Integer
        Get
            Return intID
        End Get
        Set(ByVal Value As Integer)
            intID = Value
        End Set
    End Property

    Private shtIDHerkunft As Integer
    Public Property IDHerkunft() As Integer
        Get
            Return shtIDHerkunft
        End Get
        Set(ByVal Value As Integer)
            shtIDHerkunft = Value
        End Set
    End Property

    Private strBeschreibung As String
    Public Property Beschreibung() As String
        Get
            Return strBeschreibung
        End Get
        Set(ByVal Value As String)
            strBeschreibung = Value
        End Set
    End Property

    Private datDatum As Date
    Public Property DatumErstellung() As Date
        Get
            Return datDatum
        End Get
        Set(ByVal Value As Date)
            datDatum = Value
        End Set
    End Property

    ''' <summary>
    ''' The code uses value 1 for the full-survey path and value 3 for the estimate and
    ''' sorting-table paths. Other values pass TestErhebungsArt but run no calculation module.
    ''' </summary>
    Private shtErhebungsArt As Short
    Public Property ErhebungsArt() As Short
        Get
            Return shtErhebungsArt
        End Get
        Set(ByVal Value As Short)
            shtErhebungsArt = Value
        End Set
    End Property

    ''' <summary>
    ''' When this is 4, KopiereModellHieb also zeroes the harvest area and forces BHDAbrundenID 2 on
    ''' every collective row of the copied harvest.
    ''' </summary>
    Private shzIDKalkulationsArt As Short
    Public Property IDKalkulationsArt() As Short
        Get
            Return shzIDKalkulationsArt
        End Get
        Set(ByVal Value As Short)
            shzIDKalkulationsArt = Value
        End Set
    End Property

    ''' <summary>
    ''' Creates the series copy of a model harvest and adapts it for series use. The steps are: copy
    ''' the rows, repoint the series assignment of the stand to the new ID, stamp the external stand
    ''' code, normalise the top-diameter settings in M2BaKollInfo, and zero the tariff quantities in
    ''' M6Teilarbeit. The return value is the new harvest ID, or 0 when the copy itself yields none.
    ''' </summary>
    Public Function KopiereModellHieb(ByVal IdSerie As Short, ByVal IdBestand As Short, ByVal intQuellHiebID As Integer, ByVal FlagMitGueteangaben As Boolean, ByVal FlagExternVollerhebung As Boolean, ByVal strBAListeCSV As String _
                                    , ByVal strKennungExtern As String, ByVal shtKalkulationsArtID As Short) As Integer
        '
        ' Methode: kopiert die Modellhiebdaten für die Seriendarstellung. Die gewählte ModellHiebID wird als "Quellobjekt" übergeben und dort gelesen.
        ' Variable: -intQuellHiebID = ID in der Tabelle M1HiebID des Modells.
        '           -FlagMitGueteangaben = Güteangaben für diese Hieb-ID mitkopieren
        '           -FlagExternVollerhebung = False = Schätzung und True = Extern Vollerhebung.
        '-------------------------------------------------------------------------------------------
        Dim strSQL As String
        ' Zero is the failure value that StartBerechnung and StartBerechnungSortentafel test for
        ' with Case Is <= 0.
        Dim intIDNew As Integer = 0

        Try
            'Anlegen neue Modellhieb-ID in Tabelle M1HiebID
            intIDNew = clsDB.CopyModellhiebFuerSerie(IdSerie, intQuellHiebID, FlagMitGueteangaben, FlagExternVollerhebung, strBAListeCSV, shtKalkulationsArtID)
            ' The follow-up updates run only when the copy produced a positive ID. Otherwise the
            ' function returns that non-positive value unchanged.
            strSQL = String.Empty
            If intIDNew > 0 Then

                'Anpassen der Tabelle M0SeriendatenZuordnung an die neue ModellhiebID (neuer / anderer DS zu dem Bestand in dieser Serie)
                clsDB.UpdateM0SerienZuordnung(intIDNew, IdSerie, IdBestand)

                'zusätzliche Aktualisierung der Modellhieb-ID-Eigenschaften
                strSQL = String.Empty
                ' This tests the instance property IDKalkulationsArt, not the shtKalkulationsArtID
                ' parameter, which is only handed on to the copy routine.
                If Me.IDKalkulationsArt = 4 Then 'Redimensionierung 25.09.08: Sortentafel
                    ' Single quotes in the external code are doubled so the code stays inside the
                    ' SQL string literal. The harvest ID is bound through the ? placeholder by
                    ' UPDATEnetHiebTabelle.
                    strSQL = "UPDATE M1HiebID Set ExterneDateiKennungBestand = '" & Replace(strKennungExtern, "'", "''") & "', Hiebsflaeche_ha = 0 WHERE (IDHieb= ? )"
                Else
                    strSQL = "UPDATE M1HiebID Set ExterneDateiKennungBestand = '" & Replace(strKennungExtern, "'", "''") & "' WHERE (IDHieb= ? )"
                End If
                clsDB.UPDATEnetHiebTabelle(strSQL, intIDNew)

                'Anpassung der Tabelle M2BaKollInfo:
                ' Bei Extern-Vollerhebung muss die Abholzigung als nicht gesetzt gekennzeichnet werden.
                '
                strSQL = String.Empty
                ' Only collective rows with an open top-diameter range (min < max) or a collapsed
                ' diameter range (min = max) have their top-diameter bounds reset to 0. For an
                ' external full survey the same rows also get EKluppe set to clsDB.intTrue and
                ' BHDAbrundenID 1.
                If FlagExternVollerhebung Then
                    strSQL = "UPDATE M2BaKollInfo SET M3_AzopfMin_cmmR = 0, M3_AzopfMax_cmmR = 0, EKluppe = " & CStr(clsDB.intTrue) & ", BHDAbrundenID = 1 WHERE (M2BaKollInfo.IDHieb= ? ) AND ((M3_AzopfMin_cmmR < M3_AzopfMax_cmmR) OR (M3_BHDMin_cmmR = M3_BHDMax_cmmR))"
                Else
                    strSQL = "UPDATE M2BaKollInfo SET M3_AzopfMin_cmmR = 0, M3_AzopfMax_cmmR = 0 WHERE (M2BaKollInfo.IDHieb= ? ) AND ((M3_AzopfMin_cmmR < M3_AzopfMax_cmmR) OR (M3_BHDMin_cmmR = M3_BHDMax_cmmR))"
                End If
                clsDB.UPDATEnetHiebTabelle(strSQL, intIDNew)

                strSQL = String.Empty
                ' This runs after the update above. So with calculation type 4 and an external
                ' full survey, every row ends with BHDAbrundenID 2, including rows that were just
                ' set to 1. For an estimate without type 4 it is also 2.
                If Me.IDKalkulationsArt = 4 Or Not FlagExternVollerhebung Then
                    strSQL = "UPDATE M2BaKollInfo SET BHDAbrundenID = 2 WHERE M2BaKollInfo.IDHieb = ?  "
                    clsDB.UPDATEnetHiebTabelle(strSQL, intIDNew)
                    strSQL = String.Empty
                End If

                ' Zeroes time and quantity values and piece costs on work steps that use a piece
                ' tariff (StckTarifID > 0).
                strSQL = "UPDATE M6Teilarbeit SET ZeitStckBezug_Wert = 0 ,StckLohnKosten = 0, StckSachkosten = 0, StckAnzahl = 0 WHERE (IDHieb = ? ) AND  StckTarifID > 0 "
                clsDB.UPDATEnetHiebTabelle(strSQL, intIDNew)
                strSQL = String.Empty
                ' Zeroes the time-based values on work steps that use a time tariff (ZeitTarifID >
                ' 0). A step with both tariffs is reset by both statements.
                strSQL = "UPDATE M6Teilarbeit SET ZeitStckBezug_Wert=0, ZeitLeistungMaschine=0, ZeitArbZeit=0, ZeitMSZeit=0, ZeitAnzahl=0 WHERE (IDHieb = ? ) AND ZeitTarifID > 0 "
                clsDB.UPDATEnetHiebTabelle(strSQL, intIDNew)
                strSQL = String.Empty
            End If
        Catch ex As Exception
            ' Exceptions are shown in a message box and are not added to the error list, so
            ' callers only see the returned ID.
            MsgBox(Now.ToLongTimeString & " - Fehler !" & vbNewLine & " Meldung: " & ex.Message & vbNewLine & " Quelle:" & vbTab & ex.Source & vbNewLine & _
            " Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & " Stack:" & vbNewLine & " Fehler" & ex.StackTrace.ToString)
        Finally
            ' Runs whether or not an exception occurred. A failure before the copy returns 0,
            ' while a failure in a later update still returns the positive new ID, with the
            ' remaining updates skipped.
            KopiereModellHieb = intIDNew
        End Try
    End Function
    ''' <summary>
    ''' Compares the series survey type with the one stored for the model harvest. StartBerechnung
    ''' uses the result to skip a stand whose model does not match.
    ''' </summary>
    Public Function TestErhebungsArt(ByVal Erhebungsart As Short, ByVal ModellHiebID As Integer) As Boolean
        'Funktion testet, ob bei einem Serienbestand die gewählte Erhebungsart mit den Modelldaten übereinstimmt.
        Dim blnOK As Boolean = False

        'Prüfen welche Erhebungsart als Filter gespeichert wurde
        If Erhebungsart = clsDB.GetErhebungsart(ModellHiebID) Then blnOK = True

        'Ergebnis als Boolean zurück
        TestErhebungsArt = blnOK
    End Function
    Public Function TestFormigkeitOK(ByVal HiebIDneu As Integer, ByVal ExternBaumartID As Short, ByVal ExternKollektivID As Short) As Boolean
        ' The result stays False only if the Finally block never runs. In practice blnOK decides
        ' it.
        TestFormigkeitOK = False

        Dim blnOK As Boolean = True
        Dim strFehlerMeldung As String = String.Empty

        Try
            'Prüfen, ob die Formigkeit der Formzahlfunktion des Baumartenkollektivs entspricht
            strFehlerMeldung = clsDB.GetFormigkeitFehler(HiebIDneu, ExternBaumartID, ExternKollektivID)
            ' An empty message from clsDB means the form factor matches the collective's
            ' form-factor function. Any text becomes an error entry and makes the result False.
            If strFehlerMeldung IsNot String.Empty Then
                blnOK = False
                FehlerHinzufügen(strFehlerMeldung)
            End If

        Catch ex As Exception
            ' A database exception also counts as a mismatch. Its full details are stored as an
            ' error entry rather than shown to the user.
            blnOK = False
            Dim tmpStr As String
            tmpStr = "Fehler !" & vbNewLine & vbNewLine & "Meldung: " & ex.Message & vbNewLine & vbNewLine & "Quelle:" & vbTab & ex.Source & vbNewLine & vbNewLine _
            & "Methode:" & vbTab & ex.TargetSite.ToString & vbNewLine & vbNewLine & "Stack:" & vbNewLine & "Fehler" & ex.StackTrace.ToString
            FehlerHinzufügen(tmpStr)
        Finally
            TestFormigkeitOK = blnOK
        End Try

    End Function
    ''' <summary>
    ''' Returns the species composition of the imported collective data for one external stand as a
    ''' CSV string. An empty string means no species was found, and the callers then skip copying
    ''' that stand.
    ''' </summary>
    Public Function GetBAListeCSV(ByVal ErhebungsartID As Short, ByVal BestandKennung As String) As String
        'Methode: ermittelt aus der Datenbank die als importierte Kollektivdaten gespeicherte Baumartenzusammensetzung. Die Str wird ausgegeben
        '------------------------------------------------
        Dim strResult As String = String.Empty

        strResult = clsDB.GetBAListeCSV(BestandKennung, ErhebungsartID)

        'Ergebnis zurückgeben
        GetBAListeCSV = strResult
    End Function
    ''' <summary>
    ''' The resulting SortedList is keyed by external species ID with the collective ID as value,
    ''' which is how the three StartModul loops unpack it.
    ''' </summary>
    Public Function GetBAKollListeSerieExtern(ByVal BestandKennung As String, ByVal ErhebungsartID As Short) As SortedList
        'Ermittelt aus der BaKollInfoExtern die Referenz Kollektiv-ID und Baumart-ID und gibt als Ergebnis zurück
        '------------------------------------------------
        Dim slResult As SortedList

        slResult = clsDB.GetBAKollListeSerieExtern(BestandKennung, ErhebungsartID)

        'Ergebnis zurückgeben
        GetBAKollListeSerieExtern = slResult
    End Function
    ''' <summary>
    ''' Results come back through the ByRef parameters. Fehler becomes True exactly when clsDB
    ''' returns a non-empty message, and that message is also added to the error list.
    ''' </summary>
    Public Sub GetDataSchaetzungExtern(ByVal BestandKennung As String, ByVal ExternBaumartID As Short, ByVal ExternKollektivID As Short, ByRef mBHD As Single, ByRef mHoehe As Single, ByRef MengeAushieb As Integer, ByRef Fehler As Boolean)
        'Ermittelt aus den Tabellen der Extern-Datenbank die Schätzwerte für mBHD, mH und AushiebMenge und gibt sie als Ergebnis zurück
        '----------------------------------------------------------------------------------------------------------
        Dim strFehlerText As String = String.Empty
        Fehler = False

        clsDB.GetDataSchaetzungExtern(BestandKennung, ExternBaumartID, ExternKollektivID, mBHD, mHoehe, MengeAushieb, strFehlerText)
        If strFehlerText IsNot String.Empty Then
            Fehler = True
            FehlerHinzufügen(strFehlerText)
        Else
            Fehler = False
        End If
    End Sub
    ''' <summary>
    ''' Same as GetDataSchaetzungExtern, but it also returns the height-class ID that the
    ''' sorting-table update needs.
    ''' </summary>
    Public Sub GetDataSchaetzungExternSoTa(ByVal BestandKennung As String, ByVal ExternBaumartID As Short, ByVal ExternKollektivID As Short _
    , ByRef mBHD As Single, ByRef mHoehe As Single, ByRef MengeAushieb As Integer, ByRef HStufeID As Short, ByRef Fehler As Boolean)
        'für Sortentafel: Ermittelt aus den Tabellen der Extern-Datenbank die Schätzwerte für mBHD, mH, AushiebMenge und die Höhenstufe und gibt sie als Ergebnis zurück
        '----------------------------------------------------------------------------------------------------------
        Dim strFehlerText As String = String.Empty
        Fehler = False

        clsDB.GetDataSchaetzungExternSoTa(BestandKennung, ExternBaumartID, ExternKollektivID, mBHD, mHoehe, MengeAushieb, HStufeID, strFehlerText)
        If strFehlerText IsNot String.Empty Then
            Fehler = True
            FehlerHinzufügen(strFehlerText)
        Else
            Fehler = False
        End If
    End Sub
    ''' <summary>
    ''' Unlike the two estimate readers, this only ever sets Fehler to True. On success it leaves
    ''' the caller's value as it was.
    ''' </summary>
    Public Sub GetVarBreiteUAushiebID(ByVal HiebIDneu As Integer, ByVal ExternBaumartID As Short, ByVal ExternKollektivID As Short, ByRef refEinheitAushiebID As Short, ByRef refVerteilungsbreiteID As Short, ByRef Fehler As Boolean)
        'Funktion sucht die Einheit und Verteilungsbreite zu einer gewählten Aushiebmenge einer Schätzung und gibt sie als Ergebnis zurück
        '-------------------------------------------------------------------------------------------------------------------------
        Dim strFehlerText As String = String.Empty

        clsDB.GetVarBreiteUAushiebID(HiebIDneu, ExternBaumartID, ExternKollektivID, refEinheitAushiebID, refVerteilungsbreiteID, strFehlerText)
        ' On success the unit is normalised. 0 or anything above 6 becomes 2, and a per-hectare
        ' unit is then moved to the next ID, for example 0 → 2 → 3 if unit 2 is per hectare.
        If strFehlerText IsNot String.Empty Then
            Fehler = True
            FehlerHinzufügen(strFehlerText)
        Else
            'Einheit muss im Bereich 1 bis 6 liegen
            If refEinheitAushiebID = 0 Or refEinheitAushiebID > 6 Then refEinheitAushiebID = 2
            'Bezug Hektar auf die nächste Einheit umsetzen
            If clsDB.IstBezugHektar(refEinheitAushiebID) Then refEinheitAushiebID = refEinheitAushiebID + 1
        End If
    End Sub
    ''' <summary>
    ''' Looks up the diameter-distribution curve and its from/to classes for a species and mean DBH.
    ''' The curve family comes from the species, and the distribution width is chosen by the caller.
    ''' </summary>
    Public Sub GetDataBHDVerteilung(ByVal BaumartID As Short, ByVal mBHD As Single, ByVal VerteilungsbreiteID As Short, ByRef BhdVertKurveNr As Short, ByRef BHDVon As Short, ByRef BHDBis As Short, ByRef strBHDVonBis As String)

        ' CShort rounds to the nearest whole number, with halves going to the even number: 23.5
        ' becomes 24 and 24.5 also becomes 24.
        Dim shtBHD As Short = CShort(mBHD)

        ' The lookup only covers 10 to 100, so the rounded value is clamped: a mean DBH of 123.0
        ' searches with 100, and 7.4 searches with 10.
        If mBHD > 100 Then
            'BHD für die Suche nach der Verteilung auf 100 begrenzen
            shtBHD = 100
        End If
        If mBHD < 10 Then
            'BHD für die Suche nach der Verteilung mindestens 10
            shtBHD = 10
        End If

        ' The from/to classes and the header text are returned through the ByRef parameters for
        ' SetDataM2BaKollInfo or SetDataM2BaKollInfoSoTa.
        clsDB.GetDataBhdVerteilung(clsDB.FnGetBaumartBHDKurve(BaumartID), VerteilungsbreiteID, shtBHD, BhdVertKurveNr, BHDVon, BHDBis, strBHDVonBis)
    End Sub

    ''' <summary>
    ''' Writes the estimate values of one species collective into M2BaKollInfo of the new harvest.
    ''' mBHD is a Short, so the Single mean DBH passed by StartModulM2SerieSchaetzung is rounded at
    ''' the call.
    ''' </summary>
    Public Function SetDataM2BaKollInfo(ByVal HiebID As Integer _
                            , ByVal BaumartID As Short _
                            , ByVal KollektivID As Short _
                            , ByVal mBHD As Short _
                            , ByVal mHoehe As Single _
                            , ByVal Aushieb As Single _
                            , ByVal EinheitAushiebID As Short _
                            , ByVal SchaetzArtID As Short _
                            , ByVal HoehenArtID As Short _
                            , ByVal VerteilungsbreiteID As Short _
                            , ByVal KurveNr As Short _
                            , ByVal BHDVon As Short _
                            , ByVal BHDBis As Short _
                            , ByVal strBHDVonBis As String) As Boolean
        ' Only a database update that reports zero affected rows makes the result False.
        SetDataM2BaKollInfo = False

        Dim blnResult As Boolean = False
        Dim strTitelProtokollAnhang As String

        'Anpassen 'Aushiebmenge','Höhe':
        If clsDB.UpdateDataM2BaKollInfo(HiebID _
                                    , BaumartID _
                                    , KollektivID _
                                    , mBHD _
                                    , mHoehe _
                                    , Aushieb _
                                    , EinheitAushiebID _
                                    , SchaetzArtID _
                                    , HoehenArtID _
                                    , VerteilungsbreiteID _
                                    , KurveNr _
                                    , BHDVon _
                                    , BHDBis _
                                    , strBHDVonBis) = 0 Then
            blnResult = False
            ' Zero affected rows is taken as the species not being present in the model harvest.
            ' The IDs are added to the message so the collective can be found.
            strTitelProtokollAnhang = " (HiebID=" & HiebID.ToString & " ;BaumartID=" & BaumartID.ToString & " ;KollektivID=" _
            & KollektivID.ToString & " )"
            FehlerHinzufügen("Serien, Schätzung; Routine SetDataM2BaKollInfo: " & vbNewLine & vbTab & _
            "Tabelle M2BaKollInfo konnte nicht aktualisiert werden, da im Modellhieb angeg. Baumart nicht existiert. (" & strTitelProtokollAnhang & ")")
        Else
            blnResult = True
        End If

        SetDataM2BaKollInfo = blnResult
    End Function
    ''' <summary>
    ''' Main series run for estimate and full-survey series. It loads the stand→model assignment,
    ''' clears old results, then processes each stand in key order: check the survey type, copy the
    ''' model harvest, run the matching module, and copy the results. flagDeleteSerienHiebe also
    ''' removes the series' earlier copied harvests first.
    ''' </summary>
    Public Sub StartBerechnung(ByVal flagDeleteSerienHiebe As Boolean)
        Dim tmpStr As String
        Dim SBestKennung As String
        Dim tmpSerBestandModell As SortedList = Nothing
        Dim tmpSerBestandModGueteZuordnung As SortedList = Nothing
        Dim tmpSerBestUFlagGuetePlausi As SortedList = Nothing
        Dim BestID As Short
        Dim ModellHiebID As Integer
        Dim intNewHiebID As Integer
        Dim flagUseGueten As Boolean
        Dim ErhebungsartStr As String = "?"

        'Abrufen der Bestände der Serie aus der Zuordnungstabelle
        Call clsDB.GetSerienBestanduModell(Me.ID, tmpSerBestandModell, tmpSerBestandModGueteZuordnung, tmpSerBestUFlagGuetePlausi)
        ' Both lists are checked before anything is deleted, so an aborted run leaves the previous
        ' results in place.
        If tmpSerBestandModell Is Nothing Then
            MsgBox("Abbruch, Fehler: keine Bestände in der Modellhiebzuordnung der Serie=" & Me.ID.ToString & " ist feststellbar - Abbruch der Berechnung.")
            Exit Sub
        End If
        If tmpSerBestandModGueteZuordnung Is Nothing Then
            MsgBox("Abbruch, Fehler: Modellhiebzuordnung der Serie=" & Me.ID.ToString & " ist unvollständig - Abbruch der Berechnung.")
            Exit Sub
        End If
        'Löschen der alten Berechnungsergebnisse und der Serienhieb-Daten
        Call clsDB.DeleteSerienErgebnis()
        ' Old series harvests are removed only on request. The result tables are always cleared.
        If flagDeleteSerienHiebe Then
            Call clsDB.DeleteSerienHiebe(Me.ID)
        End If

        ' The three SortedLists share the stand ID as key. The first gives the external stand
        ' code, the second the model harvest ID, and the third whether quality data are copied.
        If tmpSerBestandModell.Count > 0 Then
            For Each MyDictionaryEntry As DictionaryEntry In tmpSerBestandModell
                intNewHiebID = 0
                BestID = MyDictionaryEntry.Key
                SBestKennung = MyDictionaryEntry.Value
                ' Indexing by key assumes every stand in the first list also exists in the other
                ' two.
                ModellHiebID = tmpSerBestandModGueteZuordnung(MyDictionaryEntry.Key)
                flagUseGueten = tmpSerBestUFlagGuetePlausi(MyDictionaryEntry.Key)
                tmpStr = "(" & Now.ToLongTimeString & ") Start Berechnung, Bestand= " & SBestKennung.ToString & " , ModellHiebID=" & ModellHiebID.ToString
                Me.HinweisHinzufügen(tmpStr)
                Dim tmpBestandStartEventArgs As New BestandBerechnungsSTARTEventArgs(SBestKennung)
                ' Listeners receive the external stand code here. The end event carries a
                ' formatted log line instead.
                Me.OnBestandStart(tmpBestandStartEventArgs)
                ' Lets the UI process the event's effects, such as repainting a progress display,
                ' before the long database work starts.
                Application.DoEvents()

                'Erhebungsart der Serie muss mit der Art des Modells übereinstimmen.
                If Me.TestErhebungsArt(Me.ErhebungsArt, ModellHiebID) Then
                    ErhebungsartStr = "Schätzung"
                    ' This text is only used in the error message below.
                    If Me.ErhebungsArt = 1 Then
                        ErhebungsartStr = "Vollerhebung"
                    End If

                    Dim arlInhaltBAListe As String = String.Empty
                    arlInhaltBAListe = Me.GetBAListeCSV(Me.ErhebungsArt, SBestKennung) 'Umschalten auf CSV-liste durch DB-Änderung Beginn 2006
                    ' An empty species list is recorded as an error and the copy is skipped.
                    ' intNewHiebID then stays 0, so the stand also gets the "Keine korrekte neue
                    ' Hieb-ID" error.
                    If arlInhaltBAListe = String.Empty Then
                        tmpStr = "Fehler: Keine Baumart in externer Datei erkannt; fehlende Daten ! " & _
                        "(BestandID= " & SBestKennung.ToString & " , Erhebungsart= " & ErhebungsartStr & ")"
                        Me.FehlerHinzufügen(tmpStr)
                    End If

                    'Vorarbeiten zur Berechnung einer einzelnen BestandKennung. Daten aus der Tabelle M2BaKollInfo werden mit den unabhängigen Daten
                    'von der Eingangsdatei überschrieben incl. der Hiebskopfdaten.
                    If arlInhaltBAListe <> String.Empty Then
                        ' The calculation type handed to the copy is fixed at 3 here.
                        ' Me.Vollerhebung, taken from the base class, decides whether the copy is
                        ' prepared as an external full survey.
                        intNewHiebID = Me.KopiereModellHieb(Me.ID, BestID, ModellHiebID, flagUseGueten, Me.Vollerhebung, arlInhaltBAListe, SBestKennung, 3)
                    End If
                    ' Zero or negative means the copy failed and the stand is skipped. Any
                    ' positive ID runs the module and the result copy.
                    Select Case intNewHiebID
                        Case Is <= 0
                            tmpStr = "Keine korrekte neue Hieb-ID erhalten ! Berechnung abgebrochen. "
                            Me.FehlerHinzufügen(tmpStr)
                        Case Is > 0
                            tmpStr = "Bestand erhält neue HiebID=" & intNewHiebID.ToString
                            Me.HinweisHinzufügen(tmpStr)
                            ' Exactly one module runs per stand. A survey type other than 1 or 3
                            ' runs neither, but the results are still copied below.
                            If Me.ErhebungsArt = 1 Then
                                StartModulM2SerieVollerhebung(intNewHiebID)
                            End If
                            If Me.ErhebungsArt = 3 Then
                                StartModulM2SerieSchaetzung(intNewHiebID, SBestKennung)
                            End If
                            ' The network result tables are copied after each stand, so a failure
                            ' affects only that stand's results.
                            If clsDB.CopySerienErgebnis = False Then
                                tmpStr = "Fehler: Kopieren der netWork Ergebnistabellen nicht vollständig ausgeführt ! " & _
                                "(BestandID= " & SBestKennung.ToString & " , ModellHiebID=" & ModellHiebID.ToString & ")"
                                Me.FehlerHinzufügen(tmpStr)
                            End If

                    End Select
                Else
                    tmpStr = "Fehler: Erhebungsart des Modells passt nicht zum Serienhieb. Bitte Modellzuordnung bearbeiten ! " & _
                    "(BestandID= " & SBestKennung.ToString & " , ModellHiebID=" & ModellHiebID.ToString & ")"
                    Me.FehlerHinzufügen(tmpStr)
                End If

                tmpStr = "(" & Now.ToLongTimeString & ") Ende Berechnung Bestand= " & SBestKennung.ToString & " ,(neue) HiebID=" & intNewHiebID.ToString & " , ModellHiebID=" & ModellHiebID.ToString
                ' arlFehlerListe.Count is cumulative over the whole run: if stand 1 produced 2
                ' errors and stand 2 none, the second event still reports 2.
                Dim tmpBestandEndEventArgs As New BestandBerechnetEventArgs(tmpStr, arlFehlerListe.Count)
                Me.OnBestandFertig(tmpBestandEndEventArgs)
                Application.DoEvents()
                tmpStr = String.Empty
            Next
        End If
    End Sub
    ''' <summary>
    ''' Sorting-table variant of StartBerechnung. It never deletes earlier series harvests, passes
    ''' the instance's IDKalkulationsArt to the copy, and calculates only stands with survey type 3,
    ''' using the given sorting table.
    ''' </summary>
    Public Sub StartBerechnungSortentafel(ByVal oSoTa As clsSortenTafel)
        Dim tmpStr As String
        Dim SBestKennung As String
        Dim tmpSerBestandModell As SortedList = Nothing
        Dim tmpSerBestandModGueteZuordnung As SortedList = Nothing
        Dim tmpSerBestUFlagGuetePlausi As SortedList = Nothing
        Dim BestID As Short
        Dim ModellHiebID As Integer
        Dim intNewHiebID As Integer
        Dim flagUseGueten As Boolean
        Dim ErhebungsartStr As String = "?"

        'Abrufen der Bestände der Serie aus der Zuordnungstabelle
        Call clsDB.GetSerienBestanduModell(Me.ID, tmpSerBestandModell, tmpSerBestandModGueteZuordnung, tmpSerBestUFlagGuetePlausi)
        If tmpSerBestandModell Is Nothing Then
            MsgBox("Abbruch, Fehler: keine Bestände in der Modellhiebzuordnung der Serie=" & Me.ID.ToString & " ist feststellbar - Abbruch der Berechnung.")
            Exit Sub
        End If
        If tmpSerBestandModGueteZuordnung Is Nothing Then
            MsgBox("Abbruch, Fehler: Modellhiebzuordnung der Serie=" & Me.ID.ToString & " ist unvollständig - Abbruch der Berechnung.")
            Exit Sub
        End If
        'Löschen der alten Berechnungsergebnisse
        Call clsDB.DeleteSerienErgebnis()

        ' An empty assignment list runs no iteration and raises no events, but the result tables
        ' have already been cleared.
        If tmpSerBestandModell.Count > 0 Then
            For Each MyDictionaryEntry As DictionaryEntry In tmpSerBestandModell
                intNewHiebID = 0
                BestID = MyDictionaryEntry.Key
                SBestKennung = MyDictionaryEntry.Value
                ModellHiebID = tmpSerBestandModGueteZuordnung(MyDictionaryEntry.Key)
                flagUseGueten = tmpSerBestUFlagGuetePlausi(MyDictionaryEntry.Key)
                tmpStr = "(" & Now.ToLongTimeString & ") Start Berechnung Sortentafel, Bestand= " & SBestKennung.ToString & " , ModellHiebID=" & ModellHiebID.ToString
                Me.HinweisHinzufügen(tmpStr)
                ' Here the start event receives the formatted log line rather than the bare stand
                ' code used in StartBerechnung.
                Dim tmpBestandStartEventArgs As New BestandBerechnungsSTARTEventArgs(tmpStr)
                Me.OnBestandStart(tmpBestandStartEventArgs)
                Application.DoEvents()

                'Erhebungsart der Serie muss mit der Art des Modells übereinstimmen.
                If Me.TestErhebungsArt(Me.ErhebungsArt, ModellHiebID) Then
                    ErhebungsartStr = "Schätzung"
                    If Me.ErhebungsArt = 1 Then
                        ErhebungsartStr = "Vollerhebung"
                    End If

                    Dim arlInhaltBAListe As String = String.Empty
                    arlInhaltBAListe = Me.GetBAListeCSV(Me.ErhebungsArt, SBestKennung) 'Umschalten auf CSV-liste durch DB-Änderung Beginn 2006
                    If arlInhaltBAListe = String.Empty Then
                        tmpStr = "Fehler: Keine Baumart in externer Datei erkannt; fehlende Daten ! " & _
                        "(BestandID= " & SBestKennung.ToString & " , Erhebungsart= " & ErhebungsartStr & ")"
                        Me.FehlerHinzufügen(tmpStr)
                    End If

                    'Vorarbeiten zur Berechnung einer einzelnen BestandKennung. Daten aus der Tabelle M2BaKollInfo werden mit den unabhängigen Daten
                    'von der Eingangsdatei überschrieben incl. der Hiebskopfdaten.
                    If arlInhaltBAListe <> String.Empty Then
                        ' With IDKalkulationsArt 4, the copy also zeroes the harvest area and sets
                        ' BHDAbrundenID 2 on the collective rows.
                        intNewHiebID = Me.KopiereModellHieb(Me.ID, BestID, ModellHiebID, flagUseGueten, Me.Vollerhebung, arlInhaltBAListe, SBestKennung, Me.IDKalkulationsArt) 'Redimensionierung 25.09.08: Sortentafel
                    End If
                    Select Case intNewHiebID
                        Case Is <= 0
                            tmpStr = "Keine korrekte neue Hieb-ID erhalten ! Berechnung abgebrochen. "
                            Me.FehlerHinzufügen(tmpStr)
                        Case Is > 0
                            tmpStr = "Bestand erhält neue HiebID=" & intNewHiebID.ToString
                            Me.HinweisHinzufügen(tmpStr)
                            Dim HoehenStufeID As Integer = oSoTa.IDHoehenStufe
                            ' Survey types other than 3 produce a copied harvest without any
                            ' module run, but the results are still copied.
                            If Me.ErhebungsArt = 3 Then
                                StartModulM2SerieSortentafel(oSoTa, intNewHiebID, SBestKennung)
                            End If
                            If clsDB.CopySerienErgebnis = False Then
                                tmpStr = "Fehler: Kopieren der netWork Ergebnistabellen nicht vollständig ausgeführt ! " & _
                                "(BestandID= " & SBestKennung.ToString & " , ModellHiebID=" & ModellHiebID.ToString & ")"
                                Me.FehlerHinzufügen(tmpStr)
                            End If

                    End Select
                Else
                    tmpStr = "Fehler: Erhebungsart des Modells passt nicht zum Serienhieb. Bitte Modellzuordnung bearbeiten ! " & _
                    "(BestandID= " & SBestKennung.ToString & " , ModellHiebID=" & ModellHiebID.ToString & ")"
                    Me.FehlerHinzufügen(tmpStr)
                End If

                tmpStr = "(" & Now.ToLongTimeString & ") Ende Berechnung Sortentafel Bestand= " & SBestKennung.ToString & " ,(neue) HiebID=" & intNewHiebID.ToString & " , ModellHiebID=" & ModellHiebID.ToString
                Dim tmpBestandEndEventArgs As New BestandBerechnetEventArgs(tmpStr, arlFehlerListe.Count)
                Me.OnBestandFertig(tmpBestandEndEventArgs)
                Application.DoEvents()
                tmpStr = String.Empty
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills the collective rows of the new harvest from the external estimate, taking the
    ''' distribution width from the sorting table. It then runs M2 to M5, stopping at the first
    ''' failing step, optionally corrects the height-class surcharge in M6Teilarbeit, and finally
    ''' runs M6.
    ''' </summary>
    Public Sub StartModulM2SerieSortentafel(ByVal oSoTa As clsSortenTafel, ByVal HiebIDneu As Integer, ByVal BestandKennung As String)
        'Ablauf: Schätzwerte je Baumartenkollektiv übernehmen, BHD-Verteilung aus der Sortentafel ermitteln,
        ' danach die Module M2 bis M6 für den neuen Hieb rechnen.
        '--------------------------------------------------------------------------------------------------------------------------

        Try
            Dim myBaKollInfoExtern As Short
            Dim myBaKoll As Short

            Dim mBHDex As Single
            Dim mHex As Single
            Dim AushiebMengeex As Integer
            Dim BhdVertKurveNr As Short '	ID der Seitenzahl
            Dim BHDVon As Short '	Klasse der BHD von (von-bis)
            Dim BHDBis As Short '	Klasse der BHD bis (von-bis)

            ' A global merchantable-wood limit of 0 counts as not set and is loaded from the
            ' database default before any module uses it.
            If clsGlobal.sngDerbholzgrenze_cmmR = 0 Then
                clsGlobal.sngDerbholzgrenze_cmmR = clsDB.GetDerbholzGrenzeStandard
            End If

            'zu einem Bestand werden Schätzwerte für Höhe und Aushiebmenge je Baumartenkollektiv geliefert.
            Dim arlInhaltTabelleM2BaKollInfoextern As SortedList = GetBAKollListeSerieExtern(BestandKennung, Me.ErhebungsArt)
            Dim blnHinweisTestSchaetzArt As Boolean
            Dim shtHStufeID As Short
            Dim strBHDVonBisNeu As String = String.Empty

            ' Without external collective data the loop is skipped, and the modules run on the
            ' copied model values.
            If Not arlInhaltTabelleM2BaKollInfoextern Is Nothing Then
                For Each MyDictionaryEntry As DictionaryEntry In arlInhaltTabelleM2BaKollInfoextern
                    myBaKollInfoExtern = MyDictionaryEntry.Key
                    myBaKoll = MyDictionaryEntry.Value
                    blnHinweisTestSchaetzArt = False
                    ' Any read failure is recorded by the called method. The loop goes on to the
                    ' update below and then to the next pair.
                    Call GetDataSchaetzungExternSoTa(BestandKennung, myBaKollInfoExtern, myBaKoll, mBHDex, mHex, AushiebMengeex, shtHStufeID, blnHinweisTestSchaetzArt)

                    strBHDVonBisNeu = String.Empty
                    ' Every collective uses the sorting table's distribution width. In the
                    ' estimate path the width is looked up per collective instead.
                    Call GetDataBHDVerteilung(myBaKollInfoExtern, mBHDex, oSoTa.IDVerteilungsBreite, BhdVertKurveNr, BHDVon, BHDBis, strBHDVonBisNeu)

                    ' mBHDex is a Single, while the target parameter is Short, so it is rounded at
                    ' this call in the same way as in the estimate path.
                    Call SetDataM2BaKollInfoSoTa(HiebIDneu, myBaKollInfoExtern, myBaKoll, mBHDex, mHex, BhdVertKurveNr, BHDVon, BHDBis, strBHDVonBisNeu, oSoTa, shtHStufeID)
                Next
            End If

            'BHD-Verteilung (M2)
            If Not Me.BHDVerteilung(HiebIDneu) Then Exit Sub

            'Güten (M3)
            If Not Me.Gueten(HiebIDneu) Then Exit Sub

            'Lose (M4)
            If Not Me.Lose(HiebIDneu) Then Exit Sub

            'Holzpreise (M5)
            If Not Me.Holzpreise(HiebIDneu) Then Exit Sub

            'Tabelle M6Teilarbeit: Zuschlag der Höhenstufe anpassen
            If oSoTa.FlagHoehenstufenZuschlagAnpassen Then
                ' Runs before Arbeitsverfahren so that M6 calculates with the corrected surcharge
                ' for the sorting table's height class.
                Call clsDB.KorrekturM6ZuschlagBaumEST(oSoTa.IDHoehenStufe, HiebIDneu, oSoTa.Baumart)
            End If

            'Arbeitsverfahren (M6)
            Call Arbeitsverfahren(HiebIDneu)

        Catch ex As Exception
            ' Any exception ends the module run for this harvest. It is recorded as an error
            ' pointing to the log file and also passed to clsGlobal.FehlerAusgabe.
            Dim Fehlermeldung As String = "unbehandelter Fehler: " & vbNewLine & ex.Message & vbNewLine & "Details siehe Fehlerprotokolldatei " & clsGlobal.LogDateiName
            Me.FehlerHinzufügen(Fehlermeldung)
            clsGlobal.FehlerAusgabe(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Estimate path: for each external species collective it reads the estimated mean DBH, height
    ''' and removal amount, looks up the unit and distribution width, derives the DBH distribution,
    ''' and writes all of it into M2BaKollInfo. Then M2 to M5 run in order, stopping at the first
    ''' failure, followed by M6.
    ''' </summary>
    Public Sub StartModulM2SerieSchaetzung(ByVal HiebIDneu As Integer, ByVal BestandKennung As String)
        'Ablauf: Schätzwerte je Baumartenkollektiv übernehmen, BHD-Verteilung ermitteln,
        ' danach die Module M2 bis M6 für den neuen Hieb rechnen.
        '--------------------------------------------------------------------------------------------------------------------------
        Try
            Dim myBaKollInfoExtern As Short
            Dim myBaKoll As Short

            Dim mBHDex As Single
            Dim mHex As Single
            Dim AushiebMengeex As Integer
            Dim EinheitAushiebID As Short
            Dim VBreite As Short
            Dim BhdVertKurveNr As Short '	ID der Seitenzahl
            Dim BHDVon As Short '	Klasse der BHD von (von-bis)
            Dim BHDBis As Short '	Klasse der BHD bis (von-bis)
            Dim strBHDVonBis As String '	Textfeld für Kopfreihen der Verteilung

            If clsGlobal.sngDerbholzgrenze_cmmR = 0 Then
                clsGlobal.sngDerbholzgrenze_cmmR = clsDB.GetDerbholzGrenzeStandard
            End If

            'zu einem Bestand werden Schätzwerte für Höhe und Aushiebmenge je Baumartenkollektiv geliefert.
            Dim arlInhaltTabelleM2BaKollInfoextern As SortedList = GetBAKollListeSerieExtern(BestandKennung, Me.ErhebungsArt)
            Dim blnHinweisTestSchaetzArt As Boolean
            If Not arlInhaltTabelleM2BaKollInfoextern Is Nothing Then
                For Each MyDictionaryEntry As DictionaryEntry In arlInhaltTabelleM2BaKollInfoextern
                    myBaKollInfoExtern = MyDictionaryEntry.Key
                    myBaKoll = MyDictionaryEntry.Value
                    blnHinweisTestSchaetzArt = False
                    Call GetDataSchaetzungExtern(BestandKennung, myBaKollInfoExtern, myBaKoll, mBHDex, mHex, AushiebMengeex, blnHinweisTestSchaetzArt)

                    ' Reuses the same flag variable, which this call can only set to True, so a
                    ' read error from either call leaves it True.
                    Call GetVarBreiteUAushiebID(HiebIDneu, myBaKollInfoExtern, myBaKoll, EinheitAushiebID, VBreite, blnHinweisTestSchaetzArt)

                    ' Both kinds default to 2. A positive estimated height switches the height
                    ' kind to 3, for example 0 → 2 and 24.5 → 3.
                    Dim srtHoehenArtID As Short = 2
                    Dim srtBHDArtID As Short = 2
                    strBHDVonBis = String.Empty
                    Call GetDataBHDVerteilung(myBaKollInfoExtern, mBHDex, VBreite, BhdVertKurveNr, BHDVon, BHDBis, strBHDVonBis)
                    If mHex > 0 Then
                        srtHoehenArtID = 3
                    End If

                    ' The Integer removal amount widens to the Single parameter without loss,
                    ' while the Single mean DBH is rounded to Short.
                    Call SetDataM2BaKollInfo(HiebIDneu, myBaKollInfoExtern, myBaKoll, mBHDex, mHex, AushiebMengeex, EinheitAushiebID, srtBHDArtID, srtHoehenArtID, VBreite, BhdVertKurveNr, BHDVon, BHDBis, strBHDVonBis)
                Next
            End If

            'BHD-Verteilung (M2)
            If Not Me.BHDVerteilung(HiebIDneu) Then Exit Sub

            'Güten (M3)
            If Not Me.Gueten(HiebIDneu) Then Exit Sub

            'Lose (M4)
            If Not Me.Lose(HiebIDneu) Then Exit Sub

            'Holzpreise (M5)
            If Not Me.Holzpreise(HiebIDneu) Then Exit Sub

            'Arbeitsverfahren (M6)
            Call Me.Arbeitsverfahren(HiebIDneu)

        Catch ex As Exception
            Dim Fehlermeldung As String = "unbehandelter Fehler: " & vbNewLine & ex.Message & vbNewLine & "Details siehe Fehlerprotokolldatei " & clsGlobal.LogDateiName
            Me.FehlerHinzufügen(Fehlermeldung)
            clsGlobal.FehlerAusgabe(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Sorting-table counterpart of SetDataM2BaKollInfo. It writes height, distribution and height
    ''' class, but no removal amount or unit. Zero affected rows gives False and an error entry.
    ''' </summary>
    Public Function SetDataM2BaKollInfoSoTa(ByVal HiebID As Integer _
                            , ByVal BaumartID As Short _
                            , ByVal KollektivID As Short _
                            , ByVal mBHD As Short _
                            , ByVal mHoehe As Single _
                            , ByVal KurveNr As Short _
                            , ByVal BHDVon As Short _
                            , ByVal BHDBis As Short _
                            , ByVal strBHDVonBis As String _
                            , ByVal oSoTa As clsSortenTafel _
                            , ByVal HStufeID As Short) As Boolean
        SetDataM2BaKollInfoSoTa = False

        Dim blnResult As Boolean = False
        Dim strTitelProtokollAnhang As String

        'Anpassen 'Höhe' und BHD-Verteilung:
        If clsDB.UpdateDataM2BaKollInfoSoTa(HiebID _
                                    , BaumartID _
                                    , KollektivID _
                                    , mBHD _
                                    , mHoehe _
                                    , KurveNr _
                                    , BHDVon _
                                    , BHDBis _
                                    , strBHDVonBis _
                                    , oSoTa _
                                    , HStufeID) = 0 Then
            blnResult = False
            strTitelProtokollAnhang = " (HiebID=" & HiebID.ToString & " ;BaumartID=" & BaumartID.ToString & " ;KollektivID=" _
            & KollektivID.ToString & " )"
            FehlerHinzufügen("Serien, Schätzung; Routine SetDataM2BaKollInfo: " & vbNewLine & vbTab & _
            "Tabelle M2BaKollInfo konnte nicht aktualisiert werden, da im Modellhieb angeg. Baumart nicht existiert. (" & strTitelProtokollAnhang & ")")
        Else
            blnResult = True
        End If

        SetDataM2BaKollInfoSoTa = blnResult
    End Function
    ''' <summary>
    ''' M3 wrapper. The plausibility check runs first and StartmodM3 runs only if it passes. The
    ''' hints are always taken over, the plausibility errors only on failure, and a non-empty text
    ''' from StartmodM3 counts as an error.
    ''' </summary>
    Public Function Gueten(ByVal intHiebID As Integer) As Boolean
        Dim blnOK As Boolean = True
        Dim tmpStr As String
        blnOK = oPlausiSerien.CheckGueten(intHiebID)
        'Hinweise der Plausibilitätsprüfung übernehmen
        If oPlausiSerien.GetErrorListObject.GetHinweisliste.Count > 0 Then
            ' The plausibility hints are copied even when the check passes.
            Me.GetHinweisliste.AddRange(oPlausiSerien.GetErrorListObject.GetHinweisliste)
        End If
        If blnOK Then
            tmpStr = modM3.StartmodM3(intHiebID)
            If tmpStr <> String.Empty Then
                blnOK = False
                Me.FehlerHinzufügen(tmpStr)
            End If
        Else
            ' When the check fails, its error entries are copied directly. When the check passes
            ' but StartmodM3 fails, only the module's text is added.
            Me.GetFehlerliste.AddRange(oPlausiSerien.GetErrorListObject.GetFehlerliste)
        End If
        ' oPlausiSerien is shared by Gueten, Lose and Holzpreise. Clearing its lists after each
        ' check stops the next check from copying the same entries a second time.
        oPlausiSerien.GetErrorListObject.LoescheFehlerliste()
        oPlausiSerien.GetErrorListObject.LoescheHinweisliste()

        Gueten = blnOK

    End Function
    Public Function BHDVerteilung(ByVal intHiebID As Integer) As Boolean
        Dim blnOK As Boolean = True
        Dim tmpStr As String = String.Empty

        ' StartmodM2 returns an empty string on success, and any text is treated as the failure
        ' message.
        tmpStr = modM2.StartmodM2(intHiebID)
        If tmpStr <> String.Empty Then
            blnOK = False
            Me.FehlerHinzufügen(tmpStr)
        End If
        BHDVerteilung = blnOK

    End Function
    ''' <summary>
    ''' Full-survey path: reads the external single trees for each species collective of the new
    ''' harvest, aggregates them into collective values, computes volumes, and writes the trees and
    ''' results. It then builds the DBH-class table and runs M3 (unless already done during
    ''' logging), M4, M5 and M6. No M2 distribution is calculated, because measured trees replace
    ''' it.
    ''' </summary>
    Public Sub StartModulM2SerieVollerhebung(ByVal HiebIDneu As Integer)
        'Ablauf: Einzelbäume der externen Vollerhebung je Baumartenkollektiv einlesen und aufbereiten,
        ' danach die Module M3 bis M6 für den neuen Hieb rechnen.
        '--------------------------------------------------------------------------------------------------------------------------
        Dim HiebK As clsGlobal.stcHieb
        Dim strErhebungsInfoKennung As String = String.Empty
        Dim blnProtokollOn As Boolean = False

        ' A global merchantable-wood limit of 0 counts as not set and is loaded from the database
        ' default.
        If clsGlobal.sngDerbholzgrenze_cmmR = 0 Then
            clsGlobal.sngDerbholzgrenze_cmmR = clsDB.GetDerbholzGrenzeStandard
        End If
        'Kennung der externen Erhebung und Protokollierung aus der Tabelle M0Serienzuordnung lesen
        clsDB.ReadM0SerienZuordnung(HiebIDneu, strErhebungsInfoKennung, blnProtokollOn)

        Dim ReadCntKoll As Integer
        ' Running offset of tree rows written so far across all collectives. The insert routines
        ' use it to continue numbering, and it grows by each collective's tree count.
        Dim intEntryModellbaum As Integer = 0
        Dim BaKoll As clsGlobal.stcBaKollektiv
        Dim arlM2BaKollInfo As New ArrayList

        ' The data block is only used when logging is on, for the per-tree merchantable-wood
        ' calculation.
        Dim NVDaten(,,) As Single = clsGlobal.FnGetDatablockNVD

        Dim arlBaumAusEinlesen As ArrayList
        Dim skey As clsGlobal.stcKeyKollektiv
        Dim uVon As Short
        Dim uBis As Short

        Try
            clsGlobal.flagFStufeRechnen = False

            HiebK.HiebID = HiebIDneu
            ' The harvest header and collective rows are read first, then earlier results of this
            ' harvest and the shared M2ModellBaum work table are cleared, so rewriting starts from
            ' empty tables.
            clsDB.ReadM1HiebID(HiebK)
            clsDB.ReadM2BaKollInfo(HiebK.HiebID, arlM2BaKollInfo)
            clsDB.DeleteTabelleHieb("ResBaKollHieb", HiebK.HiebID)
            clsDB.DeleteTabelleHieb("ResBaHieb", HiebK.HiebID)
            clsDB.DeleteTabelleWork("M2ModellBaum")

            'Anzahl BaKollInfo Sätze bestimmen
            HiebK.AnzahlBaKollektive = arlM2BaKollInfo.Count

            ' With no collective rows, maxKoll is -1 and the loop does not run, so only the later
            ' steps execute.
            Dim maxKoll As Integer = HiebK.AnzahlBaKollektive - 1
            For ReadCntKoll = 0 To maxKoll
                arlBaumAusEinlesen = New ArrayList

                'aktueller BaKoll.-Datensatz für Berechnung
                BaKoll = arlM2BaKollInfo.Item(ReadCntKoll)

                ' A form-factor mismatch is recorded as an error by TestFormigkeitOK. The flag set
                ' here is replaced on the next line for every collective either way.
                If TestFormigkeitOK(HiebK.HiebID, BaKoll.Ba, BaKoll.Kollektiv) Then
                    clsGlobal.flagFStufeRechnen = False
                End If
                ' The form-class flag comes from the external data for this species and collective
                ' and affects the volume calculation of the trees below.
                clsGlobal.flagFStufeRechnen = clsDB.GetFlagD7ausExternVoll(strErhebungsInfoKennung, BaKoll.Ba, BaKoll.Kollektiv)
                arlBaumAusEinlesen = clsDB.GetModellbaumAusExternVoll(strErhebungsInfoKennung, BaKoll.Ba, BaKoll.Kollektiv, blnProtokollOn)

                ' A collective without trees is logged as an error and skipped, and the next
                ' collective is still processed.
                If arlBaumAusEinlesen.Count > 0 Then
                    ' Aggregatdaten aus den Einzelbäumen
                    DataSerienAufbereiten(arlBaumAusEinlesen, BaKoll)
                    ' Formvolumen berechnen
                    modM2.Volumen(BaKoll, arlBaumAusEinlesen)
                    ' Dg is derived from the single trees after the volume step has updated them.
                    BaKoll.Dg = modM2.FnDg(arlBaumAusEinlesen)
                    ' Eigenholzvolumen
                    modM2.EHVolumen(BaKoll, arlBaumAusEinlesen)
                    'Sätze schreiben
                    skey.IdHieb = HiebK.HiebID
                    skey.IdBa = BaKoll.Ba
                    skey.IdKollektiv = BaKoll.Kollektiv

                    Dim sngSodoZuschlagProtokoll As Single = 0
                    clsDB.InsertM2Modellbaum(skey, arlBaumAusEinlesen, intEntryModellbaum, uVon, uBis, sngSodoZuschlagProtokoll) 'alle Bäume für angegebene BaKoll in M2 schreiben

                    ' With logging on, the top diameter and merchantable wood are computed per
                    ' tree here and written to M3. This is why Gueten is skipped after the loop in
                    ' that case.
                    If blnProtokollOn Then
                        'Liste aller Güten
                        Dim arlGueten As New ArrayList
                        clsDB.ReadDef1GueteKlassen(arlGueten)
                        modM3.Aufarbeitungszopf(BaKoll, arlBaumAusEinlesen)
                        modM3.VerwertbaresDerbholz(NVDaten, BaKoll, arlGueten, arlBaumAusEinlesen)
                        clsDB.InsertM3Modellbaum(skey, arlBaumAusEinlesen, intEntryModellbaum)
                    End If
                    ' neue Anzahl geschriebener Sätze
                    intEntryModellbaum = intEntryModellbaum + arlBaumAusEinlesen.Count
                    'Schreiben von Bestandeswerten nach M2
                    clsDB.InsertEditResBaKollHieb(2, skey, BaKoll)
                    ' Writes the species-level result of this harvest for module level 2, after
                    ' the collective result on the line above.
                    clsDB.InsertEditResBaHieb_SerieVollerhebung(2, HiebK.HiebID, skey.IdBa)
                    ' Stores the tree diameter range and the computed top-diameter bounds back
                    ' into the collective row.
                    clsDB.EditM2BaKollInfoBHDMinMax(skey, uVon, uBis, BaKoll.M3_AzopfMin, BaKoll.M3_AzopfMax)
                    If blnProtokollOn Then
                        ' The three series quality checks run only on the logging path, after the
                        ' per-tree M3 rows exist.
                        clsDB.CheckSerieM3GueteBHD(skey)
                        clsDB.CheckSerieM3GueteStamm(skey)
                        clsDB.CheckSerieM3GueteIL(skey)
                        clsDB.InsertEditResBaKollHieb(3, skey, BaKoll)
                    End If
                Else
                    Dim tmpFehlermeldung As String
                    ' The message names the external stand code and species so the missing tree
                    ' data can be traced.
                    tmpFehlermeldung = "Fehler: keine Einzelbaumdaten eingelesen - Abbruch ! " & "(Kennung Bestand extern=" & strErhebungsInfoKennung & " , Baumart=" & BaKoll.Ba & ")"
                    FehlerHinzufügen(tmpFehlermeldung)
                End If
            Next

            'Arbeitstabelle BHD-Stufen aufbauen
            clsDB.DropWorkTabelle("tmpBHDStufe")
            ' Rebuilds the DBH-class work table with class width 3 for this harvest, then replaces
            ' the DBH volume results from it.
            Dim bhdstufe As Short = 3
            Call clsDB.ErzeugetmpBHDStufe(bhdstufe, HiebK.HiebID)
            clsDB.DeleteResBhdVolumen(HiebK.HiebID)
            clsDB.InsertResBhdVolumen(3, HiebK.HiebID)

            'Güten (M3)
            If Not blnProtokollOn Then
                ' Without logging, M3 still has to run here. With logging, the per-tree M3 work
                ' above already did it.
                If Not Me.Gueten(HiebIDneu) Then Exit Sub
            End If

            'Lose (M4)
            If Not Me.Lose(HiebK.HiebID) Then Exit Sub

            'Holzpreise (M5)
            If Not Me.Holzpreise(HiebK.HiebID) Then Exit Sub

            'Arbeitsverfahren (M6)
            Call Me.Arbeitsverfahren(HiebK.HiebID)

        Catch ex As Exception
            Dim Fehlermeldung As String = "unbehandelter Fehler: " & vbNewLine & ex.Message & vbNewLine & "Details siehe Fehlerprotokolldatei " & clsGlobal.LogDateiName
            Me.FehlerHinzufügen(Fehlermeldung)
            clsGlobal.FehlerAusgabe(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Setting the language only changes this field. oPlausiSerien keeps the language it was built
    ''' with.
    ''' </summary>
    Public Property Sprache() As String
        Get
            Sprache = strSprachKuerzel
        End Get
        Set(ByVal Value As String)
            'Sprache für diese Instanz umstellen
            strSprachKuerzel = Value
        End Set
    End Property
    Private strSprachKuerzel As String

    ''' <summary>
    ''' M4 wrapper in the same pattern as Gueten, using CheckLos and StartM4. The plausibility lists
    ''' are cleared afterwards for the next check.
    ''' </summary>
    Private Function Lose(ByVal intHiebID As Integer) As Boolean
        Dim blnOK As Boolean = True
        Dim tmpStr As String
        blnOK = oPlausiSerien.CheckLos(intHiebID)
        'Hinweise der Plausibilitätsprüfung übernehmen
        If oPlausiSerien.GetErrorListObject.GetHinweisliste.Count > 0 Then
            Me.GetHinweisliste.AddRange(oPlausiSerien.GetErrorListObject.GetHinweisliste)
        End If
        If blnOK Then
            tmpStr = modM4.StartM4(intHiebID, False, True)
            If tmpStr <> String.Empty Then
                blnOK = False
                Me.FehlerHinzufügen(tmpStr)
            End If
        Else
            Me.GetFehlerliste.AddRange(oPlausiSerien.GetErrorListObject.GetFehlerliste)
        End If
        oPlausiSerien.GetErrorListObject.LoescheFehlerliste()
        oPlausiSerien.GetErrorListObject.LoescheHinweisliste()
        Lose = blnOK
    End Function
    ''' <summary>
    ''' M5 wrapper in the same pattern as Gueten, using CheckPreise and StartM5.
    ''' </summary>
    Private Function Holzpreise(ByVal intHiebID As Integer) As Boolean
        Dim blnOK As Boolean = True
        Dim tmpStr As String
        blnOK = oPlausiSerien.CheckPreise(True, intHiebID)
        'Hinweise der Plausibilitätsprüfung übernehmen
        If oPlausiSerien.GetErrorListObject.GetHinweisliste.Count > 0 Then
            Me.GetHinweisliste.AddRange(oPlausiSerien.GetErrorListObject.GetHinweisliste)
        End If
        If blnOK Then
            tmpStr = modM5.StartM5(intHiebID)
            If tmpStr <> String.Empty Then
                blnOK = False
                Me.FehlerHinzufügen(tmpStr)
            End If
        Else
            Me.GetFehlerliste.AddRange(oPlausiSerien.GetErrorListObject.GetFehlerliste)
        End If
        oPlausiSerien.GetErrorListObject.LoescheFehlerliste()
        oPlausiSerien.GetErrorListObject.LoescheHinweisliste()
        Holzpreise = blnOK
    End Function
    ''' <summary>
    ''' M6 wrapper. If the plausibility check of all work steps reports errors, M6 does not run and
    ''' those errors are copied. Otherwise M6 runs, and only its first error, if any, is added here.
    ''' </summary>
    Private Sub Arbeitsverfahren(ByVal intHiebID As Integer)
        Dim oSPM6 As New clsPlausiM6(True, False)
        Dim oM6 As New clsM6(True, False)
        oSPM6.StartPlausiAlleTeilarbeiten(intHiebID)
        ' The hints are taken over whether or not the check found errors.
        If oSPM6.GetHinweisliste.Count > 0 Then
            Me.GetHinweisliste.AddRange(oSPM6.GetHinweisliste)
        End If
        If oSPM6.GetFehlerliste.Count > 0 Then
            Me.GetFehlerliste.AddRange(oSPM6.GetFehlerliste)
        Else
            oM6.StartM6(intHiebID)
            If oM6.arlFehlerListe.Count > 0 Then
                Me.FehlerHinzufügen(oM6.arlFehlerListe(0).ToString)
            End If
        End If
        oSPM6 = Nothing
    End Sub

    ''' <summary>
    ''' Aggregates a collective's single trees into the collective record: stem count,
    ''' count-weighted mean height, mean stem length or a default percentage, DBH bounds, mean DBH,
    ''' height class and top-diameter bounds. Trees without a stem length get one filled in from the
    ''' collective value. Both arguments are changed in place.
    ''' </summary>
    Public Sub DataSerienAufbereiten(ByRef arlBaum As ArrayList, ByRef myBaKoll As clsGlobal.stcBaKollektiv)
        'Ermittelt aus der Einzelbaumtabelle die für die BA-Kollektivstufe benötigten
        'Informationen:
        ' -Mittelhöhe als anzahlgewogenes Mittel der Höhe
        ' -Zahl der Stämme je BA / Kollektiv
        ' -min und max BHD
        ' -min und max Azopf je BaKoll
        ' -Mittel-BHD
        '----------------------------------------------------------------------------------------------------------------------------
        Dim minBHD As Single = 999.0!
        Dim maxBHD As Single = 0
        Dim AnzStaemme As Single = 0
        Dim MittelLaenge As Single = 0
        Dim AnzahlLaenge As Single = 0
        Dim SummeBHD As Single = 0
        Dim Bhd_quadr As Single = 0
        Dim Bhd_quadr_summe As Single = 0
        Dim SumHoehe As Single = 0.0!

        Dim baum As clsGlobal.ModellBaum
        For Each baum In arlBaum
            If baum.Bhd > maxBHD Then maxBHD = baum.Bhd
            If baum.Bhd < minBHD Then minBHD = baum.Bhd
            SumHoehe += baum.Hoehe * baum.Anzahl
            MittelLaenge += baum.SL * baum.Anzahl
            ' The length sum includes every tree, but only trees with a length are counted, so
            ' trees with SL 0 add nothing to either total.
            If baum.SL > 0 Then AnzahlLaenge += baum.Anzahl
            SummeBHD += baum.Bhd * baum.Anzahl
            Bhd_quadr_summe += baum.Bhd * baum.Bhd * baum.Anzahl
            AnzStaemme += baum.Anzahl
        Next baum
        If arlBaum.Count > 0 Then

            'Aggregatdaten:
            myBaKoll.AnzahlStaemme = AnzStaemme
            ' Mean height weighted by stem count: 2 stems of 20 m and 1 of 26 m give (40 + 26) / 3
            ' = 22.
            If AnzStaemme > 0 Then myBaKoll.MittHoehe = SumHoehe / AnzStaemme
            ' A measured mean length is used only when at least one tree has a length and the
            ' species ID is above 5 but not 7 or 10. Otherwise unit 3 is used with a default
            ' value: 100, or 35 above 10, or 70 for 6, 8 and 9.
            If AnzahlLaenge > 0 And myBaKoll.Ba > 5 And myBaKoll.Ba <> 7 And myBaKoll.Ba <> 10 Then
                myBaKoll.SL = (MittelLaenge / AnzahlLaenge)
                myBaKoll.SLEinheitId = 1
            Else
                myBaKoll.SLEinheitId = 3
                myBaKoll.SL = 100
                If myBaKoll.Ba > 10 Then myBaKoll.SL = 35
                If myBaKoll.Ba = 6 Or myBaKoll.Ba = 8 Or myBaKoll.Ba = 9 Then myBaKoll.SL = 70
            End If
            myBaKoll.M3_BHDMin = Convert.ToInt16(minBHD)
            myBaKoll.M3_BHDMax = Convert.ToInt16(maxBHD)
            ' Rounds to a tenth, then the Short assignment rounds again. For DBH 20, 20, 30: 70 /
            ' 3 = 23.33 → 233.83 * 0.1 = 23.38 → 23.
            Dim mittlBHDzehntel As Short = (SummeBHD / AnzStaemme * 10 + 0.5) * 0.1
            ' Quadratic mean DBH to a tenth. For the same trees: sqrt(1700 / 3) = 23.80 →
            ' Int(238.55) * 0.1 = 23.8.
            Bhd_quadr = Int(CSng(Math.Sqrt(Bhd_quadr_summe / AnzStaemme)) * 10 + 0.5) * 0.1
            myBaKoll.MittlBHD = mittlBHDzehntel
            ' Adding 0.5 before CShort rounds up: 23.8 gives 24. The result is then clamped to
            ' 11–90 for the height-class lookup.
            Dim mittlBHD As Short = CShort(Bhd_quadr + 0.5)
            If mittlBHD < 11 Then mittlBHD = 11
            If mittlBHD > 90 Then mittlBHD = 90

            'Höhenstufe über die Höhenkurven-Komponente ermitteln
            If myBaKoll.HoehenStufeID = 0 Then
                ' The height class is derived only if none is set yet, from the species'
                ' height-class scheme, the clamped quadratic DBH and the mean height.
                Dim HoeheKompnente As New Object
                HoeheKompnente = clsGlobal.GetHoehenkurvenKomponente
                Dim intHStufeID As Integer = clsDB.FnGetBaumartHoehenstufe(myBaKoll.Ba)
                myBaKoll.HoehenStufeID = HoeheKompnente.GetHoehenStufe(intHStufeID, CSng(mittlBHD), myBaKoll.MittHoehe)
            End If

            ' ID-Azopfzuordnung abholen
            Dim shtIdAzopf As Short = clsDB.FnGetIdAzopf
            ' Top-diameter mode 1 uses the standard merchantable-wood limit for both bounds. Mode
            ' 2 derives each bound from the smallest and largest DBH. Any other mode keeps the
            ' bounds already on the record.
            Dim stcAzopf() As clsGlobal.stcKoeffAzopf = Nothing
            clsDB.ReadDefM3KoeffAzopf(stcAzopf)

            'Routine-AZopfberechnung
            If shtIdAzopf = 1 Then 'Derbholzgrenze als Aufarbeitungszopf
                myBaKoll.M3_AzopfMin = clsDB.GetDerbholzGrenzeStandard
                myBaKoll.M3_AzopfMax = clsDB.GetDerbholzGrenzeStandard
            ElseIf shtIdAzopf = 2 Then 'Aufarbeitungszopf nach BHD
                myBaKoll.M3_AzopfMin = clsGlobal.FnGetAzopfDu(myBaKoll.Ba, myBaKoll.M3_BHDMin, stcAzopf)
                myBaKoll.M3_AzopfMax = clsGlobal.FnGetAzopfDu(myBaKoll.Ba, myBaKoll.M3_BHDMax, stcAzopf)
            End If

            ' Keeps the range ordered, so a maximum below the minimum is raised to the minimum.
            If myBaKoll.M3_AzopfMax < myBaKoll.M3_AzopfMin Then
                myBaKoll.M3_AzopfMax = myBaKoll.M3_AzopfMin
            End If

            Dim objBaum As clsGlobal.ModellBaum
            Dim cntBaum As Integer

            ' Each tree is taken out, changed and put back at the same index, so the changed value
            ' is stored in the list and the order is preserved.
            For cntBaum = 0 To arlBaum.Count - 1
                objBaum = arlBaum.Item(cntBaum)
                arlBaum.RemoveAt(cntBaum)
                'fehlende Schaftlänge aus dem Kollektiv ergänzen
                If objBaum.SL = 0 Then
                    If myBaKoll.SLEinheitId = 1 Then
                        objBaum.SL = myBaKoll.SL
                    ElseIf myBaKoll.SLEinheitId = 2 Then
                        ' Unit 2 takes a percentage of the collective's mean height, stored to
                        ' three decimals.
                        objBaum.SL = Int(myBaKoll.MittHoehe * myBaKoll.SL * 10 + 0.5) * 0.001
                    ElseIf myBaKoll.SLEinheitId = 3 Then
                        ' Unit 3 takes a percentage of the tree's own height: height 25 with SL 70
                        ' gives Int(17500.5) * 0.001 = 17.5.
                        objBaum.SL = Int(objBaum.Hoehe * myBaKoll.SL * 10 + 0.5) * 0.001
                    End If
                End If
                arlBaum.Insert(cntBaum, objBaum)
            Next cntBaum

        End If
    End Sub
End Class
