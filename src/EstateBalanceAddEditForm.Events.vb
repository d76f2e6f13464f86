' Reacts to edits on the form by enabling Button3 whenever a combo box selection, masked text box,
' date picker, comment or debts check box changes, while Button2 closes the form.
' RecursiveSetEvent clears the inputs and attaches the shared change handler.
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System

Partial Public Class EstateBalanceAddEditForm
    Inherits System.Windows.Forms.Form

    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        Dim I As Integer
        For I = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls.Item(I) Is ComboBox Then
                ' Text is cleared before the handler is attached, so this reset does not itself
                ' enable Button3.
                CType(AOwner.Controls.Item(I), ComboBox).Text = ""
                AddHandler CType(AOwner.Controls.Item(I), ComboBox).SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls.Item(I) Is MaskedTextBox Then
                CType(AOwner.Controls.Item(I), MaskedTextBox).Text = ""
                AddHandler CType(AOwner.Controls.Item(I), MaskedTextBox).TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            ' Recursing into any child with its own controls reaches inputs nested inside
            ' containers.
            If AOwner.Controls.Item(I).Controls.Count > 0 Then
                RecursiveSetEvent(AOwner.Controls.Item(I))
            End If
        Next I

        ' These steps run at the end of every call, nested calls included.
        AddHandler DateTimePicker1.ValueChanged, AddressOf MaskedTextBox_TextChanged
        DateTimePicker1.Value = Now
        MTB_Comment.Text = ""
        CB_IsDebts.Checked = False
    End Sub

    Private Sub MaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Shared handler for combo box, masked text box and date picker changes.
        Button3.Enabled = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub CB_IsDebts_CheckedChanged(sender As Object, e As EventArgs) Handles CB_IsDebts.CheckedChanged
        Button3.Enabled = True
    End Sub

    Private Sub MTB_Comment_TextChanged(sender As Object, e As EventArgs) Handles MTB_Comment.TextChanged
        Button3.Enabled = True
    End Sub

End Class
