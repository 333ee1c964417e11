' Turns rows of two old-data tables into preset objects and writes them to the database in bulk.
' SetTableVorHolzpreis builds one wood-price header per row, with a generated IDPreis, plus any
' diameter-class prices and surcharge or deduction entries that carry the same IDPreis.
' SetTableVorgabeVerfahren builds one procedure preset per row. Both methods collect everything in
' ArrayLists and call the insert routines only after the loop, so each kind of record is inserted
' once per call. A row that throws is reported through ErrorImport.FehlerHinzufügen, and the loop
' goes on with the next row.
Partial Public Class clsImportAltdaten

    ' ---------------------------------------------------------------------------
    '  clsImportAltdaten.SetTableVorHolzpreis private Methode
    ' ---------------------------------------------------------------------------

    Private Function SetTableVorHolzpreis(ByVal tblVorgabePreis As DataTable) As Boolean

        ' Counts every row visited, including rows that later fail. It is the offset added to the
        ' last stored IDPreis to give each new header its key.
        Dim ncount As Integer = 0

        ' There are three result lists: headers, class prices and surcharges. Class-price and
        ' surcharge items are tied to their header only through IDPreis, not by list position.
        Dim lstVorgabeHolzpreise As New ArrayList
        Dim lstVorgabeKlassenPeise As New ArrayList
        Dim lstVorgabeZuAbschlaege As New ArrayList
        Dim _VorgabeHolzpreis As clsHieb.VorgabeHolzpreise = Nothing
        Dim _VorgabeKlassePreis As clsHieb.VorgabeKlassenPreise = Nothing
        Dim _VorgabeZuAbschlag As clsHieb.VorgabeZuAbschlag = Nothing

        Dim boolRC As Boolean = True

        Dim rowVorgabePreis As DataRow
        ' Each row is handled inside its own Try, so one bad row does not stop the import of the
        ' rest of the table.
        For Each rowVorgabePreis In tblVorgabePreis.Rows
            Try
                ncount = ncount + 1
                _VorgabeHolzpreis = New clsHieb.VorgabeHolzpreise
                ' None of this call's rows are inserted until after the loop, so the ncount offset
                ' keeps keys distinct as long as GetLastID returns the same base each time. For
                ' example, a last stored ID of 100 gives 101, 102 and 103 for the first three
                ' rows, and a failed second row still uses up 102.
                _VorgabeHolzpreis.IDPreis = clsDB.GetLastID("IDPreis", "Vor5Holzpreise") + ncount ' Schlüsselfeld incrementieren
                Dim fTmpSingle As Single = 0
                _VorgabeHolzpreis.IDHerkunft = 0
                If Not IsDBNull(rowVorgabePreis("Herkunft_Nr")) Then
                    fTmpSingle = rowVorgabePreis("Herkunft_Nr")
                    ' The origin number is read as a Single and passed through CStr and
                    ' Integer.Parse, so a fractional value throws and the row goes to the error
                    ' report. A whole number is kept only when CheckHerkunftID accepts it;
                    ' otherwise IDHerkunft stays 0.
                    If CheckHerkunftID(Integer.Parse(CStr(fTmpSingle))) Then
                        _VorgabeHolzpreis.IDHerkunft = rowVorgabePreis("Herkunft_Nr")
                    End If
                End If
                If Not IsDBNull(rowVorgabePreis("Ba")) Then
                    _VorgabeHolzpreis.BaumartID = rowVorgabePreis("Ba")
                    ' Tree species numbers above 90 are replaced by the result of
                    ' GetNeueBaumartID. Numbers of 90 and below are taken as they are.
                    If _VorgabeHolzpreis.BaumartID > 90 Then
                        _VorgabeHolzpreis.BaumartID = GetNeueBaumartID(_VorgabeHolzpreis.BaumartID)
                    End If
                End If
                If Not IsDBNull(rowVorgabePreis("HKS_Sorte_Nr")) Then
                    _VorgabeHolzpreis.IDHksSorte = rowVorgabePreis("HKS_Sorte_Nr")
                End If
                If Not IsDBNull(rowVorgabePreis("HKS_Guete_Nr")) Then
                    _VorgabeHolzpreis.IDGuete = rowVorgabePreis("HKS_Guete_Nr")
                End If
                If Not IsDBNull(rowVorgabePreis("Datum")) Then
                    ' Date.Parse converts the column value through its string form, so a value
                    ' that does not parse throws and the whole row is reported.
                    _VorgabeHolzpreis.Datum = Date.Parse(rowVorgabePreis("Datum"))
                End If
                If Not IsDBNull(rowVorgabePreis("Sortiment")) Then
                    _VorgabeHolzpreis.Sortiment = rowVorgabePreis("Sortiment")
                End If
                If Not IsDBNull(rowVorgabePreis("Kaeufer")) Then
                    _VorgabeHolzpreis.Kaeufer = rowVorgabePreis("Kaeufer")
                End If
                If Not IsDBNull(rowVorgabePreis("Bemerkung")) Then
                    _VorgabeHolzpreis.Bemerkung = rowVorgabePreis("Bemerkung")
                End If
                If Not IsDBNull(rowVorgabePreis("Masse_Einheit_Nr")) Then
                    _VorgabeHolzpreis.EinheitMengeID = rowVorgabePreis("Masse_Einheit_Nr")
                End If
                If Not IsDBNull(rowVorgabePreis("Erloes_Einheit_Nr")) Then
                    _VorgabeHolzpreis.EinheitErloesID = rowVorgabePreis("Erloes_Einheit_Nr")
                End If
                ' FlagDPreis is set only for a DPreis above zero. A zero or negative DPreis is
                ' still copied into Dpreis but leaves the flag False.
                _VorgabeHolzpreis.FlagDPreis = False
                If Not IsDBNull(rowVorgabePreis("DPreis")) Then
                    _VorgabeHolzpreis.Dpreis = rowVorgabePreis("DPreis")
                    If _VorgabeHolzpreis.Dpreis > 0 Then _VorgabeHolzpreis.FlagDPreis = True
                End If
                If Not IsDBNull(rowVorgabePreis("Skonto")) Then
                    _VorgabeHolzpreis.Skonto_pz = rowVorgabePreis("Skonto")
                End If
                _VorgabeHolzpreis.Inaktiv = False
                ' The header is added before the class prices and surcharges are read. An
                ' exception in those later steps therefore leaves the header in the list, together
                ' with any child entries already added for it.
                lstVorgabeHolzpreise.Add(_VorgabeHolzpreis)
                'Klassenpreise holen
                If Not _VorgabeHolzpreis.FlagDPreis Then
                    ' Class prices are collected only when there is no positive DPreis. Columns
                    ' L1a, L1b1, L1b2, L2a, L2b, L3a, L3b, L4, L5 and L6 map in that order to
                    ' HKSKlID 2 through 11, and only values above zero produce an entry.
                    Dim tmpKlassenPreis As Single = 0
                    If Not IsDBNull(rowVorgabePreis("L1a")) Then
                        tmpKlassenPreis = rowVorgabePreis("L1a")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 2
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        ' Resetting to 0 after each add stops a null next column from reusing this
                        ' price. For example, L1a = 12.5 yields class 2; if L1b1 is then null, the
                        ' value stays 0 and class 3 is skipped. A zero or negative value is not
                        ' reset, but it can never pass the > 0 test either.
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If
                    If Not IsDBNull(rowVorgabePreis("L1b1")) Then
                        tmpKlassenPreis = rowVorgabePreis("L1b1")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 3
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If
                    If Not IsDBNull(rowVorgabePreis("L1b2")) Then
                        tmpKlassenPreis = rowVorgabePreis("L1b2")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 4
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If
                    If Not IsDBNull(rowVorgabePreis("L2a")) Then
                        tmpKlassenPreis = rowVorgabePreis("L2a")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 5
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If
                    If Not IsDBNull(rowVorgabePreis("L2b")) Then
                        tmpKlassenPreis = rowVorgabePreis("L2b")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 6
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If

                    If Not IsDBNull(rowVorgabePreis("L3a")) Then
                        tmpKlassenPreis = rowVorgabePreis("L3a")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 7
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If
                    If Not IsDBNull(rowVorgabePreis("L3b")) Then
                        tmpKlassenPreis = rowVorgabePreis("L3b")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 8
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If

                    If Not IsDBNull(rowVorgabePreis("L4")) Then
                        tmpKlassenPreis = rowVorgabePreis("L4")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 9
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If

                    If Not IsDBNull(rowVorgabePreis("L5")) Then
                        tmpKlassenPreis = rowVorgabePreis("L5")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 10
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If

                    If Not IsDBNull(rowVorgabePreis("L6")) Then
                        tmpKlassenPreis = rowVorgabePreis("L6")
                    End If
                    If tmpKlassenPreis > 0 Then
                        _VorgabeKlassePreis = New clsHieb.VorgabeKlassenPreise
                        _VorgabeKlassePreis.IDPreis = _VorgabeHolzpreis.IDPreis
                        _VorgabeKlassePreis.HKSKlID = 11
                        _VorgabeKlassePreis.Preis = tmpKlassenPreis
                        tmpKlassenPreis = 0
                        lstVorgabeKlassenPeise.Add(_VorgabeKlassePreis)
                    End If
                End If


                ' Zuschalgsstaffel abholen
                Dim tmpZuAbschlag As Single = 0
                ' C_HolzAbschlag maps to IDZuAb 1, D_Holzpreis to 3, AbzugfHiR to 4 and ZuAbschlag
                ' to 5. Any nonzero value, negative included, yields an entry, and these entries
                ' are collected whether or not a DPreis was set.
                If Not IsDBNull(rowVorgabePreis("C_HolzAbschlag")) Then
                    tmpZuAbschlag = rowVorgabePreis("C_HolzAbschlag")
                End If
                ' Because each added value is reset to 0, a null column that follows leaves
                ' nothing behind. For example, C_HolzAbschlag = -2 gives IDZuAb 1 with -2, and a
                ' null D_Holzpreis then adds nothing for IDZuAb 3.
                If tmpZuAbschlag <> 0 Then
                    _VorgabeZuAbschlag = New clsHieb.VorgabeZuAbschlag
                    _VorgabeZuAbschlag.IDPreis = _VorgabeHolzpreis.IDPreis
                    _VorgabeZuAbschlag.IDZuAb = 1
                    _VorgabeZuAbschlag.Abschlag = tmpZuAbschlag
                    tmpZuAbschlag = 0
                    lstVorgabeZuAbschlaege.Add(_VorgabeZuAbschlag)
                End If
                If Not IsDBNull(rowVorgabePreis("D_Holzpreis")) Then
                    tmpZuAbschlag = rowVorgabePreis("D_Holzpreis")
                End If
                If tmpZuAbschlag <> 0 Then
                    _VorgabeZuAbschlag = New clsHieb.VorgabeZuAbschlag
                    _VorgabeZuAbschlag.IDPreis = _VorgabeHolzpreis.IDPreis
                    _VorgabeZuAbschlag.IDZuAb = 3
                    _VorgabeZuAbschlag.Abschlag = tmpZuAbschlag
                    tmpZuAbschlag = 0
                    lstVorgabeZuAbschlaege.Add(_VorgabeZuAbschlag)
                End If

                If Not IsDBNull(rowVorgabePreis("AbzugfHiR")) Then
                    tmpZuAbschlag = rowVorgabePreis("AbzugfHiR")
                End If
                If tmpZuAbschlag <> 0 Then
                    _VorgabeZuAbschlag = New clsHieb.VorgabeZuAbschlag
                    _VorgabeZuAbschlag.IDPreis = _VorgabeHolzpreis.IDPreis
                    _VorgabeZuAbschlag.IDZuAb = 4
                    _VorgabeZuAbschlag.Abschlag = tmpZuAbschlag
                    tmpZuAbschlag = 0
                    lstVorgabeZuAbschlaege.Add(_VorgabeZuAbschlag)
                End If

                If Not IsDBNull(rowVorgabePreis("ZuAbschlag")) Then
                    tmpZuAbschlag = rowVorgabePreis("ZuAbschlag")
                End If
                If tmpZuAbschlag <> 0 Then
                    _VorgabeZuAbschlag = New clsHieb.VorgabeZuAbschlag
                    _VorgabeZuAbschlag.IDPreis = _VorgabeHolzpreis.IDPreis
                    _VorgabeZuAbschlag.IDZuAb = 5
                    _VorgabeZuAbschlag.Abschlag = tmpZuAbschlag
                    tmpZuAbschlag = 0
                    lstVorgabeZuAbschlaege.Add(_VorgabeZuAbschlag)
                End If
            Catch ex As Exception
                ' The message names the IDPreis generated for the failing row, not a key from the
                ' old data.
                Dim sBox As String = _
                "Fehler: clsImportAltdaten.SetTableVorHolzpreis: " & _
                "Datensatz konnte nicht hinzugefügt werden !  " & _
                "Altdatensatzschlüssel IDPreis=" & _VorgabeHolzpreis.IDPreis & " " & _
                "System-Meldetext:" & ex.Message

                ErrorImport.FehlerHinzufügen(sBox)
            End Try

        Next

        ' The inserts run only when at least one header was collected; the class-price and
        ' surcharge lists may still be empty at that point. Headers are inserted first, then the
        ' entries that refer to their IDPreis.
        If lstVorgabeHolzpreise.Count > 0 Then
            Call InsertVor5HolzPreis(lstVorgabeHolzpreise)
            Call InsertVor5KlPreis(lstVorgabeKlassenPeise)
            Call InsertVor5ZuAbschlag(lstVorgabeZuAbschlaege)
        Else
            ' False means the table had no rows, or every row failed before its header was added
            ' to the list.
            boolRC = False
        End If

        Return boolRC

    End Function

    ''' <summary>
    ''' Copies each old procedure row into a VorgabeVerfahren preset and inserts all collected
    ''' presets in one call. Failures are reported per row in the same way as in
    ''' SetTableVorHolzpreis.
    ''' </summary>
    Private Function SetTableVorgabeVerfahren(ByVal tblVorgabeVerfahren As DataTable) As Boolean
        Dim lstVorgabeVerfahren As New ArrayList
        Dim _VorgabeVerfahren As clsHieb.VorgabeVerfahren = Nothing
        Dim boolRC As Boolean = True
        Dim fTMPSingEingabeDifferenz As Single
        Dim sgKeyInfo As String = String.Empty
        Dim rowVorgabeVerfahren As DataRow
        For Each rowVorgabeVerfahren In tblVorgabeVerfahren.Rows
            Dim KeyInfo As New clsKeyAltdaten
            Try
                _VorgabeVerfahren = New clsHieb.VorgabeVerfahren
                With _VorgabeVerfahren

                    fTMPSingEingabeDifferenz = 0
                    .IDHerkunft = 0
                    If Not IsDBNull(rowVorgabeVerfahren("Herkunft_Nr")) Then
                        fTMPSingEingabeDifferenz = rowVorgabeVerfahren("Herkunft_Nr")
                        ' Here CInt rounds a fractional origin number instead of throwing, using
                        ' banker's rounding: 2.5 becomes 2 and 3.5 becomes 4. The rounded number
                        ' is what CheckHerkunftID checks, while IDHerkunft is then assigned from
                        ' the column again.
                        If CheckHerkunftID(CInt(fTMPSingEingabeDifferenz)) Then
                            .IDHerkunft = rowVorgabeVerfahren("Herkunft_Nr")
                        End If
                    End If
                    Dim sHerkunftName As String = String.Empty
                    If Not IsDBNull(rowVorgabeVerfahren("Verfahrens_Nr")) Then
                        .IDVerfahren = rowVorgabeVerfahren("Verfahrens_Nr")
                    End If
                    If Not IsDBNull(rowVorgabeVerfahren("Verfahrens_Name")) Then
                        .VerfahrensName = rowVorgabeVerfahren("Verfahrens_Name")
                    End If
                    If Not IsDBNull(rowVorgabeVerfahren("Datum")) Then
                        ' Date.Parse works on the string form of the column value, so an
                        ' unparsable date sends the row to the error report.
                        .Datum = Date.Parse(rowVorgabeVerfahren("Datum"))
                    End If
                    If Not IsDBNull(rowVorgabeVerfahren("Herkunft")) Then
                        sHerkunftName = rowVorgabeVerfahren("Herkunft")
                    End If
                    If Not IsDBNull(rowVorgabeVerfahren("Herkunft")) Then
                        sHerkunftName = rowVorgabeVerfahren("Herkunft")
                    End If
                    ' The key text joins the procedure number, the accepted origin number (0 when
                    ' missing or rejected) and the origin name from the Herkunft column. The error
                    ' message also uses it; it is declared outside the loop and set only here.
                    sgKeyInfo = "Aldatenschlüssel (Herkunft_Nr,Verfahrens_Nr und -_Name):" & _VorgabeVerfahren.IDVerfahren.ToString & "," & .IDHerkunft.ToString & "," & sHerkunftName
                    ' When no origin number was accepted, the key text is put in front of the
                    ' remark, so the stored preset still carries the old origin data. A null
                    ' remark leaves Bemerkung unset, and the key text is then not stored.
                    If .IDHerkunft = 0 Then
                        If Not IsDBNull(rowVorgabeVerfahren("Bemerkung")) Then
                            .Bemerkung = sgKeyInfo & "; " & rowVorgabeVerfahren.Item("Bemerkung").ToString
                        End If
                    Else
                        If Not IsDBNull(rowVorgabeVerfahren("Bemerkung")) Then
                            .Bemerkung = rowVorgabeVerfahren.Item("Bemerkung")
                        End If
                    End If
                End With
                ' The preset is added only after all its fields are read, so a row that throws at
                ' any earlier step leaves nothing in the list.
                lstVorgabeVerfahren.Add(_VorgabeVerfahren)

            Catch ex As Exception
                Dim sBox As String = _
                "Fehler: clsImportAltdaten.SetTableVorgabeVerfahren: " & _
                "Datensatz konnte nicht hinzugefügt werden ! " & _
                sgKeyInfo & " " & _
                "System-Meldetext:" & ex.Message

                ErrorImport.FehlerHinzufügen(sBox)
            End Try
        Next

        ' All collected presets go to InsertVorgabeVerfahren together. The method returns False
        ' when the table was empty or every row failed.
        If lstVorgabeVerfahren.Count > 0 Then
            Call InsertVorgabeVerfahren(lstVorgabeVerfahren)
        Else
            boolRC = False
        End If
        Return boolRC
    End Function


End Class
