Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.2.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

#Region "Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Holzernte")>  _
        Public ReadOnly Property Workplace_DefaultUserName() As String
            Get
                Return CType(Me("Workplace_DefaultUserName"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Holzernte")>  _
        Public ReadOnly Property Workplace_MyID() As String
            Get
                Return CType(Me("Workplace_MyID"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Germ")>  _
        Public ReadOnly Property Workplace_Sprache() As String
            Get
                Return CType(Me("Workplace_Sprache"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Holzernte")>  _
        Public ReadOnly Property Workplace_Appl() As String
            Get
                Return CType(Me("Workplace_Appl"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("single")>  _
        Public ReadOnly Property Workplace_Instart() As String
            Get
                Return CType(Me("Workplace_Instart"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".txt")>  _
        Public ReadOnly Property Workplace_KluppFileTyp() As String
            Get
                Return CType(Me("Workplace_KluppFileTyp"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YES")>  _
        Public ReadOnly Property Workplace_ZBaum() As String
            Get
                Return CType(Me("Workplace_ZBaum"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Holzernte")>  _
        Public ReadOnly Property OLEDB_DSN() As String
            Get
                Return CType(Me("OLEDB_DSN"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Holzernte")>  _
        Public ReadOnly Property OLEDB_DB() As String
            Get
                Return CType(Me("OLEDB_DB"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lokal")>  _
        Public ReadOnly Property OLEDB_SRVR() As String
            Get
                Return CType(Me("OLEDB_SRVR"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\")>  _
        Public ReadOnly Property Default_AppDefault() As String
            Get
                Return CType(Me("Default_AppDefault"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\REPORTS\REPORTS")>  _
        Public ReadOnly Property ReportsPath_Reports() As String
            Get
                Return CType(Me("ReportsPath_Reports"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\REPORTS\EXCEL")>  _
        Public ReadOnly Property ReportsPath_EXCELPath() As String
            Get
                Return CType(Me("ReportsPath_EXCELPath"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\KLUPP\IMPORT\")>  _
        Public ReadOnly Property KluppPath_Import() As String
            Get
                Return CType(Me("KluppPath_Import"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\KLUPP\ALLREADYIMPORTED\")>  _
        Public ReadOnly Property KluppPath_AlreadyImported() As String
            Get
                Return CType(Me("KluppPath_AlreadyImported"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\APP\Lib\libHESchaft.dll")>  _
        Public ReadOnly Property HolzernteAssemblys_Schaft() As String
            Get
                Return CType(Me("HolzernteAssemblys_Schaft"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\APP\Lib\libHEVerteilBHD.dll")>  _
        Public ReadOnly Property HolzernteAssemblys_BhdVerteilung() As String
            Get
                Return CType(Me("HolzernteAssemblys_BhdVerteilung"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\APP\Lib\libHEHoehen.dll")>  _
        Public ReadOnly Property HolzernteAssemblys_Hoehenkurven() As String
            Get
                Return CType(Me("HolzernteAssemblys_Hoehenkurven"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\APP\Lib\libHEEnergieholz.dll")>  _
        Public ReadOnly Property HolzernteAssemblys_Energieholz() As String
            Get
                Return CType(Me("HolzernteAssemblys_Energieholz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\APP\Lib\libEST.dll")>  _
        Public ReadOnly Property HolzernteAssemblys_EST() As String
            Get
                Return CType(Me("HolzernteAssemblys_EST"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\Default\netWORK.accdb")>  _
        Public ReadOnly Property Default_UserDBPathDefault() As String
            Get
                Return CType(Me("Default_UserDBPathDefault"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Access")>  _
        Public ReadOnly Property Database_DBTyp() As String
            Get
                Return CType(Me("Database_DBTyp"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Access")>  _
        Public ReadOnly Property Database_UserDBTyp() As String
            Get
                Return CType(Me("Database_UserDBTyp"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\AddIns\DVD_Holzernteverfahren\start.html")>  _
        Public Property Pfad_DVD_Holzernteverfahren() As String
            Get
                Return CType(Me("Pfad_DVD_Holzernteverfahren"),String)
            End Get
            Set
                Me("Pfad_DVD_Holzernteverfahren") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public ReadOnly Property MultiUser() As Boolean
            Get
                Return CType(Me("MultiUser"),Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\APP\Lib\libHEBiomasse.dll")>  _
        Public ReadOnly Property HolzernteAssemblys_Biomasse() As String
            Get
                Return CType(Me("HolzernteAssemblys_Biomasse"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property EntwicklerModus() As Boolean
            Get
                Return CType(Me("EntwicklerModus"),Boolean)
            End Get
            Set
                Me("EntwicklerModus") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Holzernte82\Tools\UpdateDB\UpdateDBHolzernte8_2.exe")>  _
        Public ReadOnly Property Path_DBUpdateApp() As String
            Get
                Return CType(Me("Path_DBUpdateApp"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\Holzernte82\netHIEB.accdb")>  _
        Public ReadOnly Property nethiebConnectionString() As String
            Get
                Return CType(Me("nethiebConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\Holzernte82\netWORK.accdb")>  _
        Public ReadOnly Property networkConnectionString() As String
            Get
                Return CType(Me("networkConnectionString"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Holzernte.My.MySettings
            Get
                Return Global.Holzernte.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
