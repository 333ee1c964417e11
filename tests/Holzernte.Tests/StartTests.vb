Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The program's start: the main window with its menu, the start-up state and the connections on
''' the shipped databases.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub HauptfensterOeffnetFormAlsMdiKind()
        ' Creates fresh databases before the main window opens its connections.
        Programm.DatenbankenNeu()
        Dim frm As New form1HE
        frm.Show()
        Assert.True(frm.IsMdiContainer)
        ' Both names refer to the same connection object.
        Assert.Same(clsDB.DBConnection1, clsGlobal.cnnDbHieb)
        Assert.Equal(ConnectionState.Open, clsGlobal.cnnDbHieb.State)
        Assert.Equal(ConnectionState.Open, clsGlobal.cnnDbWork.State)
        Assert.Equal("Germ", clsDB.strSprache)
        ' -1 is the integer value of True in Visual Basic.
        Assert.Equal(-1, clsDB.intTrue)

        ' While the settings window is open, its menu item is disabled; closing the child window
        ' enables it again.
        Dim mnu As ToolStripMenuItem = Teil(frm, "EinstellungenToolStripMenuItem")
        mnu.PerformClick()
        Dim kind As Form = Assert.Single(frm.MdiChildren)
        Assert.IsType(Of formConfig)(kind)
        Assert.False(mnu.Enabled)
        kind.Close()
        Assert.True(mnu.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StartSetztTagUndEigenesForstamt()
        Programm.DatenbankenNeu()
        ' A new program has none of this yet; the helper's start and earlier tests may have set it.
        Dim asm = GetType(form1HE).Assembly
        ' The shared fields are reset through reflection, so the start and the forms must set the
        ' date and the own office themselves.
        asm.GetType("Holzernte.Lib_global").GetField("dtakt").SetValue(Nothing, New Date)
        asm.GetType("Holzernte.Lib_global").GetField("strDate").SetValue(Nothing, Nothing)
        asm.GetType("Holzernte.Lib_IROM").GetField("intpbIDFHerkunft").SetValue(Nothing, 0)
        Dim haupt As New form1HE
        Using m As New Meldungen
            haupt.Show()
            DirectCast(Teil(haupt, "StammdatenToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
            Assert.Empty(m.Texte)
        End Using

        ' Office 1 is the program's own office.
        Dim ugrForst = DirectCast(Teil(haupt.MdiChildren.OfType(Of formstamm)().Single(), "ugrForst"), UltraGrid)
        Using m As New Meldungen
            ' Office 1 cannot be deleted: a message names it, and the table still holds one
            ' office.
            StammdatenTests.Loesche(ugrForst, ugrForst.Rows(0))
            Assert.Contains(m.Texte, Function(t) t.Contains("Initialisierungs-Forstamt"))
        End Using
        Assert.Equal("1", Sqlite("netHIEB.accdb", "SELECT Count(*) FROM Def1Forstamt"))

        ' A new harvest is offered this year and saved with today's Datenstand.
        Using m As New Meldungen
            DirectCast(Teil(haupt, "VorkalkulationToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            Application.DoEvents()
            Dim vork = haupt.MdiChildren.OfType(Of formVork)().Single()
            DirectCast(Teil(vork, "btnNewVork"), Button).PerformClick()
            ' A new harvest defaults to the current year.
            Assert.Equal(CStr(Today.Year), DirectCast(Teil(vork, "txtJahr"), TextBox).Text)
            DirectCast(Teil(vork, "ucbFB"), UltraCombo).Value = 1
            DirectCast(Teil(vork, "tbUceHiebErsatz"), TextBox).Text = "1"
            DirectCast(Teil(vork, "btnworkVork"), Button).PerformClick()
            Application.DoEvents()
            Assert.Empty(m.Texte)
        End Using
        ' The saved harvest stores its year as a Short and today's date as Datenstand.
        Dim hieb As DataRow = clsDB.GetTableStammdaten("M1HiebID").Rows(0)
        Assert.Equal(CShort(Today.Year), hieb("Jahr"))
        Assert.Equal(Today, hieb("Datenstand"))
        haupt.Close()
    End Sub

End Class
