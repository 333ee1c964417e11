''' <summary>
''' The stem-form, bark and height-curve add-ons, loaded from the program's add-on folder through
''' clsAssemblyLaden as the program loads them.
''' </summary>
Public Class AddInTests

    ''' <summary>
    ''' Looks for strDll in the Lib folder beside the test binaries and asks clsAssemblyLaden for an
    ''' instance by the type name strInterface. The result is held as Object, so every member call
    ''' in these tests is late-bound and resolved only at run time.
    ''' </summary>
    Private Shared Function Laden(ByVal strDll As String, ByVal strInterface As String) As Object
        Return New clsAssemblyLaden().AssemblyCreateInstance(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lib", strDll), strInterface)
    End Function

    <Fact>
    Public Sub SchaftDurchmesserFallenMitDerHoehe()
        Dim schaft As Object = Laden("libHESchaft.dll", "libHESchaft.IfvaSchaftform")
        Dim intErr As Integer
        schaft.SetSchaft(1, 30.0F, 1.3F, 26.0F, 7.0F, 25.0F, intErr)
        Assert.True(intErr <= 0)
        Dim d5 As Single = schaft.GetSchaftDx(5.0F), d15 As Single = schaft.GetSchaftDx(15.0F)
        ' Taper check: the diameter must fall strictly from the 30 passed to SetSchaft, through 5
        ' m, to 15 m, and still be above zero there.
        Assert.True(30.0F > d5 AndAlso d5 > d15 AndAlso d15 > 0)
        ' CSng is needed because the late-bound result is Object, and the Single overload of
        ' Assert.Equal must be chosen to compare it with 0.0F.
        Assert.Equal(0.0F, CSng(schaft.GetSchaftDx(25.0F)))
        Dim idForm As Integer, sngFormZahl As Single
        schaft.Formigkeitszahl(1, idForm, sngFormZahl)
        Assert.True(sngFormZahl > 0.3F AndAlso sngFormZahl < 0.7F)
        Assert.True(idForm > 0)
    End Sub

    <Fact>
    Public Sub RindeUndHoehenkurve()
        Dim rinde As Object = Laden("libHESchaft.dll", "libHESchaft.IfvaRinde")
        Assert.True(CSng(rinde.DuOhneRinde_cm(1, 25.0F, 1.3F, 30.0F)) < 30.0F)
        Dim hoehen As Object = Laden("libHEHoehen.dll", "libHEHoehen.IfvaHoehenkurven")
        Assert.True(CSng(hoehen.GetHg_m(1, 40.0F, 2)) > CSng(hoehen.GetHg_m(1, 20.0F, 2)))
    End Sub

    <Fact>
    Public Sub FalscherPfadGibtMeldungUndNothing()
        Using m As New Meldungen
            Assert.Null(Laden("libGibtEsNicht.dll", "libHEHoehen.IfvaHoehenkurven"))
            Assert.Contains(m.Texte, Function(t) t.Contains("nicht gefunden"))
        End Using
    End Sub

End Class
