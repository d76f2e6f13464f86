''' <summary>
''' Holds SMTP server, port, SSL flag, credentials and e-mail address.
''' </summary>
Friend Class SmtpSettings
    Public Server As String
    Public Port As Integer
    Public UseSsl As Boolean
    Public Login As String
    Public Password As String
    Public Email As String
End Class
