' Converts each legacy row of tblTA into a clsHieb.M6Teilarbeit and, when the row carries a
' positive Kostenart_Nr, also into a clsHieb.M6ESTStuecksatz, then inserts both batches after the
' loop. Each row's five-part legacy key (FWJ, FA, FB, Hnr, Var) is resolved through the
' class-level table tblZuordnungHiebID to the new Hieb ID, and rows without a match are dropped.
' Which legacy columns fill the Teilarbeit depends on LohnformID and, for Lohnform 3, on
' TeilarbeitArtID. A Hashtable keyed by "IDHieb,IDTeilarbeit" links the two record kinds across
' rows, so a Teilarbeit whose pair already got a Stücksatz from an earlier row is not collected
' again. Conversion failures are logged per record through ErrorImport and do not stop the loop.
Partial Public Class clsImportAltdaten

    ''' <summary>
    ''' Returns True when at least one Teilarbeit was collected and passed to InsertM6Teilarbeit,
    ''' and False otherwise; errors logged for single rows do not change the result.
    ''' tblZuordnungHiebID must already hold the mapping with a five-column primary key, because
    ''' Rows.Find is called outside any Try and DataRowCollection.Find throws when the table has no
    ''' primary key.
    ''' </summary>
    Private Function SetTabelleM6Teilarbeit(ByVal tblTA As DataTable) As Boolean
        ' Teilarbeit objects are only gathered here; nothing is written until the single
        ' InsertM6Teilarbeit call after the loop.
        Dim aryListM6Teilarbeit As New ArrayList
        Dim aryListM6StuecksatzEST As New ArrayList
        ' Maps "IDHieb,IDTeilarbeit" to the KostenartID of the first Stücksatz stored for that
        ' pair. It is filled at the end of an iteration and read by the duplicate check of every
        ' later row.
        Dim hashM6StuecksatzEST As New Hashtable
        ' Loaded once before the loop and queried with the text of the ESTEntrindAbKlasseID cell
        ' to obtain the class ID stored on the Teilarbeit.
        Dim hashHKSKlassen As Hashtable = clsDB.GetListeHKSKlassenNameAlsKey()
        Dim strPrevKeyM6StueckStz As String = String.Empty
        Dim _cntM6StuecksatzESTDatensaetze As Integer = 0
        Dim _blnOK As Boolean = True

        Dim objM6Teilarbeit As clsHieb.M6Teilarbeit = Nothing
        Dim objM6StuecksatzEST As clsHieb.M6ESTStuecksatz = Nothing
        Dim dtlZeile As DataRow
        Dim HiebIDneu As Integer

        ' Each legacy row can yield one Teilarbeit, one Stücksatz, both or neither; a failure in
        ' one record is logged and the loop goes on with the next row.
        For Each _row As DataRow In tblTA.Rows

            ' A fresh key object per row, so a DBNull column leaves that key part at the initial
            ' value of clsKeyAltdaten instead of carrying over the previous row's value.
            Dim altHiebkey As New clsKeyAltdaten

            If Not IsDBNull(_row("FWJ")) Then
                altHiebkey.FWJ = CShort(_row("FWJ"))
            End If

            If Not IsDBNull(_row("FA")) Then
                altHiebkey.FA = CShort(_row("FA"))
            End If

            If Not IsDBNull(_row("FB")) Then
                altHiebkey.FB = CInt(_row("FB"))
            End If

            If Not IsDBNull(_row("Hnr")) Then
                altHiebkey.Hnr = CShort(_row("Hnr"))
            End If

            If Not IsDBNull(_row("Var")) Then
                altHiebkey.Var = CShort(_row("Var"))
            End If

            ' The order of the five values must match the primary-key columns of
            ' tblZuordnungHiebID, because Find pairs the array elements with the key columns by
            ' position.
            Dim altHiebSuchString() As String = {altHiebkey.FWJ.ToString, _
                                                altHiebkey.FA.ToString, _
                                                altHiebkey.FB.ToString, _
                                                altHiebkey.Hnr.ToString, _
                                                altHiebkey.Var.ToString}

            ' Comma-joined copy of the same key, used only in the error messages, e.g. FWJ 2005,
            ' FA 3, FB 12, Hnr 7, Var 1 give "2005,3,12,7,1".
            Dim altHiebIdentString As String = String.Join(",", altHiebSuchString)

            ' Returns Nothing when the legacy key has no mapping; such a row is then skipped
            ' entirely, with no Teilarbeit, no Stücksatz and no log entry.
            dtlZeile = tblZuordnungHiebID.Rows.Find(altHiebSuchString)

            If dtlZeile IsNot Nothing Then

                ' A failing cast in this Try (text that is not numeric, or a value outside the
                ' Short range in a CShort) discards only this Teilarbeit; the Stücksatz step below
                ' still runs for the same row.
                Try
                    objM6Teilarbeit = New clsHieb.M6Teilarbeit
                    Dim Ab_Nr As Short
                    If Not IsDBNull(_row("Ab_Nr")) Then
                        Ab_Nr = CShort(_row("Ab_Nr"))
                    End If

                    ' The new Hieb ID comes from the mapping row, not from tblTA.
                    HiebIDneu = CInt(dtlZeile("HiebIDneu"))
                    objM6Teilarbeit.IDHieb = HiebIDneu

                    ' Together with IDHieb this value forms the pair key used for the duplicate
                    ' check and for linking the Stücksatz; when Ab_Nr is DBNull the object's
                    ' initial value is used.
                    If Not IsDBNull(_row("Ab_Nr")) Then
                        objM6Teilarbeit.IDTeilarbeit = CShort(_row("Ab_Nr"))
                    End If

                    If Not IsDBNull(_row("Ab_Art")) Then
                        objM6Teilarbeit.TeilarbeitArtID = CShort(_row("Ab_Art"))
                    End If

                    If Not IsDBNull(_row("Lohnform_Nr")) Then
                        objM6Teilarbeit.LohnformID = CShort(_row("Lohnform_Nr"))
                    End If

                    If Not IsDBNull(_row("Einsatz_Nr")) Then
                        objM6Teilarbeit.EinsatzID = CShort(_row("Einsatz_Nr"))
                    End If

                    ' CShort rounds fractional values to the nearest integer with ties to even,
                    ' e.g. 33.5 becomes 34 and 32.5 becomes 32.
                    If Not IsDBNull(_row("Flaechenanteil")) Then
                        objM6Teilarbeit.Flaechenanteil_pz = CShort(_row("Flaechenanteil"))
                    End If

                    If Not IsDBNull(_row("Begrenzungsart_Nr")) Then
                        objM6Teilarbeit.BegrenzungsartID = CShort(_row("Begrenzungsart_Nr"))
                    End If

                    If Not IsDBNull(_row("Begrenzung")) Then
                        objM6Teilarbeit.Begrenzung = CShort(_row("Begrenzung"))
                    End If

                    If Not IsDBNull(_row("Ba")) Then
                        objM6Teilarbeit.BaID = CShort(_row("Ba"))
                        ' Species IDs above 90 are replaced by the result of GetNeueBaumartID,
                        ' e.g. a Ba of 95 is translated, while 90 or less is kept as read.
                        If objM6Teilarbeit.BaID > 90 Then
                            objM6Teilarbeit.BaID = GetNeueBaumartID(objM6Teilarbeit.BaID)
                        End If
                    End If

                    ' Only the column group that belongs to the pay form is read: Zeit_ for 1,
                    ' Stck_ for 2, EST_ or Seil_ for 3. Any other LohnformID leaves only the
                    ' common fields above set. The groups write into shared properties such as
                    ' LNK_pz, Rotte and MwSt_pz, each from its own source columns.
                    Select Case objM6Teilarbeit.LohnformID
                        Case 1
                            If Not IsDBNull(_row("Zeit_LNK_pz")) Then
                                objM6Teilarbeit.LNK_pz = CSng(_row("Zeit_LNK_pz"))
                            End If
                            If Not IsDBNull(_row("Zeit_Rotte")) Then
                                objM6Teilarbeit.Rotte = CShort(_row("Zeit_Rotte"))
                            End If
                            If Not IsDBNull(_row("Zeit_UnternehmerZu_pz")) Then
                                objM6Teilarbeit.UnternehmerZu_pz = CSng(_row("Zeit_UnternehmerZu_pz"))
                            End If
                            If Not IsDBNull(_row("Zeit_MwSt_pz")) Then
                                objM6Teilarbeit.MwSt_pz = CSng(_row("Zeit_MwSt_pz"))
                            End If
                            If Not IsDBNull(_row("Zeit_Werkzeug_EURh")) Then
                                ' Case 1 also fills the properties whose names start with ESTSeil
                                ' or Seil, here taken from the Zeit_ columns.
                                objM6Teilarbeit.ESTSeilZeitWerkzeug_EURh = CSng(_row("Zeit_Werkzeug_EURh"))
                            End If
                            If Not IsDBNull(_row("Zeit_Mietsatz_EURMAS")) Then
                                objM6Teilarbeit.SeilZeitMietsatz_EURMAS = CSng(_row("Zeit_Mietsatz_EURMAS"))
                            End If
                            If Not IsDBNull(_row("Zeit_MaschineID")) Then
                                objM6Teilarbeit.ZeitStckMaschineID = CShort(_row("Zeit_MaschineID"))
                            End If
                            If Not IsDBNull(_row("Zeit_BezugID")) Then
                                objM6Teilarbeit.ZeitStckBezugID = CShort(_row("Zeit_BezugID"))
                            End If
                            If Not IsDBNull(_row("Zeit_Bezug_Wert")) Then
                                objM6Teilarbeit.ZeitStckBezug_Wert = CSng(_row("Zeit_Bezug_Wert"))
                            End If
                            If Not IsDBNull(_row("Zeit_Zuschlag_pz")) Then
                                objM6Teilarbeit.ZeitStckZuschlag_pz = CSng(_row("Zeit_Zuschlag_pz"))
                            End If
                            If Not IsDBNull(_row("ZeitFASproMAS")) Then
                                objM6Teilarbeit.ZeitFASproMAS = CSng(_row("ZeitFASproMAS"))
                            End If
                            If Not IsDBNull(_row("ZeitTarifID")) Then
                                objM6Teilarbeit.ZeitTarifID = CShort(_row("ZeitTarifID"))
                            End If
                            If Not IsDBNull(_row("ZeitEinheitID")) Then
                                objM6Teilarbeit.ZeitEinheitID = CShort(_row("ZeitEinheitID"))
                            End If
                            If Not IsDBNull(_row("ZeitAnzahl")) Then
                                objM6Teilarbeit.ZeitAnzahl = CSng(_row("ZeitAnzahl"))
                            End If
                            If Not IsDBNull(_row("ZeitLeistungMaschine")) Then
                                objM6Teilarbeit.ZeitLeistungMaschine = CSng(_row("ZeitLeistungMaschine"))
                            End If
                            If Not IsDBNull(_row("ZeitArbZeit")) Then
                                objM6Teilarbeit.ZeitArbZeit = CSng(_row("ZeitArbZeit"))
                            End If
                            If Not IsDBNull(_row("ZeitMSZeit")) Then
                                objM6Teilarbeit.ZeitMSZeit = CSng(_row("ZeitMSZeit"))
                            End If
                            If Not IsDBNull(_row("ZeitLohn_EURh")) Then
                                objM6Teilarbeit.ZeitLohn_EURh = CSng(_row("ZeitLohn_EURh"))
                            End If
                            If Not IsDBNull(_row("ZeitMSSatz_EURh")) Then
                                objM6Teilarbeit.ZeitESTMSSatz_EURh = CSng(_row("ZeitMSSatz_EURh"))
                            End If
                            If Not IsDBNull(_row("ZeitSonstKosten_EUR")) Then
                                objM6Teilarbeit.ZeitSonstKosten_EUR = CSng(_row("ZeitSonstKosten_EUR"))
                            End If

                        ' Case 2 reads the Stck_ group; when Kostenart_Nr is positive the same
                        ' columns are read again for the Stücksatz record below.
                        Case 2
                            If Not IsDBNull(_row("Stck_LNK_pz")) Then
                                objM6Teilarbeit.LNK_pz = CSng(_row("Stck_LNK_pz"))
                            End If
                            If Not IsDBNull(_row("Stck_Rotte")) Then
                                objM6Teilarbeit.Rotte = CShort(_row("Stck_Rotte"))
                            End If
                            If Not IsDBNull(_row("Stck_MwSt_pz")) Then
                                objM6Teilarbeit.MwSt_pz = CSng(_row("Stck_MwSt_pz"))
                            End If
                            If Not IsDBNull(_row("Stck_MaschineID")) Then
                                objM6Teilarbeit.ZeitStckMaschineID = CShort(_row("Stck_MaschineID"))
                            End If
                            If Not IsDBNull(_row("Stck_BezugID")) Then
                                objM6Teilarbeit.ZeitStckBezugID = CShort(_row("Stck_BezugID"))
                            End If
                            If Not IsDBNull(_row("Stck_Bezug_Wert")) Then
                                objM6Teilarbeit.ZeitStckBezug_Wert = CSng(_row("Stck_Bezug_Wert"))
                            End If
                            If Not IsDBNull(_row("Stck_Zuschlag_pz")) Then
                                objM6Teilarbeit.ZeitStckZuschlag_pz = CSng(_row("Stck_Zuschlag_pz"))
                            End If

                            If Not IsDBNull(_row("StckTarifID")) Then
                                objM6Teilarbeit.StckTarifID = CShort(_row("StckTarifID"))
                            End If
                            If Not IsDBNull(_row("StckEinheitID")) Then
                                ' Only this field is passed through GetNeueStueckEinheitID; the
                                ' Stücksatz below stores the StckEinheitID value as read.
                                objM6Teilarbeit.StckEinheitID = GetNeueStueckEinheitID(CShort(_row("StckEinheitID")))
                            End If
                            If Not IsDBNull(_row("StckAnzahl")) Then
                                objM6Teilarbeit.StckAnzahl = CSng(_row("StckAnzahl"))
                            End If

                            If Not IsDBNull(_row("StckLohnKosten")) Then
                                objM6Teilarbeit.StckLohnKosten = CSng(_row("StckLohnKosten"))
                            End If

                            If Not IsDBNull(_row("StckSachkosten")) Then
                                objM6Teilarbeit.StckSachkosten = CSng(_row("StckSachkosten"))
                            End If

                            If Not IsDBNull(_row("Stck_FlagMwSt")) Then
                                ' CBool turns any nonzero number into True and 0 into False.
                                objM6Teilarbeit.FlagStckMwSt = CBool(_row("Stck_FlagMwSt"))
                            End If

                            If Not IsDBNull(_row("StckDauer_h")) Then
                                objM6Teilarbeit.StckDauer_h = CSng(_row("StckDauer_h"))
                            End If

                        ' Case 3 branches once more on TeilarbeitArtID: 1, 2 and 5 read the EST_
                        ' group, 30 reads the Seil_ group, and any other value sets nothing beyond
                        ' the common fields.
                        Case 3

                            Select Case objM6Teilarbeit.TeilarbeitArtID
                                Case 1, 2, 5

                                    If Not IsDBNull(_row("EST_LNK_pz")) Then
                                        objM6Teilarbeit.LNK_pz = CSng(_row("EST_LNK_pz"))
                                    End If
                                    If Not IsDBNull(_row("EST_Rotte")) Then
                                        objM6Teilarbeit.Rotte = CShort(_row("EST_Rotte"))
                                    End If
                                    If Not IsDBNull(_row("EST_UnternehmerZu_pz")) Then
                                        objM6Teilarbeit.UnternehmerZu_pz = CSng(_row("EST_UnternehmerZu_pz"))
                                    End If
                                    If Not IsDBNull(_row("EST_MwSt_pz")) Then
                                        objM6Teilarbeit.MwSt_pz = CSng(_row("EST_MwSt_pz"))
                                    End If
                                    If Not IsDBNull(_row("EST_Werkzeug_EURh")) Then
                                        objM6Teilarbeit.ESTSeilZeitWerkzeug_EURh = CSng(_row("EST_Werkzeug_EURh"))
                                    End If
                                    If Not IsDBNull(_row("EST_GarantieLohn_EURh")) Then
                                        objM6Teilarbeit.ESTSeilGarantieLohn_EURh = CSng(_row("EST_GarantieLohn_EURh"))
                                    End If
                                    If Not IsDBNull(_row("EST_VerdienstGrenze_EURh")) Then
                                        objM6Teilarbeit.ESTSeilVerdienstGrenze_EURh = CSng(_row("EST_VerdienstGrenze_EURh"))
                                    End If
                                    If Not IsDBNull(_row("EST_GfaktArbeiter_CtMin")) Then
                                        objM6Teilarbeit.ESTSeilGfaktArbeiter_CtMin = CSng(_row("EST_GfaktArbeiter_CtMin"))
                                    End If
                                    If Not IsDBNull(_row("EST_GfaktMS_CtMin")) Then
                                        objM6Teilarbeit.ESTSeilGfaktMS_CtMin = CSng(_row("EST_GfaktMS_CtMin"))
                                    End If
                                    If Not IsDBNull(_row("EST_Zeitgrad_pz")) Then
                                        objM6Teilarbeit.ESTSeilZeitgrad_pz = CSng(_row("EST_Zeitgrad_pz"))
                                    End If
                                    If Not IsDBNull(_row("EST_Sockellohn_EURh")) Then
                                        objM6Teilarbeit.ESTSockellohn_EURh = CSng(_row("EST_Sockellohn_EURh"))
                                    End If
                                    If Not IsDBNull(_row("ESTZuschlagA_pz")) Then
                                        objM6Teilarbeit.ESTZuschlagA_pz = CSng(_row("ESTZuschlagA_pz"))
                                    End If
                                    If Not IsDBNull(_row("ESTVorliefEntfIL_m")) Then
                                        objM6Teilarbeit.ESTVorliefEntfIL_m = CSng(_row("ESTVorliefEntfIL_m"))
                                    End If
                                    If Not IsDBNull(_row("ESTVorliefEntfIS_m")) Then
                                        objM6Teilarbeit.ESTVorliefEntfIS_m = CSng(_row("ESTVorliefEntfIS_m"))
                                    End If
                                    If Not IsDBNull(_row("ESTStosslaengeIS_m")) Then
                                        objM6Teilarbeit.ESTStosslaengeIS_m = CSng(_row("ESTStosslaengeIS_m"))
                                    End If
                                    If Not IsDBNull(_row("ESTEntrindetManuell")) Then
                                        objM6Teilarbeit.FlagESTEntrindetManuell = CBool(_row("ESTEntrindetManuell"))
                                    End If
                                    If Not IsDBNull(_row("ESTEntrindAbKlasseID")) Then
                                        ' The cell's text is used as the Hashtable key; a text
                                        ' that is not in the table returns Nothing, which CShort
                                        ' converts to 0.
                                        objM6Teilarbeit.ESTEntrindAbKlasseID = CShort(hashHKSKlassen(_row("ESTEntrindAbKlasseID").ToString))
                                    End If
                                    If Not IsDBNull(_row("ESTEntrindimSaft_pz")) Then
                                        objM6Teilarbeit.ESTEntrindimSaft_pz = CShort(_row("ESTEntrindimSaft_pz"))
                                    End If
                                    If Not IsDBNull(_row("ESTEntrindausserSaft_pz")) Then
                                        objM6Teilarbeit.ESTEntrindausserSaft_pz = CShort(_row("ESTEntrindausserSaft_pz"))
                                    End If
                                    If Not IsDBNull(_row("ESTEntrindnachtraeglich_pz")) Then
                                        objM6Teilarbeit.ESTEntrindnachtraeglich_pz = CShort(_row("ESTEntrindnachtraeglich_pz"))
                                    End If
                                    If Not IsDBNull(_row("ESTZuschlagSth_pz")) Then
                                        objM6Teilarbeit.ESTZuschlagSth_pz = CSng(_row("ESTZuschlagSth_pz"))
                                    End If

                                ' The Seil_ group has no Rotte column, so Rotte keeps its initial
                                ' value for TeilarbeitArtID 30.
                                Case 30

                                    If Not IsDBNull(_row("Seil_LNK_pz")) Then
                                        objM6Teilarbeit.LNK_pz = CSng(_row("Seil_LNK_pz"))
                                    End If
                                    If Not IsDBNull(_row("Seil_UnternehmerZu_pz")) Then
                                        objM6Teilarbeit.UnternehmerZu_pz = CSng(_row("Seil_UnternehmerZu_pz"))
                                    End If
                                    If Not IsDBNull(_row("Seil_MwSt_pz")) Then
                                        objM6Teilarbeit.MwSt_pz = CSng(_row("Seil_MwSt_pz"))
                                    End If
                                    If Not IsDBNull(_row("Seil_Werkzeug_EURh")) Then
                                        objM6Teilarbeit.ESTSeilZeitWerkzeug_EURh = CSng(_row("Seil_Werkzeug_EURh"))
                                    End If
                                    If Not IsDBNull(_row("Seil_GarantieLohn_EURh")) Then
                                        objM6Teilarbeit.ESTSeilGarantieLohn_EURh = CSng(_row("Seil_GarantieLohn_EURh"))
                                    End If
                                    If Not IsDBNull(_row("Seil_VerdienstGrenze_EURh")) Then
                                        objM6Teilarbeit.ESTSeilVerdienstGrenze_EURh = CSng(_row("Seil_VerdienstGrenze_EURh"))
                                    End If
                                    If Not IsDBNull(_row("Seil_GfaktArbeiter_CtMin")) Then
                                        objM6Teilarbeit.ESTSeilGfaktArbeiter_CtMin = CSng(_row("Seil_GfaktArbeiter_CtMin"))
                                    End If
                                    If Not IsDBNull(_row("Seil_GfaktMS_CtMin")) Then
                                        objM6Teilarbeit.ESTSeilGfaktMS_CtMin = CSng(_row("Seil_GfaktMS_CtMin"))
                                    End If
                                    If Not IsDBNull(_row("Seil_Zeitgrad_pz")) Then
                                        objM6Teilarbeit.ESTSeilZeitgrad_pz = CSng(_row("Seil_Zeitgrad_pz"))
                                    End If
                                    If Not IsDBNull(_row("Seil_Mietsatz_EURMAS")) Then
                                        objM6Teilarbeit.SeilZeitMietsatz_EURMAS = CSng(_row("Seil_Mietsatz_EURMAS"))
                                    End If
                                    If Not IsDBNull(_row("SeilTarifID")) Then
                                        objM6Teilarbeit.SeilTarifID = CShort(_row("SeilTarifID"))
                                    End If
                                    If Not IsDBNull(_row("SeilRueckEntf")) Then
                                        objM6Teilarbeit.SeilRueckEntf = CShort(_row("SeilRueckEntf"))
                                    End If
                                    If Not IsDBNull(_row("SeilKorrFakt")) Then
                                        objM6Teilarbeit.SeilKorrFakt = CSng(_row("SeilKorrFakt"))
                                    End If
                                    If Not IsDBNull(_row("SeilZuschlagAodArb")) Then
                                        objM6Teilarbeit.SeilZuschlagAodArb = CSng(_row("SeilZuschlagAodArb"))
                                    End If
                                    If Not IsDBNull(_row("SeilZuschlagBodMS")) Then
                                        objM6Teilarbeit.SeilZuschlagBodMS = CSng(_row("SeilZuschlagBodMS"))
                                    End If

                            End Select
                    End Select

                    ' Pair key in the same form as the Stücksatz hash keys, e.g. Hieb 4711 with
                    ' Ab_Nr 2 gives "4711,2".
                    Dim newTAkey As String = objM6Teilarbeit.IDHieb.ToString & "," & _
                            objM6Teilarbeit.IDTeilarbeit.ToString

                    ' The hash holds only pairs whose Stücksatz was stored by an earlier row,
                    ' since this row's Stücksatz is added after this check. Example: row A (Hieb
                    ' 4711, Ab_Nr 2, Kostenart 5) adds its Teilarbeit and then the key "4711,2";
                    ' row B with the same pair is found here and its Teilarbeit is not collected.
                    ' Rows without a positive Kostenart_Nr never enter the hash, so each of their
                    ' repeats is collected.
                    If Not hashM6StuecksatzEST.ContainsKey(newTAkey) Then
                        aryListM6Teilarbeit.Add(objM6Teilarbeit)
                    End If

                Catch ex As Exception
                    ' The reported IDs are those set on the object before the failing conversion,
                    ' so a failure before IDHieb is assigned shows the object's initial value.
                    Dim ErrorString As String = "Fehler: clsImportAltdaten.SetTabelleM6Teilarbeit: Datensatz konnte nicht " & _
                        "hinzugefügt werden !  Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & altHiebIdentString & ")" & _
                        " IDHiebneu=" & objM6Teilarbeit.IDHieb.ToString() & ", IDTeilarbeit=" & _
                        objM6Teilarbeit.IDTeilarbeit.ToString() & " System-Meldetext:" & ex.Message
                    ' Logging takes the place of the exception; the row then moves on to the
                    ' Stücksatz step.
                    ErrorImport.FehlerHinzufügen(ErrorString)
                End Try
                'Ende Try

                'nun Stücksatzdaten der Teilarbeit erfassen
                If Not IsDBNull(_row("Kostenart_Nr")) Then
                    ' Only a Kostenart_Nr above 0 yields a Stücksatz, and 0 or a negative value
                    ' means none. This CShort runs outside any Try, so a value outside the Short
                    ' range ends the whole method with that exception.
                    If CShort(_row("Kostenart_Nr")) > 0 Then
                        Try
                            objM6StuecksatzEST = New clsHieb.M6ESTStuecksatz

                            ' Read directly from the mapping row, so it is right even when the
                            ' Teilarbeit Try failed before HiebIDneu was assigned for this row.
                            objM6StuecksatzEST.IDHieb = CInt(dtlZeile("HiebIDneu"))

                            If Not IsDBNull(_row("Ab_Nr")) Then
                                objM6StuecksatzEST.IDTeilarbeit = CShort(_row("Ab_Nr"))
                            End If


                            ' Known to be positive from the check above and stored as the cost
                            ' type of this Stücksatz.
                            objM6StuecksatzEST.KostenartID = CShort(_row("Kostenart_Nr"))

                            If Not IsDBNull(_row("StckEinheitID")) Then
                                ' Stored as read, without the GetNeueStueckEinheitID translation
                                ' applied to the Teilarbeit in case 2.
                                objM6StuecksatzEST.EinheitID = CShort(_row("StckEinheitID"))
                            End If

                            If Not IsDBNull(_row("StckAnzahl")) Then
                                objM6StuecksatzEST.AnzahlEinheit = CSng(_row("StckAnzahl"))
                            End If

                            If Not IsDBNull(_row("StckLohnKosten")) Then
                                objM6StuecksatzEST.LohnKosten = CSng(_row("StckLohnKosten"))
                            End If

                            If Not IsDBNull(_row("StckSachkosten")) Then
                                objM6StuecksatzEST.Sachkosten = CSng(_row("StckSachkosten"))
                            End If

                            If Not IsDBNull(_row("Stck_Zuschlag_pz")) Then
                                objM6StuecksatzEST.Zuschlag_pz = CSng(_row("Stck_Zuschlag_pz"))
                            End If

                            If Not IsDBNull(_row("Stck_FlagMwSt")) Then
                                objM6StuecksatzEST.FlagMwSt = CBool(_row("Stck_FlagMwSt"))
                            End If

                            If Not IsDBNull(_row("Stck_MwSt_pz")) Then
                                objM6StuecksatzEST.MwSt_pz = CSng(_row("Stck_MwSt_pz"))
                            End If


                            If Not IsDBNull(_row("StckDauer_h")) Then
                                objM6StuecksatzEST.Dauer_h = CSng(_row("StckDauer_h"))
                            End If


                            If Not IsDBNull(_row("Stck_Rotte")) Then
                                objM6StuecksatzEST.Rotte = CShort(_row("Stck_Rotte"))
                            End If

                            If Not IsDBNull(_row("Stck_LNK_pz")) Then
                                objM6StuecksatzEST.LNK_pz = CSng(_row("Stck_LNK_pz"))
                            End If


                            'Add the EK to hash for KA check when add MaMoSaKa
                            strPrevKeyM6StueckStz = objM6StuecksatzEST.IDHieb.ToString() & "," & _
                            objM6StuecksatzEST.IDTeilarbeit.ToString()
                            ' Hashtable.Add throws on an existing key, so a second row with the
                            ' same IDHieb and Ab_Nr lands in the Catch below and its Stücksatz is
                            ' logged instead of stored. Only the first Kostenart per pair is kept,
                            ' e.g. Kostenart 5 for "4711,2" stays and a later Kostenart 6 for the
                            ' same pair is logged.
                            hashM6StuecksatzEST.Add(strPrevKeyM6StueckStz, objM6StuecksatzEST.KostenartID)
                            ' Added to the list only after the hash entry has succeeded, so the
                            ' list and the hash always hold the same pairs.
                            aryListM6StuecksatzEST.Add(objM6StuecksatzEST)

                            _cntM6StuecksatzESTDatensaetze = _cntM6StuecksatzESTDatensaetze + 1


                        Catch ex As Exception
                            ' The message carries the legacy key, the new IDs and the Kostenart so
                            ' that the rejected row can be found in the source data.
                            Dim ErrorString As String = "Fehler: clsImportAltdaten.SetTabelleM6Teilarbeit: " & _
                                "M6ESTStuecksatz-Datensatz konnte nicht hinzugefügt werden !  Altdatensatzschlüssel " & _
                                "(FWJ,FA,FB,Hnr,Var=" & altHiebIdentString & ")" & _
                                " IDHiebneu=" & objM6StuecksatzEST.IDHieb.ToString() & ", IDTeilarbeit=" & _
                                objM6StuecksatzEST.IDTeilarbeit.ToString() & _
                                ", Kostenart_Nr=" & objM6StuecksatzEST.KostenartID.ToString & _
                                " System-Meldetext:" & ex.Message
                            ErrorImport.FehlerHinzufügen(ErrorString)
                        End Try
                    End If
                End If
            End If
        Next

        ' Teilarbeiten are written before Stücksätze. When no Teilarbeit was collected, nothing is
        ' inserted at all, not even Stücksätze already gathered, and the method reports False.
        If aryListM6Teilarbeit.Count > 0 Then
            InsertM6Teilarbeit(aryListM6Teilarbeit)
            ' InsertM6StuecksatzEST is only called for a non-empty list.
            If aryListM6StuecksatzEST.Count > 0 Then
                InsertM6StuecksatzEST(aryListM6StuecksatzEST)
            End If
        Else
            ' The only place that sets the result to False; per-row errors logged above leave it
            ' True as long as one Teilarbeit was collected.
            _blnOK = False
        End If

        Return _blnOK

    End Function

End Class
