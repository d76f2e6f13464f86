''' <summary>
''' Holds a plain array of e-mail address strings.
''' </summary>
Friend Class EmailsSettings
    Public Emails() As String
End Class
