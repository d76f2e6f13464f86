' SCAFFOLD: replaced under issue 7
Public Class Form19
    Inherits Form
    Public aPath As String
End Class
