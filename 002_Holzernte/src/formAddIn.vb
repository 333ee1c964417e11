' Offers a choice of add-in forms and opens the chosen one by reflection. On load, the AddIn
' folder under the startup path is scanned, and each file whose name matches one of three fixed
' DLL names becomes a DynamicClass entry holding a DLL path, a display text and a full type name.
' The entries are bound to a combo box, and its selection drives both the info labels and the
' start button. Starting loads the entry's assembly, creates the named type as a Form and shows
' it.
Imports System.IO
Imports System.Reflection
Public Class formAddIn
    ''' <summary>
    ''' Filled only during load, in GetFiles order; files that match none of the three names are
    ''' skipped.
    ''' </summary>
    Dim colAvailableClasses As ArrayList

    Private Sub formAddIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
     
        Dim strFile1 As String
        Dim strFile2 As String
        Dim strFile3 As String

        strFile1 = System.IO.Path.Combine(Application.StartupPath, "AddIn\ZBaum.dll")
        strFile2 = System.IO.Path.Combine(Application.StartupPath, "AddIn\Aestigkeit.dll")
        strFile3 = System.IO.Path.Combine(Application.StartupPath, "AddIn\ZBaumNorm.dll")

        colAvailableClasses = New ArrayList
        ' The AddIn folder must exist, otherwise GetFiles throws and the list stays empty.
        For Each astrFile As String In System.IO.Directory.GetFiles(System.IO.Path.Combine(Application.StartupPath, "AddIn"))
            ' GetFiles joins with the system's separator; the found file is compared in the
            ' form the paths above are built in.
            Select Case System.IO.Path.Combine(Application.StartupPath, "AddIn\" & System.IO.Path.GetFileName(astrFile))
                Case strFile1
                    Dim strFileFinal As String = System.IO.Path.Combine(Application.StartupPath, "AddIn\ZBaum.dll")
                    Dim strformName As String = "Maskenprojekt1.FormZBaum"
                    Dim strtext As String = "Z-Baum Version 1"
                    ' The arguments are the DLL path, the text shown in the list, and the
                    ' namespace-qualified name of the form class.
                    Dim objAdding1 As New DynamicClass(strFileFinal, strtext, strformName)
                    colAvailableClasses.Add(objAdding1)

                Case strFile2
                    Dim strFileFinal As String = System.IO.Path.Combine(Application.StartupPath, "AddIn\Aestigkeit.dll")
                    Dim strformName As String = "Aestigkeit.FormAestigkeit"
                    Dim strtext As String = "Ästigkeit"
                    Dim objAdding2 As New DynamicClass(strFileFinal, strtext, strformName)
                    colAvailableClasses.Add(objAdding2)
                Case strFile3
                    Dim strFileFinal As String = System.IO.Path.Combine(Application.StartupPath, "AddIn\ZBaumNorm.dll")
                    Dim strformName As String = "ZBaumNorm.FormZBaumNorm"
                    Dim strtext As String = "ZBaumNorm Version 2"
                    Dim objAdding3 As New DynamicClass(strFileFinal, strtext, strformName)
                    colAvailableClasses.Add(objAdding3)
            End Select
        Next
        ' SelectedValue yields each entry's Reference property, which both handlers below cast to
        ' DynamicClass.
        Me.cboForms.DataSource = colAvailableClasses
        Me.cboForms.DisplayMember = "Description"
        Me.cboForms.ValueMember = "Reference"

    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnAddinStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddinStart.Click
        FormLadenI()
    End Sub
    Private Sub FormLadenI()

        ' With an empty list SelectedValue is Nothing, so nothing is loaded.
        Dim oSelected As DynamicClass = CType(cboForms.SelectedValue, DynamicClass)
        If oSelected Is Nothing Then
            Exit Sub
        End If

        Dim oAssembly As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(oSelected.Location)
        ' GetType needs the full type name; CreateInstance then calls its parameterless
        ' constructor, and the Object result is converted to Form on assignment.
        Dim oType As Type = oAssembly.GetType(oSelected.Type)
        Dim oForm As Form = Activator.CreateInstance(oType)
        ' Shown modeless and without an owner, unlike the form opened in FormLadenIII.
        oForm.Show()
    End Sub



    Public Sub FormLadenIII()
        Dim oAssemblyLaden As New Holzernte.clsAssemblyLaden

        ' MASKEN.dll is looked up in the startup folder itself, not in AddIn.
        Dim strDLLPath As String = System.IO.Path.Combine(Application.StartupPath, "MASKEN.dll")
        Dim oFormular As Form = oAssemblyLaden.AssemblyCreateFormInstance(strDLLPath, "Maskenprojekt1.Form1")
        ' The add-in form joins the main window this form is a child of.
        oFormular.MdiParent = Me.MdiParent
        oFormular.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes only this chooser; add-in forms it opened stay open.
        Me.Close()
    End Sub

    Private Sub cboForms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboForms.SelectedIndexChanged
        Dim oSelected As DynamicClass = CType(cboForms.SelectedValue, DynamicClass)
        ' Shows the DLL path and type name of the current entry.
        lblInfo.Text = oSelected.Location
        lblTyp.Text = oSelected.Type
      
    End Sub
End Class
