' Estimates a tree's energy-wood volume from its species index, diameter, height and stock volume,
' using fixed per-species coefficient tables. The constructor fills both tables through
' DatablockEHolz, and GetEnergieholzVolumen then reads them. For each call it picks a diameter
' class from alt and applies that class's coefficients from Ekoeff.
Imports System
Imports Microsoft.VisualBasic

Imports libHESchaft


Public Class clsEnergieHolz
    Implements IfvaEnergieholz

    Const ANZAHLBA As Integer = 9

    ''' <summary>
    ''' Diameter upper bounds in cm for up to three classes per species (1 to 9), checked in order;
    ''' row and column 0 stay zero.
    ''' </summary>
    Dim alt(ANZAHLBA, 3) As Integer
    ''' <summary>
    ''' Three regression coefficients per species and diameter class; classes the table never sets
    ''' stay all zero.
    ''' </summary>
    Dim Ekoeff(ANZAHLBA, 3, 3) As Single

    Public Sub New()
        ' Both tables must be filled here, because GetEnergieholzVolumen reads them without
        ' checking.
        Call DatablockEHolz()
    End Sub

    ''' <summary>
    ''' Berechnung des Energieholzvolumens
    ''' </summary>
    ''' <param name="baEholz">Haubaumart</param>
    ''' <param name="Bhd_cm">BHD in [cm]</param>
    ''' <param name="Hoehe_m">Höhe des Baums in [m]</param>
    ''' <param name="VolVorrat_EfmmR">Holzvolumen des Baums in [Efm]</param>
    Public Function GetEnergieholzVolumen(ByVal baEholz As Integer, Bhd_cm As Single, Hoehe_m As Single, VolVorrat_EfmmR As Single) As Single Implements IfvaEnergieholz.GetEnergieholzVolumen
        Dim i_durch As Integer
        Dim Zielstamm As Single
        Dim Vol_EFM_mR As Single = 0.0R

        i_durch = 1
        Dim i_altkey As Integer
        ' Picks the first class whose bound is at least the diameter, so species 2 with 50 cm
        ' passes 28 and 45 and stops at 900, giving class 3. If no bound fits, i_altkey stays 0,
        ' whose coefficients are zero, so the result is 0.
        While i_durch <= 3
            If Bhd_cm <= alt(baEholz, i_durch) Then
                i_altkey = i_durch
                Exit While
            End If
            i_durch = i_durch + 1
        End While

        ' A stock volume of zero or less skips both formulas and returns 0.
        If VolVorrat_EfmmR > 0.0R Then
            ' A zero third coefficient selects the linear form in stock volume. For example,
            ' species 1 at 20 cm with volume 1.0 gives 0.036697 + 1.148143 = 1.18484.
            If Ekoeff(baEholz, i_altkey, 3) = 0.0R Then
                Vol_EFM_mR = Ekoeff(baEholz, i_altkey, 1) + Ekoeff(baEholz, i_altkey, 2) * VolVorrat_EfmmR
            Else
                ' The factor depends on diameter and height, e.g. species 2, class 3, 50 cm, 30 m:
                ' 1.33868 + 0.21525 - 0.42462 = 1.12931.
                Zielstamm = Ekoeff(baEholz, i_altkey, 1) + Ekoeff(baEholz, i_altkey, 2) * Bhd_cm + Ekoeff(baEholz, i_altkey, 3) * Hoehe_m
                Vol_EFM_mR = VolVorrat_EfmmR * Zielstamm
            End If
        End If

        Return Vol_EFM_mR

    End Function

    ''' <summary>
    ''' A bound of 900 acts as the catch-all last class. Species index above 9 would fall outside
    ''' both arrays.
    ''' </summary>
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

        Ekoeff(1, 1, 1) = 0.036697
        Ekoeff(1, 1, 2) = 1.148143
        Ekoeff(1, 1, 3) = 0
        Ekoeff(1, 2, 1) = 0
        Ekoeff(1, 2, 2) = 1.177947
        Ekoeff(1, 2, 3) = 0

        Ekoeff(2, 1, 1) = 0.019457
        Ekoeff(2, 1, 2) = 1.168262
        Ekoeff(2, 1, 3) = 0
        Ekoeff(2, 2, 1) = 0
        Ekoeff(2, 2, 2) = 1.228069
        Ekoeff(2, 2, 3) = 0
        Ekoeff(2, 3, 1) = 1.33868
        Ekoeff(2, 3, 2) = 4.305 * 0.001
        Ekoeff(2, 3, 3) = -14.154 * 0.001

        Ekoeff(3, 1, 1) = 0.036697
        Ekoeff(3, 1, 2) = 1.148143
        Ekoeff(3, 1, 3) = 0
        Ekoeff(3, 2, 1) = 0
        Ekoeff(3, 2, 2) = 1.177947
        Ekoeff(3, 2, 3) = 0

        Ekoeff(4, 1, 1) = 0.009946
        Ekoeff(4, 1, 2) = 1.156659
        Ekoeff(4, 1, 3) = 0
        Ekoeff(4, 2, 1) = 0.036883
        Ekoeff(4, 2, 2) = 1.076103
        Ekoeff(4, 2, 3) = 0

        Ekoeff(5, 1, 1) = 0.063265
        Ekoeff(5, 1, 2) = 1.057712
        Ekoeff(5, 1, 3) = 0

        Ekoeff(6, 1, 1) = 0.011942
        Ekoeff(6, 1, 2) = 1.207371
        Ekoeff(6, 1, 3) = 0
        Ekoeff(6, 2, 1) = 0.008184
        Ekoeff(6, 2, 2) = 1.196184
        Ekoeff(6, 2, 3) = 0
        Ekoeff(6, 3, 1) = 0.030255
        Ekoeff(6, 3, 2) = 1.128104
        Ekoeff(6, 3, 3) = 0

        Ekoeff(7, 1, 1) = 0.101879
        Ekoeff(7, 1, 2) = 1.051529
        Ekoeff(7, 1, 3) = 0

        Ekoeff(8, 1, 1) = 0.017493
        Ekoeff(8, 1, 2) = 1.121933
        Ekoeff(8, 1, 3) = 0

        Ekoeff(9, 1, 1) = 0.004825
        Ekoeff(9, 1, 2) = 1.068903
        Ekoeff(9, 1, 3) = 0
    End Sub

End Class
