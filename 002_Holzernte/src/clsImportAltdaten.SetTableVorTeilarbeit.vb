' Converts the rows of a legacy table of defaults for partial work steps into
' clsHieb.VorgabeTeilarbeit objects and saves them together in one call. Each row is read column
' by column, and only non-null values are copied onto the object. The wage form, and for wage form
' 3 also the work type, decides which group of prefixed columns fills shared fields such as
' LNK_pz, Rotte and MwSt_pz. A row that throws is reported to ErrorImport and skipped. The other
' rows are collected and passed to InsertVorgabeTeilarbeit after the loop.
Partial Public Class clsImportAltdaten

#Region "Table Set"

#Region "Vorgabedaten"

    ''' <summary>
    ''' Returns True when at least one row was converted and handed to InsertVorgabeTeilarbeit.
    ''' Returns False when the table is empty or every row failed; the outcome of the insert itself
    ''' is not checked here.
    ''' </summary>
    Private Function SetTableVorTeilarbeit(ByVal tblVorgabeTA As DataTable) As Boolean

        Dim altTeilarbeit As clsHieb.VorgabeTeilarbeit = Nothing
        Dim SuccessInsert As Boolean = True
        Dim ListVorgaben As New ArrayList
        ' Built once before the loop and keyed by the class value as text, so each row can look up
        ' the ESTEntrindAbKlasseID to store.
        Dim TeilarbeitenHKSKlassenTable As Hashtable = clsDB.GetListeHKSKlassenNameAlsKey()
        Dim SpeichernErgebnis As String = String.Empty
        ' Declared outside the loop so the Catch can still put the origin number into the error
        ' message; it is reset to 0 at the start of each row.
        Dim HerkunftID As Single = 0.0

        For Each row As DataRow In tblVorgabeTA.Rows
            Try
                If Not IsDBNull(row("Ab_Nr")) Then
                    Dim ablart As Int16 = row("Ab_Nr")
                End If

                ' A new object for each row, so fields filled from one row never carry over into
                ' the next; the list keeps a reference to each accepted object.
                altTeilarbeit = New clsHieb.VorgabeTeilarbeit

                With altTeilarbeit
                    HerkunftID = 0.0
                    ' The origin stays 0 unless CheckHerkunftID accepts the legacy number, so an
                    ' unknown origin is imported as 0 instead of failing the row.
                    .IDHerkunft = 0
                    If Not IsDBNull(row("Herkunft_Nr")) Then
                        ' HerkunftID holds the raw value for the check and for the error message;
                        ' the object gets the number only after the check passes.
                        HerkunftID = row("Herkunft_Nr")
                        'Sicherstellen, dass Herkunft verfügbar ist.
                        If CheckHerkunftID(Integer.Parse(HerkunftID)) Then
                            .IDHerkunft = row("Herkunft_Nr")
                        End If
                    End If
                    If Not IsDBNull(row("VerfahrensNr")) Then .IDVerfahren = row("VerfahrensNr")
                    If Not IsDBNull(row("Ab_Nr")) Then .IDTeilarbeit = row("Ab_Nr")
                    If Not IsDBNull(row("Ab_Art")) Then .TeilarbeitArtID = row("Ab_Art")
                    If Not IsDBNull(row("Lohnform_Nr")) Then .LohnformID = row("Lohnform_Nr")

                    If Not IsDBNull(row("Einsatz_Nr")) Then .EinsatzID = row("Einsatz_Nr")
                    If Not IsDBNull(row("Flaechenanteil")) Then .Flaechenanteil_pz = row("Flaechenanteil")

                    If Not IsDBNull(row("Begrenzungsart_Nr")) Then .BegrenzungsartID = row("Begrenzungsart_Nr")
                    If Not IsDBNull(row("Begrenzung")) Then .Begrenzung = row("Begrenzung")

                    If Not IsDBNull(row("Ba")) Then
                        .BaID = row("Ba")
                        ' Values above 90 are passed through GetNeueBaumartID, while values up to
                        ' 90 are kept as they are; for example 95 is mapped and 90 stays 90.
                        If .BaID > 90 Then .BaID = GetNeueBaumartID(.BaID)
                    End If

                    ' Wage form 1 reads the Zeit columns, 2 reads the Stck columns, and 3 reads
                    ' the EST or Seil columns depending on the work type. Any other value copies
                    ' none of the rate fields, so the object keeps only the general fields set
                    ' above.
                    Select Case .LohnformID
                        Case 1  'Zeit
                            If Not IsDBNull(row("Zeit_LNK_pz")) Then .LNK_pz = row("Zeit_LNK_pz")
                            If Not IsDBNull(row("Zeit_Rotte")) Then .Rotte = row("Zeit_Rotte")
                            If Not IsDBNull(row("Zeit_UnternehmerZu_pz")) Then .UnternehmerZu_pz = row("Zeit_UnternehmerZu_pz")
                            If Not IsDBNull(row("Zeit_MwSt_pz")) Then .MwSt_pz = row("Zeit_MwSt_pz")

                            ' The time-wage rental rate is stored in SeilZeitMietsatz_EURMAS, the
                            ' same property that the Seil branch under wage form 3 fills.
                            If Not IsDBNull(row("Zeit_Mietsatz_EURMAS")) Then .SeilZeitMietsatz_EURMAS = row("Zeit_Mietsatz_EURMAS")
                            If Not IsDBNull(row("Zeit_MaschineID")) Then .ZeitStckMaschineID = row("Zeit_MaschineID")
                            If Not IsDBNull(row("Zeit_BezugID")) Then .ZeitStckBezugID = row("Zeit_BezugID")

                            If Not IsDBNull(row("ZeitFASproMAS")) Then .ZeitFASproMAS = row("ZeitFASproMAS")
                            If Not IsDBNull(row("ZeitTarifID")) Then .ZeitTarifID = row("ZeitTarifID")
                            If Not IsDBNull(row("ZeitEinheitID")) Then .ZeitEinheitID = row("ZeitEinheitID")

                            If Not IsDBNull(row("ZeitLeistungMaschine")) Then .ZeitLeistungMaschine = row("ZeitLeistungMaschine")
                            If Not IsDBNull(row("ZeitArbZeit")) Then .ZeitArbZeit = row("ZeitArbZeit")
                            If Not IsDBNull(row("ZeitMSZeit")) Then .ZeitMSZeit = row("ZeitMSZeit")
                            If Not IsDBNull(row("ZeitLohn_EURh")) Then .ZeitLohn_EURh = row("ZeitLohn_EURh")
                            If Not IsDBNull(row("ZeitSonstKosten_EUR")) Then .ZeitSonstKosten_EUR = row("ZeitSonstKosten_EUR")
                        Case 2  'Stück
                            Dim Kostenart_Nr As Int16 = 0
                            ' Kostenart_Nr is 0 when the column is null, so piece-rate fields are
                            ' copied only when it is 0 or negative; a cost type of 1 or more
                            ' leaves them unset.
                            If Not IsDBNull(row("Kostenart_Nr")) Then Kostenart_Nr = row("Kostenart_Nr")
                            If Kostenart_Nr < 1 Then
                                If Not IsDBNull(row("Stck_LNK_pz")) Then .LNK_pz = row("Stck_LNK_pz")
                                If Not IsDBNull(row("Stck_Rotte")) Then .Rotte = row("Stck_Rotte")
                                If Not IsDBNull(row("Stck_MwSt_pz")) Then .MwSt_pz = row("Stck_MwSt_pz")

                                If Not IsDBNull(row("Stck_MaschineID")) Then .ZeitStckMaschineID = row("Stck_MaschineID")
                                If Not IsDBNull(row("Stck_BezugID")) Then .ZeitStckBezugID = row("Stck_BezugID")

                                If Not IsDBNull(row("StckTarifID")) Then .StckTarifID = row("StckTarifID")
                                If Not IsDBNull(row("StckEinheitID")) Then .StckEinheitID = row("StckEinheitID")

                                If Not IsDBNull(row("StckLohnKosten")) Then .StckLohnKosten = row("StckLohnKosten")
                                If Not IsDBNull(row("StckSachkosten")) Then .StckSachkosten = row("StckSachkosten")

                                If Not IsDBNull(row("Stck_FlagMwSt")) Then .FlagStckMwSt = row("Stck_FlagMwSt")
                            End If

                        Case 3  'Erntefester Bestand
                            ' Under wage form 3, work types 1, 2 and 5 read the EST columns and
                            ' type 30 reads the Seil columns; any other work type copies no rate
                            ' fields.
                            Select Case .TeilarbeitArtID
                                Case 1, 2, 5 'Seil-, Forwarder-, Handfällung
                                    If Not IsDBNull(row("EST_LNK_pz")) Then .LNK_pz = row("EST_LNK_pz")
                                    If Not IsDBNull(row("EST_Rotte")) Then .Rotte = row("EST_Rotte")
                                    If Not IsDBNull(row("EST_UnternehmerZu_pz")) Then .UnternehmerZu_pz = row("EST_UnternehmerZu_pz")
                                    If Not IsDBNull(row("EST_MwSt_pz")) Then .MwSt_pz = row("EST_MwSt_pz")

                                    If Not IsDBNull(row("EST_GfaktMS_CtMin")) Then .ESTSeilGfaktMS_CtMin = row("EST_GfaktMS_CtMin")
                                    If Not IsDBNull(row("EST_Zeitgrad_pz")) Then .ESTSeilZeitgrad_pz = row("EST_Zeitgrad_pz")
                                    If Not IsDBNull(row("EST_Sockellohn_EURh")) Then .ESTSockellohn_EURh = row("EST_Sockellohn_EURh")

                                    If Not IsDBNull(row("ESTVorliefEntfIL_m")) Then .ESTVorliefEntfIL_m = row("ESTVorliefEntfIL_m")
                                    If Not IsDBNull(row("ESTVorliefEntfIS_m")) Then .ESTVorliefEntfIS_m = row("ESTVorliefEntfIS_m")
                                    If Not IsDBNull(row("ESTStosslaengeIS_m")) Then .ESTStosslaengeIS_m = row("ESTStosslaengeIS_m")

                                    If Not IsDBNull(row("ESTEntrindetManuell")) Then .FlagESTEntrindetManuell = row("ESTEntrindetManuell")
                                    ' The legacy value is turned into text and used as a Hashtable
                                    ' key; a key that is not present yields Nothing instead of
                                    ' throwing.
                                    If Not IsDBNull(row("ESTEntrindAbKlasseID")) Then .ESTEntrindAbKlasseID = TeilarbeitenHKSKlassenTable(row("ESTEntrindAbKlasseID").ToString)
                                    If Not IsDBNull(row("ESTEntrindimSaft_pz")) Then .ESTEntrindimSaft_pz = row("ESTEntrindimSaft_pz")
                                    If Not IsDBNull(row("ESTEntrindausserSaft_pz")) Then .ESTEntrindausserSaft_pz = row("ESTEntrindausserSaft_pz")

                                    If Not IsDBNull(row("ESTEntrindnachtraeglich_pz")) Then .ESTEntrindnachtraeglich_pz = row("ESTEntrindnachtraeglich_pz")

                                Case 30  'Rückung
                                    If Not IsDBNull(row("Seil_LNK_pz")) Then .LNK_pz = row("Seil_LNK_pz")
                                    If Not IsDBNull(row("Seil_UnternehmerZu_pz")) Then .UnternehmerZu_pz = row("Seil_UnternehmerZu_pz")
                                    If Not IsDBNull(row("Seil_MwSt_pz")) Then .MwSt_pz = row("Seil_MwSt_pz")

                                    ' Fills the same ESTSeilZeitgrad_pz property as the EST
                                    ' branch, which is possible because only one branch runs per
                                    ' row.
                                    If Not IsDBNull(row("Seil_Zeitgrad_pz")) Then .ESTSeilZeitgrad_pz = row("Seil_Zeitgrad_pz")
                                    If Not IsDBNull(row("Seil_Mietsatz_EURMAS")) Then .SeilZeitMietsatz_EURMAS = row("Seil_Mietsatz_EURMAS")
                                    If Not IsDBNull(row("SeilTarifID")) Then .SeilTarifID = row("SeilTarifID")

                                    If Not IsDBNull(row("SeilRueckEntf")) Then .SeilRueckEntf = row("SeilRueckEntf")
                                    If Not IsDBNull(row("SeilKorrFakt")) Then .SeilKorrFakt = row("SeilKorrFakt")
                            End Select

                    End Select
                    ' Added inside the Try, so only rows that were read without an exception reach
                    ' the list.
                    ListVorgaben.Add(altTeilarbeit)

                End With

            Catch ex As Exception
                ' The Verfahren and Ab_Nr values come from whatever was set on altTeilarbeit
                ' before the failure; fields not yet read show their default values.
                SpeichernErgebnis = "Fehler: clsImportAltdaten.SetTableVorTeilarbeit: Datensatz konnte nicht hinzugefügt werden !  Altdatensatzschlüssel: " & _
                                    "Herkunft=" & HerkunftID.ToString & " , Verfahrennr=" & altTeilarbeit.IDVerfahren.ToString & _
                                    ", Ab_Nr=" & altTeilarbeit.IDTeilarbeit.ToString & " System-Meldetext:" & ex.Message

                ' The error is recorded and the loop goes on, so one bad row does not stop the
                ' import of the others.
                ErrorImport.FehlerHinzufügen(SpeichernErgebnis)

            End Try
        Next

        'Vorgaben speichern, wenn mindestens eine Vorgabe besteht
        If ListVorgaben.Count > 0 Then
            ' Every collected default is saved in this single call after all rows have been read.
            InsertVorgabeTeilarbeit(ListVorgaben)
        Else
            SuccessInsert = False
        End If

        Return SuccessInsert
    End Function

#End Region

#End Region
End Class
