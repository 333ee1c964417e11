''' <summary>
''' Contract computing a Single volume from a species code, Bhd_cm, Hoehe_m and Vol_EfmmR.
''' </summary>
Public Interface IfvaEnergieholz
    Function GetEnergieholzVolumen(ByVal baEholz As Integer, ByVal Bhd_cm As Single, ByVal Hoehe_m As Single, ByVal Vol_EfmmR As Single) As Single
End Interface
