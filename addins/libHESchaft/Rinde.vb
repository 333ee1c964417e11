''' <summary>Bark add-on: diameter under bark (modOptimierung.BaumDatenOpti).</summary>
Public Interface IfvaRinde
    Function DuOhneRinde_cm(ByVal RindeID As Integer, ByVal Hoehe_m As Single, ByVal h_m As Single, ByVal Dx_cm As Single) As Single
End Interface

''' <summary>
''' Double bark thickness in cm = (a + b * Dx) * (1 + c * s), s falling from 1 at the ground to 0
''' at a third of the tree height Hoehe_m (thicker bark at the butt); h_m is the measuring height.
''' </summary>
Public Class Rinde
    Implements IfvaRinde

    ' a, b, c per bark model (DefBaRinde.IDBaRD 1 Fichte/Tanne, 2 Kiefer/Laerche, 3 Buche/Laubholz,
    ' 4 Eiche); row 0 serves unknown IDs.
    Private Shared ReadOnly Par(,) As Single = {{0.4, 0.035, 0}, {0.4, 0.035, 0}, {0.3, 0.06, 0.6}, {0.2, 0.02, 0}, {0.5, 0.07, 0.3}}

    Public Function DuOhneRinde_cm(ByVal RindeID As Integer, ByVal Hoehe_m As Single, ByVal h_m As Single, ByVal Dx_cm As Single) As Single Implements IfvaRinde.DuOhneRinde_cm
        If Dx_cm <= 0 Then Return 0
        Dim k As Integer = If(RindeID > 0 AndAlso RindeID <= Par.GetUpperBound(0), RindeID, 0)
        Dim s As Single = If(Hoehe_m > 0, Math.Max(0, 1 - 3 * h_m / Hoehe_m), 0)
        Return Math.Max(0, Dx_cm - (Par(k, 0) + Par(k, 1) * Dx_cm) * (1 + Par(k, 2) * s))
    End Function
End Class
