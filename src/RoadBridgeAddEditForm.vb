''' <summary>
''' Dialog that edits one BridgeObject: its name, its binding and its list of characteristics,
''' each edited in RoadBridgeCharacteristicAddEditForm. Callers read ResOK; it becomes True only
''' after OK with a name.
''' </summary>
Public Class RoadBridgeAddEditForm
    Public ResOK As Boolean
    ''' <summary>
    ''' When the caller passes an object, OK writes into that same instance, so its fields change
    ''' only after a successful OK and stay as they were on Cancel.
    ''' </summary>
    Public BridgeObject As BridgeStructure

    ''' <summary>
    ''' Only the name is required; an empty binding passes, and so does a name made only of spaces.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim res As Boolean = True
        If tbName.Text = "" Then
            res = False
        End If
        Return res
    End Function

    ''' <summary>
    ''' The grid shows a characteristic by its date; a characteristic without one shows blank.
    ''' </summary>
    Private Function GetCharacteristicCaption(characteristic As BridgeCharacteristicStructure) As String
        If characteristic.BridgeCharacteristicDate.HasValue Then
            Return characteristic.BridgeCharacteristicDate.Value.ToShortDateString
        End If
        Return ""
    End Function

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ResOK = True
        With BridgeObject
            .Name = tbName.Text
            .Binding = tbBinding.Text

            ' An object whose list was Nothing gets an empty list, so after OK the list is never
            ' Nothing, even with no rows.
            If .BridgeCharacteristics Is Nothing Then .BridgeCharacteristics = New List(Of BridgeCharacteristicStructure)
            ' The list is rebuilt from the grid on OK only, so adds and deletes are dropped on
            ' Cancel. Cell 1 is the hidden column holding the structure.
            .BridgeCharacteristics.Clear()
            ' Rows are copied in grid order, so the list keeps the order shown; an empty grid
            ' gives an empty list.
            For i As Integer = 0 To dgvBridgeCharacteristics.RowCount - 1
                .BridgeCharacteristics.Add(CType(dgvBridgeCharacteristics.Rows(i).Cells(1).Value, BridgeCharacteristicStructure))
            Next
        End With
        Me.Close()
    End Sub

    Private Sub RoadBridgeAddEditForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' A new record is created when the caller passes no object.
        If BridgeObject Is Nothing Then
            BridgeObject = New BridgeStructure
        Else
            With BridgeObject
                tbName.Text = .Name
                tbBinding.Text = .Binding
                If .BridgeCharacteristics IsNot Nothing Then
                    ' One array is reused for every row because Rows.Add copies its values into
                    ' the new row's cells; column 0 gets the caption and column 1 the structure.
                    Dim row(1) As Object
                    For i As Integer = 0 To .BridgeCharacteristics.Count - 1
                        row(0) = GetCharacteristicCaption(.BridgeCharacteristics(i))
                        row(1) = .BridgeCharacteristics(i)
                        dgvBridgeCharacteristics.Rows.Add(row)
                    Next
                End If
            End With
        End If
    End Sub

    Private Sub btnAddBridgeCharacteristic_Click(sender As System.Object, e As System.EventArgs) Handles btnAddBridgeCharacteristic.Click
        ' A fresh dialog is used for each add, so nothing carries over from an earlier add or
        ' edit.
        With New RoadBridgeCharacteristicAddEditForm
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            ' A row is added only on OK, and the dialog's object is read before Dispose.
            If .ResOK Then
                Dim row(1) As Object
                row(0) = GetCharacteristicCaption(.BridgeCharacteristicObject)
                row(1) = .BridgeCharacteristicObject
                dgvBridgeCharacteristics.Rows.Add(row)
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnEditBridgeCharacteristic_Click(sender As System.Object, e As System.EventArgs) Handles btnEditBridgeCharacteristic.Click
        ' With an empty grid there is no current row, so nothing opens.
        If dgvBridgeCharacteristics.CurrentRow Is Nothing Then
            Return
        End If

        ' The row's own structure is handed to the dialog, so the edit starts from what the grid
        ' holds.
        Dim characteristic As BridgeCharacteristicStructure = CType(dgvBridgeCharacteristics.CurrentRow.Cells(1).Value, BridgeCharacteristicStructure)
        If characteristic Is Nothing Then
            Return
        End If

        With New RoadBridgeCharacteristicAddEditForm
            .BridgeCharacteristicObject = characteristic
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK Then
                ' Both cells are refilled from the dialog's object, so the caption follows a
                ' changed date whether the dialog edited the passed object or replaced it.
                dgvBridgeCharacteristics.CurrentRow.Cells(0).Value = GetCharacteristicCaption(.BridgeCharacteristicObject)
                dgvBridgeCharacteristics.CurrentRow.Cells(1).Value = .BridgeCharacteristicObject
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnDeleteBridgeCharacteristic_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteBridgeCharacteristic.Click
        If dgvBridgeCharacteristics.CurrentRow Is Nothing Then
            Return
        End If
        ' Only the grid row goes; BridgeObject's list changes when OK rebuilds it, and a delete
        ' followed by Cancel leaves the list as it was.
        dgvBridgeCharacteristics.Rows.Remove(dgvBridgeCharacteristics.CurrentRow)
    End Sub
End Class
