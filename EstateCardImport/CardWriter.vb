Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Xml
Imports NLog
Imports NLog.Config

''' <summary>
''' Loads Data\Org.xml and Data\History.xml, lets the importers change them, and saves both. The
''' shapes are those the program writes itself: the AddNode* element sets, newidN OIDs, costs with
''' ru-RU numbers and dates, and one history entry per change.
''' </summary>
Public Class CardWriter
    ''' <summary>The queue the log window drains; registered in NLog by the first writer.</summary>
    Public Shared LogTarget As MemoryQueue
    ''' <summary>The row marker the importers put in front of a row's message.</summary>
    Public Shared RowRegex As New Regex("^Строка \d+: ")
    ''' <summary>The row number inside the marker.</summary>
    Public Shared RowNumRegex As New Regex("\d+")

    Friend Shared ReadOnly RuCulture As New CultureInfo("ru-RU")

    Private ReadOnly orgPath As String
    Private ReadOnly historyPath As String
    Friend ReadOnly Org As New XmlDocument
    Private ReadOnly History As New XmlDocument

    Public Sub New(orgXmlPath As String, historyXmlPath As String)
        RegisterLogTarget()
        orgPath = orgXmlPath
        historyPath = historyXmlPath
        Load(Org, orgPath)
        Load(History, historyPath)
    End Sub

    ''' <summary>
    ''' Loads a card file. As in the program, a file not yet saved to Data is read from
    ''' Data\default; Save then writes it to Data.
    ''' </summary>
    Private Shared Sub Load(doc As XmlDocument, path As String)
        If Not IO.File.Exists(path) Then
            Dim i As Integer = path.LastIndexOfAny({"\"c, "/"c})
            path = path.Substring(0, i + 1) & "default" & path.Substring(i)
        End If
        doc.Load(path)
    End Sub

    ''' <summary>
    ''' Adds the queue to NLog's configuration once, for the library's loggers from Info up. An
    ''' existing configuration keeps its targets and rules.
    ''' </summary>
    Private Shared Sub RegisterLogTarget()
        If LogTarget IsNot Nothing Then Return
        LogTarget = New MemoryQueue With {.Name = "EstateCardImportLog"}
        Dim config As LoggingConfiguration = LogManager.Configuration
        If config Is Nothing Then config = New LoggingConfiguration()
        config.AddTarget(LogTarget)
        config.AddRule(LogLevel.Info, LogLevel.Fatal, LogTarget, "EstateCardImport.*")
        LogManager.Configuration = config
        LogManager.ReconfigExistingLoggers()
    End Sub

    ''' <summary>
    ''' The object of the register whose element (named by the workbook column) has this text, or
    ''' Nothing.
    ''' </summary>
    Friend Function FindObject(register As Register, column As String, value As String) As XmlNode
        Dim element As String = register.Columns(column)
        For Each node As XmlNode In Org.SelectNodes(register.Path)
            If node(element) IsNot Nothing AndAlso node(element).InnerText.Trim() = value Then Return node
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Appends a cost on a date: an EstateCostOnDate (AddNodeCost) or, for lots and lot parts, a
    ''' CadastreCostOnDate (AddNodeCadCost), with ru-RU numbers and dates.
    ''' </summary>
    Friend Sub AppendCost(register As Register, node As XmlNode, cost As CostOnDate)
        Dim costNode As XmlNode
        If register.HasCadastreCosts Then
            costNode = Org.CreateElement("CadastreCostOnDate")
            costNode.InnerXml = "<OID></OID><IsCopy/><IsModified/><ObjectID></ObjectID><ObjectKindID></ObjectKindID><CostValue/><CostDate/>"
            costNode("CostValue").InnerText = FormatCost(cost.Value)
            node("CadastreCostOnDates").AppendChild(costNode)
        Else
            costNode = Org.CreateElement("EstateCostOnDate")
            costNode.InnerXml = "<OID></OID><IsCopy/><IsModified/><ObjectID></ObjectID><ObjectKindID></ObjectKindID><CostKindID></CostKindID>" &
                "<BalanceCostValue></BalanceCostValue><ExhValue></ExhValue><ExhPercent></ExhPercent><DepreciatedCostValue></DepreciatedCostValue>" &
                "<AmortCostValue></AmortCostValue><CostDate></CostDate><BalanceCostValuePerUnit></BalanceCostValuePerUnit>" &
                "<DepreciatedCostValuePerUnit></DepreciatedCostValuePerUnit><CadastreCostValue></CadastreCostValue>"
            costNode("CostKindID").InnerText = cost.Kind
            costNode("BalanceCostValue").InnerText = FormatCost(cost.Value)
            If cost.DepreciatedValue.HasValue Then costNode("DepreciatedCostValue").InnerText = FormatCost(cost.DepreciatedValue.Value)
            node("EstateCostOnDates").AppendChild(costNode)
        End If
        costNode("ObjectID").InnerText = node("OID").InnerText
        costNode("ObjectKindID").InnerText = register.KindID
        costNode("CostDate").InnerText = cost.CostDate.ToString("d", RuCulture)
    End Sub

    Private Shared Function FormatCost(value As Double) As String
        Return value.ToString("F2", RuCulture)
    End Function

    ''' <summary>The lowest free newidN among the register's OIDs (GeneralUtils.GenerateOID).</summary>
    Friend Function GenerateOID(register As Register) As String
        Dim used As New List(Of Integer)
        For Each node As XmlNode In Org.SelectNodes(register.Path)
            Dim oid As String = node("OID").InnerText
            If oid.StartsWith("newid") Then used.Add(Integer.Parse(oid.Replace("newid", "")))
        Next
        Dim newID As Integer = 1
        While used.Contains(newID)
            newID += 1
        End While
        Return "newid" & newID
    End Function

    ''' <summary>One history entry, as MainForm.AddToHistory writes it.</summary>
    Friend Sub AddToHistory(type As String, register As Register, before As String, after As String)
        If before = after Then Return
        Dim entry As XmlNode = History.CreateElement(register.Name)
        entry.InnerXml = "<datetime></datetime><type></type><before></before><after></after>"
        entry("datetime").InnerText = DateTime.Now.ToString(RuCulture)
        entry("type").InnerText = type
        entry("before").InnerText = before
        entry("after").InnerText = after
        History("meta").AppendChild(entry)
    End Sub

    Friend Sub Save()
        Org.Save(orgPath)
        History.Save(historyPath)
    End Sub
End Class

''' <summary>A cost on a date read from a workbook row.</summary>
Friend Class CostOnDate
    Public Kind As String
    Public Value As Double
    Public DepreciatedValue As Double?
    Public CostDate As Date
End Class
