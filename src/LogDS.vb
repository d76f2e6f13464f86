' SCAFFOLD: replaced under issue 8
Partial Public Class LogDS
    Inherits DataSet
    Public Logs As LogsDataTable
    Public Class LogsDataTable
        Inherits DataTable
        Public Function NewLogsRow() As LogsRow
            Return Nothing
        End Function
        Public Sub AddLogsRow(r As LogsRow)
        End Sub
    End Class
    Public Class LogsRow
        Public LevelCaption As String
        Public RowNum As Long
        Public Level As Integer
        Public [Date] As DateTime
        Public Message As String
    End Class
End Class
