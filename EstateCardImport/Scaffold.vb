' SCAFFOLD: replaced under issue 8
Public Enum ImportCardType
    Main
    Purchase
    Leave
    ChangeCost
    ModeLeave = Leave
    ModeChangeCost = ChangeCost
End Enum
Public Interface ITypeSelector
End Interface
Public Class EstateCardTypeSelector
    Implements ITypeSelector
End Class
Public Class MemoryQueue
    Inherits NLog.Targets.Target
    Public ReadOnly Logs As New System.Collections.Queue
End Class
Public Class CardWriter
    Public Shared LogTarget As MemoryQueue
    Public Shared RowRegex As New System.Text.RegularExpressions.Regex("x")
    Public Shared RowNumRegex As New System.Text.RegularExpressions.Regex("x")
    Public Sub New(orgXmlPath As String, historyXmlPath As String)
    End Sub
End Class
Public Class EstateCardWriter
    Inherits CardWriter
    Public Sub New(orgXmlPath As String, historyXmlPath As String)
        MyBase.New(orgXmlPath, historyXmlPath)
    End Sub
End Class
Public Class LeaveWriter
    Inherits CardWriter
    Public Sub New(orgXmlPath As String, historyXmlPath As String)
        MyBase.New(orgXmlPath, historyXmlPath)
    End Sub
End Class
Public Class ChangeCostWriter
    Inherits CardWriter
    Public Sub New(orgXmlPath As String, historyXmlPath As String)
        MyBase.New(orgXmlPath, historyXmlPath)
    End Sub
End Class
Public Class Importer
    Implements IDisposable
    Public Sub New(excelPath As String, writer As CardWriter, selector As ITypeSelector)
    End Sub
    Public Function Import() As Boolean
        Return False
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
Public Class PurchaseImporter
    Inherits Importer
    Public Sub New(excelPath As String, writer As EstateCardWriter, selector As ITypeSelector)
        MyBase.New(excelPath, writer, selector)
    End Sub
End Class
Public Class LeaveImporter
    Inherits Importer
    Public Sub New(excelPath As String, writer As LeaveWriter, selector As ITypeSelector)
        MyBase.New(excelPath, writer, selector)
    End Sub
End Class
Public Class ChangeCostImporter
    Inherits Importer
    Public Sub New(excelPath As String, writer As ChangeCostWriter, selector As ITypeSelector)
        MyBase.New(excelPath, writer, selector)
    End Sub
End Class
