Namespace My

    ''' <summary>
    ''' The program's settings, read from ERPSTARTER.exe.config (App.config); the values here are the
    ''' defaults.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The mail server; not used while SMTP_CARPETA names a folder.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SMTP_SERVIDOR() As String
            Get
                Return CType(Me("SMTP_SERVIDOR"), String)
            End Get
            Set(ByVal value As String)
                Me("SMTP_SERVIDOR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("25")> _
        Public Property SMTP_PUERTO() As Integer
            Get
                Return CType(Me("SMTP_PUERTO"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SMTP_PUERTO") = value
            End Set
        End Property

        ''' <summary>
        ''' A folder (beside the program when not a full path) where each mail is left as an .eml file
        ''' instead of being sent.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("CORREO")> _
        Public Property SMTP_CARPETA() As String
            Get
                Return CType(Me("SMTP_CARPETA"), String)
            End Get
            Set(ByVal value As String)
                Me("SMTP_CARPETA") = value
            End Set
        End Property

        ''' <summary>
        ''' The sender while no company address is stored.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ERP@EMPRESA.EXAMPLE")> _
        Public Property MAIL_REMITENTE() As String
            Get
                Return CType(Me("MAIL_REMITENTE"), String)
            End Get
            Set(ByVal value As String)
                Me("MAIL_REMITENTE") = value
            End Set
        End Property

        ''' <summary>
        ''' The folder (beside the program when not a full path) where the cash drawer stand-in leaves
        ''' each opening, in a file named after the printer.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("CAJON")> _
        Public Property CAJON_CARPETA() As String
            Get
                Return CType(Me("CAJON_CARPETA"), String)
            End Get
            Set(ByVal value As String)
                Me("CAJON_CARPETA") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ERP_STARTER.My.MySettings
            Get
                Return Global.ERP_STARTER.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
