' Stand-in for the TwitterVB2 library and the Twitter service, which can't be had here: a working
' local service that keeps accounts, statuses, follows, favourites, blocks, direct messages and
' short URLs in one XML file, so that what one run or account writes, the next reads. The
' environment variable TWITTERVB2_STORE names the file; by default it lies in the user's
' application-data folder. Sign-in is a plain stand-in: any name and password sign in, and a new
' name becomes an account. What the service would refuse (an index past the end of a timeline, an
' unknown name or id, a status that isn't one's own) throws.

Public Class Globals
    Public Enum UrlShortener
        Tinyurl
        isgd
        trim
    End Enum
End Class

Public Class TwitterUser
    Public Property ID As Long
    Public Property Name As String
    Public Property ScreenName As String
    Public Property Description As String = ""
    Public Property Location As String = ""
    Public Property FavoritesCount As Integer
    Public Property FollowersCount As Integer
    Public Property FriendsCount As Integer
End Class

Public Class TwitterStatus
    Public Property ID As Long
    Public Property Text As String
    Public Property Source As String
    Public Property CreatedAt As Date
    Public Property Favorited As Boolean
    Public Property User As TwitterUser
End Class

Public Class TwitterDirectMessage
    Public Property ID As Long
    Public Property Text As String
    Public Property Sender As TwitterUser
End Class

