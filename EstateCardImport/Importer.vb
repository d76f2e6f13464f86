Imports System.IO
Imports System.Xml
Imports ExcelDataReader
Imports NLog

''' <summary>
''' Main import: reads the first sheet of an .xlsx workbook (a header row of captions, then one row
''' per object) and adds each object to its register. A row that cannot be written is logged with
''' its row number and skipped; the others are written. Import returns True when anything was
''' written, so the caller reloads the card.
''' </summary>
Public Class Importer
    Implements IDisposable

    Protected Shared ReadOnly Log As Logger = LogManager.GetLogger("EstateCardImport.Importer")

    Private ReadOnly excelPath As String
    Private ReadOnly writer As CardWriter
    Private ReadOnly selector As ITypeSelector
    Private stream As FileStream
    Private reader As IExcelDataReader

    Public Sub New(excelPath As String, writer As CardWriter, selector As ITypeSelector)
        Me.excelPath = excelPath
        Me.writer = writer
        Me.selector = selector
    End Sub

    Public Function Import() As Boolean
        Dim rows As List(Of WorkbookRow) = ReadRows()
        Dim written As Integer = 0
        For Each row As WorkbookRow In rows
            If ImportRow(row) Then written += 1
        Next
        If written > 0 Then writer.Save()
        Log.Info("Записано строк: " & written & " из " & rows.Count & ".")
        Return written > 0
    End Function

    Private Function ReadRows() As List(Of WorkbookRow)
        stream = File.Open(excelPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        reader = ExcelReaderFactory.CreateReader(stream)
        Dim captions As New List(Of String)
        Dim rows As New List(Of WorkbookRow)
        Dim num As Integer = 0
        While reader.Read()
            num += 1
            If num = 1 Then
                For i As Integer = 0 To reader.FieldCount - 1
                    captions.Add(If(reader.GetValue(i), "").ToString().Trim())
                Next
            Else
                Dim row As New WorkbookRow(num)
                For i As Integer = 0 To Math.Min(reader.FieldCount, captions.Count) - 1
                    If captions(i) <> "" Then row.Values(captions(i)) = reader.GetValue(i)
                Next
                If Not row.IsEmpty Then rows.Add(row)
            End If
        End While
        Return rows
    End Function

    ''' <summary>Writes one row; False (and a logged reason) when it is not written.</summary>
    Friend Overridable Function ImportRow(row As WorkbookRow) As Boolean
        Dim register As Register = GetRegister(row)
        If register Is Nothing OrElse Not RequireColumns(row, register.RequiredColumn) Then Return False
        Dim cost As CostOnDate = Nothing
        If Not ReadCost(row, register, False, cost) Then Return False
        Dim fields As New Dictionary(Of String, String)
        For Each column In register.Columns
            If row.Text(column.Key) <> "" Then fields(column.Value) = row.Text(column.Key)
        Next
        ' An area is written as the program writes numbers (ru-RU), whether typed as a number or as text.
        If fields.ContainsKey("DeclareSpace") Then
            Dim area As Double
            If Not row.TryNumber(Register.ColArea, area) Then Return BadValue(row, Register.ColArea)
            fields("DeclareSpace") = area.ToString(CardWriter.RuCulture)
        End If
        ' A lot part names its lot by the lot's cadastral number.
        If register.Name = "LotPart" AndAlso row.Text(Register.ColCadNo) <> "" Then
            Dim lot As XmlNode = writer.FindObject(Register.Find("Lot"), Register.ColCadNo, row.Text(Register.ColCadNo))
            If lot Is Nothing Then
                LogRow(row, LogLevel.Error, "земельный участок с кадастровым номером «" & row.Text(Register.ColCadNo) & "» не найден.")
                Return False
            End If
            fields("ObjectID") = lot("OID").InnerText
        End If
        DirectCast(writer, EstateCardWriter).AddObject(register, fields, NewObjectMove, cost)
        LogRow(row, LogLevel.Info, "добавлен объект «" & row.Text(register.RequiredColumn) & "» (" & row.Text(Register.ColRegister) & ").")
        Return True
    End Function

    ''' <summary>The Move code of a new object: none for the main import.</summary>
    Protected Overridable ReadOnly Property NewObjectMove As String
        Get
            Return ""
        End Get
    End Property

    Friend Shared Sub LogRow(row As WorkbookRow, level As LogLevel, message As String)
        Log.Log(level, "Строка " & row.Num & ": " & message)
    End Sub

    Friend Shared Function RequireColumns(row As WorkbookRow, ParamArray columns As String()) As Boolean
        For Each column As String In columns
            If row.Text(column) = "" Then
                LogRow(row, LogLevel.Error, "не заполнено обязательное поле «" & column & "».")
                Return False
            End If
        Next
        Return True
    End Function

    Friend Function GetRegister(row As WorkbookRow) As Register
        If Not RequireColumns(row, Register.ColRegister) Then Return Nothing
        Dim result As Register = Register.Find(selector.SelectType(row.Text(Register.ColRegister)))
        If result Is Nothing Then LogRow(row, LogLevel.Error, "неизвестный реестр «" & row.Text(Register.ColRegister) & "».")
        Return result
    End Function

    ''' <summary>
    ''' The row's cost on a date. Kind, value and date are required together (value and date for
    ''' lots and lot parts); when not required, a row with no cost cells gives Nothing.
    ''' </summary>
    Friend Shared Function ReadCost(row As WorkbookRow, register As Register, required As Boolean, ByRef cost As CostOnDate) As Boolean
        cost = Nothing
        If Not required AndAlso {Register.ColCostKind, Register.ColCost, Register.ColDepreciatedCost, Register.ColCostDate}.All(Function(c) row.Text(c) = "") Then Return True
        If register.HasCadastreCosts Then
            If Not RequireColumns(row, Register.ColCost, Register.ColCostDate) Then Return False
        ElseIf Not RequireColumns(row, Register.ColCostKind, Register.ColCost, Register.ColCostDate) Then
            Return False
        End If
        Dim result As New CostOnDate With {.Kind = row.Text(Register.ColCostKind)}
        If Not row.TryNumber(Register.ColCost, result.Value) Then Return BadValue(row, Register.ColCost)
        If Not row.TryDate(Register.ColCostDate, result.CostDate) Then Return BadValue(row, Register.ColCostDate)
        If row.Text(Register.ColDepreciatedCost) <> "" Then
            Dim depreciated As Double
            If Not row.TryNumber(Register.ColDepreciatedCost, depreciated) Then Return BadValue(row, Register.ColDepreciatedCost)
            result.DepreciatedValue = depreciated
        End If
        cost = result
        Return True
    End Function

    Private Shared Function BadValue(row As WorkbookRow, column As String) As Boolean
        LogRow(row, LogLevel.Error, "неверное значение поля «" & column & "»: «" & row.Text(column) & "».")
        Return False
    End Function

    ''' <summary>
    ''' The existing object named by the first key column the row fills (inventory number, else
    ''' register number; cadastral number for lots, number for lot parts).
    ''' </summary>
    Friend Function FindObject(row As WorkbookRow, register As Register) As XmlNode
        For Each column As String In register.KeyColumns
            If row.Text(column) <> "" Then
                Dim node As XmlNode = writer.FindObject(register, column, row.Text(column))
                If node Is Nothing Then LogRow(row, LogLevel.Error, "объект с полем «" & column & "» = «" & row.Text(column) & "» не найден (" & row.Text(Register.ColRegister) & ").")
                Return node
            End If
        Next
        RequireColumns(row, String.Join("» или «", register.KeyColumns))
        Return Nothing
    End Function

    Friend Shared Function ObjectName(register As Register, node As XmlNode) As String
        Return node(register.Columns(register.RequiredColumn)).InnerText
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If reader IsNot Nothing Then reader.Dispose()
        If stream IsNot Nothing Then stream.Dispose()
    End Sub
End Class

''' <summary>Purchase: adds objects as the main import does, marked "предполагается принятие на баланс".</summary>
Public Class PurchaseImporter
    Inherits Importer

    Public Sub New(excelPath As String, writer As EstateCardWriter, selector As ITypeSelector)
        MyBase.New(excelPath, writer, selector)
    End Sub

    Protected Overrides ReadOnly Property NewObjectMove As String
        Get
            Return "1"
        End Get
    End Property
End Class

''' <summary>
''' Leave: marks each object found as leaving through its Move code (the "Движение" column: the
''' caption or the code of one of the leaving moves of GeneralUtils.GetMovies).
''' </summary>
Public Class LeaveImporter
    Inherits Importer

    Private Shared ReadOnly Moves As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"предполагается снятие с баланса", "2"},
        {"предполагается передача на баланс в другую организацию", "3"},
        {"предполагается списание", "4"}
    }

    Private ReadOnly writer As LeaveWriter

    Public Sub New(excelPath As String, writer As LeaveWriter, selector As ITypeSelector)
        MyBase.New(excelPath, writer, selector)
        Me.writer = writer
    End Sub

    Friend Overrides Function ImportRow(row As WorkbookRow) As Boolean
        Dim register As Register = GetRegister(row)
        If register Is Nothing OrElse Not RequireColumns(row, Register.ColMove) Then Return False
        Dim moveText As String = row.Text(Register.ColMove)
        Dim move As String = Nothing
        If Not Moves.TryGetValue(moveText, move) Then
            If Not Moves.ContainsValue(moveText) Then
                LogRow(row, LogLevel.Error, "неверное значение поля «" & Register.ColMove & "»: «" & moveText & "».")
                Return False
            End If
            move = moveText
        End If
        Dim node As XmlNode = FindObject(row, register)
        If node Is Nothing Then Return False
        writer.SetMove(register, node, move)
        LogRow(row, LogLevel.Info, "объект «" & ObjectName(register, node) & "»: " & Moves.First(Function(m) m.Value = move).Key & ".")
        Return True
    End Function
End Class

''' <summary>Change of cost: adds the row's cost on a date to the object found.</summary>
Public Class ChangeCostImporter
    Inherits Importer

    Private ReadOnly writer As ChangeCostWriter

    Public Sub New(excelPath As String, writer As ChangeCostWriter, selector As ITypeSelector)
        MyBase.New(excelPath, writer, selector)
        Me.writer = writer
    End Sub

    Friend Overrides Function ImportRow(row As WorkbookRow) As Boolean
        Dim register As Register = GetRegister(row)
        If register Is Nothing Then Return False
        Dim cost As CostOnDate = Nothing
        If Not ReadCost(row, register, True, cost) Then Return False
        Dim node As XmlNode = FindObject(row, register)
        If node Is Nothing Then Return False
        writer.AddCost(register, node, cost)
        LogRow(row, LogLevel.Info, "объекту «" & ObjectName(register, node) & "» добавлена стоимость на " & cost.CostDate.ToString("dd.MM.yyyy") & ".")
        Return True
    End Function
End Class
