''' <summary>Height-curve add-on (clsDB.ResBaHiebErntekosten, clsDB_Ressourcen, clsSerie: height class; frmSoTafel: height).</summary>
Public Interface IfvaHoehenkurven
    Function GetHoehenStufe(ByVal HoehenstufeID As Integer, ByVal Bhd_cm As Single, ByVal Hoehe_m As Single) As Short
    Function GetHg_m(ByVal HerkunftID As Integer, ByVal Bhd_cm As Single, ByVal HoehenStufe As Integer) As Single
End Interface

''' <summary>
''' One height curve per height class k = 1 (lowest) to 4 (highest) (DefM2ESTHoehenstufe.IDHoeEST):
''' h = 1.3 + (a1 + (k - 1) * da) * exp(-b / Bhd), rising with the diameter. The model ID is the
''' species' DefBaHoehenstufe.IDBaHoehenstufe, which the program passes to both functions.
''' </summary>
Public Class Hoehenkurven
    Implements IfvaHoehenkurven

    Private Const ANZAHLSTUFEN As Integer = 4
    ' b, a1, da per model (1 Fichte/Tanne, 2 Kiefer/Laerche, 3 Buche/Laubholz, 4 Eiche); row 0
    ' serves unknown IDs.
    Private Shared ReadOnly Par(,) As Single = {{12, 26, 5}, {12, 26, 5}, {9, 22, 4}, {10, 24, 5}, {10, 22, 4}}

    ''' <summary>Mean height in m of the class curve at Bhd_cm (class clamped to 1..4); 0 without a BHD.</summary>
    Public Function GetHg_m(ByVal HerkunftID As Integer, ByVal Bhd_cm As Single, ByVal HoehenStufe As Integer) As Single Implements IfvaHoehenkurven.GetHg_m
        If Bhd_cm <= 0 Then Return 0
        Dim m As Integer = If(HerkunftID > 0 AndAlso HerkunftID <= Par.GetUpperBound(0), HerkunftID, 0)
        Dim k As Integer = Math.Min(Math.Max(HoehenStufe, 1), ANZAHLSTUFEN)
        Return CSng(1.3 + (Par(m, 1) + (k - 1) * Par(m, 2)) * Math.Exp(-Par(m, 0) / Bhd_cm))
    End Function

    ''' <summary>The class whose curve lies nearest to the height at this BHD; 0 without BHD or height.</summary>
    Public Function GetHoehenStufe(ByVal HoehenstufeID As Integer, ByVal Bhd_cm As Single, ByVal Hoehe_m As Single) As Short Implements IfvaHoehenkurven.GetHoehenStufe
        If Bhd_cm <= 0 OrElse Hoehe_m <= 0 Then Return 0
        Dim best As Short = 1
        For k As Short = 2 To ANZAHLSTUFEN
            If Math.Abs(GetHg_m(HoehenstufeID, Bhd_cm, k) - Hoehe_m) < Math.Abs(GetHg_m(HoehenstufeID, Bhd_cm, best) - Hoehe_m) Then best = k
        Next
        Return best
    End Function
End Class
