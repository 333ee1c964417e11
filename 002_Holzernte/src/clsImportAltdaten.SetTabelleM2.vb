' Copies legacy M2 rows into new per-cut records for three targets: species with their main
' collective, diameter counts, and height measurements. Each method reads a five-part key (FWJ,
' FA, FB, Hnr, Var) from every source row and looks it up in the shared tblZuordnungHiebID to get
' the new cut ID in HiebIDneu. That table must already be filled before any of these methods runs.
' Rows without a match are skipped, and each matched row is converted inside its own Try, so a
' failing row is logged through ErrorImport and the loop goes on. The converted objects are
' collected in ArrayLists and handed to the matching Insert method once at the end. Species codes
' above 90 are translated the same way everywhere through GetNeueBaumartID.
Partial Public Class clsImportAltdaten


    ''' <summary>
    ''' Builds one M2BaInfo and one M2BaKollInfo per matched legacy row, then inserts both batches.
    ''' It returns False only when no pair was collected. Rows that were skipped or logged as errors
    ''' still leave True as long as at least one pair got through.
    ''' </summary>
    Private Function SetTabelleM2BaKoll( _
        ByVal tblQuelleM2 As DataTable) As Boolean                ' Quelltabelle (Altdaten)

        ' Index i of this list and index i of listM2BaKollUpdate come from the same source row,
        ' because both are filled in the same step.
        Dim listM2BaUpdate As New ArrayList ' save Klupperpunktlinie, Baum, Schaetzart, Verteilungsbreite, BHD, Hoehe, Hoehenstufe, Formigkeit, St-Laenge, Sth-Einheit
        Dim listM2BaKollUpdate As New ArrayList
        ' Assigning to the function name sets the return value. It stays True unless the final
        ' count check fails.
        setTabelleM2BaKoll = True

        Dim intNeueIDHieb As Integer
        Dim ba As clsHieb.M2BaInfo = Nothing
        Dim baK As clsHieb.M2BaKollInfo = Nothing

        For Each datarow As DataRow In tblQuelleM2.Rows

            ' A key field that is DBNull is never assigned, so the key keeps whatever default
            ' clsKeyAltdaten holds for that field.
            Dim datarowKeyAltdaten As New clsKeyAltdaten

            If Not IsDBNull(datarow.Item("FWJ")) Then
                datarowKeyAltdaten.FWJ = CShort(datarow.Item("FWJ"))
            End If
            If Not IsDBNull(datarow.Item("FA")) Then
                datarowKeyAltdaten.FA = CShort(datarow.Item("FA"))
            End If
            If Not IsDBNull(datarow.Item("FB")) Then
                datarowKeyAltdaten.FB = CInt(datarow.Item("FB"))
            End If
            If Not IsDBNull(datarow.Item("Hnr")) Then
                datarowKeyAltdaten.Hnr = CShort(datarow.Item("Hnr"))
            End If
            If Not IsDBNull(datarow.Item("Var")) Then
                datarowKeyAltdaten.Var = CShort(datarow.Item("Var"))
            End If
            ' The same five values in the order FWJ, FA, FB, Hnr, Var serve as the lookup key.
            ' Joined with commas, they also give the readable key in every log message, e.g.
            ' 12,3,125,7,1.
            Dim arrAltdaten() As String = New String() {datarowKeyAltdaten.FWJ.ToString, datarowKeyAltdaten.FA.ToString, datarowKeyAltdaten.FB.ToString, datarowKeyAltdaten.Hnr.ToString, datarowKeyAltdaten.Var.ToString}
            Dim AltdatensatzSchluessel As String = String.Join(",", arrAltdaten)

            ' Rows.Find with an array needs a five-column primary key on tblZuordnungHiebID in
            ' this same order, and the strings are converted to the key column types. When Find
            ' returns Nothing, the row is dropped without any log entry.
            Dim datarowZuordnungHiebID As DataRow = tblZuordnungHiebID.Rows.Find(arrAltdaten)
            If Not IsNothing(datarowZuordnungHiebID) Then 'Nur übernehmen, wenn Altdatendatensatz in der Hiebstabelle vorhanden ist

                Try
                    ' Reset so that the Catch block for this row never reports the IDHieb and
                    ' species of the previous row.
                    baK = Nothing
                    'M2 -Datensätze übertragen:
                    intNeueIDHieb = CInt(datarowZuordnungHiebID.Item("HiebIDneu"))
                    ba = New clsHieb.M2BaInfo
                    ba.IDHieb = intNeueIDHieb
                    If Not IsDBNull(datarow.Item("Ba")) Then
                        ba.IDBa = CShort(datarow.Item("Ba"))
                        ' Codes of 90 and below are kept as they are, e.g. 12 stays 12, while 91
                        ' and above are replaced by the result of GetNeueBaumartID. The same rule
                        ' is repeated for baK and in the other two methods.
                        If ba.IDBa > 90 Then
                            ba.IDBa = Me.GetNeueBaumartID(ba.IDBa)
                        End If
                    End If
                    ' This record carries only the cut, species, remark and import time. All
                    ' measurement values go to baK.
                    ba.Bemerkung = "Import Altdaten"
                    ba.Datenstand = Now()
                    baK = New clsHieb.M2BaKollInfo
                    baK.IDHieb = intNeueIDHieb
                    If Not IsDBNull(datarow.Item("Ba")) Then
                        baK.IDBaumart = CShort(datarow.Item("Ba"))
                        If baK.IDBaumart > 90 Then
                            baK.IDBaumart = Me.GetNeueBaumartID(baK.IDBaumart)
                        End If
                    End If
                    ' Every imported collective is set to Haupt_Wirtschaftsbaum, because no
                    ' collective column is read from the source.
                    baK.Kollektiv = enumKollektiv.Haupt_Wirtschaftsbaum
                    If Not IsDBNull(datarow.Item("EKluppe")) Then
                        ' CBool turns any nonzero number into True and 0 into False. Text must be
                        ' "True" or "False", or the conversion throws.
                        baK.EKluppe = CBool(datarow.Item("EKluppe"))
                    End If
                    If Not IsDBNull(datarow.Item("Schaetzart")) Then
                        baK.SchaetzartID = CShort(datarow.Item("Schaetzart"))
                    End If
                    If Not IsDBNull(datarow.Item("VarBreite")) Then
                        ' The legacy width is doubled, so 3 becomes 6. A source value outside the
                        ' Short range throws in CShort and loses the whole row.
                        baK.VerteilungsbreiteID = CShort(datarow.Item("VarBreite")) * 2
                    End If
                    If Not IsDBNull(datarow.Item("KurvenNr")) Then
                        baK.KurvenNr = CShort(datarow.Item("KurvenNr"))
                    End If
                    If Not IsDBNull(datarow.Item("BHDVonBis")) Then
                        baK.BHDVonBis = CStr(datarow.Item("BHDVonBis"))
                    End If
                    If Not IsDBNull(datarow.Item("BHDRund")) Then
                        ' Matching is exact on text: "abgerundet" gives Abrunden and "math.
                        ' gerundet" gives mathGerunden. Any other text falls back to mathGerunden
                        ' and writes a log entry, just like the DBNull case in the Else branch.
                        Select Case CStr(datarow.Item("BHDRund"))
                            Case "abgerundet"
                                baK.BHDAbrundenID = enumBHDAbrunden.Abrunden
                            Case "math. gerundet"
                                baK.BHDAbrundenID = enumBHDAbrunden.mathGerunden
                            Case Else
                                baK.BHDAbrundenID = enumBHDAbrunden.mathGerunden
                                Me.ErrorImport.FehlerHinzufügen("Tabelle [M2BaKoll], Spalte [BHD-Rundung]: keine Angabe im Altdatensatz (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & "), es wird der Standardwert(2=math. gerundet) eingetragen. IDHieb=" & baK.IDHieb & " IDBaumart=" & baK.IDBaumart)
                        End Select
                    Else
                        baK.BHDAbrundenID = enumBHDAbrunden.mathGerunden
                        Me.ErrorImport.FehlerHinzufügen("Tabelle [M2BaKoll], Spalte [BHD-Rundung]: keine Angabe im Altdatensatz (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & "), es wird der Standardwert(2=math. gerundet) eingetragen. IDHieb=" & baK.IDHieb & " IDBaumart=" & baK.IDBaumart)
                    End If

                    If Not IsDBNull(datarow.Item("Hoehenart")) Then
                        baK.HoehenArtID = CShort(datarow.Item("Hoehenart"))
                    End If
                    If Not IsDBNull(datarow.Item("mittl_BHD")) Then
                        ' CShort rounds fractional values to the nearest even number at .5, so
                        ' 32.5 becomes 32 and 33.5 becomes 34. The same holds for the other
                        ' diameter and percentage fields below.
                        baK.mBHD_cmmR = CShort(datarow.Item("mittl_BHD"))
                    End If
                    If Not IsDBNull(datarow.Item("mittl_Hoe")) Then
                        baK.mHoehe_m = CSng(datarow.Item("mittl_Hoe"))
                    End If
                    If Not IsDBNull(datarow.Item("Formstufe_Nr")) Then
                        baK.HStufeID = CShort(datarow.Item("Formstufe_Nr"))
                    End If
                    If Not IsDBNull(datarow.Item("Formigkeit_Nr")) Then
                        baK.FStufeID = CShort(datarow.Item("Formigkeit_Nr"))
                    End If
                    If Not IsDBNull(datarow.Item("Sth_Laenge")) Then
                        baK.SLaenge = CSng(datarow.Item("Sth_Laenge"))
                    End If
                    If Not IsDBNull(datarow.Item("Sth_Einheit_Nr")) Then
                        baK.EinheitSLID = CShort(datarow.Item("Sth_Einheit_Nr")) 'Lookuptabelle tlkpEinheit
                    End If

                    ' Unlike most optional columns, which are simply left unset on DBNull, a
                    ' missing unit gets Efm_o_Rinde_insgesamt and is reported.
                    If Not IsDBNull(datarow.Item("AushiebEinheitID")) Then
                        baK.EinheitAushiebID = CShort(datarow.Item("AushiebEinheitID")) 'Lookuptabelle tlkpEinheit
                    Else
                        baK.EinheitAushiebID = enumEinheit.Efm_o_Rinde_insgesamt
                        Me.ErrorImport.FehlerHinzufügen("Tabelle [M2BaKoll], Spalte [AushiebEinheitID]: keine Angabe im Altdatensatz (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & "), es wird der Standardwert(2=Efm o.R. insg.) eingetragen. IDHieb=" & baK.IDHieb & " IDBaumart=" & baK.IDBaumart)
                    End If

                    If Not IsDBNull(datarow.Item("Aushieb")) Then
                        baK.Aushieb = CSng(datarow.Item("Aushieb"))
                    End If
                    If Not IsDBNull(datarow.Item("MessHoehe")) Then
                        baK.MessHoehe_m = CSng(datarow.Item("MessHoehe"))
                    End If
                    If Not IsDBNull(datarow.Item("Xholz_BHD")) Then
                        baK.M3_XholzBHD_cmmR = CShort(datarow.Item("Xholz_BHD"))
                    End If
                    If Not IsDBNull(datarow.Item("Xholz_Ant")) Then
                        baK.M3_XholzAnteil_pz = CShort(datarow.Item("Xholz_Ant"))
                    End If
                    If Not IsDBNull(datarow.Item("Xholz_Laenge")) Then
                        baK.M3_XholzLaenge_m = CSng(datarow.Item("Xholz_Laenge"))
                    End If
                    If Not IsDBNull(datarow.Item("Kbruch_Ant")) Then
                        baK.M3_KbruchAnt_pz = CShort(datarow.Item("Kbruch_Ant"))
                    End If
                    If Not IsDBNull(datarow.Item("BHD_Min")) Then
                        baK.M3_BHDMin_cmmR = CShort(datarow.Item("BHD_Min"))
                    End If
                    If Not IsDBNull(datarow.Item("Azopf_Min")) Then
                        baK.M3_AzopfMin_cmmR = CShort(datarow.Item("Azopf_Min"))
                    End If
                    If Not IsDBNull(datarow.Item("BHD_Max")) Then
                        baK.M3_BHDMax_cmmR = CShort(datarow.Item("BHD_Max"))
                    End If
                    If Not IsDBNull(datarow.Item("Azopf_Max")) Then
                        baK.M3_AzopfMax_cmmR = CShort(datarow.Item("Azopf_Max"))
                    End If
                    If Not IsDBNull(datarow.Item("T_Laenge")) Then
                        baK.M3_TLaenge_m = CSng(datarow.Item("T_Laenge"))
                    End If
                    If Not IsDBNull(datarow.Item("KroneNutz")) Then
                        baK.M3_KroneNutz_pz = CShort(datarow.Item("KroneNutz"))
                    End If
                    If Not IsDBNull(datarow.Item("Guetelaenge")) Then
                        ' All three known texts and the fallback store Meter. The text only
                        ' decides whether a log entry is written.
                        Select Case CStr(datarow.Item("Guetelaenge"))
                            Case "frei"
                                baK.M3_GueteLaengeID = enumEinheit.Meter
                            Case "Drittel-Länge"
                                baK.M3_GueteLaengeID = enumEinheit.Meter
                            Case "Drittel-Länge modifiziert"
                                baK.M3_GueteLaengeID = enumEinheit.Meter
                            Case Else
                                baK.M3_GueteLaengeID = enumEinheit.Meter
                                Me.ErrorImport.FehlerHinzufügen("Tabelle [M2BaKoll]- M3_GueteLaengeID: keine Angabe im Altdatensatz (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & "), es wird der Standardwert 1=Meter eingetragen. IDHieb=" & baK.IDHieb & " IDBaumart=" & baK.IDBaumart)
                        End Select
                    Else
                        baK.M3_GueteLaengeID = enumEinheit.Meter
                        Me.ErrorImport.FehlerHinzufügen("Tabelle [M2BaKoll]- M3_GueteLaengeID: keine Angabe im Altdatensatz (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & "), es wird der Standardwert 1=Meter eingetragen. IDHieb=" & baK.IDHieb & " IDBaumart=" & baK.IDBaumart)

                    End If
                    ' Both adds are the last steps of the Try, so a row ends up in both lists or
                    ' in neither, which keeps the two lists aligned.
                    listM2BaUpdate.Add(ba)
                    listM2BaKollUpdate.Add(baK)

                Catch exp As Exception

                    ' baK is still Nothing when the failure came before it was created, and the ID
                    ' fields then stay blank. After that point, the message shows whatever IDs
                    ' were set so far.
                    Dim msgex As String = "Tabelle [M2BaKoll]- clsImportAltdaten.SetTabelleM2BaKoll: Datensatz konnte nicht hinzugefügt werden ! " & _
                        " Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & ") " & _
                        "IDHiebneu=" & If(baK Is Nothing, "", baK.IDHieb.ToString) & " IDBaumart=" & If(baK Is Nothing, "", baK.IDBaumart.ToString) & " System-Meldetext:" & exp.Message
                    Me.ErrorImport.FehlerHinzufügen(msgex)

                End Try

            End If
        Next

        ' VB's And evaluates both sides. The check requires at least one pair and lists of equal
        ' length. InsertM2Ba runs before InsertM2BaKoll.
        If listM2BaKollUpdate.Count > 0 And listM2BaKollUpdate.Count = listM2BaUpdate.Count Then
            Me.InsertM2Ba(listM2BaUpdate)
            Me.InsertM2BaKoll(listM2BaKollUpdate)

        Else
            ' An empty source table, no key matches, or every matched row failing all end up here
            ' with nothing inserted.
            setTabelleM2BaKoll = False
        End If


    End Function
    ''' <summary>
    ''' Builds one M2BHD diameter record per matched legacy row and inserts them in one call. It
    ''' returns False only when no record was collected.
    ''' </summary>
    Private Function SetTabelleM2Bhd( _
        ByVal tblQuelleM2Bhd As DataTable) As Boolean                ' Quelltabelle (Altdaten)

        Dim listM2BhdUpdate As New ArrayList ' save Klupperpunktlinie, Baum, Schaetzart, Verteilungsbreite, BHD, Hoehe, Hoehenstufe, Formigkeit, St-Laenge, Sth-Einheit
        setTabelleM2Bhd = True

        Dim intNeueIDHieb As Integer

        Dim ba As clsHieb.M2BHD = Nothing

        For Each datarow As DataRow In tblQuelleM2Bhd.Rows

            Dim datarowKeyAltdaten As New clsKeyAltdaten

            If Not IsDBNull(datarow.Item("FWJ")) Then
                datarowKeyAltdaten.FWJ = CShort(datarow.Item("FWJ"))
            End If
            If Not IsDBNull(datarow.Item("FA")) Then
                datarowKeyAltdaten.FA = CShort(datarow.Item("FA"))
            End If
            If Not IsDBNull(datarow.Item("FB")) Then
                datarowKeyAltdaten.FB = CInt(datarow.Item("FB"))
            End If
            If Not IsDBNull(datarow.Item("Hnr")) Then
                datarowKeyAltdaten.Hnr = CShort(datarow.Item("Hnr"))
            End If
            If Not IsDBNull(datarow.Item("Var")) Then
                datarowKeyAltdaten.Var = CShort(datarow.Item("Var"))
            End If
            Dim arrAltdaten() As String = New String() {datarowKeyAltdaten.FWJ.ToString, datarowKeyAltdaten.FA.ToString, datarowKeyAltdaten.FB.ToString, datarowKeyAltdaten.Hnr.ToString, datarowKeyAltdaten.Var.ToString}
            Dim AltdatensatzSchluessel As String = String.Join(",", arrAltdaten)

            Dim datarowZuordnungHiebID As DataRow = tblZuordnungHiebID.Rows.Find(arrAltdaten)
            If Not IsNothing(datarowZuordnungHiebID) Then 'Nur übernehmen, wenn Altdatendatensatz in der Hiebstabelle vorhanden ist

                Try
                    ' Reset so that the error message for this row cannot show the IDs of the
                    ' previous row.
                    ba = Nothing
                    'M2B -Datensätze übertragen:
                    intNeueIDHieb = CInt(datarowZuordnungHiebID.Item("HiebIDneu"))
                    ba = New clsHieb.M2BHD
                    ba.IDHieb = intNeueIDHieb
                    If Not IsDBNull(datarow.Item("Ba")) Then
                        ba.BaumartID = CShort(datarow.Item("Ba"))
                        If ba.BaumartID > 90 Then
                            ba.BaumartID = Me.GetNeueBaumartID(ba.BaumartID)
                        End If
                    End If
                    ' The collective is fixed to Haupt_Wirtschaftsbaum, the same value the
                    ' collective records receive.
                    ba.KollektivID = enumKollektiv.Haupt_Wirtschaftsbaum
                    If Not IsDBNull(datarow.Item("BHD")) Then
                        ba.BHD_cmmR = CShort(datarow.Item("BHD"))
                    End If
                    If Not IsDBNull(datarow.Item("Anz")) Then
                        ' Anz goes through CInt, not CShort, so counts above 32767 are kept. Text
                        ' that is not numeric still throws.
                        ba.Anzahl = CInt(datarow.Item("Anz"))
                    End If
                    If Not IsDBNull(datarow.Item("SL")) Then
                        ' DBNull here and in BHD leaves the field unset, with no default value and
                        ' no log entry.
                        ba.AstfreieSL_m = CSng(datarow.Item("SL"))
                    End If
                    listM2BhdUpdate.Add(ba)

                Catch exp As Exception

                    Dim msgex As String = "Tabelle [M2Bhd]: Datensatz konnte nicht hinzugefügt werden ! " & _
                        " Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & ") " & _
                        "IDHiebneu=" & If(ba Is Nothing, "", ba.IDHieb.ToString) & " IDBaumart=" & If(ba Is Nothing, "", ba.BaumartID.ToString) & " System-Meldetext:" & exp.Message
                    Me.ErrorImport.FehlerHinzufügen(msgex)

                End Try
            End If
        Next

        ' The records are not checked against the collective records. InsertM2Bhd is called only
        ' when at least one record exists.
        If listM2BhdUpdate.Count > 0 Then
            Me.InsertM2Bhd(listM2BhdUpdate)
        Else
            setTabelleM2Bhd = False
        End If


    End Function
    ''' <summary>
    ''' Builds one M2Hoehe record per matched legacy row, numbers the records in sequence, and
    ''' inserts them in one call. It returns False when none were collected.
    ''' </summary>
    Private Function SetTabelleM2Hoehe( _
        ByVal tblQuelleM2Hoehe As DataTable) As Boolean                ' Quelltabelle (Altdaten)

        ' Counts matched rows over the whole source table, not per cut, and its value becomes
        ' IDBHD. The first matched row gets 1, the next 2, and so on, across all cuts.
        Dim cntHoehen As Integer = 0
        Dim intNeueIDHieb As Integer
        Dim listM2Update As New ArrayList ' save Hoehen Klupper
        Dim M2Info As clsHieb.M2Hoehe = Nothing
        setTabelleM2Hoehe = True


        For Each datarow As DataRow In tblQuelleM2Hoehe.Rows

            Dim datarowKeyAltdaten As New clsKeyAltdaten

            If Not IsDBNull(datarow.Item("FWJ")) Then
                datarowKeyAltdaten.FWJ = CShort(datarow.Item("FWJ"))
            End If
            If Not IsDBNull(datarow.Item("FA")) Then
                datarowKeyAltdaten.FA = CShort(datarow.Item("FA"))
            End If
            If Not IsDBNull(datarow.Item("FB")) Then
                datarowKeyAltdaten.FB = CInt(datarow.Item("FB"))
            End If
            If Not IsDBNull(datarow.Item("Hnr")) Then
                datarowKeyAltdaten.Hnr = CShort(datarow.Item("Hnr"))
            End If
            If Not IsDBNull(datarow.Item("Var")) Then
                datarowKeyAltdaten.Var = CShort(datarow.Item("Var"))
            End If
            Dim arrAltdaten() As String = New String() {datarowKeyAltdaten.FWJ.ToString, datarowKeyAltdaten.FA.ToString, datarowKeyAltdaten.FB.ToString, datarowKeyAltdaten.Hnr.ToString, datarowKeyAltdaten.Var.ToString}
            Dim AltdatensatzSchluessel As String = String.Join(",", arrAltdaten)

            Dim datarowZuordnungHiebID As DataRow = tblZuordnungHiebID.Rows.Find(arrAltdaten)
            If Not IsNothing(datarowZuordnungHiebID) Then 'Nur übernehmen, wenn Altdatendatensatz in der Hiebstabelle vorhanden ist

                Try
                    M2Info = Nothing
                    'M2 -Hoehen übertragen:
                    intNeueIDHieb = CInt(datarowZuordnungHiebID("HiebIDneu"))
                    ' The counter is raised before the new object exists, after HiebIDneu was
                    ' converted. A row that fails later therefore still uses up a number: with
                    ' three matched rows where the second fails on Hoehe, the stored IDBHD values
                    ' are 1 and 3. A failure on HiebIDneu does not raise the counter.
                    cntHoehen += 1
                    M2Info = New clsHieb.M2Hoehe

                    M2Info.IDHieb = intNeueIDHieb

                    If Not IsDBNull(datarow.Item("Ba")) Then
                        M2Info.BaumartID = CShort(datarow.Item("Ba"))
                        If M2Info.BaumartID > 90 Then
                            M2Info.BaumartID = Me.GetNeueBaumartID(M2Info.BaumartID)
                        End If
                    End If
                    ' KollektivID is set to 0 here, while the other two methods set
                    ' Haupt_Wirtschaftsbaum.
                    M2Info.KollektivID = 0
                    ' From the 32768th matched row on, CShort overflows, so every further row
                    ' throws and is only logged.
                    M2Info.IDBHD = CShort(cntHoehen) 'einzige Möglichkeit der Zuordnung; es kommen kein Schlüsselfeld aus M2BHD 
                    If Not IsDBNull(datarow.Item("BHD")) Then
                        M2Info.BHD_cmmR = CShort(datarow.Item("BHD"))
                    End If
                    If Not IsDBNull(datarow.Item("Hoehe")) Then
                        M2Info.Hoehe_m = CSng(datarow.Item("Hoehe"))
                    End If
                    listM2Update.Add(M2Info)

                Catch exp As Exception
                    ' Unlike the other two methods, this message starts with the method name and
                    ' no table name. It still carries the legacy key and the IDs set so far.
                    Dim msgex As String = "Fehler: clsImportAltdaten.SetTabelleM2Hoehe: Datensatz konnte nicht hinzugefügt werden ! " & _
                        " Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & AltdatensatzSchluessel & ") " & _
                        "IDHiebneu=" & If(M2Info Is Nothing, "", M2Info.IDHieb.ToString) & " IDBaumart=" & If(M2Info Is Nothing, "", M2Info.BaumartID.ToString) & " System-Meldetext:" & exp.Message
                    Me.ErrorImport.FehlerHinzufügen(msgex)

                End Try
            End If
        Next

        ' As in the diameter import, a non-empty list is inserted whole. Rows that failed are
        ' missing from it, but the IDBHD numbers they used up are not reused.
        If listM2Update.Count > 0 Then
            Me.InsertM2Hoehe(listM2Update)
        Else
            setTabelleM2Hoehe = False
        End If


    End Function

End Class
