' SCAFFOLD: replaced under issue 6
Public Class LotPartAddEditForm
    Inherits Form
    Public aOID As String
    Public copyOID As String
    Public IsRefreshStats As Boolean
    Public ParamCount As Integer
    Public Node As Xml.XmlNode
End Class
