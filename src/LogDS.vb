''' <summary>
''' Typed DataSet of the import log: one Logs row per NLog event drained by ShowLogging.
''' </summary>
<System.ComponentModel.DesignerCategory("code")>
Partial Public Class LogDS
    Inherits DataSet

    ''' <summary>
    ''' The set's only table, created once in the constructor and returned by Logs; nothing here
    ''' replaces it, so callers holding Logs keep seeing the same rows.
    ''' </summary>
    Private tableLogs As LogsDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "LogDS"
        ' Adding the table to Tables makes it part of the set, so anything that binds to or clears
        ' the DataSet also reaches the log rows.
        Me.tableLogs = New LogsDataTable()
        Me.Tables.Add(Me.tableLogs)
    End Sub

    Public ReadOnly Property Logs() As LogsDataTable
        Get
            Return Me.tableLogs
        End Get
    End Property

    Partial Public Class LogsDataTable
        Inherits DataTable

        ''' <summary>
        ''' The column objects returned by Columns.Add are kept so each LogsRow accessor indexes its
        ''' row by DataColumn instead of looking the column up by name on every read and write.
        ''' </summary>
        Private columnLevelCaption As DataColumn
        Private columnRowNum As DataColumn
        Private columnLevel As DataColumn
        Private columnDate As DataColumn
        Private columnMessage As DataColumn

        Public Sub New()
            MyBase.New("Logs")
            ' Each log entry stores its level twice: as the caption text and as the integer Level.
            ' RowNum is a Long and Date a Date, so values of other types are converted or rejected
            ' by DataTable.
            Me.columnLevelCaption = Me.Columns.Add("LevelCaption", GetType(String))
            Me.columnRowNum = Me.Columns.Add("RowNum", GetType(Long))
            Me.columnLevel = Me.Columns.Add("Level", GetType(Integer))
            Me.columnDate = Me.Columns.Add("Date", GetType(Date))
            Me.columnMessage = Me.Columns.Add("Message", GetType(String))
        End Sub

        Public ReadOnly Property LevelCaptionColumn() As DataColumn
            Get
                Return Me.columnLevelCaption
            End Get
        End Property

        Public ReadOnly Property RowNumColumn() As DataColumn
            Get
                Return Me.columnRowNum
            End Get
        End Property

        Public ReadOnly Property LevelColumn() As DataColumn
            Get
                Return Me.columnLevel
            End Get
        End Property

        Public ReadOnly Property DateColumn() As DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property MessageColumn() As DataColumn
            Get
                Return Me.columnMessage
            End Get
        End Property

        ''' <summary>
        ''' Positional indexer; the cast succeeds because NewRowFromBuilder makes every row of this
        ''' table a LogsRow, and an index outside 0 to Rows.Count - 1 throws as Rows does.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As LogsRow
            Get
                Return CType(Me.Rows(index), LogsRow)
            End Get
        End Property

        ''' <summary>
        ''' The row is detached until AddLogsRow puts it into Rows, so its fields can be set first
        ''' without the table seeing a half-filled entry.
        ''' </summary>
        Public Function NewLogsRow() As LogsRow
            Return CType(Me.NewRow(), LogsRow)
        End Function

        Public Sub AddLogsRow(ByVal row As LogsRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' DataTable calls this whenever it builds a row; returning LogsRow here is what makes the
        ''' casts in Item and NewLogsRow valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LogsRow(builder)
        End Function

        ''' <summary>
        ''' Must name the same class that NewRowFromBuilder returns, since DataTable uses it as the
        ''' row type of this table.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(LogsRow)
        End Function
    End Class

    Partial Public Class LogsRow
        Inherits DataRow

        Private tableLogs As LogsDataTable

        ''' <summary>
        ''' Friend, so rows come only from the table's builder; the typed table is cached to reach
        ''' its column references in the accessors.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableLogs = CType(Me.Table, LogsDataTable)
        End Sub

        Public Property LevelCaption() As String
            Get
                ' The getters cast without a null check: a column never assigned holds DBNull and
                ' reading it throws InvalidCastException, so every field should be set before a
                ' row is read back.
                Return CType(Me(Me.tableLogs.LevelCaptionColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableLogs.LevelCaptionColumn) = value
            End Set
        End Property

        Public Property RowNum() As Long
            Get
                Return CType(Me(Me.tableLogs.RowNumColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tableLogs.RowNumColumn) = value
            End Set
        End Property

        Public Property Level() As Integer
            Get
                Return CType(Me(Me.tableLogs.LevelColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableLogs.LevelColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Bracketed because Date is a Visual Basic keyword; it reads and writes the Date column
        ''' like the other accessors.
        ''' </summary>
        Public Property [Date]() As Date
            Get
                Return CType(Me(Me.tableLogs.DateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableLogs.DateColumn) = value
            End Set
        End Property

        Public Property Message() As String
            Get
                Return CType(Me(Me.tableLogs.MessageColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableLogs.MessageColumn) = value
            End Set
        End Property
    End Class
End Class
