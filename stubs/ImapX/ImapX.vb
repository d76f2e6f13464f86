' Stand-in for the ImapX library (not served by NuGet here): only the members EmailSender calls.
' The IMAP work is handed on to MailKit.
Imports MailKit
Imports MailKit.Net.Imap
Imports MailKit.Security
Imports MimeKit

Namespace ImapX
    Public Class ImapClient
        Implements IDisposable

        Private ReadOnly _client As New MailKit.Net.Imap.ImapClient()
        Private ReadOnly _host As String
        Private ReadOnly _port As Integer
        Private ReadOnly _ssl As Boolean

        Public Sub New(host As String, port As Integer, ssl As Boolean, validateServerCertificate As Boolean)
            _host = host
            _port = port
            _ssl = ssl
            If Not validateServerCertificate Then
                _client.ServerCertificateValidationCallback = Function(sender, certificate, chain, errors) True
            End If
        End Sub

        Public Function Connect() As Boolean
            _client.Connect(_host, _port, If(_ssl, SecureSocketOptions.SslOnConnect, SecureSocketOptions.None))
            Return _client.IsConnected
        End Function

        Public Function Login(userName As String, password As String) As Boolean
            _client.Authenticate(userName, password)
            Return _client.IsAuthenticated
        End Function

        Private _folders As CommonFolderCollection

        Public ReadOnly Property Folders As CommonFolderCollection
            Get
                If _folders Is Nothing Then _folders = New CommonFolderCollection(_client)
                Return _folders
            End Get
        End Property

        Public Sub Disconnect()
            _client.Disconnect(True)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _client.Dispose()
        End Sub
    End Class

    ''' <summary>Enumerates the folders at the top of the personal namespace.</summary>
    Public Class CommonFolderCollection
        Implements IEnumerable(Of Folder)

        Private ReadOnly _client As MailKit.Net.Imap.ImapClient
        ' Listed from the server on the first enumeration only, as the library keeps a loaded collection.
        Private _listed As List(Of Folder)

        Friend Sub New(client As MailKit.Net.Imap.ImapClient)
            _client = client
        End Sub

        ''' <summary>The folder flagged \Sent (SPECIAL-USE or XLIST); Nothing if none is flagged.</summary>
        Public ReadOnly Property Sent As Folder
            Get
                Dim found As IMailFolder = Nothing
                If (_client.Capabilities And (ImapCapabilities.SpecialUse Or ImapCapabilities.XList)) <> 0 Then
                    found = _client.GetFolder(SpecialFolder.Sent)
                End If
                Return If(found Is Nothing, Nothing, New Folder(found))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Folder) Implements IEnumerable(Of Folder).GetEnumerator
            If _listed Is Nothing Then
                _listed = _client.GetFolder(_client.PersonalNamespaces(0)).GetSubfolders().Select(Function(f) New Folder(f)).ToList()
            End If
            Return _listed.GetEnumerator()
        End Function

        Private Function GetNonGenericEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Folder
        Private ReadOnly _folder As IMailFolder

        Friend Sub New(folder As IMailFolder)
            _folder = folder
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _folder.Name
            End Get
        End Property

        Public Function AppendMessage(message As System.Net.Mail.MailMessage) As Boolean
            _folder.Append(MimeMessage.CreateFromMailMessage(message), MessageFlags.Seen)
            ' Returns True whenever it returns, so a refused append comes out as a MailKit
            ' exception, unlike ImapX, whose result reports whether the append succeeded.
            Return True
        End Function
    End Class
End Namespace

Namespace ImapX.Enums
    Friend Module Placeholder
    End Module
End Namespace
