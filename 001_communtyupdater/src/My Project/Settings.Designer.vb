Namespace My
    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Community Tools Updater")>
        Public Property test() As String
            Get
                Return CType(Me("test"), String)
            End Get
            Set
                Me("test") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/app/tools/community/")>
        Public ReadOnly Property url() As String
            Get
                Return CType(Me("url"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("203.0.113.10")>
        Public ReadOnly Property server() As String
            Get
                Return CType(Me("server"), String)
            End Get
        End Property
    End Class
End Namespace
