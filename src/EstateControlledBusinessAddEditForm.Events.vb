' Tracks edits on the form: RecursiveSetEvent walks a control tree, resets each ComboBox and
' MaskedTextBox, and routes their change events, and DateTimePicker1's, to one handler that
' enables Button3. Masked boxes also get a key filter and a Leave handler.
Partial Public Class EstateControlledBusinessAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Descends depth-first into any child that has its own children, so nested containers are
    ''' covered too.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        Dim lComboBox As ComboBox
        Dim lMaskedTextBox As MaskedTextBox
        For vIndex = 0 To AOwner.Controls.Count - 1
            If TypeOf (AOwner.Controls(vIndex)) Is ComboBox Then
                lComboBox = CType(AOwner.Controls(vIndex), ComboBox)
                lComboBox.Text = ""
                AddHandler lComboBox.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf (AOwner.Controls(vIndex)) Is MaskedTextBox Then
                lMaskedTextBox = CType(AOwner.Controls(vIndex), MaskedTextBox)
                ' Values are reset before AddHandler, so these initial assignments don't enable
                ' Button3.
                lMaskedTextBox.Text = "0"
                AddHandler lMaskedTextBox.TextChanged, AddressOf MaskedTextBox_TextChanged
                AddHandler lMaskedTextBox.KeyPress, AddressOf MTB_KeyPress
                AddHandler lMaskedTextBox.Leave, AddressOf MTB_Leave

            End If
            If AOwner.Controls(vIndex).Controls.Count > 0 Then
                RecursiveSetEvent(AOwner.Controls(vIndex))
            End If
        Next

        AddHandler DateTimePicker1.ValueChanged, AddressOf MaskedTextBox_TextChanged
        DateTimePicker1.Value = Now()

    End Sub

    Private Sub MaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shared by all wired change events; it only ever enables Button3, never disables it.
        Button3.Enabled = True
    End Sub

    Private Sub MTB_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Runs before the filter below, so a typed comma survives as a decimal point.
        If e.KeyChar = "," Then
            e.KeyChar = "."
        End If
        If e.KeyChar = " " Then
            e.KeyChar = ""
        End If
        If e.KeyChar = Chr(Keys.Enter) Then
            ' Enter calls MTB_Leave directly, before the filter check.
            MTB_Leave(sender, New System.EventArgs)
        End If
        ' Only digits, the dot and Backspace pass unchanged.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = "." And Not e.KeyChar = Chr(Keys.Back) Then
            e.KeyChar = ""
        End If
    End Sub
End Class
