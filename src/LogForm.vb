Public Class LogForm

    ''' <summary>The import log to show; set before ShowDialog.</summary>
    Public logDS As LogDS

    Private Sub LogForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgvLog.DataSource = logDS.Logs
    End Sub

End Class
