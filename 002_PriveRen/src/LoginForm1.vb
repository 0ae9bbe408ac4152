Imports TwitterVB2
Public Class LoginForm1

    ''' <summary>
    ''' Created once with the form; OK_Click reads its messages through it, and GetString picks the
    ''' language from the thread's UI culture at the moment of each call.
    ''' </summary>
    Private resources As New System.ComponentModel.ComponentResourceManager(GetType(LoginForm1))

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Passwords shorter than six characters never reach the network, so a five-character
        ' password only shows the Badpassword message.
        If PasswordTextBox.Text.Length >= 6 Then
            Label1.Visible = False
            Label2.Visible = True
            Label2.Text = resources.GetString("Signup")
            Dim Api As New TwitterVB2.TwitterAPI
            ' An exception from either the authentication or the account lookup shows LoginFailed
            ' and exits before any setting is written.
            Try
                Api.AuthenticateAs(UsernameTextBox.Text, PasswordTextBox.Text)
                Debug.Print(CStr(Api.AccountInformation().ID))
            Catch
                Label1.Visible = True
                Label2.Visible = False
                Label1.Text = resources.GetString("LoginFailed")
                Exit Sub
            End Try
            ' Credentials and checkbox choices are stored only after the calls above succeeded.
            My.Settings.un = UsernameTextBox.Text
            My.Settings.pw = PasswordTextBox.Text
            My.Settings.Autologin = CheckBox1.Checked
            My.Settings.Rememberpassword = CheckBox2.Checked
            Form1.Show()
            Me.Close()
        Else
            Label1.Visible = True
            Label2.Visible = False
            Label1.Text = resources.GetString("Badpassword")


        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
    Sub ApplyResource()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(LoginForm1))
        ' Only the form's direct children are walked, so controls nested inside containers keep
        ' their old text; the "$this" key then updates the form itself.
        For Each ctl As Control In Me.Controls
            resources.ApplyResources(ctl, ctl.Name)
        Next
        resources.ApplyResources(Me, "$this")
    End Sub



    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The culture is set before ApplyResource so that the stored language decides which
        ' resources load.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(My.Settings.Language)
        ApplyResource()
        UsernameTextBox.Text = My.Settings.un
        ' Auto-login opens Form1 without authenticating again; the lines after this block still
        ' run on the closing form.
        If My.Settings.Autologin = True Then
            Debug.Print("i auto login!")
            Form1.Show()
            Me.Close()
        End If
        If My.Settings.Rememberpassword = True Then
            PasswordTextBox.Text = My.Settings.pw
            Debug.Print("I did remember pw")
        End If
        CheckBox1.Checked = My.Settings.Autologin
        CheckBox2.Checked = My.Settings.Rememberpassword
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Together with CheckBox1_CheckedChanged this keeps auto-login impossible without
        ' remembered password: clearing this box clears CheckBox1.
        If CheckBox2.Checked = False Then CheckBox1.Checked = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub UsernameLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsernameLabel.Click
        ' Switches the visible language for this session only, because My.Settings.Language is
        ' left unchanged.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("zh-CN")
        ApplyResource()

    End Sub

    Private Sub PasswordLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordLabel.Click
        ' Same as the username label, but back to en-US.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US")
        ApplyResource()
    End Sub
End Class
