' Plain holder classes, each pairing a DataGridView with its apply Button, some adding identifier
' and name strings or, in CadCostSettings, an XmlNode. They contain no logic: every member is a
' public field that callers fill in and read directly.
Imports System.Xml

Public Class CostSettings
    Public ObjectOID As String
    Public ObjectName As String
    Public DGV As DataGridView
    Public BtnApply As Button
End Class

''' <summary>
''' The XmlNode in Node is the only field here that is not a grid, button or string.
''' </summary>
Public Class CadCostSettings
    Public Node As XmlNode
    Public DGV As DataGridView
    Public BtnApply As Button
End Class

Public Class LawSettings
    Public DGV As DataGridView
    Public BtnApply As Button
    Public SubHousingStockKindID As String
    Public SubHousingStockKind As String
End Class

Public Class AttachmentSettings
    Public DGV As DataGridView
    Public BtnApply As Button
    Public objectID As String
    Public objectKindID As String
End Class

Public Class TechPassportSettings
    Public DGV As DataGridView
    Public BtnApply As Button
End Class

Public Class CadPassportSettings
    Public DGV As DataGridView
    Public BtnApply As Button
End Class

Public Class ConstrElemSettings
    Public DGV As DataGridView
    Public BtnApply As Button
End Class
