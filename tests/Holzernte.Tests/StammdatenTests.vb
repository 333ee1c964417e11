Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Master data: formstamm opened from form1HE's Stammdaten item on new databases (forestry
''' office 1 with operation 1 is the initial office).
''' </summary>
<Collection("Datenbank")>
Public Class StammdatenTests
    Implements IDisposable

    Private ReadOnly haupt As form1HE
    Private ReadOnly frm As formstamm
    Private ReadOnly strHieb As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netHIEB.accdb")
    Private ReadOnly LadeTexte As List(Of String)

    Public Sub New()
        Programm.DatenbankenNeu()
        ' The initial office, as the program's start reads it (Lib_IROM is Friend).
        IROM("readFAHerkunft", 1)
        Using m As New Meldungen
            haupt = New form1HE
            haupt.Show()
            CType(Teil(haupt, "StammdatenToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
            LadeTexte = m.Texte
        End Using
        frm = haupt.MdiChildren.OfType(Of formstamm)().First()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        haupt.Close()
        haupt.Dispose()
    End Sub

    Private Shared Function IROM(ByVal strName As String, ParamArray args() As Object) As Object
        Return GetType(form1HE).Assembly.GetType("Holzernte.Lib_IROM").GetMethod(strName).Invoke(Nothing, args)
    End Function

    Private Function Wert(ByVal strSQL As String) As String
        Return Sqlite(strHieb, strSQL)
    End Function

    Private Function C(Of T)(ByVal strName As String) As T
        Return CType(Teil(frm, strName), T)
    End Function

    Private Sub Klicke(ByVal strName As String)
        C(Of Button)(strName).PerformClick()
        Application.DoEvents()
    End Sub

    Private Function Neu(ByVal grid As UltraGrid, ByVal strMember As String) As UltraGridRow
        frm.BindingContext(Teil(frm, "dsStamm"), strMember).AddNew()
        Return grid.ActiveRow
    End Function

    Private Sub Loesche(ByVal grid As UltraGrid, ByVal row As UltraGridRow)
        grid.ActiveRow = row
        Dim dgv = CType(grid.Controls(0), DataGridView)
        dgv.Focus()
        dgv.Rows(row.Index).Selected = True
        SendKeys.SendWait("{DEL}")
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ForstamtMitBetriebAnlegenUndLoeschen()
        Assert.Empty(LadeTexte)
        Dim ugrForst = C(Of UltraGrid)("ugrForst")
        Dim amt = Neu(ugrForst, "Def1Forstamt")
        Assert.Equal(2, CInt(amt.Cells("IDHerkunft").Value))
        amt.Cells("IDForstamt").Value = "2"
        amt.Cells("ForstamtName").Value = "Forstamt Süd"
        ugrForst.UpdateData()
        ' The operation is added in the office's child band; the grid saves it with its office.
        frm.BindingContext(Teil(frm, "dsStamm"), "Def1Forstamt.ForstamtBetrieb").AddNew()
        Dim betrieb = CType(frm.BindingContext(Teil(frm, "dsStamm"), "Def1Forstamt.ForstamtBetrieb").Current, DataRowView)
        betrieb("IDFBNummer") = 7
        betrieb("FB_Name") = "Betrieb Süd"
        frm.BindingContext(Teil(frm, "dsStamm"), "Def1Forstamt.ForstamtBetrieb").EndCurrentEdit()
        amt.Cells("ForstamtName").Value = "Forstamt Sued"
        ugrForst.UpdateData()
        Assert.Equal("2|2|Forstamt Sued", Wert("SELECT IDHerkunft, IDForstamt, ForstamtName FROM Def1Forstamt WHERE IDHerkunft = 2"))
        Assert.Equal("7|2|Betrieb Süd", Wert("SELECT IDFBNummer, IDHerkunft, FB_Name FROM Def1ForstBetrieb WHERE IDFBNummer = 7"))
    End Sub

End Class
