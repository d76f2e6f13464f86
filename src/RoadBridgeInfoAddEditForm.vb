''' <summary>
''' Dialog for editing a BridgeInfoStructure, which holds a date and a list of bridges. On load, the
''' object's date goes into dtpDate and its bridges into dgvRoadBridges; column 0 shows each name
''' and column 1 holds the BridgeStructure itself. The add, edit and delete buttons change only the
''' grid. OK writes the date and the grid back into BridgeInfoObject and sets ResOK, which the
''' caller reads after the dialog closes.
''' </summary>
Public Class RoadBridgeInfoAddEditForm

    ''' <summary>
    ''' Set True by a successful OK and False by Cancel; closing the window any other way leaves it
    ''' unchanged.
    ''' </summary>
    Public ResOK As Boolean
    Public BridgeInfoObject As BridgeInfoStructure

    ''' <summary>
    ''' Проверка заполнения полей
    ''' </summary>
    Private Function CheckText() As Boolean
        ' Custom format with a space pattern is how the form shows an empty date, so it means the
        ' required date is missing.
        Dim res As Boolean = True
        If (dtpDate.Format = DateTimePickerFormat.Custom) Then
            res = False
        End If
        Return res
    End Function

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        Dim check As Boolean = CheckText()
        If Not check Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
        Else
            ResOK = True
            With BridgeInfoObject
                .BridgeInfoDate = dtpDate.Value

                If .Bridges Is Nothing Then .Bridges = New List(Of BridgeStructure)
                ' The list is rebuilt from column 1 of the grid, so deletions, edits and row order
                ' made in the dialog all take effect.
                .Bridges.Clear()

                For i As Integer = 0 To dgvRoadBridges.RowCount - 1
                    .Bridges.Add(dgvRoadBridges.Rows(i).Cells(1).Value)
                Next
            End With

            Me.Close()
        End If
    End Sub

    Private Sub RoadBridgeInfoAddEditForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' With no object supplied, a new one is created and dtpDate is left untouched.
        If BridgeInfoObject Is Nothing Then
            BridgeInfoObject = New BridgeInfoStructure
        Else
            Dim i As Integer
            With BridgeInfoObject
                If .BridgeInfoDate.HasValue Then
                    dtpDate.Format = DateTimePickerFormat.Long
                    dtpDate.Value = .BridgeInfoDate.Value
                Else
                    ' No stored date: a single space as the pattern blanks the picker's text.
                    dtpDate.Format = DateTimePickerFormat.Custom
                    dtpDate.CustomFormat = " "
                End If

                If Not .Bridges Is Nothing Then
                    Dim row(2) As Object
                    For i = 0 To .Bridges.Count - 1
                        row(0) = .Bridges.Item(i).Name
                        row(1) = .Bridges.Item(i)
                        dgvRoadBridges.Rows.Add(row)
                    Next
                End If
            End With
        End If
    End Sub

    Private Sub btnAddBridge_Click(sender As System.Object, e As System.EventArgs) Handles btnAddBridge.Click
        With New RoadBridgeAddEditForm
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                Dim row(2) As Object
                row(0) = .tbName.Text
                row(1) = .BridgeObject
                dgvRoadBridges.Rows.Add(row)
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnEditBridge_Click(sender As System.Object, e As System.EventArgs) Handles btnEditBridge.Click
        If dgvRoadBridges.CurrentRow Is Nothing Then
            Return
        End If

        ' The row's BridgeStructure is passed to the editor; on OK, the returned object and its
        ' name replace both cells.
        Dim bridge As BridgeStructure = dgvRoadBridges.CurrentRow.Cells(1).Value
        If bridge Is Nothing Then
            Return
        End If

        With New RoadBridgeAddEditForm
            .BridgeObject = bridge
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK Then
                dgvRoadBridges.CurrentRow.Cells(0).Value = .BridgeObject.Name
                dgvRoadBridges.CurrentRow.Cells(1).Value = .BridgeObject
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnDeleteBridge_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteBridge.Click
        If dgvRoadBridges.CurrentRow Is Nothing Then
            Return
        End If
        ' Only the grid row is removed; Bridges changes when OK rebuilds it.
        dgvRoadBridges.Rows.Remove(dgvRoadBridges.CurrentRow)
    End Sub

    Private Sub dtpDate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpDate.ValueChanged, dtpDate.CloseUp
        ' Picking a date or closing the drop-down restores Long format, so the date shows and
        ' counts as filled.
        If (dtpDate.Format <> DateTimePickerFormat.Long) Then
            dtpDate.Format = DateTimePickerFormat.Long
        End If
    End Sub

    Private Sub btnDate_Click(sender As System.Object, e As System.EventArgs) Handles btnDate.Click
        If (dtpDate.Format <> DateTimePickerFormat.Custom) Then
            ' The pattern is set before the format so the picker is blank as soon as it turns
            ' Custom; OK then refuses to save until a date is picked.
            dtpDate.CustomFormat = " "
            dtpDate.Format = DateTimePickerFormat.Custom
        End If
    End Sub

End Class
