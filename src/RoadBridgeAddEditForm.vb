' SCAFFOLD: replaced under issue 7
Public Class RoadBridgeAddEditForm
    Inherits Form
    Public ResOK As Boolean
    Public BridgeObject As BridgeStructure
    Public tbName As New TextBox
End Class
