Imports System.Xml

''' <summary>Adds new objects to the card (main import and purchase).</summary>
Public Class EstateCardWriter
    Inherits CardWriter

    Public Sub New(orgXmlPath As String, historyXmlPath As String)
        MyBase.New(orgXmlPath, historyXmlPath)
    End Sub

    ''' <summary>
    ''' Appends a new object built from the register's element set, with a newidN OID, the given
    ''' elements and Move code, and the cost when there is one.
    ''' </summary>
    Friend Function AddObject(register As Register, fields As Dictionary(Of String, String), move As String, cost As CostOnDate) As XmlNode
        Dim node As XmlNode = Org.CreateElement(register.Name)
        node.InnerXml = register.Template
        node("OID").InnerText = GenerateOID(register)
        If move <> "" Then node("Move").InnerText = move
        For Each field In fields
            node(field.Key).InnerText = field.Value
        Next
        If cost IsNot Nothing Then AppendCost(register, node, cost)
        Org.SelectSingleNode("meta/" & register.Name & "s").AppendChild(node)
        AddToHistory("append", register, "", node.InnerXml)
        Return node
    End Function
End Class

''' <summary>Marks objects as leaving through their Move code.</summary>
Public Class LeaveWriter
    Inherits CardWriter

    Public Sub New(orgXmlPath As String, historyXmlPath As String)
        MyBase.New(orgXmlPath, historyXmlPath)
    End Sub

    Friend Sub SetMove(register As Register, node As XmlNode, move As String)
        Dim before As String = node.InnerXml
        node("Move").InnerText = move
        AddToHistory("modify", register, before, node.InnerXml)
    End Sub
End Class

''' <summary>Adds a cost on a date to existing objects.</summary>
Public Class ChangeCostWriter
    Inherits CardWriter

    Public Sub New(orgXmlPath As String, historyXmlPath As String)
        MyBase.New(orgXmlPath, historyXmlPath)
    End Sub

    Friend Sub AddCost(register As Register, node As XmlNode, cost As CostOnDate)
        Dim before As String = node.InnerXml
        AppendCost(register, node, cost)
        AddToHistory("modify", register, before, node.InnerXml)
    End Sub
End Class
