''' <summary>
''' Dialog that collects a date and reports through ResOK whether the user confirmed. The date
''' picker's format doubles as an "empty" flag: Custom format with a blank pattern means unset, and
''' Long format means a date was chosen. OK refuses to close while the picker is in Custom format.
''' </summary>
Public Class TechPassportAddEditForm
    Public ResOK As Boolean

    Private Function CheckText() As Boolean
        Dim Res As Boolean = True
        ' Custom format marks the cleared state set by BtnDataTPClear_Click, so it fails the
        ' check.
        If (Me.dtpDate.Format = DateTimePickerFormat.Custom) Then
            Res = False
        End If
        Return Res
    End Function

    Private Sub BtnDataTPClear_Click(sender As Object, e As EventArgs) Handles BtnDataTPClear.Click
        If (Me.dtpDate.Format <> DateTimePickerFormat.Custom) Then
            ' A single-space pattern makes the picker show nothing, though its Value stays
            ' unchanged.
            Me.dtpDate.CustomFormat = " "
            Me.dtpDate.Format = DateTimePickerFormat.Custom
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ResOK = False
        Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If (CheckText() = False) Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ResOK = True
        Close()
    End Sub

    ''' <summary>
    ''' CloseUp is also handled, so choosing the same date, which raises no ValueChanged, still
    ''' leaves the blank state.
    ''' </summary>
    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged, dtpDate.CloseUp
        Me.dtpDate.Format = DateTimePickerFormat.Long
    End Sub

    Private Sub TechPassportAddEditForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub
End Class
