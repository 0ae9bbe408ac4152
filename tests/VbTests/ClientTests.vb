' What the Twitter client does, through LoginForm1 and Form1 as the program opens them, on a service
' store in a temporary folder.
Public Class ClientTests
    Implements IDisposable

    ''' <summary>
    ''' The default settings instance is shared by every test in the process, so values written by
    ''' one test carry into the next unless the constructor resets them.
    ''' </summary>
    Private ReadOnly settings As PriveRen.My.MySettings = PriveRen.My.MySettings.Default
    ''' <summary>
    ''' Captured when the field initialises, before the constructor switches the thread to zh-CN, so
    ''' Dispose can restore the culture the runner started with.
    ''' </summary>
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
    ''' <summary>
    ''' A random folder name under the temp path gives each test instance its own store path; the
    ''' folder is not created here, so nothing exists on disk until a test or the client writes it.
    ''' </summary>
    Private ReadOnly store As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName(), "store.xml")

    Public Sub New()
        ' The environment variable is process-wide, so setting it before any account or form is
        ' created points all of them at this instance's store, and each constructor overwrites the
        ' previous test's path.
        Environment.SetEnvironmentVariable("TWITTERVB2_STORE", store)
        ' Empty credentials with Autologin and Rememberpassword off mean no form starts signed in
        ' or prefilled unless a test sets these itself.
        settings.un = ""
        settings.pw = ""
        settings.Autologin = False
        settings.Rememberpassword = False
        ' Language and the thread UI culture are both set to zh-CN, so the expected Chinese texts
        ' in the assertions hold at the start of every test.
        settings.Language = "zh-CN"
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("zh-CN")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, because disposing a form removes it from
        ' Application.OpenForms and would change the collection during the loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        Threading.Thread.CurrentThread.CurrentUICulture = culture
        ' Deleting the parent recursively removes the whole random folder, not just store.xml.
        If IO.File.Exists(store) Then IO.Directory.Delete(IO.Path.GetDirectoryName(store), True)
    End Sub

    ''' <summary>
    ''' Posts are made in argument order, so the last one is the newest. Tests call this again with
    ''' a name already used to get another API object for that account.
    ''' </summary>
    Private Shared Function Account(ByVal name As String, ByVal ParamArray posts As String()) As TwitterVB2.TwitterAPI
        Dim api As New TwitterVB2.TwitterAPI
        api.AuthenticateAs(name, "secret1")
        For Each post As String In posts
            api.Update(post)
        Next
        Return api
    End Function

    ''' <summary>
    ''' Credentials go into the shared settings before Form1 is constructed and shown, and the
    ''' password matches the one Account signs in with.
    ''' </summary>
    Private Function Client(ByVal name As String) As PriveRen.Form1
        settings.un = name
        settings.pw = "secret1"
        Dim form As New PriveRen.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Settings are read by whatever the form does on Show, so tests that need remembered or
    ''' automatic sign-in set them before calling this.
    ''' </summary>
    Private Shared Function Login() As PriveRen.LoginForm1
        Dim form As New PriveRen.LoginForm1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Only visible Form1 instances count, so a client form that was created but hidden or closed
    ''' does not satisfy the check.
    ''' </summary>
    Private Shared Function ClientShown() As Boolean
        Return Application.OpenForms.OfType(Of PriveRen.Form1)().Any(Function(f) f.Visible)
    End Function

    <Fact>
    Public Sub ShortPasswordIsRefused()
        Dim form = Login()
        form.UsernameTextBox.Text = "alice"
        form.PasswordTextBox.Text = "12345"
        form.OK.PerformClick()
        Assert.True(form.Label1.Visible)
        Assert.Equal("密码至少要有6个字符。", form.Label1.Text)
        Assert.False(ClientShown())
        ' The folder must be created first because the path built in the field initialiser does
        ' not exist yet; a store holding plain text makes a valid-length password fail with the
        ' login-failed message.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(store))
        IO.File.WriteAllText(store, "no service here")
        form.PasswordTextBox.Text = "secret1"
        form.OK.PerformClick()
        Assert.Equal("登录失败。请重试。", form.Label1.Text)
        Assert.False(ClientShown())
    End Sub

    <Fact>
    Public Sub SignInKeepsTheSettingsAndOpensTheClient()
        Dim form = Login()
        form.UsernameTextBox.Text = "alice"
        form.PasswordTextBox.Text = "secret1"
        form.CheckBox2.Checked = True
        form.OK.PerformClick()
        ' Comparing both values as one array checks username and password in a single assertion.
        Assert.Equal({"alice", "secret1"}, {settings.un, settings.pw})
        Assert.True(settings.Rememberpassword)
        Assert.False(settings.Autologin)
        Assert.True(form.IsDisposed)
        Assert.True(ClientShown())
    End Sub

    <Fact>
    Public Sub PasswordIsSavedOnlyWhenRemembered()
        Dim form = Login()
        form.UsernameTextBox.Text = "alice"
        form.PasswordTextBox.Text = "secret1"
        form.OK.PerformClick()
        Assert.True(ClientShown())
        ' Save followed by Reload makes the assertion see persisted values rather than the
        ' in-memory ones; the password comes back empty because Rememberpassword stayed off.
        settings.Save()
        settings.Reload()
        Assert.Equal({"alice", ""}, {settings.un, settings.pw})
    End Sub

    <Fact>
    Public Sub NextStartSignsInAutomaticallyOrFillsTheRememberedPassword()
        ' The account must exist in the store, or the automatic sign-in at the second Login call
        ' could not succeed.
        Account("alice")
        settings.un = "alice"
        settings.pw = "secret1"
        settings.Rememberpassword = True
        Dim form = Login()
        Assert.Equal("secret1", form.PasswordTextBox.Text)
        Assert.False(ClientShown())
        settings.Autologin = True
        ' With Autologin on, the new login form is already disposed when Show returns and the
        ' client is visible.
        Assert.True(Login().IsDisposed)
        Assert.True(ClientShown())
    End Sub

    <Fact>
    Public Sub AutoLoginNeedsTheRememberedPassword()
        Dim form = Login()
        ' The two check boxes are linked: turning auto sign-in on forces remember password on, and
        ' turning remember off clears auto sign-in.
        form.CheckBox1.Checked = True
        Assert.True(form.CheckBox2.Checked)
        form.CheckBox2.Checked = False
        Assert.False(form.CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub LoginLabelsSwitchTheLanguage()
        Dim form = Login()
        ' Clicking the password label switches the form's texts to English; clicking the username
        ' label switches them back to Chinese.
        ClickOn(form.PasswordLabel)
        Assert.Equal({"User name", "Sign in", "Remember password"}, {form.UsernameLabel.Text, form.OK.Text, form.CheckBox2.Text})
        ClickOn(form.UsernameLabel)
        Assert.Equal({"用户名", "登录", "记住密码"}, {form.UsernameLabel.Text, form.OK.Text, form.CheckBox2.Text})
    End Sub

    <Fact>
    Public Sub TimelinesShowTheStatusAndItsAuthor()
        ' The home timeline runs second, first, mine from newest to oldest. Two Label3 clicks step
        ' from "second" to "mine", and Label2 steps back to "first".
        Dim alice = Account("alice", "mine")
        Account("bob", "first", "second")
        alice.Follow("bob")
        Dim form = Client("alice")
        Assert.Equal("second", form.ViewLable.Text)
        Assert.Contains("bob 来自 web", form.ProfileLable.Text)
        Assert.Equal("bob(bob)", form.UsernameItem.Text)
        ClickOn(form.Label3)
        ClickOn(form.Label3)
        Assert.Equal("mine", form.ViewLable.Text)
        ClickOn(form.Label2)
        Assert.Equal("first", form.ViewLable.Text)
        ClickOn(form.Label9)
        Assert.Equal("mine", form.ViewLable.Text)
        ' On the user timeline there is only "mine", so another Label3 click leaves it shown and
        ' reports the no-tweets text.
        ClickOn(form.Label3)
        Assert.Equal({"mine", "没有推文"}, {form.ViewLable.Text, form.ProfileLable.Text})
        Account("carol", "newest")
        ClickOn(form.Label11)
        Assert.Equal("newest", form.ViewLable.Text)
        ClickOn(form.Label3)
        Assert.Equal("second", form.ViewLable.Text)
        ClickOn(form.Label10)
        Assert.Equal("second", form.ViewLable.Text)
        Assert.Equal({"bob(bob)", "关注者：1", "好友：0", "取消关注 bob", "屏蔽 bob"},
                     {form.UsernameItem.Text, form.FollowersToolStripMenuItem.Text, form.FriendsToolStripMenuItem.Text, form.FollowToolStripMenuItem.Text, form.BlockToolStripMenuItem.Text})
        ' Two messages are sent in order; Label12 shows the newest, "hi alice", and Label3 then
        ' steps to "older".
        Account("bob").SendDirectMessage("alice", "older")
        Account("bob").SendDirectMessage("alice", "hi alice")
        ClickOn(form.Label12)
        Assert.Equal({"hi alice", "私信来自 bob"}, {form.ViewLable.Text, form.ProfileLable.Text})
        ClickOn(form.Label3)
        Assert.Equal("older", form.ViewLable.Text)
    End Sub

    <Fact>
    Public Sub NoTweetsAndNoDirectMessagesAreSaid()
        Dim form = Client("alice")
        ' With no posts anywhere, the view shows the update-failed text rather than staying empty.
        Assert.Equal("更新失败", form.ViewLable.Text)
        ClickOn(form.Label9)
        Assert.Equal("没有推文", form.ProfileLable.Text)
        ClickOn(form.Label12)
        Assert.Equal("没有私信", form.ProfileLable.Text)
        ClickOn(form.Label11)
        Assert.Equal("没有推文", form.ProfileLable.Text)
        ClickOn(form.Label15)
        Assert.Equal("没有推文", form.ProfileLable.Text)
    End Sub

    <Fact>
    Public Sub PostCountsDownFrom140()
        Dim form = Client("alice")
        ' The button reads 140 minus the length: 140 characters gives 0 and the button stays
        ' enabled, and 141 gives -1 and disables it.
        form.TextBox1.Text = New String("x"c, 140)
        Assert.Equal("发送 0", form.Button1.Text)
        Assert.True(form.Button1.Enabled)
        form.TextBox1.Text &= "x"
        Assert.Equal("发送 -1", form.Button1.Text)
        Assert.False(form.Button1.Enabled)
        form.TextBox1.Text = "hello from alice"
        form.Button1.PerformClick()
        Assert.Equal("已发送", form.ProfileLable.Text)
        ' Another account reads index 0 of the public timeline to confirm the post reached the
        ' store under alice's name.
        Dim seen = Account("bob").PublicTimeline()(0)
        Assert.Equal({"hello from alice", "alice"}, {seen.Text, seen.User.Name})
    End Sub

    <Fact>
    Public Sub ReplyAndRetweetFillTheTextBox()
        Account("bob", "second")
        Account("alice").Follow("bob")
        Dim form = Client("alice")
        ' Label5 fills "@" plus the shown author; Label4 fills "RT @author: text" for bob's
        ' "second".
        ClickOn(form.Label5)
        Assert.Equal("@bob", form.TextBox1.Text)
        ClickOn(form.Label4)
        Assert.Equal("RT @bob: second", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub FollowByNameUnfollowAndTheUserMenu()
        Dim bob = Account("bob", "second")
        Dim carol = Account("carol")
        Dim alice = Account("alice")
        alice.Follow("bob")
        Dim form = Client("alice")
        ' Label15 follows the name typed in TextBox1, and an unknown name gives the follow-failed
        ' text.
        form.TextBox1.Text = "carol"
        ClickOn(form.Label15)
        Assert.Equal("已关注 carol。", form.ProfileLable.Text)
        Assert.Contains(alice.AccountInformation().ID, carol.FollowersIDs())
        form.TextBox1.Text = "nobody"
        ClickOn(form.Label15)
        Assert.Equal("关注失败", form.ProfileLable.Text)
        ClickOn(form.Label6)
        Assert.Equal("已取消关注", form.ProfileLable.Text)
        Assert.Empty(bob.FollowersIDs())
        ClickOn(form.Label15)
        Assert.Equal("已关注 bob。", form.ProfileLable.Text)
        ' The menu follow item toggles: the first click unfollows bob and the second follows him
        ' again. The block item toggles the same way.
        form.FollowToolStripMenuItem.PerformClick()
        Assert.Empty(bob.FollowersIDs())
        form.FollowToolStripMenuItem.PerformClick()
        Assert.Contains(alice.AccountInformation().ID, bob.FollowersIDs())
        form.BlockToolStripMenuItem.PerformClick()
        Assert.Contains(bob.AccountInformation().ID, alice.BlockedIDs())
        form.BlockToolStripMenuItem.PerformClick()
        Assert.Empty(alice.BlockedIDs())
        Account("norrevia")
        ' The click opens a modal window that Answering confirms with Yes; the account is created
        ' beforehand so the follow can succeed.
        Answering(Sub() ClickOn(form.LabelX1), "Yes")
        Assert.Contains(alice.AccountInformation().ID, Account("norrevia").FollowersIDs())
    End Sub

    <Fact>
    Public Sub FavouriteDeleteAndDirectMessage()
        Dim alice = Account("alice", "mine")
        Dim bob = Account("bob", "second")
        alice.Follow("bob")
        Dim form = Client("alice")
        ' Label13 toggles the favourite on the shown status and flips its own caption. Label18
        ' fails on bob's status but deletes "mine" after Label9 and the message after Label12.
        ClickOn(form.Label13)
        Assert.True(alice.HomeTimeline()(0).Favorited)
        Assert.Equal("取消收藏", form.Label13.Text)
        ClickOn(form.Label13)
        Assert.False(alice.HomeTimeline()(0).Favorited)
        ClickOn(form.Label18)
        Assert.Equal("删除失败", form.ProfileLable.Text)
        form.TextBox1.Text = "psst"
        ClickOn(form.Label7)
        Assert.Equal("私信已发送", form.ProfileLable.Text)
        Assert.Equal("psst", bob.DirectMessages()(0).Text)
        ClickOn(form.Label9)
        ClickOn(form.Label18)
        Assert.Empty(alice.UserTimeline())
        bob.SendDirectMessage("alice", "hi")
        ClickOn(form.Label12)
        ClickOn(form.Label18)
        Assert.Empty(alice.DirectMessages())
    End Sub

    <Fact>
    Public Sub ShortenersAppendTheShortUrl()
        Dim form = Client("alice")
        form.TextBox1.Text = "see "
        ' Each shortener item opens a prompt answered with a URL. The short URLs are appended to
        ' the text in click order, with no separator between them.
        Answering(Sub() form.TrimUrlShortenerToolStripMenuItem.PerformClick(), "http://example.com/a/long/page")
        Answering(Sub() form.IsgdUrlShortenerToolStripMenuItem.PerformClick(), "http://example.com/b")
        Answering(Sub() form.TinyurlUrlShortenerToolStripMenuItem.PerformClick(), "http://example.com/c")
        Assert.Equal("see http://tr.im/1http://is.gd/2http://tinyurl.com/3", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub SettingsLanguageLogoutAndHeight()
        Dim form = Client("alice")
        form.CheckBox1.Checked = True
        Assert.True(settings.Autologin)
        form.CheckBox1.Checked = False
        Assert.False(settings.Autologin)
        ' Index 1 switches to English; the getrec lookup is checked alongside the control texts.
        form.ComboBox1.SelectedIndex = 1
        Assert.Equal({"Home", "Settings", "Auto sign-in", "Log out", "Loading..."},
                     {form.Label10.Text, form.GroupBox1.Text, form.CheckBox1.Text, form.Button3.Text, form.getrec("Loading")})
        ' Label14 toggles the form height, 215 after the first click and 308 after the second.
        ClickOn(form.Label14)
        Assert.Equal(215, form.Height)
        ClickOn(form.Label14)
        Assert.Equal(308, form.Height)
        ' Log out disposes the client and leaves a visible login form.
        form.Button3.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.True(Application.OpenForms.OfType(Of PriveRen.LoginForm1)().Any(Function(f) f.Visible))
    End Sub
End Class
