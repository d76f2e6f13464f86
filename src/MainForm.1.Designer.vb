' SCAFFOLD: replaced under issue 3
Partial Class MainForm
    Private Sub InitializeComponent()
    End Sub
End Class
