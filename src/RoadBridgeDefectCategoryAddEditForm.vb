' SCAFFOLD: replaced under issue 7
Public Class RoadBridgeDefectCategoryAddEditForm
    Inherits Form
    Public ResOK As Boolean
    Public BridgeDefectCategoryObject As BridgeDefectCategoryStructure
End Class
