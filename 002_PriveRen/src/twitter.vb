''' <summary>
''' Posts statuses as the account whose username and password are set.
''' </summary>
Module twitter
    Public username As String
    Public password As String

    Public Sub PostStatus(ByVal status As String)
        Dim api As New TwitterVB2.TwitterAPI
        api.AuthenticateAs(username, password)
        api.Update(status)
    End Sub
End Module
