Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FromName() As String
            Get
                Return CType(Me("FromName"), String)
            End Get
            Set(ByVal value As String)
                Me("FromName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FromAddress() As String
            Get
                Return CType(Me("FromAddress"), String)
            End Get
            Set(ByVal value As String)
                Me("FromAddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ToAddress() As String
            Get
                Return CType(Me("ToAddress"), String)
            End Get
            Set(ByVal value As String)
                Me("ToAddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MailServer() As String
            Get
                Return CType(Me("MailServer"), String)
            End Get
            Set(ByVal value As String)
                Me("MailServer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Subject() As String
            Get
                Return CType(Me("Subject"), String)
            End Get
            Set(ByVal value As String)
                Me("Subject") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Body() As String
            Get
                Return CType(Me("Body"), String)
            End Get
            Set(ByVal value As String)
                Me("Body") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ServerPort() As String
            Get
                Return CType(Me("ServerPort"), String)
            End Get
            Set(ByVal value As String)
                Me("ServerPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property EmailPassword() As String
            Get
                Return CType(Me("EmailPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Attachment() As String
            Get
                Return CType(Me("Attachment"), String)
            End Get
            Set(ByVal value As String)
                Me("Attachment") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CC() As String
            Get
                Return CType(Me("CC"), String)
            End Get
            Set(ByVal value As String)
                Me("CC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property BCC() As String
            Get
                Return CType(Me("BCC"), String)
            End Get
            Set(ByVal value As String)
                Me("BCC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Custom")> _
        Public Property EmailType() As String
            Get
                Return CType(Me("EmailType"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property TSLSSL() As Boolean
            Get
                Return CType(Me("TSLSSL"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TSLSSL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property MaskPassword() As Boolean
            Get
                Return CType(Me("MaskPassword"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MaskPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property RequiresAuth() As Boolean
            Get
                Return CType(Me("RequiresAuth"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RequiresAuth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HTMLEmail() As Boolean
            Get
                Return CType(Me("HTMLEmail"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HTMLEmail") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SwithMailv15.My.MySettings
            Get
                Return Global.SwithMailv15.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
