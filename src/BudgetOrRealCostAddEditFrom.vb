''' <summary>
''' Edits two lists of dated cost amounts, one grid for real costs and one for budget costs, where
''' each row holds the amount text in column 0 and the date in column 1. On load, every input
''' control at any depth is cleared and wired so that any change enables Apply. The add and edit
''' buttons reuse the shared SimpleCostForm dialog: each resets its ResOK, shows it modally and
''' writes its values into the grid only when ResOK comes back true. Apply and OK set this form's
''' ResOK to true for the caller, and OK also closes the form.
''' </summary>
Public Class BudgetOrRealCostAddEditFrom
    ''' <summary>
    ''' Проверка значений в форме на корректность (при необходимости) 
    ''' и добавление/редактирование объекта
    ''' в базе (при ResOK - true)
    ''' </summary>
    Public ResOK As Boolean


    ''' <summary>
    ''' Установка реакции формы на контролы
    ''' </summary>
    ''' <param name="AOwner">форма, на окна которой нужно
    ''' установить обработчики событий</param>
    Private Sub RecursiveSetEvent(AOwner As Control)
        ' Walks the control tree depth-first, handling a container before its children, so nested
        ' ComboBox, MaskedTextBox and TextBox controls are blanked and hooked too.
        For i As Integer = 0 To AOwner.Controls.Count - 1
            If TypeOf (AOwner.Controls(i)) Is ComboBox Then
                Dim AComboBox As ComboBox = DirectCast(AOwner.Controls(i), ComboBox)
                AComboBox.Items.Clear()
                AComboBox.Text = ""
                AComboBox.SelectedIndex = -1
                ' The handler is attached after the box is emptied, so the clearing here does not
                ' itself enable Apply.
                AddHandler AComboBox.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf (AOwner.Controls(i)) Is MaskedTextBox Then
                Dim AMaskedTextBox As MaskedTextBox = DirectCast(AOwner.Controls(i), MaskedTextBox)
                AMaskedTextBox.Text = ""
                AddHandler AMaskedTextBox.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf (AOwner.Controls(i)) Is TextBox Then
                Dim ATextBox As TextBox = DirectCast(AOwner.Controls(i), TextBox)
                ATextBox.Text = ""
                AddHandler ATextBox.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If AOwner.Controls(i).Controls.Count > 0 Then
                RecursiveSetEvent(AOwner.Controls(i))
            End If
        Next i
    End Sub

    
    ''' <summary>
    ''' Shared change handler for every wired control; any edit or combo selection change marks the
    ''' form as having pending changes.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        btnApply.Enabled = True
    End Sub

    Private Sub BuildAddEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Установка реакции формы на контролы
        RecursiveSetEvent(Me)

        ' Disabled after the wiring so the form opens with nothing pending.
        btnApply.Enabled = False

        Application.DoEvents()
    End Sub

    Private Sub btnAddRealCost_Click(sender As Object, e As EventArgs) Handles btnAddRealCost.Click
        ' The dialog instance is reused between calls: the date is reset here, but the amount
        ' field keeps whatever text it last held.
        With SimpleCostForm
            .dtpCostDate.Value = Now

            ' Reset before showing so that a dialog closed without confirming is not read as
            ' confirmed by an earlier call.
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()

            If .ResOK Then
                Dim aRowValues As New List(Of String)
                aRowValues.Add(.mtbCostValue.Text)
                ' Only the day part is kept, and it is stored as text because the row values are a
                ' list of strings.
                aRowValues.Add(.dtpCostDate.Value.Date)

                dgvRealCostOnDate.Rows.Add(aRowValues.ToArray)
                btnApply.Enabled = True
            End If
        End With
    End Sub

    Private Sub btnEditRealCost_Click(sender As Object, e As EventArgs) Handles btnEditRealCost.Click
        ' Edit and delete act on the grid's current row and do nothing when there is none.
        If dgvRealCostOnDate.CurrentRow Is Nothing Then Exit Sub

        With SimpleCostForm
            Dim dt As Date
            ' Parses back the date text that the add and edit handlers stored in column 1, to
            ' prefill the dialog's picker.
            Date.TryParse(dgvRealCostOnDate.CurrentRow.Cells(1).Value, dt)
            If IsDate(dt) Then
                .dtpCostDate.Format = DateTimePickerFormat.Long
                .dtpCostDate.Value = dt
            End If
            ' Column 0 holds the amount exactly as it was typed in the dialog's masked box.
            .mtbCostValue.Text = dgvRealCostOnDate.CurrentRow.Cells(0).Value

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK Then
                dgvRealCostOnDate.CurrentRow.Cells(0).Value = .mtbCostValue.Text
                dgvRealCostOnDate.CurrentRow.Cells(1).Value = .dtpCostDate.Value.Date

                btnApply.Enabled = True
            End If
        End With
    End Sub

    Private Sub btnDeleteRealCost_Click(sender As Object, e As EventArgs) Handles btnDeleteRealCost.Click
        If dgvRealCostOnDate.CurrentRow Is Nothing Then Exit Sub

        ' Removing a row is a change, so Apply is enabled without going through the dialog.
        dgvRealCostOnDate.Rows.Remove(dgvRealCostOnDate.CurrentRow)
        btnApply.Enabled = True
    End Sub


    ''' <summary>
    ''' Same steps as the real-cost add handler, targeting the budget grid.
    ''' </summary>
    Private Sub btnAddBudgetCost_Click(sender As Object, e As EventArgs) Handles btnAddBudgetCost.Click
        With SimpleCostForm
            .dtpCostDate.Value = Now

            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()

            If .ResOK Then
                Dim aRowValues As New List(Of String)
                aRowValues.Add(.mtbCostValue.Text)
                aRowValues.Add(.dtpCostDate.Value.Date)

                dgvBudgetCostOnDate.Rows.Add(aRowValues.ToArray)
                btnApply.Enabled = True
            End If
        End With
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The caller resets ResOK before showing, so it stays True only after an Apply.
        Me.Close()
    End Sub


    'Применить (сохранить изменения без закрытия окна)
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Apply leaves the form open; the button stays disabled until the next edit re-enables it.
        btnApply.Enabled = False

        ResOK = True
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' OK confirms even when Apply was never pressed.
        ResOK = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same steps as the real-cost edit handler, applied to the budget grid's current row.
    ''' </summary>
    Private Sub btnEditBudgetCost_Click(sender As Object, e As EventArgs) Handles btnEditBudgetCost.Click
        If dgvBudgetCostOnDate.CurrentRow Is Nothing Then Exit Sub

        With SimpleCostForm
            Dim dt As Date
            Date.TryParse(dgvBudgetCostOnDate.CurrentRow.Cells(1).Value, dt)
            If IsDate(dt) Then
                .dtpCostDate.Format = DateTimePickerFormat.Long
                .dtpCostDate.Value = dt
            End If
            .mtbCostValue.Text = dgvBudgetCostOnDate.CurrentRow.Cells(0).Value

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK Then
                dgvBudgetCostOnDate.CurrentRow.Cells(0).Value = .mtbCostValue.Text
                dgvBudgetCostOnDate.CurrentRow.Cells(1).Value = .dtpCostDate.Value.Date

                btnApply.Enabled = True
            End If
        End With
    End Sub

    Private Sub btnDeleteBudgetCost_Click(sender As Object, e As EventArgs) Handles btnDeleteBudgetCost.Click
        If dgvBudgetCostOnDate.CurrentRow Is Nothing Then Exit Sub

        dgvBudgetCostOnDate.Rows.Remove(dgvBudgetCostOnDate.CurrentRow)
        btnApply.Enabled = True
    End Sub
End Class
