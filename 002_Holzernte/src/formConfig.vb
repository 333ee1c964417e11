''' <summary>
''' Loads My.Settings into a property grid when the form opens, restricts the grid to
''' application-scoped settings, and closes the form when the button is clicked.
''' </summary>
Public Class formConfig

    Private Sub formConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid edits the shared My.Settings object itself, so any value changed here is
        ' changed for the rest of the application.
        PropertyGrid1.SelectedObject = My.Settings
        Dim oAC As New System.Configuration.ApplicationScopedSettingAttribute
        Dim oAttributes As System.ComponentModel.AttributeCollection

        ' Only properties marked ApplicationScopedSetting are listed; user-scoped settings stay
        ' hidden from the grid.
        oAttributes = New System.ComponentModel.AttributeCollection(oAC)
        PropertyGrid1.BrowsableAttributes = oAttributes
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
