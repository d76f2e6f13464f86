''' <summary>
''' Dialog that requires three inputs before confirming: Button2 validates them through CheckText
''' and closes with ResOK True, while Button1 closes with ResOK False, so callers read ResOK after
''' the form closes.
''' </summary>
Public Class FormTechParam
    Public ResOK As Boolean
    ''' <summary>
    ''' Returns False when ComboBox4, ComboBox5 or MaskedTextBox6 has empty text; checking stops at
    ''' the first empty one.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim res As Boolean = True
        If ComboBox4.Text = "" Then
            res = False
        Else
            If ComboBox5.Text = "" Then
                res = False
            Else
                If MaskedTextBox6.Text = "" Then
                    res = False
                Else

                End If
            End If
        End If
        Return res
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ResOK = True
        Me.Close()
    End Sub

    Private Sub MaskedTextBox6_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox6.Leave
        Dim s As String = CType(sender, MaskedTextBox).Text
        ' Dots become commas before the numeric test; text that still fails, such as "abc", is
        ' cleared when focus leaves.
        If IsNumeric(s.Replace(".", ",")) = False Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub


End Class
