Namespace My
    ' User settings: the account (un, pw), the login check boxes and the language (a culture name).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        ' Mono saves a setting that was only read, never set, as an empty value; setting each one
        ' to its own value before saving makes it save the value. The password is kept in the
        ' settings for the session, and saved only when it is to be remembered or to sign in
        ' automatically.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
            If Not (Rememberpassword Or Autologin) Then pw = ""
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
        Public Property un() As String
            Get
                Return CType(Me("un"), String)
            End Get
            Set(ByVal value As String)
                Me("un") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property pw() As String
            Get
                Return CType(Me("pw"), String)
            End Get
            Set(ByVal value As String)
                Me("pw") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Autologin() As Boolean
            Get
                Return CType(Me("Autologin"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Autologin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Rememberpassword() As Boolean
            Get
                Return CType(Me("Rememberpassword"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Rememberpassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("zh-CN")>
        Public Property Language() As String
            Get
                Return CType(Me("Language"), String)
            End Get
            Set(ByVal value As String)
                Me("Language") = value
            End Set
        End Property
    End Class
End Namespace