Public Class TwitterAPI
    Private signedIn As String

    Public Sub AuthenticateAs(ByVal userName As String, ByVal password As String)
        signedIn = userName
        Change(Sub(data, myself) Return)
    End Sub

    Public Function AccountInformation() As TwitterUser
        Dim data As Store = Store.Load()
        Return data.User(Current(data))
    End Function

    Public Function HomeTimeline() As List(Of TwitterStatus)
        Return Timeline(Function(status, myself) status.UserId = myself.Id OrElse myself.Following.Contains(status.UserId))
    End Function

    Public Function UserTimeline() As List(Of TwitterStatus)
        Return Timeline(Function(status, myself) status.UserId = myself.Id)
    End Function

    Public Function PublicTimeline() As List(Of TwitterStatus)
        Return Timeline(Function(status, myself) True)
    End Function

    Public Function DirectMessages() As List(Of TwitterDirectMessage)
        Dim data As Store = Store.Load()
        Dim myself As Store.Account = Current(data)
        Return (From m In data.Messages Where m.RecipientId = myself.Id Order By m.Id Descending
                Select New TwitterDirectMessage With {.ID = m.Id, .Text = m.Text, .Sender = data.User(data.Find(m.SenderId))}).ToList()
    End Function

    ''' <summary>The ids of the accounts that follow the signed-in account.</summary>
    Public Function FollowersIDs() As List(Of Long)
        Dim data As Store = Store.Load()
        Dim myself As Store.Account = Current(data)
        Return (From a In data.Accounts Where a.Following.Contains(myself.Id) Select a.Id).ToList()
    End Function

    ''' <summary>The ids of the accounts that the signed-in account follows.</summary>
    Public Function FriendsIDs() As List(Of Long)
        Dim data As Store = Store.Load()
        Return Current(data).Following
    End Function

    Public Function BlockedIDs() As List(Of Long)
        Dim data As Store = Store.Load()
        Return Current(data).Blocked
    End Function

    Public Sub Follow(ByVal screenName As String)
        Change(Sub(data, myself) AddOnce(myself.Following, data.Find(screenName).Id))
    End Sub

    Public Sub Follow(ByVal id As Long)
        Change(Sub(data, myself) AddOnce(myself.Following, data.Find(id).Id))
    End Sub

    Public Sub UnFollow(ByVal id As Long)
        Change(Sub(data, myself) myself.Following.Remove(data.Find(id).Id))
    End Sub

    Public Sub BlockUser(ByVal id As Long)
        Change(Sub(data, myself) AddOnce(myself.Blocked, data.Find(id).Id))
    End Sub

    Public Sub UnblockUser(ByVal id As Long)
        Change(Sub(data, myself) myself.Blocked.Remove(data.Find(id).Id))
    End Sub

    ''' <summary>Posts a status as the signed-in account.</summary>
    Public Function Update(ByVal text As String) As TwitterStatus
        Dim posted As TwitterStatus = Nothing
        Change(Sub(data, myself)
                   Dim status As New Store.Status With {.Id = data.NewId(), .UserId = myself.Id, .Text = text, .Source = "web", .CreatedAt = Date.Now}
                   data.Statuses.Add(status)
                   posted = data.ToStatus(status, myself)
               End Sub)
        Return posted
    End Function

    ''' <summary>Sends a message to the account with that id or screen name.</summary>
    Public Sub SendDirectMessage(ByVal user As String, ByVal text As String)
        Change(Sub(data, myself)
                   Dim id As Long
                   Dim recipient As Store.Account = If(Long.TryParse(user, id), data.Find(id), data.Find(user))
                   data.Messages.Add(New Store.Message With {.Id = data.NewId(), .SenderId = myself.Id, .RecipientId = recipient.Id, .Text = text})
               End Sub)
    End Sub

    Public Sub AddFavorite(ByVal id As Long)
        Change(Sub(data, myself) AddOnce(myself.Favorites, data.FindStatus(id).Id))
    End Sub

    Public Sub DeleteFavorite(ByVal id As Long)
        Change(Sub(data, myself) myself.Favorites.Remove(data.FindStatus(id).Id))
    End Sub

    Public Sub DeleteUpdate(ByVal id As Long)
        Change(Sub(data, myself)
                   Dim status As Store.Status = data.FindStatus(id)
                   If status.UserId <> myself.Id Then Throw New InvalidOperationException("Status " & id & " is not yours to delete.")
                   data.Statuses.Remove(status)
               End Sub)
    End Sub

    Public Sub DeleteDirectMessage(ByVal id As Long)
        Change(Sub(data, myself)
                   Dim message As Store.Message = data.Messages.Find(Function(m) m.Id = id AndAlso (m.RecipientId = myself.Id OrElse m.SenderId = myself.Id))
                   If message Is Nothing Then Throw New ArgumentException("No message " & id & " of yours.")
                   data.Messages.Remove(message)
               End Sub)
    End Sub

    ''' <summary>Keeps the long URL and returns a short URL in the form of the chosen service.</summary>
    Public Function ShortenUrl(ByVal url As String, ByVal service As Globals.UrlShortener) As String
        Dim number As Integer
        Change(Sub(data, myself)
                   data.ShortUrls.Add(url)
                   number = data.ShortUrls.Count
               End Sub)
        Dim code As String = ""
        Do
            code = "0123456789abcdefghijklmnopqrstuvwxyz"(number Mod 36) & code
            number \= 36
        Loop While number > 0
        Select Case service
            Case Globals.UrlShortener.isgd
                Return "http://is.gd/" & code
            Case Globals.UrlShortener.trim
                Return "http://tr.im/" & code
            Case Else
                Return "http://tinyurl.com/" & code
        End Select
    End Function

    Public Function TwitPicUpload(ByVal fileName As String, ByVal message As String, ByVal userName As String, ByVal password As String, ByVal apiKey As String) As String
        Throw New NotSupportedException("There is no picture service here.")
    End Function

    Public Function TweetPhotoUpload(ByVal fileName As String, ByVal message As String, ByVal userName As String, ByVal password As String, ByVal apiKey As String) As String
        Throw New NotSupportedException("There is no picture service here.")
    End Function

    Private Function Current(ByVal data As Store) As Store.Account
        If signedIn Is Nothing Then Throw New InvalidOperationException("Not signed in.")
        Return data.OpenAccount(signedIn)
    End Function

    Private Sub Change(ByVal action As Action(Of Store, Store.Account))
        Dim data As Store = Store.Load()
        action(data, Current(data))
        data.Save()
    End Sub

    Private Function Timeline(ByVal shown As Func(Of Store.Status, Store.Account, Boolean)) As List(Of TwitterStatus)
        Dim data As Store = Store.Load()
        Dim myself As Store.Account = Current(data)
        Return (From s In data.Statuses Where shown(s, myself) Order By s.Id Descending Select data.ToStatus(s, myself)).ToList()
    End Function

    Private Shared Sub AddOnce(ByVal ids As List(Of Long), ByVal id As Long)
        If Not ids.Contains(id) Then ids.Add(id)
    End Sub
End Class
