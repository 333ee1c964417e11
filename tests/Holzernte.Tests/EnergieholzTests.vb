''' <summary>
''' The energy-wood add-on (001), loaded from the program's add-on folder as the program loads it.
''' </summary>
Public Class EnergieholzTests

    Private Shared Function Komponente() As Object
        Return New clsAssemblyLaden().AssemblyCreateInstance(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lib\libHEEnergieholz.dll".Replace("\"c, Path.DirectorySeparatorChar)), "libEnergieHolz.IfvaEnergieholz")
    End Function

    <Fact>
    Public Sub VolumenLinearUndFaktorform()
        Dim eh As Object = Komponente()
        Assert.NotNull(eh)
        ' Gruppe 1 (TA), BHD 20: linear, 0.036697 + 1.148143 * 0.5
        Assert.Equal(0.6107685, CDbl(eh.GetEnergieholzVolumen(1, 20.0F, 25.0F, 0.5F)), 4)
        ' Gruppe 2 (FI), BHD 50 > 45: Faktorform, 1.0 * (1.33868 + 0.004305 * 50 - 0.014154 * 30)
        Assert.Equal(1.12931, CDbl(eh.GetEnergieholzVolumen(2, 50.0F, 30.0F, 1.0F)), 4)
    End Sub

    <Fact>
    Public Sub VolumenNullOhneVorrat()
        Dim eh As Object = Komponente()
        Assert.Equal(0.0, CDbl(eh.GetEnergieholzVolumen(2, 50.0F, 30.0F, 0.0F)), 6)
        Assert.Equal(0.0, CDbl(eh.GetEnergieholzVolumen(1, 20.0F, 25.0F, -1.0F)), 6)
    End Sub

End Class
