''' <summary>
''' One production-volume row of EstateControlledBusinessAddEditForm. The caller fills
''' MaskedTextBox5 (kind of activity), MaskedTextBox6 (planned volume) and MaskedTextBox1 (actual
''' volume) before ShowDialog and reads them back when ResOK is True.
''' </summary>
Public Class FormEstateProductionVolume
    Public ResOK As Boolean

    Private Function CheckText() As Boolean
        Dim res As Boolean = True
        ' Only the kind of activity is required, matching the bold label.
        If MaskedTextBox5.Text = "" Then
            res = False
        End If
        Return res
    End Function

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ResOK = True
        Me.Close()
    End Sub

    Private Sub Volume_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox6.Leave, MaskedTextBox1.Leave
        Dim s As String = CType(sender, MaskedTextBox).Text
        ' A volume is a number: either separator passes, and text that is not a number is cleared.
        If s <> "" AndAlso IsNumeric(s.Replace(".", ",")) = False Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub
End Class
