' SCAFFOLD: replaced under issue 7
Public Class FormReport
    Inherits Form
    Public WithEvents WebBrowser1 As New WebBrowser
End Class
