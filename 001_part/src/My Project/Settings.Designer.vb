Namespace My
    ' User settings: a, the registration code; dt, the date of the first start (8/8/1908 until then).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    addedHandler = True
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property a() As String
            Get
                Return CType(Me("a"), String)
            End Get
            Set(ByVal value As String)
                Me("a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1908-08-08")>
        Public Property dt() As Date
            Get
                Return CType(Me("dt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("dt") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.多功能计算器.My.MySettings
            Get
                Return Global.多功能计算器.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
