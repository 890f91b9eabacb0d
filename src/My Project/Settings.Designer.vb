' The program's settings (Settings.settings): user-scoped, kept by My.Settings.Save().
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Sets every value again before saving: Mono's settings provider writes a value still at
        ''' its default as empty, and reads it back as an empty text.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LinguaPC() As Integer
            Get
                Return CType(Me("LinguaPC"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LinguaPC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Tema() As Integer
            Get
                Return CType(Me("Tema"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Tema") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PortaComPC() As Integer
            Get
                Return CType(Me("PortaComPC"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PortaComPC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property BaudRate() As Integer
            Get
                Return CType(Me("BaudRate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("BaudRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Impianto_TipoMaster() As Integer
            Get
                Return CType(Me("Impianto_TipoMaster"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Impianto_TipoMaster") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Impianto_NumCEMC02() As Integer
            Get
                Return CType(Me("Impianto_NumCEMC02"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Impianto_NumCEMC02") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Impianto_NumCEMC04() As Integer
            Get
                Return CType(Me("Impianto_NumCEMC04"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Impianto_NumCEMC04") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Impianto_NumCEMU01() As Integer
            Get
                Return CType(Me("Impianto_NumCEMU01"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Impianto_NumCEMU01") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Valuta() As Integer
            Get
                Return CType(Me("Valuta"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Valuta") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("25")> _
        Public Property SMTP_Port() As Integer
            Get
                Return CType(Me("SMTP_Port"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SMTP_Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Ser_Rem() As Boolean
            Get
                Return CType(Me("Ser_Rem"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Ser_Rem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Impianto_Modem() As Boolean
            Get
                Return CType(Me("Impianto_Modem"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Impianto_Modem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property EnableSSL() As Boolean
            Get
                Return CType(Me("EnableSSL"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("EnableSSL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property FTP_Authentication() As Boolean
            Get
                Return CType(Me("FTP_Authentication"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FTP_Authentication") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SMTP_Authentication() As Boolean
            Get
                Return CType(Me("SMTP_Authentication"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SMTP_Authentication") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Destinatario_2() As Boolean
            Get
                Return CType(Me("Destinatario_2"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Destinatario_2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Destinatario_3() As Boolean
            Get
                Return CType(Me("Destinatario_3"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Destinatario_3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Costo_Fascia_1() As Double
            Get
                Return CType(Me("Costo_Fascia_1"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Costo_Fascia_1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Costo_Fascia_2() As Double
            Get
                Return CType(Me("Costo_Fascia_2"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Costo_Fascia_2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Costo_Fascia_3() As Double
            Get
                Return CType(Me("Costo_Fascia_3"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Costo_Fascia_3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Costo_Fascia_4() As Double
            Get
                Return CType(Me("Costo_Fascia_4"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Costo_Fascia_4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127")> _
        Public Property IP_Addr_0() As String
            Get
                Return CType(Me("IP_Addr_0"), String)
            End Get
            Set(ByVal value As String)
                Me("IP_Addr_0") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property IP_Addr_1() As String
            Get
                Return CType(Me("IP_Addr_1"), String)
            End Get
            Set(ByVal value As String)
                Me("IP_Addr_1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property IP_Addr_2() As String
            Get
                Return CType(Me("IP_Addr_2"), String)
            End Get
            Set(ByVal value As String)
                Me("IP_Addr_2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property IP_Addr_3() As String
            Get
                Return CType(Me("IP_Addr_3"), String)
            End Get
            Set(ByVal value As String)
                Me("IP_Addr_3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10001")> _
        Public Property IP_Port() As String
            Get
                Return CType(Me("IP_Port"), String)
            End Get
            Set(ByVal value As String)
                Me("IP_Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Impianto_Nome() As String
            Get
                Return CType(Me("Impianto_Nome"), String)
            End Get
            Set(ByVal value As String)
                Me("Impianto_Nome") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DirLogo() As String
            Get
                Return CType(Me("DirLogo"), String)
            End Get
            Set(ByVal value As String)
                Me("DirLogo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DirectoryApri() As String
            Get
                Return CType(Me("DirectoryApri"), String)
            End Get
            Set(ByVal value As String)
                Me("DirectoryApri") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DirectorySalva() As String
            Get
                Return CType(Me("DirectorySalva"), String)
            End Get
            Set(ByVal value As String)
                Me("DirectorySalva") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FTP_Server() As String
            Get
                Return CType(Me("FTP_Server"), String)
            End Get
            Set(ByVal value As String)
                Me("FTP_Server") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FTP_Username() As String
            Get
                Return CType(Me("FTP_Username"), String)
            End Get
            Set(ByVal value As String)
                Me("FTP_Username") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FTP_Password() As String
            Get
                Return CType(Me("FTP_Password"), String)
            End Get
            Set(ByVal value As String)
                Me("FTP_Password") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SMTP_Server() As String
            Get
                Return CType(Me("SMTP_Server"), String)
            End Get
            Set(ByVal value As String)
                Me("SMTP_Server") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SMTP_Username() As String
            Get
                Return CType(Me("SMTP_Username"), String)
            End Get
            Set(ByVal value As String)
                Me("SMTP_Username") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SMTP_Password() As String
            Get
                Return CType(Me("SMTP_Password"), String)
            End Get
            Set(ByVal value As String)
                Me("SMTP_Password") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FROM_Email_Addr() As String
            Get
                Return CType(Me("FROM_Email_Addr"), String)
            End Get
            Set(ByVal value As String)
                Me("FROM_Email_Addr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TO_Email_Addr() As String
            Get
                Return CType(Me("TO_Email_Addr"), String)
            End Get
            Set(ByVal value As String)
                Me("TO_Email_Addr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TO_Email_Addr_2() As String
            Get
                Return CType(Me("TO_Email_Addr_2"), String)
            End Get
            Set(ByVal value As String)
                Me("TO_Email_Addr_2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TO_Email_Addr_3() As String
            Get
                Return CType(Me("TO_Email_Addr_3"), String)
            End Get
            Set(ByVal value As String)
                Me("TO_Email_Addr_3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Mail_Subject() As String
            Get
                Return CType(Me("Mail_Subject"), String)
            End Get
            Set(ByVal value As String)
                Me("Mail_Subject") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.VALNOTRA.My.MySettings
            Get
                Return Global.VALNOTRA.My.MySettings.Default
            End Get
        End Property

    End Module
End Namespace
