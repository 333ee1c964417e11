''' <summary>
''' Stem-form add-on as the program calls it through clsGlobal.libSchaft: SetSchaft loads one
''' stem, then GetSchaftDx or Formigkeitszahl read it.
''' </summary>
Public Interface IfvaSchaftform
    Sub SetSchaft(ByVal SchaftFormID As Integer, ByVal Bhd_cm As Single, ByVal BhdHoehe_m As Single, ByVal D7_cm As Single, ByVal D7Hoehe_m As Single, ByVal H_m As Single, ByRef intErr As Integer)
    Function GetSchaftDx(ByVal Hoehe_m As Single) As Single
    Sub Formigkeitszahl(ByVal KollektivID As Integer, ByRef IDForm As Integer, ByRef FormZahl As Single)
End Interface

''' <summary>
''' Taper curve d(h) = Bhd * ((H - h) / (H - hBhd)) ^ p (over bark, cm): it passes through the BHD,
''' falls with height and is 0 at the tip. p is fitted through D7; without a D7 the default
''' exponent of the stem-form model is used.
''' </summary>
Public Class SchaftForm
    Implements IfvaSchaftform

    ' Default exponent per stem-form model (DefBaSchaftform.IDBaSF 1 Fichte/Tanne, 2 Kiefer/Laerche,
    ' 3 Buche/Laubholz, 4 Eiche); index 0 serves unknown IDs.
    Private Shared ReadOnly Exponent() As Single = {0.55, 0.55, 0.6, 0.5, 0.6}
    Private mBhd, mBhdHoehe, mH, mP As Single

    ''' <summary>
    ''' intErr: 0 = fitted through D7, -1 = no D7 (default exponent), 1 = no BHD, 2 = height not
    ''' above the BHD height, 3 = D7 not below the BHD or not measurable on this stem. After a
    ''' positive code no stem is set.
    ''' </summary>
    Public Sub SetSchaft(ByVal SchaftFormID As Integer, ByVal Bhd_cm As Single, ByVal BhdHoehe_m As Single, ByVal D7_cm As Single, ByVal D7Hoehe_m As Single, ByVal H_m As Single, ByRef intErr As Integer) Implements IfvaSchaftform.SetSchaft
        mH = 0
        If Bhd_cm <= 0 Then intErr = 1 : Return
        If BhdHoehe_m < 0 OrElse H_m <= BhdHoehe_m Then intErr = 2 : Return
        If D7_cm <= 0 Then
            intErr = -1
            mP = Exponent(If(SchaftFormID > 0 AndAlso SchaftFormID < Exponent.Length, SchaftFormID, 0))
        ElseIf D7_cm < Bhd_cm AndAlso D7Hoehe_m > BhdHoehe_m AndAlso D7Hoehe_m < H_m Then
            intErr = 0
            mP = CSng(Math.Log(D7_cm / Bhd_cm) / Math.Log((H_m - D7Hoehe_m) / (H_m - BhdHoehe_m)))
        Else
            intErr = 3 : Return
        End If
        mBhd = Bhd_cm : mBhdHoehe = BhdHoehe_m : mH = H_m
    End Sub

    ''' <summary>Diameter over bark in cm at Hoehe_m; 0 at and above the tip or with no stem set.</summary>
    Public Function GetSchaftDx(ByVal Hoehe_m As Single) As Single Implements IfvaSchaftform.GetSchaftDx
        If Hoehe_m >= mH Then Return 0
        Return CSng(mBhd * ((mH - Math.Max(Hoehe_m, 0)) / (mH - mBhdHoehe)) ^ mP)
    End Function

    ''' <summary>
    ''' Form number = stem volume / (basal area at BHD * height), the volume summed over 200
    ''' sections, and its form class. The classes are the same for every form collective, so that
    ''' IfvaFormQ03.GetFormstufe on a mean form number agrees with them. -1 in both without a stem.
    ''' </summary>
    Public Sub Formigkeitszahl(ByVal KollektivID As Integer, ByRef IDForm As Integer, ByRef FormZahl As Single) Implements IfvaSchaftform.Formigkeitszahl
        If mH <= 0 Then IDForm = -1 : FormZahl = -1 : Return
        Const N As Integer = 200
        Dim sum As Double = 0
        For i As Integer = 0 To N - 1
            sum += CDbl(GetSchaftDx(CSng((i + 0.5) * mH / N))) ^ 2
        Next
        FormZahl = CSng(sum / N / (CDbl(mBhd) ^ 2))
        IDForm = FormQ03.Formstufe(FormZahl)
    End Sub
End Class
