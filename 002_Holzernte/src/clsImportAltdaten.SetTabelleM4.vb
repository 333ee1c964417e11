' Converts rows of legacy lot tables and energy-wood tables into clsHieb.M4Los and
' clsHieb.M4EnergieHolzNutzung objects, then passes each batch to InsertM4Los or
' InsertM4EnergieHolzNutzung. Both methods take the same path: build a five-part legacy key (FWJ,
' FA, FB, Hnr, Var) from each row, look it up in tblZuordnungHiebID to get the new Hieb ID, copy
' every non-null column into a fresh object, and collect it. tblZuordnungHiebID must already be
' filled and have a five-column primary key, because DataRowCollection.Find needs one. Rows with
' no mapping are skipped without a message, and rows that throw during conversion are reported
' through ErrorImport and skipped.
Partial Public Class clsImportAltdaten

#Region "Attribute"


#End Region

#Region "Datenbank-Import"
#Region "Import Losdart Holznutzung"
    ''' <summary>
    ''' Returns True only when at least one row was converted and handed to InsertM4Los. An empty
    ''' table, or one where every row fails lookup or conversion, returns False and inserts nothing.
    ''' Exceptions from InsertM4Los itself are not caught here.
    ''' </summary>
    Private Function SetTabelleM4Los(ByVal tblM4Los As DataTable) As Boolean
        Dim IDHiebNeu As Integer
        Dim listHiebLose As New ArrayList
        Dim oHiebLos As clsHieb.M4Los = Nothing
        Dim Erfolg As Boolean = True
        For Each Row As DataRow In tblM4Los.Rows
            ' When a key column is DBNull, that key field keeps whatever default clsKeyAltdaten
            ' gives it, and that default's text still takes part in the lookup.
            Dim Key As New clsKeyAltdaten
            If Not IsDBNull(Row("FWJ")) Then Key.FWJ = CType(Row("FWJ"), Short)
            If Not IsDBNull(Row("FA")) Then Key.FA = CType(Row("FA"), Short)
            If Not IsDBNull(Row("FB")) Then Key.FB = CType(Row("FB"), Integer)
            If Not IsDBNull(Row("Hnr")) Then Key.Hnr = CType(Row("Hnr"), Short)
            If Not IsDBNull(Row("Var")) Then Key.Var = CType(Row("Var"), Short)
            ' Rows.Find matches these values by position, so this order must equal the primary key
            ' column order of tblZuordnungHiebID. Example: FWJ 2005, FA 3, FB 12, Hnr 1, Var 0
            ' gives the keyString "2005,3,12,1,0", which is used only in error text.
            Dim MFS As String() = {Key.FWJ.ToString, Key.FA.ToString, Key.FB.ToString, Key.Hnr.ToString, Key.Var.ToString}
            Dim keyString As String = String.Join(",", MFS)
            Dim rowHiebNeu As DataRow = tblZuordnungHiebID.Rows.Find(MFS)
            ' A legacy key without a mapping row is dropped silently, with no ErrorImport entry.
            If rowHiebNeu IsNot Nothing Then
                Try
                    ' A new object is made for each row so that list entries are never shared. The
                    ' variable lives outside the loop so the Catch block can report the values set
                    ' before the failure.
                    oHiebLos = New clsHieb.M4Los
                    IDHiebNeu = CType(rowHiebNeu("HiebIDneu"), Integer)
                    oHiebLos.IDHieb = IDHiebNeu
                    If Not IsDBNull(Row("Ba")) Then
                        oHiebLos.BaumartID = CType(Row("Ba"), Short)
                        ' Species codes above 90 are translated through GetNeueBaumartID, and
                        ' codes of 90 or below are kept as they are.
                        If oHiebLos.BaumartID > 90 Then oHiebLos.BaumartID = GetNeueBaumartID(oHiebLos.BaumartID)
                    End If
                    ' Every imported lot gets KollectivID 0, and the error message below repeats
                    ' that constant as literal text.
                    oHiebLos.KollektivID = 0
                    If Not IsDBNull(Row("Los_Nr")) Then oHiebLos.IDLosNr = CType(Row("Los_Nr"), Short)
                    If Not IsDBNull(Row("Sortiment")) Then oHiebLos.Sortiment = CType(Row("Sortiment"), String)
                    If Not IsDBNull(Row("HKS_Sorte_Nr")) Then oHiebLos.HKSSorteID = CType(Row("HKS_Sorte_Nr"), Short)
                    If Not IsDBNull(Row("Prioritaet")) Then oHiebLos.Prioritaet = CType(Row("Prioritaet"), Short)
                    If Not IsDBNull(Row("HKSGut_von_Nr")) Then oHiebLos.GuetevonID = CType(Row("HKSGut_von_Nr"), Short)
                    If Not IsDBNull(Row("HKSGut_bis_Nr")) Then oHiebLos.GueteBisID = CType(Row("HKSGut_bis_Nr"), Short)
                    ' Only a NaechstAbschnittC value of True sets NaechstAbschnittGute to 50.
                    ' False or null leaves the property untouched.
                    If Not IsDBNull(Row("NaechstAbschnittC")) AndAlso CType(Row("NaechstAbschnittC"), Boolean) Then oHiebLos.NaechstAbschnittGute = 50
                    If Not IsDBNull(Row("Klammerstamm")) Then oHiebLos.Klammerstamm = CType(Row("Klammerstamm"), Boolean)
                    If Not IsDBNull(Row("Baumfallende")) Then oHiebLos.Baumfallende = CType(Row("Baumfallende"), Boolean)
                    If Not IsDBNull(Row("KranBaum")) Then oHiebLos.KranBaum = CType(Row("KranBaum"), Boolean)
                    If Not IsDBNull(Row("KranKrone")) Then oHiebLos.KranWipfel = CType(Row("KranKrone"), Boolean)
                    If Not IsDBNull(Row("Lang_Min")) Then
                        oHiebLos.LaengeMin_m = CType(Row("Lang_Min"), Single)
                    Else
                        ' A null minimum length is written as -1, unlike the other optional
                        ' columns, which simply keep their defaults.
                        oHiebLos.LaengeMin_m = -1
                    End If
                    If Not IsDBNull(Row("Lang_Max")) Then
                        oHiebLos.LaengeMax_m = CType(Row("Lang_Max"), Single)
                    Else
                        ' The maximum length follows the same rule: null becomes -1.
                        oHiebLos.LaengeMax_m = -1
                    End If
                    ' ZugBezGrID is fixed at 1 for each imported lot, whatever the source row
                    ' holds.
                    oHiebLos.ZugBezGrID = 1
                    If Not IsDBNull(Row("Lang_Zugabe")) Then oHiebLos.ZugabeWert = CType(Row("Lang_Zugabe"), Short)
                    If Not IsDBNull(Row("Lang_Zugabe_Einheit")) Then
                        ' An exact match after trimming wins. Any other text is judged by whether
                        ' it contains "%". So "10 %" maps to "%", while "m" or an empty string
                        ' maps to "cm".
                        Select Case CType(Row("Lang_Zugabe_Einheit"), String).Trim
                            Case "%"
                                oHiebLos.ZugabeEinheit = "%"
                            Case "cm"
                                oHiebLos.ZugabeEinheit = "cm"
                            Case Else
                                If CType(Row("Lang_Zugabe_Einheit"), String).Contains("%") Then
                                    oHiebLos.ZugabeEinheit = "%"
                                Else
                                    oHiebLos.ZugabeEinheit = "cm"
                                End If
                        End Select
                    End If
                    If Not IsDBNull(Row("Lang_Rund")) Then oHiebLos.LaengeRund_m = CType(Row("Lang_Rund"), Single)
                    If Not IsDBNull(Row("Dm_Min")) Then oHiebLos.DmMin_cm = CType(Row("Dm_Min"), Short)
                    If Not IsDBNull(Row("Dm_Max")) Then oHiebLos.DmMax_cm = CType(Row("Dm_Max"), Short)
                    If Not IsDBNull(Row("DZ_Min")) Then oHiebLos.DzMin_cm = CType(Row("DZ_Min"), Short)
                    If Not IsDBNull(Row("DZ_Max")) Then oHiebLos.DzMax_cm = CType(Row("DZ_Max"), Short)
                    ' FlagDmDzmRind is always False for imported lots, regardless of the entrindet
                    ' column read below.
                    oHiebLos.FlagDmDzmRind = False
                    If Not IsDBNull(Row("entrindet")) Then oHiebLos.Entrindet = CType(Row("entrindet"), Boolean)
                    If Not IsDBNull(Row("Mittenring")) Then oHiebLos.Mittenring = CType(Row("Mittenring"), Boolean)
                    If Not IsDBNull(Row("vermessen")) Then oHiebLos.Vermessen = CType(Row("vermessen"), Boolean)
                    If Not IsDBNull(Row("abgelaengt")) Then oHiebLos.Abgelaengt = CType(Row("abgelaengt"), Boolean)
                    If Not IsDBNull(Row("gesetzt")) Then oHiebLos.Gesetzt = CType(Row("gesetzt"), Boolean)
                    If Not IsDBNull(Row("abgelegt")) Then oHiebLos.Abgelegt = CType(Row("abgelegt"), Boolean)
                    If Not IsDBNull(Row("Masse_Min")) Then oHiebLos.MengeMin = CType(Row("Masse_Min"), Single)
                    If Not IsDBNull(Row("Masse_Max")) Then oHiebLos.MengeMax = CType(Row("Masse_Max"), Single)
                    If Not IsDBNull(Row("Masse_Einheit_Nr")) Then oHiebLos.EinheitMengeID = CType(Row("Masse_Einheit_Nr"), Short)
                    listHiebLose.Add(oHiebLos)
                Catch ex As Exception
                    ' Any cast or lookup failure in this row ends up here. The message combines
                    ' the legacy key with the partly filled object's IDs, and the loop then moves
                    ' on to the next row.
                    Dim error_t = "Fehler: clsImportAltdaten.SetTabelleM4Los: Datensatz konnte nicht hinzugefügt werden !  " _
                                & "Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & keyString & ")" _
                                & " IDHiebneu=" & oHiebLos.IDHieb.ToString() _
                                & ", IDBaumart=" & oHiebLos.BaumartID.ToString() _
                                & " Kollektiv=0" _
                                & ", IDLosNr=" & oHiebLos.IDLosNr.ToString() _
                                & " System-Meldetext:" & ex.Message
                    ErrorImport.FehlerHinzufügen(error_t)
                End Try
            End If
        Next
        ' All converted lots go to InsertM4Los in one call, after the whole table has been read.
        If listHiebLose.Count > 0 Then
            InsertM4Los(listHiebLose)

        Else
            Erfolg = False
        End If
        Return Erfolg
    End Function
#End Region
#Region "Import Energieholznutzung"
    ''' <summary>
    ''' Mirrors SetTabelleM4Los for energy-wood rows. It returns False when nothing was converted
    ''' and otherwise calls InsertM4EnergieHolzNutzung once with the whole batch.
    ''' </summary>
    Private Function SetTabelleM4EnergieholzNutzung(ByVal tblEholz As DataTable) As Boolean
        Dim IDHiebNeu As Integer
        Dim listHiebEholz As New ArrayList
        Dim oHiebEholz As clsHieb.M4EnergieHolzNutzung = Nothing
        Dim Erfolg As Boolean = True

        For Each Row As DataRow In tblEholz.Rows
            Dim Key As New clsKeyAltdaten
            If Not IsDBNull(Row("FWJ")) Then Key.FWJ = CType(Row("FWJ"), Short)
            If Not IsDBNull(Row("FA")) Then Key.FA = CType(Row("FA"), Short)
            If Not IsDBNull(Row("FB")) Then Key.FB = CType(Row("FB"), Integer)
            If Not IsDBNull(Row("Hnr")) Then Key.Hnr = CType(Row("Hnr"), Short)
            If Not IsDBNull(Row("Var")) Then Key.Var = CType(Row("Var"), Short)
            ' The key array must follow the same column order as tblZuordnungHiebID's primary key,
            ' just as in SetTabelleM4Los.
            Dim MFS As String() = {Key.FWJ.ToString, Key.FA.ToString, Key.FB.ToString, Key.Hnr.ToString, Key.Var.ToString}
            Dim keyString As String = String.Join(",", MFS)
            Dim rowHiebNeu As DataRow = tblZuordnungHiebID.Rows.Find(MFS)
            ' Rows whose key has no mapping are skipped without any error entry.
            If rowHiebNeu IsNot Nothing Then
                Try
                    oHiebEholz = New clsHieb.M4EnergieHolzNutzung
                    IDHiebNeu = CType(rowHiebNeu("HiebIDneu"), Integer)
                    oHiebEholz.IDHieb = IDHiebNeu
                    If Not IsDBNull(Row("Ba")) Then
                        ' The Ba column fills the species-group ID here, and codes above 90 are
                        ' remapped through GetNeueBaumartID as for lots.
                        oHiebEholz.IDBaumartGruppe = CType(Row("Ba"), Short)
                        If oHiebEholz.IDBaumartGruppe > 90 Then oHiebEholz.IDBaumartGruppe = GetNeueBaumartID(oHiebEholz.IDBaumartGruppe)
                    End If
                    ' Each of the three usage values is copied only when the column is non-null.
                    ' Otherwise it keeps the object's default.
                    If Not IsDBNull(Row("DerbholzNutz")) Then oHiebEholz.DerbholzNutz_pz = CType(Row("DerbholzNutz"), Short)
                    If Not IsDBNull(Row("ReisigNutz")) Then oHiebEholz.ReisigNutz_pz = CType(Row("ReisigNutz"), Short)
                    If Not IsDBNull(Row("Dmax")) Then oHiebEholz.Dmax_cmmR = CType(Row("Dmax"), Short)
                    listHiebEholz.Add(oHiebEholz)
                Catch ex As Exception
                    ' A failing row is logged with its legacy key, its new Hieb ID and its species
                    ' group, and it is left out of the batch.
                    Dim error_t = "Fehler: clsImportAltdaten.SetTabelleM4EnergieholzNutzung: Datensatz konnte nicht hinzugefügt werden !  " _
                                & "Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & keyString & ")" _
                                & " IDHiebneu=" & oHiebEholz.IDHieb.ToString() _
                                & ", IDBaumartGruppe=" & oHiebEholz.IDBaumartGruppe.ToString() _
                                & " System-Meldetext:" & ex.Message
                    ErrorImport.FehlerHinzufügen(error_t)
                End Try
            End If
        Next
        ' If every row was skipped or failed, nothing is inserted and the method reports False.
        If listHiebEholz.Count > 0 Then
            InsertM4EnergieHolzNutzung(listHiebEholz)
        Else
            Erfolg = False
        End If

        Return Erfolg
    End Function

#End Region
#End Region

End Class
