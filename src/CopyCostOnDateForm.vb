''' <summary>
''' Holds the date picked on OK, with the time part dropped, or Nothing after Cancel is clicked.
''' </summary>
Public Class CopyCostOnDateForm

    Public DateValue As Nullable(Of Date)

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        DateValue = dtpDate.Value.Date
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DateValue = Nothing
    End Sub
End Class
