''' <summary>
''' A dialog for adding or editing a passport entry whose date picker can be blanked. A blank date
''' is stored as the Custom format, which shows a single space. Choosing a date switches the picker
''' back to Long format. OK closes the dialog only when the date is not blank, and the caller reads
''' ResOK after Close to tell OK from Cancel.
''' </summary>
Public Class CadPassportAddEditForm
    Public ResOK As Boolean

    Private Function CheckText() As Boolean
        Dim RetVal As Boolean = True

        ' A Custom format means the date was cleared, so validation fails and OK shows the
        ' bold-fields message instead of closing.
        If dtpDate.Format = DateTimePickerFormat.Custom Then
            RetVal = False
        Else
            'Проверки
        End If

        Return RetVal
    End Function

    Private Sub BtnDataTPClear_Click(sender As Object, e As EventArgs) Handles BtnDataTPClear.Click
        If dtpDate.Format <> DateTimePickerFormat.Custom Then
            dtpDate.CustomFormat = " "
            dtpDate.Format = DateTimePickerFormat.Custom
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
        Else
            ResOK = True
            Close()
        End If
    End Sub

    Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged, dtpDate.CloseUp
        dtpDate.Format = DateTimePickerFormat.Long
    End Sub

    Private Sub TechPassportAddEditForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub
End Class
