' Turns each row of a legacy-data table into a clsHieb.M1Hieb object, sorts the row's key into the
' importable or non-importable list, and writes all accepted objects in one batch. A row is first
' checked against earlier imports by a comma-joined key of FWJ, FA, FB, Hnr and Var. The
' HerkunftID is looked up from existing data by the row's FA, and if that fails, from the forest
' office given in the ini settings. The FB number is then checked against that HerkunftID.
' EinlesenErzwingen lets rows whose FB number is unknown through with zeroed IDs, and every
' problem is logged via ErrorImport.
Partial Public Class clsImportAltdaten


   ''' <summary>
   ''' Returns False when the StaatID cannot be resolved or when no row was accepted; otherwise True
   ''' after InsertM1Hieb has run.
   ''' </summary>
   Private Function SetTabelleM1Hieb(ByVal shtStaatID As Short, ByVal shtBundeslandID As Short, ByVal shtIniForstamtID As Short, ByVal tblQuelle As DataTable) As Boolean
      ' Collects only the accepted M1Hieb objects, so that InsertM1Hieb is called once after the
      ' loop.
      Dim tblM1HiebListe As New ArrayList 'varianten
      Dim okM1Hieb As Boolean = True
      Dim strStaatID As String = GetStaatID(shtStaatID)
      ' With no StaatID, no row is read, so neither ListeImportable nor ListeNotImportable
      ' receives entries.
      If strStaatID = String.Empty Then
         okM1Hieb = False
      Else
         For Each rowImport As DataRow In tblQuelle.Rows
            Dim clsM1Hieb As New clsHieb.M1Hieb
            Dim sngRadius As Single
            Dim sngFlaeche As Single

            If Not IsDBNull(rowImport("FWJ")) Then clsM1Hieb.Jahr = CShort(rowImport("FWJ"))

            If Not IsDBNull(rowImport("FA")) Then clsM1Hieb.FAernte71 = CShort(rowImport("FA"))
            ' FB feeds two fields: IDFBNummer may later be zeroed by a forced import, while
            ' FBernte71 keeps the source value for the key.
            If Not IsDBNull(rowImport("FB")) Then
               clsM1Hieb.FBernte71 = CInt(rowImport("FB"))
               clsM1Hieb.IDFBNummer = CInt(rowImport("FB"))
            End If

            If Not IsDBNull(rowImport("Hnr")) Then clsM1Hieb.Hieb = CInt(rowImport("Hnr"))
            If Not IsDBNull(rowImport("Var")) Then clsM1Hieb.Variante = CInt(rowImport("Var"))
            If Not IsDBNull(rowImport("Var_Info")) Then clsM1Hieb.VarInfo = CStr(rowImport("Var_Info"))
            ' The data timestamp is the import time, not a value from the source row.
            clsM1Hieb.Datenstand = Now
            If Not IsDBNull(rowImport("FAName")) Then clsM1Hieb.FaName = CStr(rowImport("FAName"))
            If Not IsDBNull(rowImport("FB_Name")) Then clsM1Hieb.FbName = CStr(rowImport("FB_Name"))
            If Not IsDBNull(rowImport("Betriebsklasse")) Then clsM1Hieb.Betriebsklasse = CStr(rowImport("Betriebsklasse"))
            If Not IsDBNull(rowImport("Distr")) Then clsM1Hieb.Distrikt = CStr(rowImport("Distr"))
            If Not IsDBNull(rowImport("Abt")) Then clsM1Hieb.Abteilung = CStr(rowImport("Abt"))
            If Not IsDBNull(rowImport("Be")) Then clsM1Hieb.BehandlungsEinheit = CStr(rowImport("Be"))
            If Not IsDBNull(rowImport("Teilflaeche")) Then clsM1Hieb.Teilflaeche = CStr(rowImport("Teilflaeche"))
            If Not IsDBNull(rowImport("Revier")) Then clsM1Hieb.Revier = CStr(rowImport("Revier"))
            If Not IsDBNull(rowImport("Dring_Nr")) Then clsM1Hieb.DringlichkeitID = CShort(rowImport("Dring_Nr"))
            If Not IsDBNull(rowImport("Nutzart_Nr")) Then clsM1Hieb.NutzartID = CShort(rowImport("Nutzart_Nr"))
            If Not IsDBNull(rowImport("Hiebsflaeche")) Then clsM1Hieb.Hiebsflaeche_ha = CSng(rowImport("Hiebsflaeche"))
            If Not IsDBNull(rowImport("Selbstwerber")) Then clsM1Hieb.FlagSelbstwerber = CBool(rowImport("Selbstwerber"))
            If Not IsDBNull(rowImport("Verteilart")) Then clsM1Hieb.M2ErhebungsArtID = CShort(rowImport("Verteilart"))
            If Not IsDBNull(rowImport("Anz_Probe")) Then clsM1Hieb.M2AnzProbe = CShort(rowImport("Anz_Probe"))
            If Not IsDBNull(rowImport("Verfahren")) Then clsM1Hieb.VerfahrensName = CStr(rowImport("Verfahren"))
            If Not IsDBNull(rowImport("Radius")) Then
               sngRadius = CSng(rowImport("Radius"))
            End If
            If Not IsDBNull(rowImport("Flaeche")) Then
               sngFlaeche = CSng(rowImport("Flaeche"))
            End If

            ' Every imported row gets calculation type 1, whatever the source says.
            clsM1Hieb.IDKalkulationsart = 1 'Koll.Einamessung
            ' A positive radius gives sample form 1 and a positive area gives form 2; if both are
            ' positive, the area wins because it is assigned last, e.g. Radius 5.64 and Flaeche
            ' 100 give form 2 with size 100.
            If sngRadius > 0.0 Then
               clsM1Hieb.M2StichprobeFormID = 1
               clsM1Hieb.M2Groesse = sngRadius
            End If
            If sngFlaeche > 0.0 Then
               clsM1Hieb.M2StichprobeFormID = 2
               clsM1Hieb.M2Groesse = sngFlaeche
            End If

            Dim intOptimierungsArt As Short
            Dim strOptimierung As String = String.Empty
            Dim intSortierungsArt As Short
            Dim strSortierung As String = String.Empty
            If Not IsDBNull(rowImport("Optimierung")) Then
               strOptimierung = CStr(rowImport("Optimierung"))
            End If
            ' Matching is on the trimmed, exact text; a missing or unknown value maps to 0.
            Select Case strOptimierung.Trim
               Case "HKS-Preis" : intOptimierungsArt = 1
               Case "Zopf-Preis" : intOptimierungsArt = 2
               Case "Steuerwert" : intOptimierungsArt = 3
               Case Else : intOptimierungsArt = 0
            End Select
            clsM1Hieb.M4OptimierungsartID = intOptimierungsArt

            If Not IsDBNull(rowImport("Sortierung")) Then
               strSortierung = CStr(rowImport("Sortierung"))
            End If
            ' A missing or unknown sorting text falls back to 1, the same as "Standard".
            Select Case strSortierung.Trim
               Case "Standard" : intSortierungsArt = CShort(1)
               Case "optimiert" : intSortierungsArt = CShort(2)
               Case Else : intSortierungsArt = CShort(1)
            End Select
            clsM1Hieb.M4SortierungsartID = intSortierungsArt

            If Not IsDBNull(rowImport("EnergieHolz")) Then clsM1Hieb.M4EnergieHolzFlag = CBool(rowImport("EnergieHolz"))

            If Not IsDBNull(rowImport("Modell")) Then clsM1Hieb.FlagModell = CBool(rowImport("Modell"))
            ' Every imported Hieb starts as changeable and not locked.
            clsM1Hieb.Changeable = True
            clsM1Hieb.GesperrtU = False
            If Not IsDBNull(rowImport("Dateiname")) Then clsM1Hieb.ExterneDatei = CStr(rowImport("Dateiname"))
            If Not IsDBNull(rowImport("Tabellename")) Then clsM1Hieb.ExterneTabelle = CStr(rowImport("Tabellename"))

            Dim okHieb As Boolean = True
            ' Fields that were DBNull keep their default 0 in the key; e.g. FWJ 2005, FA 12, FB 3,
            ' Hnr 7, Var 1 give "2005,12,3,7,1".
            Dim strIDOriginal As String = clsM1Hieb.Jahr.ToString & "," & CInt(clsM1Hieb.FAernte71).ToString & "," & clsM1Hieb.FBernte71.ToString & "," & _
               clsM1Hieb.Hieb.ToString & "," & clsM1Hieb.Variante.ToString
            Dim strBemerkg As String = String.Empty
            clsM1Hieb.ImportAltdatenKey = strIDOriginal
            ' The prefixed text is used only in log messages; the bare key was already stored in
            ' ImportAltdatenKey.
            strIDOriginal = "Altdaten-HiebID (FWJ,FA,FB,Hnr,Var)= " & strIDOriginal

            ' Rows imported before skip the HerkunftID and FB checks and go straight to the
            ' non-importable list.
            If Not CheckHiebschonImportiert(clsM1Hieb.ImportAltdatenKey) Then
               Dim okHerkunftID As Boolean = False
               Dim result As Integer = GetHerkunftID(strStaatID, shtBundeslandID, clsM1Hieb.FAernte71) 'Versuche aus bestehenden Daten HerkunftsID zu gewinnen
               ' The HerkunftID found via the row's own FA is used only if it is positive and
               ' CheckHerkunftID confirms it.
               If result > 0 Then
                  If CheckHerkunftID(result) = True Then
                     okHerkunftID = True
                     clsM1Hieb.IDHerkunft = result
                  End If
               End If
               If okHerkunftID = False Then
                  'Neue HerkunftsID aus Parameter ermitteln
                  result = GetHerkunftID(strStaatID, shtBundeslandID, CInt(shtIniForstamtID))  'Ermittle HerkunftsID aus Konfigurationsdatei
                  If result < 0 Then
                     Dim strMsg As String = "HerkunftID aus Initialisierungsdatei der Altdaten kann nicht aus netHieb-Datenbank, Tabelle [Def1Forstamt] ermittelt werden. " & _
                        "Parameter (StaatID,BundeslandID,ForstamtID)=" & strStaatID & "," & shtBundeslandID & "," & shtIniForstamtID
                     ErrorImport.FehlerHinzufügen(strMsg)
                  Else
                     If CheckHerkunftID(result) = True Then
                        okHerkunftID = True
                        clsM1Hieb.IDHerkunft = result
                     End If
                  End If
               End If

               ' The remark carries the last result tried. EinlesenErzwingen does not rescue this
               ' case, because the FB check below requires a valid HerkunftID.
               If okHerkunftID = False Then
                  okHieb = False
                  strBemerkg = "erforderl. HerkunftID (" & result & ") nicht in Tabelle [Def1Forstamt]"
                  Dim strMsg As String = "Tabelle [M1HiebID], Spalte [HerkunftID]  wird mit Wert=0 eingetragen. " & _
                     "HerkunftID=" & result & " kann weder aus netHieb-Datenbank, Tabelle [Def1Forstamt] ermittelt werden " & _
                     "noch aus den Parameter StaatID, BundeslandID " & strStaatID & "," & shtBundeslandID & " der " & _
                     "FORSTAMT.mdb-Initialisierungsdatei INI und der angeg. ForstamtID=" & shtIniForstamtID & " ermittelt werden. "

                  ErrorImport.FehlerHinzufügen(strMsg)
                  clsM1Hieb.IDHerkunft = 0
               End If
               ' AndAlso keeps CheckBetriebID from running with an unresolved HerkunftID, so a row
               ' is never rejected for both reasons at once.
               If okHerkunftID = True AndAlso CheckBetriebID(clsM1Hieb.IDHerkunft, clsM1Hieb.IDFBNummer) = False Then
                  If strBemerkg.Length > 0 Then strBemerkg &= "; "
                  strBemerkg &= "Tabelle [M1HiebID] erforderliche IDFBNummer=" & clsM1Hieb.IDFBNummer & " für HerkunftID=" & clsM1Hieb.IDHerkunft.ToString & _
                     " nicht in Tabelle [Def1ForstBetrieb] zu finden."
                  okHieb = False 'Hieb wird nicht importiert
                  ' A forced import zeroes both IDs and accepts the row anyway. The remark stays
                  ' filled, and the original key is logged.
                  If EinlesenErzwingen Then
                     'NULL-Werte setzen
                     Dim intFBNummerAlt As Integer = clsM1Hieb.IDFBNummer
                     clsM1Hieb.IDFBNummer = 0
                     clsM1Hieb.IDHerkunft = 0
                     okHieb = True
                     Dim strMsg As String = "IDFBNummer und IDHerkunft werden mit Wert=0 eingetragen. " & _
                        "IDFBNummer=" & intFBNummerAlt & " kann nicht aus netHieb-Datenbank, Tabelle [Def1ForstBetrieb] ermittelt werden für "
                     ErrorImport.FehlerHinzufügen(strMsg & strIDOriginal)
                  End If
               End If
            Else
               strBemerkg = "Hieb wurde schon importiert"
               ErrorImport.FehlerHinzufügen(strBemerkg & " " & strIDOriginal)
               okHieb = False
            End If

            ' A key is built for every row, whatever the outcome, so each source row lands in
            ' exactly one of the two lists. Hnr and Var are narrowed to Short here.
            Dim keyHieb As New clsKeyAltdaten
            keyHieb.FWJ = clsM1Hieb.Jahr
            keyHieb.FA = clsM1Hieb.FAernte71
            keyHieb.FB = clsM1Hieb.FBernte71
            keyHieb.Hnr = CShort(clsM1Hieb.Hieb)
            keyHieb.Var = CShort(clsM1Hieb.Variante)
            keyHieb.Bemerkung = strBemerkg
            If okHieb = False Then
               ListeNotImportable.Add(keyHieb)
            Else
               ListeImportable.Add(keyHieb)
            End If
            ' Only accepted objects join the batch; rejected ones exist only as keys in
            ' ListeNotImportable.
            If okHieb = True Then tblM1HiebListe.Add(clsM1Hieb)
            strBemerkg = ""
         Next

         ' The return value reflects only whether any row was accepted; okM1Hieb is not changed by
         ' InsertM1Hieb here.
         If tblM1HiebListe.Count > 0 Then
            InsertM1Hieb(tblM1HiebListe)
         Else
            okM1Hieb = False
         End If
      End If

      Return okM1Hieb
   End Function


End Class
