' Turns rows of legacy volume and quality tables into new clsHieb records for the harvest. Each
' row's five-part legacy key (FWJ, FA, FB, Hnr, Var) is looked up in tblZuordnungHiebID to get the
' new hieb ID, and rows with no match are skipped without any error entry. Matched rows become
' objects that are collected in ArrayLists, and the lists go to the Insert methods in one batch
' only after all rows have been read. A failure in one row is logged through
' ErrorImport.FehlerHinzufügen and the loop goes on; each function returns False only when it
' collected nothing. With Option Strict Off, the Object values from DataRow columns are converted
' implicitly, so a value that cannot be converted throws inside the Try blocks.
Option Strict Off
Option Explicit On

Imports libHESchaft
Imports System.Data.SqlClient

Partial Public Class clsImportAltdaten

    ''' <summary>
    ''' Builds one BHD record and up to four Stamm records for each matched row, then inserts both
    ''' lists. Returns True when at least one BHD record was built.
    ''' </summary>
    Private Function SetTabelleM3GueteBHDuStamm(ByVal tblM3 As DataTable) As Boolean

        Dim HiebID As Integer
        Dim alM3GueteBHD As New ArrayList
        Dim alM3GueteStamm As New ArrayList
        ' Declared outside the loop so that the Catch block can report the hieb ID and species of
        ' the last BHD object created.
        Dim M3GueteBHD As clsHieb.M3GueteBHD = Nothing
        Dim M3GueteStamm As clsHieb.M3GueteStamm = Nothing
        Dim AkeySAFT() As String
        Dim AkeySTRING As String
        ' Starts as True and becomes False only when no BHD record is collected.
        SetTabelleM3GueteBHDuStamm = True

        For Each dr As DataRow In tblM3.Rows
            ' A fresh key for each row keeps values from the previous row from carrying over. A
            ' DBNull column leaves that property as a new clsKeyAltdaten has it.
            Dim key As New clsKeyAltdaten
            'set the values
            If Not IsDBNull(dr("FWJ")) Then
                key.FWJ = dr("FWJ")
            End If
            If Not IsDBNull(dr("FA")) Then
                key.FA = dr("FA")
            End If
            If Not IsDBNull(dr("FB")) Then
                key.FB = dr("FB")
            End If
            If Not IsDBNull(dr("Hnr")) Then
                key.Hnr = dr("Hnr")
            End If
            If Not IsDBNull(dr("Var")) Then
                key.Var = dr("Var")
            End If


            ' The order FWJ, FA, FB, Hnr, Var must match the order of the primary key columns of
            ' tblZuordnungHiebID, because Rows.Find compares the array by position.
            AkeySAFT = {key.FWJ.ToString, key.FA.ToString, key.FB.ToString, key.Hnr.ToString, key.Var.ToString}
            ' The comma-joined key is used only in the error message.
            AkeySTRING = String.Join(",", AkeySAFT)

            ' Rows.Find returns Nothing when no row matches, and then this row is skipped. It
            ' throws if the table has no primary key or the key has a different number of columns.
            Dim dr2Find As DataRow = tblZuordnungHiebID.Rows.Find(AkeySAFT)
            If Not dr2Find Is Nothing Then
                Try
                    ' An implicit conversion to Integer. A DBNull or non-numeric HiebIDneu throws
                    ' and is caught below.
                    HiebID = dr2Find("HiebIDneu")

                    'BaumartID
                    'BHD und Güteklassen
                    M3GueteBHD = New clsHieb.M3GueteBHD
                    M3GueteBHD.IDHieb = HiebID

                    If Not IsDBNull(dr("Ba")) Then
                        M3GueteBHD.BaumartID = dr("Ba")
                        ' Species codes above 90 are remapped through GetNeueBaumartID. Codes of
                        ' 90 or below are kept as they are.
                        If M3GueteBHD.BaumartID > 90 Then
                            M3GueteBHD.BaumartID = GetNeueBaumartID(M3GueteBHD.BaumartID)
                        End If
                    End If
                    ' Fixed values for every imported BHD record. IDGQual is 3 here, while the IL
                    ' records below use 4 or 5.
                    M3GueteBHD.KollektivID = 0
                    M3GueteBHD.IDBHD = 999
                    M3GueteBHD.IDHerkunft = 0
                    M3GueteBHD.IDGQual = 3
                    ' Exactly one BHD record is added for each matched row that reaches this
                    ' point.
                    alM3GueteBHD.Add(M3GueteBHD)
                    'M3Güte Stammdaten
                    M3GueteStamm = New clsHieb.M3GueteStamm

                    ' The Stamm record with IDGueteKoll 1 is added whatever Stamm_Ant holds, even
                    ' when it is DBNull or zero.
                    M3GueteStamm.IDHieb = HiebID
                    ' Copies the species from the BHD record, so the remapped code is the same in
                    ' both lists.
                    M3GueteStamm.BaumartID = M3GueteBHD.BaumartID
                    M3GueteStamm.KollektivID = 0
                    M3GueteStamm.IDBHD = 999
                    M3GueteStamm.IDGueteKoll = 1
                    'Güteklassen, Längen eintragen
                    If Not IsDBNull(dr("Stamm_Ant")) Then
                        M3GueteStamm.StammAnt_pz = dr("Stamm_Ant")
                    End If
                    If Not IsDBNull(dr("Gut1_Nr")) Then
                        M3GueteStamm.GueteID1 = dr("Gut1_Nr")
                    End If
                    If Not IsDBNull(dr("Gut2_Nr")) Then
                        M3GueteStamm.GueteID2 = dr("Gut2_Nr")
                    End If
                    If Not IsDBNull(dr("Gut3_Nr")) Then
                        M3GueteStamm.GueteID3 = dr("Gut3_Nr")
                    End If
                    If Not IsDBNull(dr("Lang1")) Then
                        M3GueteStamm.Laenge1_m = dr("Lang1")
                    End If
                    If Not IsDBNull(dr("Lang2")) Then
                        M3GueteStamm.Laenge2_m = dr("Lang2")
                    End If
                    alM3GueteStamm.Add(M3GueteStamm)

                    ' A new object is needed because the previous one is already in the list.
                    ' Changing it again would alter that stored entry.
                    M3GueteStamm = New clsHieb.M3GueteStamm

                    M3GueteStamm.IDHieb = HiebID
                    M3GueteStamm.BaumartID = M3GueteBHD.BaumartID
                    M3GueteStamm.KollektivID = 0
                    M3GueteStamm.IDBHD = 999
                    M3GueteStamm.IDGueteKoll = 2
                    'Güteklassen, Längen eintragen
                    If Not IsDBNull(dr("Stamm_Ant_K1")) Then
                        M3GueteStamm.StammAnt_pz = dr("Stamm_Ant_K1")
                    End If
                    ' The record for IDGueteKoll 2 is kept only when its share is positive. For
                    ' example, Stamm_Ant_K1 = 0 drops it, and the K1 quality and length columns
                    ' are then not read at all.
                    If M3GueteStamm.StammAnt_pz > 0 Then
                        If Not IsDBNull(dr("Gut1K1_Nr")) Then
                            M3GueteStamm.GueteID1 = dr("Gut1K1_Nr")
                        End If
                        If Not IsDBNull(dr("Gut2K1_Nr")) Then
                            M3GueteStamm.GueteID2 = dr("Gut2K1_Nr")
                        End If
                        If Not IsDBNull(dr("Gut3K1_Nr")) Then
                            M3GueteStamm.GueteID3 = dr("Gut3K1_Nr")
                        End If
                        If Not IsDBNull(dr("Lang1K1")) Then
                            M3GueteStamm.Laenge1_m = dr("Lang1K1")
                        End If
                        If Not IsDBNull(dr("Lang2K1")) Then
                            M3GueteStamm.Laenge2_m = dr("Lang2K1")
                        End If
                        alM3GueteStamm.Add(M3GueteStamm)
                    End If

                    ' The same pattern as above for the K2 columns, with IDGueteKoll 3.
                    M3GueteStamm = New clsHieb.M3GueteStamm

                    M3GueteStamm.IDHieb = HiebID
                    M3GueteStamm.BaumartID = M3GueteBHD.BaumartID
                    M3GueteStamm.KollektivID = 0
                    M3GueteStamm.IDBHD = 999
                    M3GueteStamm.IDGueteKoll = 3
                    'Güteklassen, Längen eintragen
                    If Not IsDBNull(dr("Stamm_Ant_K2")) Then
                        M3GueteStamm.StammAnt_pz = dr("Stamm_Ant_K2")
                    End If
                    If M3GueteStamm.StammAnt_pz > 0 Then
                        If Not IsDBNull(dr("Gut1K2_Nr")) Then
                            M3GueteStamm.GueteID1 = dr("Gut1K2_Nr")
                        End If
                        If Not IsDBNull(dr("Gut2K2_Nr")) Then
                            M3GueteStamm.GueteID2 = dr("Gut2K2_Nr")
                        End If
                        If Not IsDBNull(dr("Gut3K2_Nr")) Then
                            M3GueteStamm.GueteID3 = dr("Gut3K2_Nr")
                        End If
                        If Not IsDBNull(dr("Lang1K2")) Then
                            M3GueteStamm.Laenge1_m = dr("Lang1K2")
                        End If
                        If Not IsDBNull(dr("Lang2K2")) Then
                            M3GueteStamm.Laenge2_m = dr("Lang2K2")
                        End If
                        alM3GueteStamm.Add(M3GueteStamm)
                    End If

                    ' The same pattern for the K3 columns, with IDGueteKoll 4. So a row yields
                    ' between one and four Stamm records.
                    M3GueteStamm = New clsHieb.M3GueteStamm

                    M3GueteStamm.IDHieb = HiebID
                    M3GueteStamm.BaumartID = M3GueteBHD.BaumartID
                    M3GueteStamm.KollektivID = 0
                    M3GueteStamm.IDBHD = 999
                    M3GueteStamm.IDGueteKoll = 4
                    'Güteklassen, Längen eintragen
                    If Not IsDBNull(dr("Stamm_Ant_K3")) Then
                        M3GueteStamm.StammAnt_pz = dr("Stamm_Ant_K3")
                    End If
                    If M3GueteStamm.StammAnt_pz > 0 Then
                        If Not IsDBNull(dr("Gut1K3_Nr")) Then
                            M3GueteStamm.GueteID1 = dr("Gut1K3_Nr")
                        End If
                        If Not IsDBNull(dr("Gut2K3_Nr")) Then
                            M3GueteStamm.GueteID2 = dr("Gut2K3_Nr")
                        End If
                        If Not IsDBNull(dr("Gut3K3_Nr")) Then
                            M3GueteStamm.GueteID3 = dr("Gut3K3_Nr")
                        End If
                        If Not IsDBNull(dr("Lang1K3")) Then
                            M3GueteStamm.Laenge1_m = dr("Lang1K3")
                        End If
                        If Not IsDBNull(dr("Lang2K3")) Then
                            M3GueteStamm.Laenge2_m = dr("Lang2K3")
                        End If
                        alM3GueteStamm.Add(M3GueteStamm)
                    End If
                Catch ex As Exception
                    ' When an exception occurs partway through a row, the records already added
                    ' for that row stay in the lists. For example, the BHD record stays even if
                    ' reading a K2 column fails.
                    Dim strMsg As String = "Fehler: clsImportAltdaten.SetTabelleM3GueteBHDuStamm: Datensatz konnte nicht hinzugefügt werden !  Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & AkeySTRING & ") IDHiebneu=" & If(M3GueteBHD Is Nothing, "", M3GueteBHD.IDHieb.ToString) & " IDBaumart=" & If(M3GueteBHD Is Nothing, "", M3GueteBHD.BaumartID.ToString) & " System-Meldetext:" & ex.Message
                    ErrorImport.FehlerHinzufügen(strMsg)
                End Try
            End If
        Next

        ' The Stamm list is inserted only together with the BHD list. Every Stamm record is added
        ' after its row's BHD record, so an empty BHD list also means an empty Stamm list.
        If alM3GueteBHD.Count > 0 Then
            InsertM3GueteBhd(alM3GueteBHD)
            InsertM3GueteStamm(alM3GueteStamm)
        Else
            SetTabelleM3GueteBHDuStamm = False
        End If

    End Function

    ''' <summary>
    ''' Builds up to three quality records for each matched row, one for each positive percentage in
    ''' IN_Proz, IF_Proz and IK_Proz, then inserts them in one batch.
    ''' </summary>
    Private Function SetTabelleM3GueteIL(ByVal tblM3IL As DataTable) As Boolean

        Dim HiebID As Integer
        Dim alM3GueteIL As New ArrayList

        ' Assigned only when a record is created, so the Catch block reports the last record
        ' built, if any.
        Dim M3GueteIL As clsHieb.M3GueteIL = Nothing

        SetTabelleM3GueteIL = True

        For Each dr As DataRow In tblM3IL.Rows
            Dim key As New clsKeyAltdaten
            'set the values
            If Not IsDBNull(dr("FWJ")) Then
                key.FWJ = dr("FWJ")
            End If
            If Not IsDBNull(dr("FA")) Then
                key.FA = dr("FA")
            End If
            If Not IsDBNull(dr("FB")) Then
                key.FB = dr("FB")
            End If
            If Not IsDBNull(dr("Hnr")) Then
                key.Hnr = dr("Hnr")
            End If
            If Not IsDBNull(dr("Var")) Then
                key.Var = dr("Var")
            End If
            ' This key must be in the same column order as the primary key of tblZuordnungHiebID,
            ' as in the function above.
            Dim AkeySAFT() As String = {key.FWJ.ToString, key.FA.ToString, key.FB.ToString, key.Hnr.ToString, key.Var.ToString}
            Dim AkeySTRING As String = String.Join(",", AkeySAFT)
            Dim dr2Find As DataRow = tblZuordnungHiebID.Rows.Find(AkeySAFT)
            If Not dr2Find Is Nothing Then

                Try

                    HiebID = dr2Find("HiebIDneu")
                    ' Reset to 0 for each row, so a DBNull percentage counts as zero. A value
                    ' outside the Short range throws an overflow that is caught below.
                    Dim M3ILin As Short = 0, M3ILf As Short = 0, M3ILfa As Short = 0

                    If Not IsDBNull(dr("IN_Proz")) Then
                        M3ILin = dr("IN_Proz")
                    End If
                    If Not IsDBNull(dr("IF_Proz")) Then
                        M3ILf = dr("IF_Proz")
                    End If
                    If Not IsDBNull(dr("IK_Proz")) Then
                        M3ILfa = dr("IK_Proz")
                    End If
                    'BaumartID, Sorte, ILCode
                    If M3ILin > 0 Then
                        M3GueteIL = New clsHieb.M3GueteIL
                        M3GueteIL.IDHieb = HiebID
                        If Not IsDBNull(dr("Ba")) Then
                            M3GueteIL.BaumartID = dr("Ba")
                            ' The same remapping as above: species codes above 90 go through
                            ' GetNeueBaumartID.
                            If M3GueteIL.BaumartID > 90 Then
                                M3GueteIL.BaumartID = GetNeueBaumartID(M3GueteIL.BaumartID)
                            End If
                        End If
                        M3GueteIL.KollektivID = 0
                        ' GueteID 100 marks the IN_Proz share, and 110 and 120 below mark IF_Proz
                        ' and IK_Proz.
                        M3GueteIL.GueteID = 100
                        M3GueteIL.IDHerkunft = 0
                        M3GueteIL.IDGQual = 4
                        ' Reads IN_Proz again from the row. This is the same value already checked
                        ' in M3ILin.
                        If Not IsDBNull(dr("IN_Proz")) Then
                            M3GueteIL.StammAnt_pz = dr("IN_Proz")
                        End If
                        alM3GueteIL.Add(M3GueteIL)
                    End If

                    ' The IF_Proz record has the same structure, with GueteID 110 and IDGQual 4.
                    If M3ILf > 0 Then
                        M3GueteIL = New clsHieb.M3GueteIL
                        M3GueteIL.IDHieb = HiebID
                        If Not IsDBNull(dr("Ba")) Then
                            M3GueteIL.BaumartID = dr("Ba")
                            If M3GueteIL.BaumartID > 90 Then
                                M3GueteIL.BaumartID = GetNeueBaumartID(M3GueteIL.BaumartID)
                            End If
                        End If
                        M3GueteIL.KollektivID = 0
                        M3GueteIL.GueteID = 110
                        M3GueteIL.IDHerkunft = 0
                        M3GueteIL.IDGQual = 4
                        If Not IsDBNull(dr("IF_Proz")) Then
                            M3GueteIL.StammAnt_pz = dr("IF_Proz")
                        End If
                        alM3GueteIL.Add(M3GueteIL)
                    End If

                    ' The IK_Proz record differs from the other two only by GueteID 120 and
                    ' IDGQual 5.
                    If M3ILfa > 0 Then
                        M3GueteIL = New clsHieb.M3GueteIL
                        M3GueteIL.IDHieb = HiebID
                        If Not IsDBNull(dr("Ba")) Then
                            M3GueteIL.BaumartID = dr("Ba")
                            If M3GueteIL.BaumartID > 90 Then
                                M3GueteIL.BaumartID = GetNeueBaumartID(M3GueteIL.BaumartID)
                            End If
                        End If
                        M3GueteIL.KollektivID = 0
                        M3GueteIL.GueteID = 120
                        M3GueteIL.IDHerkunft = 0
                        M3GueteIL.IDGQual = 5
                        If Not IsDBNull(dr("IK_Proz")) Then
                            M3GueteIL.StammAnt_pz = dr("IK_Proz")
                        End If
                        alM3GueteIL.Add(M3GueteIL)
                    End If
                Catch ex As Exception
                    ' Records from this row that were added before the exception remain in the
                    ' list and are inserted later.
                    Dim strMsg As String = "Fehler: clsImportAltdaten.SetTabelleM3GueteIL: Datensatz konnte nicht hinzugefügt werden !  Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" & AkeySTRING & ") IDHiebneu=" & If(M3GueteIL Is Nothing, "", M3GueteIL.IDHieb.ToString) & " IDBaumart=" & If(M3GueteIL Is Nothing, "", M3GueteIL.BaumartID.ToString) & " System-Meldetext: " & ex.Message
                    ErrorImport.FehlerHinzufügen(strMsg)
                End Try
            End If
        Next

        ' Returns False when no row produced a record. That happens when every row is unmatched or
        ' all its percentages are zero, and also when the input table is empty.
        If alM3GueteIL.Count > 0 Then
            InsertM3GueteIL(alM3GueteIL)
        Else
            SetTabelleM3GueteIL = False
        End If

    End Function

End Class
