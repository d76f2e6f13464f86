' SCAFFOLD: replaced under issue 9
Namespace ImapX
    Public Class ImapClient
        Implements IDisposable
        Public Sub New(host As String, port As Integer, ssl As Boolean, validateServerCertificate As Boolean)
        End Sub
        Public Function Connect() As Boolean
            Return False
        End Function
        Public Function Login(userName As String, password As String) As Boolean
            Return False
        End Function
        Public Sub Disconnect()
        End Sub
        Public ReadOnly Property Folders As CommonFolderCollection
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
    Public Class CommonFolderCollection
        Public ReadOnly Property Sent As Folder
    End Class
    Public Class Folder
        Public Function AppendMessage(message As System.Net.Mail.MailMessage) As Boolean
            Return False
        End Function
    End Class
End Namespace
Namespace ImapX.Enums
    Friend Module Placeholder
    End Module
End Namespace
