''' <summary>
''' The program's start: the main window with its menu, the start-up state and the connections on
''' the shipped databases.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub HauptfensterOeffnetFormAlsMdiKind()
        Programm.DatenbankenNeu()
        Dim frm As New form1HE
        frm.Show()
        Assert.True(frm.IsMdiContainer)
        Assert.Same(clsDB.DBConnection1, clsGlobal.cnnDbHieb)
        Assert.Equal(ConnectionState.Open, clsGlobal.cnnDbHieb.State)
        Assert.Equal(ConnectionState.Open, clsGlobal.cnnDbWork.State)
        Assert.Equal("Germ", clsDB.strSprache)
        Assert.Equal(-1, clsDB.intTrue)

        Dim mnu As ToolStripMenuItem = Teil(frm, "EinstellungenToolStripMenuItem")
        mnu.PerformClick()
        Dim kind As Form = Assert.Single(frm.MdiChildren)
        Assert.IsType(Of formConfig)(kind)
        Assert.False(mnu.Enabled)
        kind.Close()
        Assert.True(mnu.Enabled)
        frm.Close()
    End Sub

End Class
