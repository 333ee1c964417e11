''' <summary>Form class of a form number (clsDB.ResBaHiebErntekosten, clsDB_Ressourcen: mean form number of a species).</summary>
Public Interface IfvaFormQ03
    Function GetFormstufe(ByVal FormZahl As Single) As Short
End Interface

''' <summary>
''' Form classes 0.03 wide (DefM2Formigkeit.IDForm 1 to 5): upper bounds 0.43, 0.46, 0.49, 0.52,
''' class 5 open at the top.
''' </summary>
Public Class FormQ03
    Implements IfvaFormQ03

    Private Shared ReadOnly OberGrenze() As Single = {0.43, 0.46, 0.49, 0.52}

    Public Function GetFormstufe(ByVal FormZahl As Single) As Short Implements IfvaFormQ03.GetFormstufe
        Return Formstufe(FormZahl)
    End Function

    Friend Shared Function Formstufe(ByVal FormZahl As Single) As Short
        Dim i As Short = 0
        While i < OberGrenze.Length AndAlso FormZahl >= OberGrenze(i)
            i += 1S
        End While
        Return i + 1S
    End Function
End Class
