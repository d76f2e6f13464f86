''' <summary>
''' Holds the member ID, member name and encryption key that CardUtils reads from card XML.
''' </summary>
Friend Class CardSettings
    Friend MemberID As String
    Friend MemberName As String
    Friend EncryptionKey As String
End Class
