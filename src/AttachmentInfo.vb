''' <summary>
''' Holds one attachment record: identifiers, names, description, raw byte data and an unloaded
''' flag.
''' </summary>
Public Class AttachmentInfo
    Friend OID As String
    Friend Name As String
    Friend FileName As String
    Friend Description As String
    Friend Data As Byte()
    Friend ObjectID As String
    Friend ObjectKindID As String
    Friend Unloaded As Boolean
End Class
