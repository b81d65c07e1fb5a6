Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property LastScreen() As Integer
            Get
                Return CType(Me("LastScreen"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LastScreen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property IsMaximized() As Boolean
            Get
                Return CType(Me("IsMaximized"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsMaximized") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-1, -1")>
        Public Property FormLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("FormLocation"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("FormLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property FormSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("FormSize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("FormSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Skins() As Integer
            Get
                Return CType(Me("Skins"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Skins") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MyCode() As String
            Get
                Return CType(Me("MyCode"), String)
            End Get
            Set(ByVal value As String)
                Me("MyCode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MyPass() As String
            Get
                Return CType(Me("MyPass"), String)
            End Get
            Set(ByVal value As String)
                Me("MyPass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MyAFM() As String
            Get
                Return CType(Me("MyAFM"), String)
            End Get
            Set(ByVal value As String)
                Me("MyAFM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property InternBrowsing() As Boolean
            Get
                Return CType(Me("InternBrowsing"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("InternBrowsing") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("https://www1.gsis.gr/webtax2/wsgsis/RgWsPublic/RgWsPublicPort?WSDL")>
        Public ReadOnly Property RgWsPublicUrl() As String
            Get
                Return CType(Me("RgWsPublicUrl"), String)
            End Get
        End Property
    End Class
End Namespace
