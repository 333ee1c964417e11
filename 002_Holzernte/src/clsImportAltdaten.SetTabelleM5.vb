' Converts legacy price rows and lot-value rows for harvests into clsHieb M5 record objects and
' hands them in batches to the Insert methods. Both functions find the new harvest ID for each
' source row by looking up its five-part legacy key (FWJ, FA, FB, Hnr, Var) in tblZuordnungHiebID,
' so that table must be filled and keyed before either one runs. Source rows with no mapping are
' skipped without a message. SetTabelleM5HolzPreis turns one price row into one price record, up
' to ten class-price records and up to four surcharge records, keeps them in three lists and
' inserts all three after the loop, while SetTabelleM5LosWert makes one record per row and
' translates quality letters itself. A row that throws is reported through ErrorImport and the
' loop goes on; each function returns False only when it collected no main records at all.
Imports libHESchaft
Imports Microsoft.Office.Interop.Access.Dao
Partial Public Class clsImportAltdaten


#Region "Tabellen M5"

    ''' <summary>
    ''' Returns False when no price record was collected, which covers an empty table, no mapped
    ''' row, or every mapped row failing. True does not mean every row succeeded, because per-row
    ''' errors are only passed to ErrorImport.
    ''' </summary>
    Private Function SetTabelleM5HolzPreis(ByVal tblPreis As DataTable) As Boolean
        ' ListTMP collects M5Holzpreis records, ListKLTMP the class prices and ListZuAbTMP the
        ' surcharges; nothing is written until the loop has finished.
        Dim ListTMP As New ArrayList
        Dim ListKLTMP As New ArrayList
        Dim ListZuAbTMP As New ArrayList

        ' Declared outside the loop so the Catch block can read the record being built when an
        ' exception occurs; each pass replaces it with a new object as the first step of the Try.
        Dim NewRowHolzpreis As clsHieb.M5Holzpreis = Nothing
        Dim NewRowKlassenPreis As clsHieb.M5KLPreis = Nothing
        Dim NewRowZuAbschlag As clsHieb.M5ZuAbschlag = Nothing

        Dim IDHiebTMP As Integer

        SetTabelleM5HolzPreis = True
        For Each Row As DataRow In tblPreis.Rows
            ' Key fields that are null in the source keep the initial value of the new
            ' clsKeyAltdaten.
            Dim TmpKey As New clsKeyAltdaten
            If IsDBNull(Row.Item("FWJ")) = False Then TmpKey.FWJ = CType(Row.Item("FWJ"), Short)
            If IsDBNull(Row.Item("FA")) = False Then TmpKey.FA = CType(Row.Item("FA"), Short)
            If IsDBNull(Row.Item("FB")) = False Then TmpKey.FB = CType(Row.Item("FB"), Integer)
            If IsDBNull(Row.Item("Hnr")) = False Then TmpKey.Hnr = CType(Row.Item("Hnr"), Short)
            If IsDBNull(Row.Item("Var")) = False Then TmpKey.Var = CType(Row.Item("Var"), Short)
            ' The order must match the primary-key columns of tblZuordnungHiebID, because
            ' Rows.Find matches the values by key position. The comma-joined Key is only used in
            ' the error message, e.g. FWJ 2005, FA 3, FB 12, Hnr 4, Var 1 gives "2005,3,12,4,1".
            Dim KeyAltdaten As String() = New String() {TmpKey.FWJ.ToString, TmpKey.FA.ToString, TmpKey.FB.ToString, TmpKey.Hnr.ToString, TmpKey.Var.ToString}
            Dim Key As String = String.Join(",", KeyAltdaten)
            Dim NewRowZuordnung As DataRow = tblZuordnungHiebID.Rows.Find(KeyAltdaten)
            ' A row with no mapping entry produces neither a record nor an error message.
            If NewRowZuordnung Is Nothing = False Then
                Try
                    ' Created first in the Try so the Catch message always has a record to read;
                    ' fields not yet set when the failure happens show their initial values.
                    NewRowHolzpreis = New clsHieb.M5Holzpreis
                    IDHiebTMP = CType(NewRowZuordnung.Item("HiebIDneu"), Integer)
                    ' Text forms of species and lot number for GetOptimierungDurchmArt; they stay
                    ' "0" when the source column is null.
                    Dim sLosNr As String = "0"
                    Dim sBaumartID As String = "0"
                    NewRowHolzpreis.IDHieb = IDHiebTMP
                    If IsDBNull(Row.Item("Ba")) = False Then
                        NewRowHolzpreis.BaumartID = CType(Row.Item("Ba"), Short)
                        ' Codes above 90 are translated through GetNeueBaumartID and lower codes
                        ' are kept as they are. sBaumartID on the next line keeps the raw source
                        ' code, so source 95 gives BaumartID = GetNeueBaumartID(95) but passes
                        ' "95" to GetOptimierungDurchmArt.
                        If NewRowHolzpreis.BaumartID > 90 Then NewRowHolzpreis.BaumartID = GetNeueBaumartID(NewRowHolzpreis.BaumartID)
                        sBaumartID = CType(Row.Item("Ba"), String)
                    End If
                    If IsDBNull(Row.Item("Los_Nr")) = False Then
                        NewRowHolzpreis.IDLosNr = CType(Row.Item("Los_Nr"), Short)
                        sLosNr = CType(Row.Item("Los_Nr"), String)
                    End If
                    ' The quality number is translated through GetNeueGueteID; if it is null,
                    ' IDGuete keeps its initial value.
                    If IsDBNull(Row.Item("HKS_Guete_Nr")) = False Then NewRowHolzpreis.IDGuete = GetNeueGueteID(CType(Row.Item("HKS_Guete_Nr"), Short))
                    ' Must come after BaumartID, Los_Nr and IDGuete are set, because it reads
                    ' them. CShort throws if the result is outside the Short range, and that
                    ' exception lands in the Catch for this row.
                    NewRowHolzpreis.OptiDuArtID = CShort(GetOptimierungDurchmArt(TmpKey, sBaumartID, sLosNr, NewRowHolzpreis.IDGuete))
                    If IsDBNull(Row.Item("Sortiment")) = False Then NewRowHolzpreis.Sortiment = CType(Row.Item("Sortiment"), String)
                    If IsDBNull(Row.Item("Kaeufer")) = False Then NewRowHolzpreis.Kaeufer = CType(Row.Item("Kaeufer"), String)
                    If IsDBNull(Row.Item("Masse_Einheit_Nr")) = False Then NewRowHolzpreis.EinheitMengeID = CType(Row.Item("Masse_Einheit_Nr"), Short)
                    If IsDBNull(Row.Item("Erloes_Einheit_Nr")) = False Then NewRowHolzpreis.EinheitErloesID = CType(Row.Item("Erloes_Einheit_Nr"), Short)
                    If IsDBNull(Row.Item("DPreisJaNein")) = False Then NewRowHolzpreis.FlagDPreis = CType(Row.Item("DPreisJaNein"), Boolean)
                    If IsDBNull(Row.Item("DPreis")) = False Then NewRowHolzpreis.Dpreis = CType(Row.Item("DPreis"), Single)
                    If IsDBNull(Row.Item("Skonto")) = False Then NewRowHolzpreis.Skonto_pz = CType(Row.Item("Skonto"), Single)
                    If IsDBNull(Row.Item("MwSt")) = False Then NewRowHolzpreis.MwSt_pz = CType(Row.Item("MwSt"), Single)

                    ' Added before the class-price and surcharge records are built, so an
                    ' exception later in the same row leaves this record in ListTMP, together with
                    ' any class or surcharge records already added for it.
                    ListTMP.Add(NewRowHolzpreis)


                    ' Class prices are imported only when the row has no flat price (DPreisJaNein
                    ' False or null). The ten columns L1a to L6 become M5KLPreis records with
                    ' HKSKlID 2 to 11 in column order, and a column counts only if its value is
                    ' above zero.
                    If NewRowHolzpreis.FlagDPreis = False Then
                        ' Preis1 is shared by all ten columns and reset to 0 after each stored
                        ' price, so a null column cannot repeat the previous price; a zero or
                        ' negative value is not reset but never passes the > 0 test. Example: L1a
                        ' 40, L1b1 null and L1b2 55 give two records, HKSKlID 2 at 40 and HKSKlID
                        ' 4 at 55.
                        Dim Preis1 As Single = 0.0
                        If IsDBNull(Row.Item("L1a")) = False Then Preis1 = CType(Row.Item("L1a"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            ' Each class record copies IDHieb, BaumartID, KollektivID, IDLosNr and
                            ' IDGuete from its price record, and these fields are what ties the
                            ' two together.
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 2
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L1b1")) = False Then Preis1 = CType(Row.Item("L1b1"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 3
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L1b2")) = False Then Preis1 = CType(Row.Item("L1b2"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 4
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L2a")) = False Then Preis1 = CType(Row.Item("L2a"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 5
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L2b")) = False Then Preis1 = CType(Row.Item("L2b"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 6
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L3a")) = False Then Preis1 = CType(Row.Item("L3a"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 7
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L3b")) = False Then Preis1 = CType(Row.Item("L3b"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 8
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        ' L4, L5 and L6 have no sub-classes and take the next IDs 9, 10 and 11.
                        If IsDBNull(Row.Item("L4")) = False Then Preis1 = CType(Row.Item("L4"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 9
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L5")) = False Then Preis1 = CType(Row.Item("L5"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 10
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                        If IsDBNull(Row.Item("L6")) = False Then Preis1 = CType(Row.Item("L6"), Single)
                        If Preis1 > 0.0 Then
                            NewRowKlassenPreis = New clsHieb.M5KLPreis
                            NewRowKlassenPreis.IDHieb = IDHiebTMP
                            NewRowKlassenPreis.BaumartID = NewRowHolzpreis.BaumartID
                            NewRowKlassenPreis.KollektivID = NewRowHolzpreis.KollektivID
                            NewRowKlassenPreis.IDLosNr = NewRowHolzpreis.IDLosNr
                            NewRowKlassenPreis.IDGuete = NewRowHolzpreis.IDGuete
                            NewRowKlassenPreis.HKSKlID = 11
                            NewRowKlassenPreis.Preis = Preis1
                            Preis1 = 0.0
                            ListKLTMP.Add(NewRowKlassenPreis)
                        End If
                    End If
                    ' Surcharges are imported whatever FlagDPreis is. Unlike class prices, any
                    ' non-zero value counts, so negative deductions are kept. The columns map to
                    ' IDZuAb 1, 3, 4 and 5 in the order shown; ID 2 is not produced here. Example:
                    ' C_HolzAbschlag -2.5, D_Holzpreis null, AbzugfHiR 0 and ZuAbschlag 1.5 give
                    ' two records, IDZuAb 1 at -2.5 and IDZuAb 5 at 1.5.
                    Dim AbzugAbschlag As Single = 0.0
                    If IsDBNull(Row.Item("C_HolzAbschlag")) = False Then AbzugAbschlag = CType(Row.Item("C_HolzAbschlag"), Single)
                    If AbzugAbschlag <> 0 Then
                        NewRowZuAbschlag = New clsHieb.M5ZuAbschlag
                        NewRowZuAbschlag.IDHieb = IDHiebTMP
                        NewRowZuAbschlag.BaumartID = NewRowHolzpreis.BaumartID
                        NewRowZuAbschlag.KollektivID = NewRowHolzpreis.KollektivID
                        NewRowZuAbschlag.IDLosNr = NewRowHolzpreis.IDLosNr
                        NewRowZuAbschlag.IDGuete = NewRowHolzpreis.IDGuete
                        NewRowZuAbschlag.IDZuAb = 1
                        NewRowZuAbschlag.Abschlag = AbzugAbschlag
                        AbzugAbschlag = 0.0
                        ListZuAbTMP.Add(NewRowZuAbschlag)
                    End If
                    ' AbzugAbschlag is always 0 at this point, because it is reset after every
                    ' stored value, so a null column adds nothing.
                    If IsDBNull(Row.Item("D_Holzpreis")) = False Then AbzugAbschlag = CType(Row.Item("D_Holzpreis"), Single)
                    If AbzugAbschlag <> 0 Then
                        NewRowZuAbschlag = New clsHieb.M5ZuAbschlag
                        NewRowZuAbschlag.IDHieb = IDHiebTMP
                        NewRowZuAbschlag.BaumartID = NewRowHolzpreis.BaumartID
                        NewRowZuAbschlag.KollektivID = NewRowHolzpreis.KollektivID
                        NewRowZuAbschlag.IDLosNr = NewRowHolzpreis.IDLosNr
                        NewRowZuAbschlag.IDGuete = NewRowHolzpreis.IDGuete
                        NewRowZuAbschlag.IDZuAb = 3
                        NewRowZuAbschlag.Abschlag = AbzugAbschlag
                        AbzugAbschlag = 0.0
                        ListZuAbTMP.Add(NewRowZuAbschlag)
                    End If
                    If IsDBNull(Row.Item("AbzugfHiR")) = False Then AbzugAbschlag = CType(Row.Item("AbzugfHiR"), Single)
                    If AbzugAbschlag <> 0 Then
                        NewRowZuAbschlag = New clsHieb.M5ZuAbschlag
                        NewRowZuAbschlag.IDHieb = IDHiebTMP
                        NewRowZuAbschlag.BaumartID = NewRowHolzpreis.BaumartID
                        NewRowZuAbschlag.KollektivID = NewRowHolzpreis.KollektivID
                        NewRowZuAbschlag.IDLosNr = NewRowHolzpreis.IDLosNr
                        NewRowZuAbschlag.IDGuete = NewRowHolzpreis.IDGuete
                        NewRowZuAbschlag.IDZuAb = 4
                        NewRowZuAbschlag.Abschlag = AbzugAbschlag
                        AbzugAbschlag = 0.0
                        ListZuAbTMP.Add(NewRowZuAbschlag)
                    End If
                    If IsDBNull(Row.Item("ZuAbschlag")) = False Then AbzugAbschlag = CType(Row.Item("ZuAbschlag"), Single)
                    If AbzugAbschlag <> 0 Then
                        NewRowZuAbschlag = New clsHieb.M5ZuAbschlag
                        NewRowZuAbschlag.IDHieb = IDHiebTMP
                        NewRowZuAbschlag.BaumartID = NewRowHolzpreis.BaumartID
                        NewRowZuAbschlag.KollektivID = NewRowHolzpreis.KollektivID
                        NewRowZuAbschlag.IDLosNr = NewRowHolzpreis.IDLosNr
                        NewRowZuAbschlag.IDGuete = NewRowHolzpreis.IDGuete
                        NewRowZuAbschlag.IDZuAb = 5
                        NewRowZuAbschlag.Abschlag = AbzugAbschlag
                        AbzugAbschlag = 0.0
                        ListZuAbTMP.Add(NewRowZuAbschlag)
                    End If
                Catch ex As Exception
                    ' The message holds the comma-joined legacy key and the record's fields as far
                    ' as they were set. IDKollektiv is written as the fixed text 0 rather than
                    ' read from the record.
                    Dim meld As String = "Fehler: clsImportAltdaten.SetTabelleM5HolzPreis: Datensatz konnte nicht hinzugefügt werden !  " &
                                   "Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & Key & ") " &
                                   "IDHiebneu=" & NewRowHolzpreis.IDHieb.ToString() & ", " &
                                   "IDBaumart=" & NewRowHolzpreis.BaumartID.ToString() & " " &
                                   "IDKollektiv=0, " &
                               "IDLosNr=" & NewRowHolzpreis.IDLosNr.ToString() & ", " &
                               "IDGuete=" & NewRowHolzpreis.IDGuete.ToString() & " " &
                                   "System-Meldetext: " & ex.Message
                    ' The error is recorded and the loop goes on with the next source row.
                    ErrorImport.FehlerHinzufügen(meld)
                End Try
            End If
        Next Row
        ' Inserts run only when at least one price record exists. The class and surcharge lists
        ' are passed even when empty, and they can only be non-empty when ListTMP is, because
        ' their records are added after the price record.
        If ListTMP.Count > 0 Then
            InsertM5HolzPreis(ListTMP)
            InsertM5KlPreis(ListKLTMP)
            InsertM5ZuAbschlag(ListZuAbTMP)
        Else
            ' Also reached when the table had rows but none had a mapping entry.
            SetTabelleM5HolzPreis = False
        End If
    End Function

    ''' <summary>
    ''' Builds one M5LosWert per mapped legacy row, holding the diameter range, optimisation value
    ''' and length, and inserts the whole list after the loop. Returns False when nothing was
    ''' collected; per-row failures only go to ErrorImport.
    ''' </summary>
    Private Function SetTabelleM5LosWert(ByVal tblLosWert As DataTable) As Boolean
        Dim ListTMP As New ArrayList
        ' Declared outside the loop so the Catch block can still report the record being built.
        Dim newZeile As clsHieb.M5LosWert = Nothing

        Dim IDHiebTMP As Integer
        SetTabelleM5LosWert = True
        For Each Row As DataRow In tblLosWert.Rows
            Dim TmpKey As New clsKeyAltdaten
            If IsDBNull(Row.Item("FWJ")) = False Then TmpKey.FWJ = CType(Row.Item("FWJ"), Short)
            If IsDBNull(Row.Item("FA")) = False Then TmpKey.FA = CType(Row.Item("FA"), Short)
            If IsDBNull(Row.Item("FB")) = False Then TmpKey.FB = CType(Row.Item("FB"), Integer)
            If IsDBNull(Row.Item("Hnr")) = False Then TmpKey.Hnr = CType(Row.Item("Hnr"), Short)
            If IsDBNull(Row.Item("Var")) = False Then TmpKey.Var = CType(Row.Item("Var"), Short)
            Dim KeyAltdaten As String() = New String() {TmpKey.FWJ.ToString, TmpKey.FA.ToString, TmpKey.FB.ToString, TmpKey.Hnr.ToString, TmpKey.Var.ToString}
            Dim Key As String = String.Join(",", KeyAltdaten)
            ' Same key lookup as the price import; rows with no mapping are skipped without a
            ' message.
            Dim NewRowZuordnung As DataRow = tblZuordnungHiebID.Rows.Find(KeyAltdaten)
            If NewRowZuordnung Is Nothing = False Then
                Try
                    newZeile = New clsHieb.M5LosWert
                    IDHiebTMP = CType(NewRowZuordnung.Item("HiebIDneu"), Integer)
                    newZeile.IDHieb = IDHiebTMP

                    If IsDBNull(Row.Item("Ba")) = False Then
                        newZeile.BaumartID = CType(Row.Item("Ba"), Short)
                        ' Same above-90 translation as in the price import. No raw text is kept
                        ' here, since no optimisation lookup follows.
                        If newZeile.BaumartID > 90 Then newZeile.BaumartID = GetNeueBaumartID(newZeile.BaumartID)

                    End If
                    If IsDBNull(Row.Item("Los_Nr")) = False Then newZeile.IDLosNr = CType(Row.Item("Los_Nr"), Short)

                    ' The quality comes as text and is matched after ToUpper, so "a" and "A" both
                    ' give 30, "C" and "CGW" both give 50, and "ALLE" gives -1. There is no Trim,
                    ' so text with extra spaces, or any code not listed, leaves IDGuete at its
                    ' initial value and raises no error. The price import instead passes a number
                    ' through GetNeueGueteID.
                    If IsDBNull(Row.Item("Guete")) = False Then
                        Select Case CType(Row.Item("Guete"), String).ToUpper()
                            Case "ALLE" : newZeile.IDGuete = -1
                            Case "F" : newZeile.IDGuete = 10
                            Case "TF" : newZeile.IDGuete = 20
                            Case "A" : newZeile.IDGuete = 30
                            Case "B" : newZeile.IDGuete = 40
                            Case "C" : newZeile.IDGuete = 50
                            Case "CGW" : newZeile.IDGuete = 50
                            Case "D" : newZeile.IDGuete = 70
                            Case "X OBEN" : newZeile.IDGuete = 200
                            Case "IN" : newZeile.IDGuete = 100
                            Case "IF" : newZeile.IDGuete = 110
                            Case "IK" : newZeile.IDGuete = 120
                        End Select
                    End If
                    ' Values go into the _mm and _cm fields as stored in the source, with no unit
                    ' conversion. A value outside the Short range throws and is reported by the
                    ' Catch.
                    If IsDBNull(Row.Item("Dmin")) = False Then newZeile.Dmin_mm = CType(Row.Item("Dmin"), Short)
                    If IsDBNull(Row.Item("Dmax")) = False Then newZeile.Dmax_mm = CType(Row.Item("Dmax"), Short)
                    If IsDBNull(Row.Item("Wert")) = False Then newZeile.WertOptimierung = CType(Row.Item("Wert"), Single)
                    If IsDBNull(Row.Item("Lang")) = False Then newZeile.Laenge_cm = CType(Row.Item("Lang"), Short)

                    ' Added only after every field is set, so a failing row adds nothing to the
                    ' list.
                    ListTMP.Add(newZeile)
                Catch ex As Exception
                    ' Only IDHieb and BaumartID are reported with the legacy key, and they show
                    ' initial values if the failure came before they were set.
                    Dim meld As String = "Fehler: clsImportAltdaten.SetTabelleM5LosWert: Datensatz konnte nicht hinzugefügt werden !  " &
                                   "Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & Key & ") " &
                                   "IDHiebneu=" & newZeile.IDHieb.ToString & ", " &
                                   "IDBaumart=" & newZeile.BaumartID.ToString & " " &
                                   "System-Meldetext: " & ex.Message
                    ErrorImport.FehlerHinzufügen(meld)
                End Try
            End If
        Next Row
        ' No insert runs and False is returned when no row produced a record.
        If ListTMP.Count > 0 Then
            InsertM5LosWert(ListTMP)
        Else
            SetTabelleM5LosWert = False
        End If
    End Function

#End Region

End Class
