Option Strict Off
Option Explicit On

Imports System.Data

Partial Public Class clsImportAltdaten

#Region "Set-Tabellen"
    ' Funktion: generiert aus der Quell-DataTable  die Destination-DataTable und fügt diese in die ZielDB ein
    Private Function SetTabelleM6TALos(ByVal tblTALos As DataTable) As Boolean
        Dim TALosList As New ArrayList
        Dim TALos As clsHieb.M6TeilarbeitLos = Nothing
        Dim KeyAltdaten As clsKeyAltdaten
        Dim NeueHiebID As Integer
        Dim Str As String
        Dim FoundRow As DataRow

        SetTabelleM6TALos = True
        For Each dr As DataRow In tblTALos.Rows
            ' Struktur DataTable tblTALos
            '   [FWJ] [smallint] NOT NULL ,
            '   [FA] [smallint] NOT NULL ,
            '   [FB] [smallint] NOT NULL ,
            '   [Ab_Nr] [tinyint] NOT NULL ,
            '   [Los_Nr] [smallint] NOT NULL ,
            '   [Hnr] [smallint] NOT NULL ,
            '   [Var] [smallint] NOT NULL ,
            '   [Ba] [smallint] NOT NULL ,
            'Altdatenschlüssel ermitteln
            KeyAltdaten = New clsKeyAltdaten
            'Altdatenschlüssel (FWJ,FA,FB,Hnr,Var)
            If IsDBNull(dr("FWJ")) = False Then KeyAltdaten.FWJ = CShort(dr("FWJ"))
            If IsDBNull(dr("FA")) = False Then KeyAltdaten.FA = CShort(dr("FA"))
            If IsDBNull(dr("FB")) = False Then KeyAltdaten.FB = CInt(dr("FB"))
            If IsDBNull(dr("Hnr")) = False Then KeyAltdaten.Hnr = CShort(dr("Hnr"))
            If IsDBNull(dr("Var")) = False Then KeyAltdaten.Var = CShort(dr("Var"))
            'Datensatz suchen
            Str = KeyAltdaten.FWJ.ToString + "," + KeyAltdaten.FA.ToString + "," + KeyAltdaten.FB.ToString + "," + KeyAltdaten.Hnr.ToString + "," + KeyAltdaten.Var.ToString
            ' Find needs tblZuordnungHiebID to have a five-column primary key in exactly this
            ' order (FWJ, FA, FB, Hnr, Var). The string values are converted to the key column
            ' types.
            FoundRow = tblZuordnungHiebID.Rows.Find(New String() {KeyAltdaten.FWJ.ToString, KeyAltdaten.FA.ToString, KeyAltdaten.FB.ToString, KeyAltdaten.Hnr.ToString, KeyAltdaten.Var.ToString})
            ' Rows whose old key has no new harvest ID are skipped without an error entry, so they
            ' never show up in the import log.
            If FoundRow Is Nothing Then
                ' Datensatz wurde nicht gefunden => deshalb analysiert man auch hier nicht weiter
            Else
                ' Datensatz wurde gefunden => deshalb übertragen und hinzufügen
                Try
                    TALos = New clsHieb.M6TeilarbeitLos
                    NeueHiebID = CInt(FoundRow("HiebIDneu"))
                    TALos.IDHieb = NeueHiebID
                    If IsDBNull(dr("Ab_Nr")) = False Then TALos.IDTeilarbeit = CShort(dr("Ab_Nr"))
                    If IsDBNull(dr("Los_Nr")) = False Then TALos.IDLosNr = CShort(dr("Los_Nr"))
                    If IsDBNull(dr("Ba")) = False Then
                        TALos.BaumartID = CShort(dr("Ba"))
                        ' Species codes up to 90 are taken over unchanged; only codes above 90 go
                        ' through the species conversion.
                        If TALos.BaumartID > 90 Then TALos.BaumartID = GetNeueBaumartID(TALos.BaumartID)
                    End If
                    TALosList.Add(TALos)
                Catch ex As Exception
                    ' Built from the object of the current row; fields not yet set when the
                    ' exception occurred keep their initial values in the message.
                    Dim Meldung As String = "Fehler: clsImportAltdaten.SetTabelleM6TALos: " _
                            + "Datensatz konnte nicht hinzugefügt werden !  " _
                            + "Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" + Str + ")" _
                            + " IDHiebneu=" + TALos.IDHieb.ToString + ", IDTeilarbeit=" + TALos.IDTeilarbeit.ToString _
                            + " System-Meldetext: " + ex.Message
                    ErrorImport.FehlerHinzufügen(Meldung)
                End Try
            End If
        Next
        ' All collected records are written in one insert after the loop. The function returns
        ' False when nothing was collected: empty source, no mapped keys, or every row failed.
        If TALosList.Count > 0 Then
            InsertM6TALos(TALosList)
        Else
            SetTabelleM6TALos = False
        End If
    End Function

    ' Funktion: generiert aus der Quell-DataTable  die Destination-DataTable und fügt diese in die ZielDB ein
    Private Function SetTabelleM6ZuschlagWV(ByVal tblM6ZuschlagWV As DataTable) As Boolean
        Dim ZuschlagWVList As New ArrayList
        Dim ZuschlagWV As clsHieb.M6ZuschlagBaumWV = Nothing
        Dim KeyAltdaten As clsKeyAltdaten
        Dim NeueHiebID As Integer
        Dim Str As String
        Dim FoundRow As DataRow

        ' Stays True only if at least one surcharge record is handed to the insert.
        SetTabelleM6ZuschlagWV = True
        For Each dr As DataRow In tblM6ZuschlagWV.Rows
            ' Struktur DataTable tblM6ZuschlagWV
            '   [FWJ] [smallint] NULL ,
            '   [FA] [smallint] NULL ,
            '   [FB] [smallint] NULL ,
            '   [Ab_Nr] [tinyint] NULL CONSTRAINT [DF__WV_Fristigk___Flag_Ku__664ACCB2] DEFAULT (0),
            '   [Los_Nr] [tinyint] NULL CONSTRAINT [DF__WV_Fristigk___Flag_Ve__673EF0EB] DEFAULT (0),
            '   [Hnr] [int] NULL ,
            '   [Var] [tinyint] NULL ,
            '   [Ba] [int] NULL ,
            '   [Kurzholz] [bit] NOT NULL CONSTRAINT [DF__WV_Fristigk___Flag_Ku__7C76259C] DEFAULT (0),
            '   [vermessen] [bit] NOT NULL CONSTRAINT [DF__WV_Fristigk___Flag_Ve__7D6A49D5] DEFAULT (0),
            'Altdatenschlüssel ermitteln
            KeyAltdaten = New clsKeyAltdaten
            'Altdatenschlüssel (FWJ,FA,FB,Hnr,Var)
            If IsDBNull(dr("FWJ")) = False Then KeyAltdaten.FWJ = CShort(dr("FWJ"))
            If IsDBNull(dr("FA")) = False Then KeyAltdaten.FA = CShort(dr("FA"))
            If IsDBNull(dr("FB")) = False Then KeyAltdaten.FB = CInt(dr("FB"))
            If IsDBNull(dr("Hnr")) = False Then KeyAltdaten.Hnr = CShort(dr("Hnr"))
            If IsDBNull(dr("Var")) = False Then KeyAltdaten.Var = CShort(dr("Var"))
            'Datensatz suchen
            Str = KeyAltdaten.FWJ.ToString + "," + KeyAltdaten.FA.ToString + "," + KeyAltdaten.FB.ToString + "," + KeyAltdaten.Hnr.ToString + "," + KeyAltdaten.Var.ToString
            FoundRow = tblZuordnungHiebID.Rows.Find(New String() {KeyAltdaten.FWJ.ToString, KeyAltdaten.FA.ToString, KeyAltdaten.FB.ToString, KeyAltdaten.Hnr.ToString, KeyAltdaten.Var.ToString})
            If FoundRow Is Nothing Then
                ' Datensatz wurde nicht gefunden => deshalb analysiert man auch hier nicht weiter
            Else
                ' Datensatz wurde gefunden => deshalb übertragen und hinzufügen
                Try
                    ZuschlagWV = New clsHieb.M6ZuschlagBaumWV
                    NeueHiebID = CInt(FoundRow("HiebIDneu"))
                    ZuschlagWV.IDHieb = NeueHiebID
                    If IsDBNull(dr("Ab_Nr")) = False Then ZuschlagWV.IDTeilarbeit = CShort(dr("Ab_Nr"))
                    If IsDBNull(dr("Ba")) = False Then
                        ZuschlagWV.BaumartID = CShort(dr("Ba"))
                        ' Same species conversion as for lots: only codes above 90 are mapped.
                        If ZuschlagWV.BaumartID > 90 Then ZuschlagWV.BaumartID = GetNeueBaumartID(ZuschlagWV.BaumartID)
                    End If
                    If IsDBNull(dr("Kurzholz")) = False Then ZuschlagWV.FlagKurzholz = CBool(dr("Kurzholz"))
                    If IsDBNull(dr("vermessen")) = False Then ZuschlagWV.FlagVermessen = CBool(dr("vermessen"))
                    ZuschlagWVList.Add(ZuschlagWV)
                Catch ex As Exception
                    Dim Meldung As String = "Fehler: clsImportAltdaten.SetTabelleM6ZuschlagWV: " _
                           + "Datensatz konnte nicht hinzugefügt werden !  " _
                           + "Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" + Str + ")" _
                           + " IDHiebneu=" + ZuschlagWV.IDHieb.ToString + ", IDTeilarbeit=" + ZuschlagWV.IDTeilarbeit.ToString _
                           + " System-Meldetext:" + ex.Message
                    ErrorImport.FehlerHinzufügen(Meldung)
                End Try
            End If
        Next
        If ZuschlagWVList.Count > 0 Then
            InsertM6ZuschlagWV(ZuschlagWVList)
        Else
            SetTabelleM6ZuschlagWV = False
        End If
    End Function

    ' Funktion: generiert aus der Quell-DataTable  die Destination-DataTable und fügt diese in die ZielDB ein
    Private Function SetTabelleM6ZuschlagESTuKSV(ByVal tblM6ZuschlagESTuKSV As DataTable) As Boolean
        Dim ZuschlagESTuKSVList As New ArrayList
        Dim ZuschlagESTuKSV As clsHieb.M6ZuschlagBaumESTuKSV = Nothing
        Dim KeyAltdaten As clsKeyAltdaten
        Dim NeueHiebID As Integer
        Dim Str As String
        Dim FoundRow As DataRow

        ' Stays True only if at least one record is handed to the insert.
        SetTabelleM6ZuschlagESTuKSV = True
        For Each dr As DataRow In tblM6ZuschlagESTuKSV.Rows
            ' Struktur DataTable tblM6ZuschlagESTuKSV
            '   [FWJ] [smallint] NULL ,
            '   [FA] [smallint] NULL ,
            '   [FB] [smallint] NULL ,
            '   [Ab_Nr] [tinyint] NULL ,
            '   [Los_Nr] [tinyint] NULL ,
            '   [Hnr] [int] NULL ,
            '   [Var] [tinyint] NULL ,
            '   [Ba] [int] NULL ,
            '   [Summe] [decimal](18, 0) NULL ,
            '   [gesiehbt] [bit] NOT NULL,
            '   [entrindet] [bit] NOT NULL ,
            '   [gesaegt] [bit] NOT NULL,
            '   [Formstufe] [tinyint] NOT NULL
            'Altdatenschlüssel ermitteln
            KeyAltdaten = New clsKeyAltdaten
            'Altdatenschlüssel (FWJ,FA,FB,Hnr,Var)
            If IsDBNull(dr("FWJ")) = False Then KeyAltdaten.FWJ = CShort(dr("FWJ"))
            If IsDBNull(dr("FA")) = False Then KeyAltdaten.FA = CShort(dr("FA"))
            If IsDBNull(dr("FB")) = False Then KeyAltdaten.FB = CInt(dr("FB"))
            If IsDBNull(dr("Hnr")) = False Then KeyAltdaten.Hnr = CShort(dr("Hnr"))
            If IsDBNull(dr("Var")) = False Then KeyAltdaten.Var = CShort(dr("Var"))
            'Datensatz suchen
            Str = KeyAltdaten.FWJ.ToString + "," + KeyAltdaten.FA.ToString + "," + KeyAltdaten.FB.ToString + "," + KeyAltdaten.Hnr.ToString + "," + KeyAltdaten.Var.ToString
            FoundRow = tblZuordnungHiebID.Rows.Find(New String() {KeyAltdaten.FWJ.ToString, KeyAltdaten.FA.ToString, KeyAltdaten.FB.ToString, KeyAltdaten.Hnr.ToString, KeyAltdaten.Var.ToString})
            If FoundRow Is Nothing Then
                ' Datensatz wurde nicht gefunden => deshalb analysiert man auch hier nicht weiter
            Else
                ' Datensatz wurde gefunden => deshalb übertragen und hinzufügen
                Try
                    ZuschlagESTuKSV = New clsHieb.M6ZuschlagBaumESTuKSV
                    NeueHiebID = CInt(FoundRow("HiebIDneu"))
                    ZuschlagESTuKSV.IDHieb = NeueHiebID
                    If IsDBNull(dr("Ab_Nr")) = False Then ZuschlagESTuKSV.IDTeilarbeit = CShort(dr("Ab_Nr"))
                    If IsDBNull(dr("Ba")) = False Then
                        ZuschlagESTuKSV.BaumartID = CShort(dr("Ba"))
                        If ZuschlagESTuKSV.BaumartID > 90 Then ZuschlagESTuKSV.BaumartID = GetNeueBaumartID(ZuschlagESTuKSV.BaumartID)
                    End If
                    If IsDBNull(dr("entrindet")) = False Then ZuschlagESTuKSV.FlagEntrindet = CBool(dr("entrindet"))
                    ' The old "Formstufe" column is stored as the new height level.
                    If IsDBNull(dr("Formstufe")) = False Then ZuschlagESTuKSV.Hoehenstufe = CShort(dr("Formstufe"))
                    ' The decimal sum is narrowed to Single for the new surcharge field.
                    If IsDBNull(dr("Summe")) = False Then ZuschlagESTuKSV.SummeZuschlagB = CSng(dr("Summe"))
                    ZuschlagESTuKSVList.Add(ZuschlagESTuKSV)
                Catch ex As Exception
                    Dim Meldung As String = "Fehler: clsImportAltdaten.SetTabelleM6ZuschlagESTuKSV: " _
                           + "Datensatz konnte nicht hinzugefügt werden !  " _
                           + "Altdatensatzschlüssel (FWJ,FA,FB,Hnr,Var=" + Str + ")" _
                           + " IDHiebneu=" + ZuschlagESTuKSV.IDHieb.ToString + ", IDTeilarbeit=" + ZuschlagESTuKSV.IDTeilarbeit.ToString _
                           + " System-Meldetext:" + ex.Message
                    ErrorImport.FehlerHinzufügen(Meldung)
                End Try
            End If
        Next
        ' Records are inserted only as one batch; an empty list means False and no insert.
        If ZuschlagESTuKSVList.Count > 0 Then
            InsertM6ZuschlagESTuKSV(ZuschlagESTuKSVList)
        Else
            SetTabelleM6ZuschlagESTuKSV = False
        End If
    End Function

    Private Function SetTableVorSortiment(ByVal tblVorgabeSortiment As DataTable) As Boolean
        Dim SortimentList As New ArrayList
        Dim Sortiment As clsHieb.VorgabeSortiment = Nothing
        Dim KeyAltdaten As clsKeyAltdaten
        Dim Meldung As String
        Dim Nr As Integer
        Dim GueteAltID As Short
        Dim GueteNeuID As Short
        Dim Herkunft As Single = 0.0

        ' Stays True only if at least one preset reaches InsertVor4Sortimente.
        SetTableVorSortiment = True
        Nr = 0
        For Each dr As DataRow In tblVorgabeSortiment.Rows
            ' Struktur DataTable tblVorgabeSortiment
            '   [Ba_Nr] [smallint] NULL ,
            '   [Sortiment_Nr] [int] IDENTITY (1, 1) NOT NULL ,
            '   [Sortiment] [nvarchar] (10) NULL ,
            '   [HKS_Sorte_Nr] [smallint] NULL ,
            '   [Datum] [smalldatetime] NULL ,
            '   [Mittenring] [bit] NOT NULL ,
            '   [Klammerstamm] [bit] NULL ,
            '   [Baumfallende] [bit] NOT NULL ,
            '   [KranBaum] [bit] NOT NULL ,
            '   [KranKrone] [bit] NOT NULL ,
            '   [Lang_Min] [decimal](18, 0) NULL ,
            '   [Lang_Max] [decimal](18, 0) NULL ,
            '   [Lang_Zugabe] [decimal](18, 0) NULL ,
            '   [Lang_Rund] [decimal](18, 2) NULL ,
            '   [Dm_Min] [smallint] NULL ,
            '   [Dm_Max] [smallint] NULL ,
            '   [Zopf_Min] [smallint] NULL ,
            '   [Zopf_Max] [smallint] NULL ,
            '   [HKSGut_von_Nr] [smallint] NULL ,
            '   [HKSGut_bis_Nr] [smallint] NULL ,
            '   [NaechstAbschnittC] [bit] NOT NULL ,
            '   [Festmeter] [bit] NOT NULL ,
            '   [LosMenge] [decimal](18, 0) NULL ,
            '   [TeilarbeitMenge] [decimal](18, 0) NULL ,
            '   [Bemerkung] [nvarchar] (250) NULL ,
            '   [gesetzt] [bit] NOT NULL ,
            '   [abgelaengt] [bit] NOT NULL ,
            '   [vermessen] [bit] NOT NULL ,
            '   [abgelegt] [bit] NOT NULL ,
            '   [entrindet] [bit] NOT NULL ,
            '   [Masse_Einheit_Nr] [tinyint] NULL,
            '   [Herkunft_Nr]: real
            KeyAltdaten = New clsKeyAltdaten
            Try
                Sortiment = New clsHieb.VorgabeSortiment
                Nr += 1
                ' Nothing is inserted until after the loop, so the last ID stays the same for
                ' every row and Nr keeps the new IDs apart, e.g. last ID 120 gives 121, 122, 123.
                ' Nr also counts rows that fail later, which leaves gaps.
                Sortiment.IDSortiment = clsDB.GetLastID("IDSortiment", "Vor4Sortimente") + Nr
                If IsDBNull(dr("Ba_Nr")) = False Then
                    Sortiment.BaumartID = CShort(dr("Ba_Nr"))
                    If Sortiment.BaumartID > 90 Then Sortiment.BaumartID = GetNeueBaumartID(Sortiment.BaumartID)
                End If
                If IsDBNull(dr("Sortiment")) = False Then Sortiment.SortimentName = CStr(dr("Sortiment"))
                ' The date is converted through its text form, so it relies on the current culture
                ' for both formatting and parsing.
                If IsDBNull(dr("Datum")) = False Then Sortiment.Datum = Date.Parse(CStr(dr("Datum")))
                If IsDBNull(dr("HKS_Sorte_Nr")) = False Then Sortiment.HKSSorteID = CShort(dr("HKS_Sorte_Nr"))

                ' Reset for each bound so a missing "to" quality never reuses the "from" value.
                GueteAltID = -1
                If IsDBNull(dr("HKSGut_von_Nr")) = False Then
                    GueteAltID = CShort(dr("HKSGut_von_Nr"))
                    ' Old quality codes are always converted; the new ID is set only when the
                    ' source field is not NULL.
                    Sortiment.GuetevonID = GetNeueGueteID(GueteAltID)
                End If
                GueteAltID = -1
                If IsDBNull(dr("HKSGut_bis_Nr")) = False Then
                    GueteAltID = CShort(dr("HKSGut_bis_Nr"))
                    Sortiment.GueteBisID = GetNeueGueteID(GueteAltID)
                End If
                ' Set only when the flag is True; otherwise the property keeps its initial value.
                If IsDBNull(dr("NaechstAbschnittC")) = False Then If CBool(dr("NaechstAbschnittC")) = True Then Sortiment.NaechstAbschnittGute = 50
                If IsDBNull(dr("Klammerstamm")) = False Then Sortiment.Klammerstamm = CBool(dr("Klammerstamm"))
                If IsDBNull(dr("Baumfallende")) = False Then Sortiment.Baumfallende = CBool(dr("Baumfallende"))
                If IsDBNull(dr("KranBaum")) = False Then Sortiment.KranBaum = CBool(dr("KranBaum"))
                If IsDBNull(dr("KranKrone")) = False Then Sortiment.KranWipfel = CBool(dr("KranKrone"))

                If IsDBNull(dr("Lang_Min")) = False Then Sortiment.LaengeMin_m = CSng(dr("Lang_Min"))
                If IsDBNull(dr("Lang_Max")) = False Then Sortiment.LaengeMax_m = CSng(dr("Lang_Max"))
                ' The decimal allowance is narrowed to Short, so any fraction is lost.
                If IsDBNull(dr("Lang_Zugabe")) = False Then Sortiment.ZugabeWert = CShort(dr("Lang_Zugabe"))
                If IsDBNull(dr("Lang_ZugabeEinheit")) = False Then
                    Sortiment.ZugabeEinheit = CStr(dr("Lang_ZugabeEinheit"))
                    ' Normalises the allowance unit to exactly "%" or "cm". Any text containing
                    ' "%" becomes "%" and everything else becomes "cm", e.g. " % " gives "%" and
                    ' "mm" gives "cm".
                    Select Case Sortiment.ZugabeEinheit.Trim
                        Case "%"
                            Sortiment.ZugabeEinheit = "%"
                        Case "cm"
                            Sortiment.ZugabeEinheit = "cm"
                        Case Else
                            If Sortiment.ZugabeEinheit.Contains("%") Then
                                Sortiment.ZugabeEinheit = "%"
                            Else
                                Sortiment.ZugabeEinheit = "cm"
                            End If
                    End Select
                End If
                If IsDBNull(dr("Lang_Rund")) = False Then Sortiment.LaengeRund_m = CSng(dr("Lang_Rund"))
                If IsDBNull(dr("Dm_Min")) = False Then Sortiment.DmMin_cm = CShort(dr("Dm_Min"))
                If IsDBNull(dr("Dm_Max")) = False Then Sortiment.DmMax_cm = CShort(dr("Dm_Max"))
                If IsDBNull(dr("Zopf_Min")) = False Then Sortiment.DzMin_cm = CShort(dr("Zopf_Min"))
                If IsDBNull(dr("Zopf_Max")) = False Then Sortiment.DzMax_cm = CShort(dr("Zopf_Max"))
                ' Always False for imported presets, whatever the source row holds.
                Sortiment.FlagDmDzmRind = False
                If IsDBNull(dr("entrindet")) = False Then Sortiment.Entrindet = CBool(dr("entrindet"))
                If IsDBNull(dr("Mittenring")) = False Then Sortiment.Mittenring = CBool(dr("Mittenring"))
                If IsDBNull(dr("vermessen")) = False Then Sortiment.Vermessen = CBool(dr("vermessen"))
                If IsDBNull(dr("abgelaengt")) = False Then Sortiment.Abgelaengt = CBool(dr("abgelaengt"))
                If IsDBNull(dr("gesetzt")) = False Then Sortiment.Gesetzt = CBool(dr("gesetzt"))
                If IsDBNull(dr("abgelegt")) = False Then Sortiment.Abgelegt = CBool(dr("abgelegt"))

                If IsDBNull(dr("Masse_Einheit_Nr")) = False Then Sortiment.EinheitMengeID = CShort(dr("Masse_Einheit_Nr"))
                If IsDBNull(dr("Bemerkung")) = False Then Sortiment.Bemerkung = CStr(dr("Bemerkung"))

                Herkunft = 0.0
                ' Defaults to 0 so a NULL or unknown origin still gives a valid record; only IDs
                ' accepted by CheckHerkunftID are kept.
                Sortiment.IDHerkunft = 0
                If IsDBNull(dr("Herkunft_Nr")) = False Then
                    Herkunft = CSng(dr("Herkunft_Nr"))
                    ' CStr then Integer.Parse only accepts a whole number, so a fractional origin
                    ' such as 2.5 makes Parse throw and the whole row goes to the error log
                    ' instead of the import list.
                    If CheckHerkunftID(Integer.Parse(CStr(Herkunft))) = True Then
                        Sortiment.IDHerkunft = (Integer.Parse(CStr(Herkunft)))
                    End If
                End If
                ' Every imported preset starts active.
                Sortiment.Inaktiv = False
                ' Datensatzobjekt zur ArrayList hinzufügen
                SortimentList.Add(Sortiment)
            Catch ex As Exception
                ' Preset rows have no old harvest key, so only the preset name identifies the
                ' failed record.
                Dim Meldung1 As String = "Fehler: clsImportAltdaten.SetTableVorSortiment: " _
                       + "Datensatz konnte nicht hinzugefügt werden !  " _
                       + "Altdatensortiment =" + Sortiment.Sortiment _
                       + " System-Meldetext:" + ex.Message
                ErrorImport.FehlerHinzufügen(Meldung1)
            End Try
        Next
        ' Presets are inserted in one batch after all rows are read; with none collected the
        ' result is False.
        If SortimentList.Count > 0 Then
            InsertVor4Sortimente(SortimentList)
        Else
            SetTableVorSortiment = False
        End If
    End Function

#End Region

End Class
