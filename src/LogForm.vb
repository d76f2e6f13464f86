' SCAFFOLD: replaced under issue 8
Public Class LogForm
    Inherits Form
    Public logDS As LogDS
End Class
