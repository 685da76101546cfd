' The label printer settings that Mod_QRcode.ReadPrintConfig reads.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' The single shared instance is wrapped by ApplicationSettingsBase.Synchronized, so
        ''' threads that read or write these settings through Default take turns on the same object
        ''' rather than each getting a copy.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        ''' <summary>
        ''' Default and My.Settings (via MySettingsProperty) both return this same instance, so a
        ''' value set through either is seen through the other.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' User-scoped settings start from the DefaultSettingValue text here (an empty printer
        ''' name) and can be changed per user; a change outlives the process only if Save is called
        ''' on the instance.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property 打印机名称() As String
            Get
                ' The indexer key must match the property name exactly; renaming the property
                ' without the string (or the reverse) makes the lookup fail at run time.
                Return CType(Me("打印机名称"), String)
            End Get
            Set(ByVal value As String)
                Me("打印机名称") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text "300" is converted to Integer by the settings provider when no user
        ''' value is stored.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property 纸张长度() As Integer
            Get
                Return CType(Me("纸张长度"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("纸张长度") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")>
        Public Property 纸张宽度() As Integer
            Get
                Return CType(Me("纸张宽度"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("纸张宽度") = value
            End Set
        End Property

        ''' <summary>
        ''' This margin and the next one each default to 10, while the string top margin defaults to
        ''' 20 and the line spacing to 4.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")>
        Public Property 二维码上边距() As Integer
            Get
                Return CType(Me("二维码上边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("二维码上边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")>
        Public Property 二维码左边距() As Integer
            Get
                Return CType(Me("二维码左边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("二维码左边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("20")>
        Public Property 字串上边距() As Integer
            Get
                Return CType(Me("字串上边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("字串上边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")>
        Public Property 字串左边距() As Integer
            Get
                Return CType(Me("字串左边距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("字串左边距") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")>
        Public Property 字串行间距() As Integer
            Get
                Return CType(Me("字串行间距"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("字串行间距") = value
            End Set
        End Property

        ''' <summary>
        ''' The number of copies defaults to 1.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property 打印张数() As Integer
            Get
                Return CType(Me("打印张数"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("打印张数") = value
            End Set
        End Property

        ''' <summary>
        ''' The QR code size defaults to 80; the units are whatever the reader of these settings
        ''' applies.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("80")>
        Public Property 二维码大小() As Integer
            Get
                Return CType(Me("二维码大小"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("二维码大小") = value
            End Set
        End Property

        ''' <summary>The error correction level: 0 L, 1 M, 2 Q, 3 H.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property 纠错率() As Integer
            Get
                Return CType(Me("纠错率"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("纠错率") = value
            End Set
        End Property

        ''' <summary>
        ''' The default font name is stored as plain text and read back as String.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("宋体")>
        Public Property fontName() As String
            Get
                Return CType(Me("fontName"), String)
            End Get
            Set(ByVal value As String)
                Me("fontName") = value
            End Set
        End Property

        ''' <summary>
        ''' The size is a Single, so the default text "9" is parsed into a floating value rather
        ''' than an Integer.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("9")>
        Public Property fontSize() As Single
            Get
                Return CType(Me("fontSize"), Single)
            End Get
            Set(ByVal value As Single)
                Me("fontSize") = value
            End Set
        End Property

        ''' <summary>
        ''' The text "True" becomes the Boolean default; the key keeps the spelling fontBolid and
        ''' must be used as it stands.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property fontBolid() As Boolean
            Get
                Return CType(Me("fontBolid"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("fontBolid") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        ''' <summary>
        ''' My.Settings resolves here, so code elsewhere can reach these values without naming
        ''' MySettings.Default.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.NorleNix.My.MySettings
            Get
                Return Global.NorleNix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
