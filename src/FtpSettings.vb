''' <summary>
''' Holds FTP connection values: type, host, port, root directory and credentials.
''' </summary>
Friend Class FtpSettings
    Public FtpType As FtpType
    Public Host As String
    Public Port As Integer
    Public RootDirectory As String
    Public Login As String
    Public Password As String
End Class
