Namespace My
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.dralaVia.My.MySettings
            Get
                Return Global.dralaVia.My.MySettings.Default
            End Get
        End Property
    End Module

    Partial Friend NotInheritable Class MySettings
        ' Host of the FTP server that login downloads missing files from.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("203.0.113.10")>
        Public ReadOnly Property FtpServer() As String
            Get
                Return CType(Me("FtpServer"), String)
            End Get
        End Property

        ' host:port of the licence and version service (Service1.svc) that XtraCompanyInfo, XtraAppInfo and XtraAppInfoCopy call.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("203.0.113.10:6001")>
        Public ReadOnly Property LicenceServer() As String
            Get
                Return CType(Me("LicenceServer"), String)
            End Get
        End Property

        ' Password of the Access database TimeWatch.mdb, when db.txt names Access.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("SSS")>
        Public ReadOnly Property AccessPassword() As String
            Get
                Return CType(Me("AccessPassword"), String)
            End Get
        End Property

        ' User id and password of the built-in administrator that login accepts without tblUser, in lower case.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("admin")>
        Public ReadOnly Property SuperAdminUser() As String
            Get
                Return CType(Me("SuperAdminUser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("superadmin")>
        Public ReadOnly Property SuperAdminPassword() As String
            Get
                Return CType(Me("SuperAdminPassword"), String)
            End Get
        End Property

        ' User name of the login that every TrueFace terminal is reached with.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("TrueConnect")>
        Public ReadOnly Property TrueFaceUserName() As String
            Get
                Return CType(Me("TrueFaceUserName"), String)
            End Get
        End Property

        ' Password of that TrueFace login.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DEVICE_PASSWORD")>
        Public ReadOnly Property TrueFacePassword() As String
            Get
                Return CType(Me("TrueFacePassword"), String)
            End Get
        End Property
    End Class
End Namespace
