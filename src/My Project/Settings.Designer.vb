Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0")> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastFile1() As String
            Get
                Return CType(Me("LastFile1"), String)
            End Get
            Set(ByVal value As String)
                Me("LastFile1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastFile2() As String
            Get
                Return CType(Me("LastFile2"), String)
            End Get
            Set(ByVal value As String)
                Me("LastFile2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastFile3() As String
            Get
                Return CType(Me("LastFile3"), String)
            End Get
            Set(ByVal value As String)
                Me("LastFile3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastFile4() As String
            Get
                Return CType(Me("LastFile4"), String)
            End Get
            Set(ByVal value As String)
                Me("LastFile4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastFile5() As String
            Get
                Return CType(Me("LastFile5"), String)
            End Get
            Set(ByVal value As String)
                Me("LastFile5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastFile6() As String
            Get
                Return CType(Me("LastFile6"), String)
            End Get
            Set(ByVal value As String)
                Me("LastFile6") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.StatManager.My.MySettings
            Get
                Return Global.StatManager.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
