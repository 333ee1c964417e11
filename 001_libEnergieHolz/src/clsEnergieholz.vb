''' <summary>
''' Computes an energy-wood volume from a group index, Bhd_cm, Hoehe_m and Vol_EfmmR, using two
''' tables that the constructor fills through DatablockEHolz. GetEnergieholzVolumen first picks a
''' diameter class from the bounds in alt, then reads that class's coefficients from Ekoeff. When
''' the third coefficient is zero, the result is linear in Vol_EfmmR; otherwise Vol_EfmmR is scaled
''' by a linear term in diameter and height.
''' </summary>
Public Interface IfvaEnergieholz

    Function GetEnergieholzVolumen(ByVal baEholz As Integer, ByVal Bhd_cm As Single, ByVal Hoehe_m As Single, ByVal Vol_EfmmR As Single) As Single

End Interface

Public Class clsEnergieHolz
    Implements IfvaEnergieholz

    Private Const ANZAHLBA As Integer = 9

    ''' <summary>
    ''' Each filled row holds ascending upper Bhd_cm bounds per group; 900 is the last bound, and
    ''' any zeros after it are never reached.
    ''' </summary>
    Private alt(ANZAHLBA, 3) As Object
    ''' <summary>
    ''' The indices are group, class and term: 1 is the intercept, 2 the slope, 3 the height factor.
    ''' </summary>
    Private Ekoeff(ANZAHLBA, 3, 3) As Object

    Public Sub New()
        ' Both lookup tables are filled here, so an instance can be used as soon as it exists.
        DatablockEHolz()
    End Sub

    Public Function GetEnergieholzVolumen(ByVal baEholz As Integer, ByVal Bhd_cm As Single, ByVal Hoehe_m As Single, ByVal Vol_EfmmR As Single) As Single Implements IfvaEnergieholz.GetEnergieholzVolumen

        Dim [iS] As Integer : Dim tS As Integer ' Schleifenzeiger
        Dim vmBasis, vm As Single

        ' vm is returned as 0 when Vol_EfmmR is zero or negative.
        vm = 0
        [iS] = 1
        Do
            ' The first bound at least equal to Bhd_cm sets the class; for group 2 and Bhd_cm 30,
            ' 30 > 28 and 30 <= 45, so tS = 2.
            If Bhd_cm <= alt(baEholz, [iS]) Then ' z.B. Fi, Ta
                tS = [iS]
                Exit Do
            End If
            [iS] = [iS] + 1
        Loop While [iS] <= 3

        'Der Baumartengruppe wurde ein Vorratsparameter zugewiesen
        If Vol_EfmmR > 0 Then
            ' Group 2, class 3 is the only entry with a nonzero height term.
            If Ekoeff(baEholz, tS, 3) = 0 Then
                ' For group 2 at Bhd_cm 30 with Vol_EfmmR 1: vm = 0 + 1.228069 × 1 = 1.228069.
                vm = Ekoeff(baEholz, tS, 1) + (Ekoeff(baEholz, tS, 2) * Vol_EfmmR)
            Else
                ' For group 2 at Bhd_cm 50 and Hoehe_m 30: 1.33868 + 0.21525 − 0.42462 = 1.12931,
                ' and that value is then multiplied by Vol_EfmmR.
                vmBasis = Ekoeff(baEholz, tS, 1) + (Ekoeff(baEholz, tS, 2) * Bhd_cm) + (Ekoeff(baEholz, tS, 3) * Hoehe_m)
                vm = Vol_EfmmR * (vmBasis)
            End If
        End If
        'Ende Berechnung VM
        Return (vm)

    End Function


    Private Sub DatablockEHolz()

        alt(1, 1) = 25
        alt(1, 2) = 900
        alt(1, 3) = 0

        alt(2, 1) = 28
        alt(2, 2) = 45
        alt(2, 3) = 900

        alt(3, 1) = 45
        alt(3, 2) = 900
        alt(3, 3) = 0

        alt(4, 1) = 28
        alt(4, 2) = 900
        alt(4, 3) = 0

        ' Groups 5, 7, 8 and 9 have a single class covering every diameter up to 900.
        alt(5, 1) = 900
        alt(5, 2) = 0
        alt(5, 3) = 0

        alt(6, 1) = 17
        alt(6, 2) = 34
        alt(6, 3) = 900

        alt(7, 1) = 900
        alt(7, 2) = 0
        alt(7, 3) = 0

        alt(8, 1) = 900
        alt(8, 2) = 0
        alt(8, 3) = 0

        alt(9, 1) = 900
        alt(9, 2) = 0
        alt(9, 3) = 0


        'TA
        Ekoeff(1, 1, 1) = 0.036697
        Ekoeff(1, 1, 2) = 1.148143
        Ekoeff(1, 1, 3) = 0
        Ekoeff(1, 2, 1) = 0
        Ekoeff(1, 2, 2) = 1.177947
        Ekoeff(1, 2, 3) = 0

        'FI
        Ekoeff(2, 1, 1) = 0.019457
        Ekoeff(2, 1, 2) = 1.168262
        Ekoeff(2, 1, 3) = 0

        Ekoeff(2, 2, 1) = 0
        Ekoeff(2, 2, 2) = 1.228069
        Ekoeff(2, 2, 3) = 0

        Ekoeff(2, 3, 1) = 1.33868
        Ekoeff(2, 3, 2) = 0.004305
        Ekoeff(2, 3, 3) = -0.014154

        'LA
        Ekoeff(3, 1, 1) = 0.036697
        Ekoeff(3, 1, 2) = 1.148143
        Ekoeff(3, 1, 3) = 0
        Ekoeff(3, 2, 1) = 0
        Ekoeff(3, 2, 2) = 1.177947
        Ekoeff(3, 2, 3) = 0

        'DGL
        Ekoeff(4, 1, 1) = 0.009946
        Ekoeff(4, 1, 2) = 1.156659
        Ekoeff(4, 1, 3) = 0

        Ekoeff(4, 2, 1) = 0.036883
        Ekoeff(4, 2, 2) = 1.076103
        Ekoeff(4, 2, 3) = 0


        'PSTR
        Ekoeff(5, 1, 1) = 0.063265
        Ekoeff(5, 1, 2) = 1.057712
        Ekoeff(5, 1, 3) = 0

        'ALN/WBIR
        Ekoeff(6, 1, 1) = 0.011942
        Ekoeff(6, 1, 2) = 1.207371
        Ekoeff(6, 1, 3) = 0
        Ekoeff(6, 2, 1) = 0.008184
        Ekoeff(6, 2, 2) = 1.196184
        Ekoeff(6, 2, 3) = 0

        Ekoeff(6, 3, 1) = 0.030255
        Ekoeff(6, 3, 2) = 1.128104
        Ekoeff(6, 3, 3) = 0

        'Sorbus
        Ekoeff(7, 1, 1) = 0.101879
        Ekoeff(7, 1, 2) = 1.051529
        Ekoeff(7, 1, 3) = 0

        'Fraxinus/Acer(BU,SA)
        Ekoeff(8, 1, 1) = 0.017493
        Ekoeff(8, 1, 2) = 1.121933
        Ekoeff(8, 1, 3) = 0

        'Querco/Acer)
        Ekoeff(9, 1, 1) = 0.004825
        Ekoeff(9, 1, 2) = 1.068903
        Ekoeff(9, 1, 3) = 0

    End Sub

End Class
