' Part of the TwitterVB2 stand-in: the local service's data, kept in one XML file.

Public Class Store
    Public Class Account
        Public Id As Long
        Public ScreenName As String
        Public Following As New List(Of Long)
        Public Blocked As New List(Of Long)
        Public Favorites As New List(Of Long)
    End Class

    Public Class Status
        Public Id As Long
        Public UserId As Long
        Public Text As String
        Public Source As String
        Public CreatedAt As Date
    End Class

    Public Class Message
        Public Id As Long
        Public SenderId As Long
        Public RecipientId As Long
        Public Text As String
    End Class

    Public LastId As Long
    Public Accounts As New List(Of Account)
    Public Statuses As New List(Of Status)
    Public Messages As New List(Of Message)
    Public ShortUrls As New List(Of String)

    Private Shared ReadOnly Property FileName As String
        Get
            Dim name As String = Environment.GetEnvironmentVariable("TWITTERVB2_STORE")
            If String.IsNullOrEmpty(name) Then name = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TwitterVB2", "store.xml")
            Return name
        End Get
    End Property

    Public Shared Function Load() As Store
        If Not IO.File.Exists(FileName) Then Return New Store
        Using reader As IO.Stream = IO.File.OpenRead(FileName)
            Return CType(New Xml.Serialization.XmlSerializer(GetType(Store)).Deserialize(reader), Store)
        End Using
    End Function

    Public Sub Save()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(FileName)))
        Using writer As IO.Stream = IO.File.Create(FileName)
            Call New Xml.Serialization.XmlSerializer(GetType(Store)).Serialize(writer, Me)
        End Using
    End Sub

    Public Function NewId() As Long
        LastId += 1
        Return LastId
    End Function

    ''' <summary>The account with that screen name, made when it is new (the sign-in stand-in).</summary>
    Public Function OpenAccount(ByVal screenName As String) As Account
        Dim found As Account = Accounts.Find(Function(a) String.Equals(a.ScreenName, screenName, StringComparison.OrdinalIgnoreCase))
        If found Is Nothing Then
            found = New Account With {.Id = NewId(), .ScreenName = screenName}
            Accounts.Add(found)
        End If
        Return found
    End Function

    Public Function Find(ByVal screenName As String) As Account
        Dim found As Account = Accounts.Find(Function(a) String.Equals(a.ScreenName, screenName, StringComparison.OrdinalIgnoreCase))
        If found Is Nothing Then Throw New ArgumentException("No user named " & screenName & ".")
        Return found
    End Function

    Public Function Find(ByVal id As Long) As Account
        Dim found As Account = Accounts.Find(Function(a) a.Id = id)
        If found Is Nothing Then Throw New ArgumentException("No user with id " & id & ".")
        Return found
    End Function

    Public Function FindStatus(ByVal id As Long) As Status
        Dim found As Status = Statuses.Find(Function(s) s.Id = id)
        If found Is Nothing Then Throw New ArgumentException("No status with id " & id & ".")
        Return found
    End Function

    Public Function User(ByVal account As Account) As TwitterUser
        ' Name is filled with the screen name, whereas Twitter keeps a user's display name apart
        ' from the screen name.
        Return New TwitterUser With {.ID = account.Id, .Name = account.ScreenName, .ScreenName = account.ScreenName,
                                     .FavoritesCount = account.Favorites.Count, .FriendsCount = account.Following.Count,
                                     .FollowersCount = Accounts.Where(Function(a) a.Following.Contains(account.Id)).Count()}
    End Function

    Public Function ToStatus(ByVal status As Status, ByVal reader As Account) As TwitterStatus
        Return New TwitterStatus With {.ID = status.Id, .Text = status.Text, .Source = status.Source, .CreatedAt = status.CreatedAt,
                                       .Favorited = reader.Favorites.Contains(status.Id), .User = User(Find(status.UserId))}
    End Function
End Class
