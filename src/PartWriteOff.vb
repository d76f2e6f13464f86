' SCAFFOLD: replaced under issue 7
Public Class PartWriteOff
    Inherits Form
    Public aOID As String
End Class
