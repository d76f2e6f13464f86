Imports System.Globalization

''' <summary>One row of the workbook: its number on the sheet and its cells by column caption.</summary>
Friend Class WorkbookRow
    Public ReadOnly Num As Integer
    Public ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(num As Integer)
        Me.Num = num
    End Sub

    Public ReadOnly Property IsEmpty As Boolean
        Get
            Return Values.Keys.All(Function(column) Text(column) = "")
        End Get
    End Property

    ''' <summary>The cell as text: numbers and dates in ru-RU form, "" for a missing cell.</summary>
    Public Function Text(column As String) As String
        Dim value As Object = Nothing
        If Not Values.TryGetValue(column, value) OrElse value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
        If TypeOf value Is Double Then Return CDbl(value).ToString(CardWriter.RuCulture)
        If TypeOf value Is Date Then Return CDate(value).ToString("dd.MM.yyyy")
        Return value.ToString().Trim()
    End Function

    ''' <summary>A number cell, or text with a comma or a point.</summary>
    Public Function TryNumber(column As String, ByRef result As Double) As Boolean
        Dim value As Object = Nothing
        Values.TryGetValue(column, value)
        If TypeOf value Is Double Then
            result = CDbl(value)
            Return True
        End If
        Return Double.TryParse(Text(column).Replace(".", ","), NumberStyles.Number, CardWriter.RuCulture, result)
    End Function

    ''' <summary>A date cell, a serial date number, or text such as 01.01.2025.</summary>
    Public Function TryDate(column As String, ByRef result As Date) As Boolean
        Dim value As Object = Nothing
        Values.TryGetValue(column, value)
        If TypeOf value Is Date Then
            result = CDate(value)
            Return True
        End If
        If TypeOf value Is Double Then
            result = Date.FromOADate(CDbl(value))
            Return True
        End If
        Return Date.TryParse(Text(column), CardWriter.RuCulture, DateTimeStyles.None, result)
    End Function
End Class
