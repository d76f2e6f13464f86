''' <summary>
''' Holds IMAP connection values: server, port, credentials and e-mail address.
''' </summary>
Friend Class ImapSettings
    Public Server As String
    Public Port As Integer
    Public Login As String
    Public Password As String
    Public Email As String
End Class
