' Shows one status or direct message at a time from a view the user picks, and offers actions on
' it: retweet and reply drafts, favorite, follow, block, delete, direct messages, posting, link
' shortening, picture upload and switching the interface language. The fields stat, order, now and
' nowdm are shared by every handler. Each view handler sets stat, resets order to 0, disables
' Label2 and fetches item 0. step_order then fetches the list again and moves by index.
' update_tweet fills the view and the user menu from now, so now must be set before it is called.
Imports TwitterVB2

''' <summary>
''' Main Form for everything. 总窗口。
''' </summary>
''' <remarks></remarks>
Partial Public Class Form1
    ''' <summary>
    ''' GetString without a culture argument reads the thread's CurrentUICulture at each call, so
    ''' after ComboBox1 changes that culture, getrec and update_tweet return strings in the new
    ''' language.
    ''' </summary>
    Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Form1))
    ''' <summary>
    ''' One client is shared by all handlers. Several of them pass the stored credentials to
    ''' AuthenticateAs again before their call, while the others use whatever credentials it last
    ''' received.
    ''' </summary>
    Dim api As TwitterAPI = New TwitterAPI()
    ''' <summary>
    ''' stat picks the view: 1 user timeline, 2 home timeline, 3 direct messages, 4 public timeline.
    ''' It starts at 2 to match the home fetch in Form1_Load. order is the zero-based index of the
    ''' shown item in that view's list.
    ''' </summary>
    Dim stat = 2, order = 0
    ''' <summary>
    ''' Holds the shown status for views 1, 2 and 4. In the message view it keeps the last status
    ''' shown, and the status actions still act on that status.
    ''' </summary>
    Dim now As TwitterStatus
    ''' <summary>
    ''' Set only by the message view and by step_order when stat is 3. The delete handler uses it
    ''' only in that view.
    ''' </summary>
    Dim nowdm As TwitterDirectMessage
    Public Function getrec(ByVal name As String) As String
        Return resources.GetString(name)
    End Function
    ''' <summary>
    ''' Needs now to be set. If now is Nothing, the NullReferenceException goes to the caller's Try,
    ''' and each caller shown here has one.
    ''' </summary>
    Private Sub update_tweet()
        ViewLable.Text = resources.GetString("Loading")
        ProfileLable.Text = resources.GetString("Loading")
        ViewLable.Text = now.Text
        If now.Favorited = False Then
            Label13.Text = resources.GetString("Favorite")
        Else : Label13.Text = resources.GetString("UnFavorite")
        End If
        ' The profile line is built as a centered HTML div: the author's name, the localized "by"
        ' text, then the client source of the status.
        ProfileLable.Text = "<div align=""center"">" + now.User.Name + resources.GetString("by") + now.Source + "</div>"
        UsernameItem.Text = now.User.Name + "(" + now.User.ScreenName + ")"
        ' The description is kept in the menu item's Tag, wrapped in double quotes, and not in its
        ' Text.
        DescribtionToolStripMenuItem.Tag = """" + now.User.Description + """"
        FavouritesToolStripMenuItem.Text = resources.GetString("FavouriteCount") + ":" + CStr(now.User.FavoritesCount)
        FollowersToolStripMenuItem.Text = getrec("FollowersCount") + CStr(now.User.FollowersCount)
        FriendsToolStripMenuItem.Text = getrec("FriendCount") + CStr(now.User.FriendsCount)
        LocationToolStripMenuItem.Text = getrec("Location") + now.User.Location
        ' Whether the author's ID is in FriendsIDs (whom the user follows) picks the menu text. It
        ' reuses the texts stored under the Label15 and Label6 keys.
        If Not api.FriendsIDs.Contains(now.User.ID) Then FollowToolStripMenuItem.Text = getrec("Label15.Text") + " " + now.User.Name Else FollowToolStripMenuItem.Text = getrec("Label6.Text") + " " + now.User.Name
        ' Uses the same BlockedIDs test as BlockToolStripMenuItem_Click, so the label names the
        ' action that clicking it will perform.
        If Not api.BlockedIDs.Contains(now.User.ID) Then BlockToolStripMenuItem.Text = getrec("Block") + " " + now.User.Name Else BlockToolStripMenuItem.Text = getrec("UnBlock") + " " + now.User.Name
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On a drop-down list, a Text that matches an item selects it. That raises
        ' SelectedIndexChanged and applies the saved language, before the first status is shown,
        ' so the designer texts it applies don't replace the status and the user menu.
        ComboBox1.Text = My.Settings.Language
        ' Authenticate before the first fetch. If the fetch fails, only the view label shows the
        ' failure, and the setting below still loads.
        api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
        Try
            ' The indexer throws when the list is empty. The Catch below handles that case the
            ' same way as a network failure.
            now = api.HomeTimeline()(0)
            update_tweet()
        Catch ex As Exception
            ViewLable.Text = getrec("UpdateFailed")
        End Try
        ' Setting Checked raises CheckedChanged only when the value differs, and that handler then
        ' writes the same value back to the setting.
        CheckBox1.Checked = My.Settings.Autologin
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Shows the characters left out of 140 and disables posting below zero. For example, 150
        ' characters gives the GoButton text followed by "-10" and a disabled button, while 140
        ' characters gives "0" and the button stays enabled.
        Button1.Text = getrec("GoButton") + CStr(140 - TextBox1.TextLength)
        Button1.Enabled = 140 - TextBox1.TextLength >= 0
    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' At order 0 there is no newer item, so the back label disables itself instead of asking
        ' step_order for index -1.
        If order < 1 Then
            Label2.Enabled = False
        Else
            step_order(-1)
        End If
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        step_order(1)
        ' Re-enabled even when the step fails, because order then stays where it was and going
        ' back is still possible.
        Label2.Enabled = True
    End Sub

    ''' <summary>
    ''' Fetches the whole list of the view that stat marks again and shows the item by places past
    ''' order. Past either end, or when the fetch fails, order stays and the profile line says so.
    ''' </summary>
    Private Sub step_order(ByVal by As Integer)
        Try
            api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
            If stat = 3 Then
                nowdm = api.DirectMessages()(order + by)
                ViewLable.Text = nowdm.Text
                ProfileLable.Text = getrec("ByDM") + nowdm.Sender.Name
            Else
                ' Any stat other than 1 or 4 falls to the home timeline. For example, with stat 2,
                ' order 3 and by 1, item 4 of HomeTimeline is shown and order becomes 4.
                now = If(stat = 1, api.UserTimeline(), If(stat = 4, api.PublicTimeline(), api.HomeTimeline()))(order + by)
                update_tweet()
            End If
            order += by
        Catch
            ProfileLable.Text = getrec(If(stat = 3, "NoDM", "NoTweet"))
        End Try
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' now is Nothing until a status has been shown, and then there is nothing to act on.
        If now Is Nothing Then Exit Sub
        ' Setting Text raises TextChanged, so the counter and the post button update for the
        ' quoted text, which can exceed 140 characters.
        TextBox1.Text = "RT @" + now.User.ScreenName + ": " + now.Text
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        If now Is Nothing Then Exit Sub
        ' Replaces the whole draft with the mention instead of adding to it.
        TextBox1.Text = "@" + now.User.ScreenName
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Try
            api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
            ' With no status shown, now is Nothing, and the exception lands in the Catch, which
            ' shows the unfollow failure text.
            api.UnFollow(now.User.ID)
            ProfileLable.Text = getrec("UnfollowSucc")
        Catch
            ProfileLable.Text = getrec("UnfollowFail")
        End Try
    End Sub
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Try
            ' Sends the draft to the shown author's ID as text. This handler does not authenticate
            ' again.
            api.SendDirectMessage(now.User.ID.ToString, TextBox1.Text)
            ProfileLable.Text = getrec("SendSucc")
        Catch
            ProfileLable.Text = getrec("SendFail")
        End Try
    End Sub
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        If now Is Nothing Then Exit Sub
        ' This uses the Favorited flag cached in now, and turns it and the label text over after
        ' the call.
        If now.Favorited Then
            ' If either call throws, the two lines below don't run, so the cached flag and the
            ' label keep their old state.
            api.DeleteFavorite(now.ID)
        Else
            api.AddFavorite(now.ID)
        End If
        now.Favorited = Not now.Favorited
        Label13.Text = If(now.Favorited, getrec("UnFavorite"), getrec("Favorite"))
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Try
            ' stat and order are reset before the fetch, so after a failure the view is the user
            ' timeline while now still holds the earlier status.
            stat = 1
            order = 0
            Label2.Enabled = False
            api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
            now = api.UserTimeline()(0)
            update_tweet()
        Catch
            ProfileLable.Text = getrec("NoTweet")
        End Try
    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click
        If now Is Nothing Then Exit Sub
        ' If the user already follows the shown author (FriendsIDs), the name typed in TextBox1 is
        ' followed; otherwise the shown author.
        If api.FriendsIDs.Contains(now.User.ID) Then
            Try
                ' Follows whatever screen name is typed in the draft box.
                api.Follow(TextBox1.Text)
                ProfileLable.Text = getrec("FollowSuccLeft") + TextBox1.Text + getrec("FollowSuccRight")

            Catch
                ProfileLable.Text = getrec("FollowFail")
            End Try
        Else
            api.Follow(now.User.ID)
            ProfileLable.Text = getrec("FollowSuccLeft") + now.User.Name + getrec("FollowSuccRight")
        End If
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        Try


            ' Switches back to the home timeline, the same view Form1_Load starts with.
            stat = 2
            order = 0
            Label2.Enabled = False
            api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
            now = api.HomeTimeline()(0)
            update_tweet()
        Catch
            ProfileLable.Text = getrec("NoTweet")
        End Try
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        Try
            ' The public timeline is fetched with the same authentication as the other views.
            stat = 4
            order = 0
            Label2.Enabled = False
            api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
            now = api.PublicTimeline()(0)
            update_tweet()
        Catch
            ProfileLable.Text = getrec("NoTweet")
        End Try
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        ' These three resets happen outside the Try, so they stay in effect even when no message
        ' can be fetched.
        stat = 3
        order = 0
        Label2.Enabled = False
        Try
            api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
            nowdm = api.DirectMessages()(0)
            ViewLable.Text = getrec("Loading")
            ProfileLable.Text = getrec("Loading")
            ViewLable.Text = nowdm.Text
            ' The message view does not call update_tweet, so the user menu and the favorite label
            ' still describe now.
            ProfileLable.Text = getrec("ByDM") + nowdm.Sender.Name
        Catch
            ProfileLable.Text = getrec("NoDM")
        End Try

    End Sub

    Private Sub ViewLable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewLable.Click

    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        ' Height toggles between 215 and 308 while the width is kept. Any height other than 215,
        ' for example 250 after the user resizes, goes to 215.
        Dim x, y As Size
        y.Height = 215
        y.Width = Width
        x.Height = 308
        x.Width = Width
        If Size.Height = 215 Then
            Size = x
        Else : Size = y
        End If
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        Try
            ' The current view decides whether the status in now or the message in nowdm is
            ' deleted. The deleted item stays on screen afterwards.
            Select Case stat
                Case 1, 2, 4
                    api.DeleteUpdate(now.ID)
                Case 3
                    api.DeleteDirectMessage(nowdm.ID)
            End Select
        Catch
            ProfileLable.Text = getrec("DeleteFail")
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Posts through twitter, not api, after setting its username and password from the
        ' settings. The success text is set without any check of the result.
        twitter.username = My.Settings("un")
        twitter.password = My.Settings("pw")
        twitter.PostStatus(TextBox1.Text)
        ProfileLable.Text = getrec("TweetSucc")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Fetches the newest home status without changing stat or order, then reports that the
        ' settings were saved.
        api.AuthenticateAs(My.Settings("un"), My.Settings("pw"))
        Try
            now = api.HomeTimeline()(0)
            update_tweet()
        Catch ex As Exception
            ViewLable.Text = getrec("UpdateFailed")
        End Try
        ProfileLable.Text = getrec("SettSaveSucc")
    End Sub

    Private Sub ProfileLable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfileLable.Click

    End Sub

    Private Sub LabelX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX1.Click
        Dim result As DialogResult
        result = MessageBox.Show("Follow @norrevia ?" + vbNewLine + "关注 @norrevia 么？", "Question 提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        ' Only a Yes answer follows the fixed account. Any other answer does nothing.
        Select Case result
            Case Windows.Forms.DialogResult.Yes
                api.Follow("norrevia")
        End Select
    End Sub

    Private Sub FollowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowToolStripMenuItem.Click
        If now Is Nothing Then Exit Sub
        ' Uses the same FriendsIDs test as update_tweet. The menu text is not refreshed here, so
        ' it changes only at the next update_tweet.
        If Not api.FriendsIDs.Contains(now.User.ID) Then
            api.Follow(now.User.ID)
        Else
            api.UnFollow(now.User.ID)
        End If


    End Sub

    Private Sub BlockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockToolStripMenuItem.Click
        If now Is Nothing Then Exit Sub
        ' As with following, the block menu text stays as it was until update_tweet runs again.
        If Not api.BlockedIDs.Contains(now.User.ID) Then
            api.BlockUser(now.User.ID)
        Else
            api.UnblockUser(now.User.ID)
        End If
    End Sub

    Private Sub TrimUrlShortenerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrimUrlShortenerToolStripMenuItem.Click
        Dim a As String
        ' The input box's text goes straight to the shortener, and its result is appended to the
        ' draft, which updates the counter.
        a = InputBox(getrec("InputSrcURL"), "Tr.im " + getrec("URLShortener"))
        a = api.ShortenUrl(a, Globals.UrlShortener.trim)
        TextBox1.Text += a
    End Sub

    Private Sub IsgdUrlShortenerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsgdUrlShortenerToolStripMenuItem.Click
        Dim a As String
        ' Same steps as the Tr.im item, with the Is.gd shortener.
        a = InputBox(getrec("InputSrcURL"), "Is.gd " + getrec("URLShortener"))
        a = api.ShortenUrl(a, Globals.UrlShortener.isgd)
        TextBox1.Text += a
    End Sub

    Private Sub TinyurlUrlShortenerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TinyurlUrlShortenerToolStripMenuItem.Click
        Dim a As String
        ' Same steps again, with TinyURL.
        a = InputBox(getrec("InputSrcURL"), "Tinyurl " + getrec("URLShortener"))
        a = api.ShortenUrl(a, Globals.UrlShortener.Tinyurl)
        TextBox1.Text += a
    End Sub

    Private Sub TwitPicUploadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rv, b As String
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            b = OpenFileDialog1.FileName
            ProfileLable.Text = "<div align=""center""><font color=""#816700"">Please Wait, Uploading.</font></div>"
            ' The call blocks until the upload returns, and the text it returns is appended to the
            ' draft.
            rv = api.TwitPicUpload(b, TextBox1.Text, My.Settings.un, My.Settings.pw, "")
            TextBox1.Text += rv
            ProfileLable.Text = "<div align=""center""><font color=""#008105"" >Picture Uploaded.</font></div>"
        End If
    End Sub

    Private Sub TweetPhotoUploadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rv, b As String
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            b = OpenFileDialog1.FileName
            ProfileLable.Text = "<div align=""center""><font color=""#816700"">Please Wait, Uploading.</font></div>"
            rv = api.TweetPhotoUpload(b, TextBox1.Text, My.Settings.un, My.Settings.pw, "YOUR_TWEETPHOTO_API_KEY")
            ' The upload result only goes to debug output and is not added to the draft.
            Debug.Print(rv)
            ProfileLable.Text = "<div align=""center""><font color=""#008105"" >Successful.</font></div>"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Keeps the setting in step with the check box. Form1_Load sets the box from this setting.
        My.Settings.Autologin = CheckBox1.Checked
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Shows LoginForm1 and then closes this form.
        LoginForm1.Show()
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The combo text must be a culture name that the CultureInfo constructor accepts.
        ' Otherwise the constructor throws before ApplyResource runs.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(ComboBox1.Text)
        ApplyResource()
    End Sub

    ''' <summary>
    ''' Re-applies the designer resources for the current UI culture: top-level controls, both
    ''' context menus and their first-level submenus, the group box and its children, and last the
    ''' form itself under "$this". Texts set at run time, such as the status and the user menu, go
    ''' back to their designer values.
    ''' </summary>
    Public Sub ApplyResource()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        For Each ctrl As Control In Me.Controls
            resources.ApplyResources(ctrl, ctrl.Name)
        Next
        For Each ctrl As ToolStripMenuItem In UserCM.Items
            resources.ApplyResources(ctrl, ctrl.Name)
            For Each c As ToolStripMenuItem In ctrl.DropDownItems
                resources.ApplyResources(c, c.Name)
            Next
        Next
        For Each ctrl As ToolStripMenuItem In TextbosCM.Items
            resources.ApplyResources(ctrl, ctrl.Name)
            For Each c As ToolStripMenuItem In ctrl.DropDownItems
                resources.ApplyResources(c, c.Name)
            Next
        Next
        resources.ApplyResources(GroupBox1, GroupBox1.Name)
        For Each ctrl As Control In GroupBox1.Controls
            resources.ApplyResources(ctrl, ctrl.Name)
        Next
        resources.ApplyResources(Me, "$this")
    End Sub

End Class
