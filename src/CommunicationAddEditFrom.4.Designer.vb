' SCAFFOLD: replaced under issue 5
Partial Class CommunicationAddEditFrom
    Public copyOID As String
    Friend WithEvents Button1, Button2, Button4, Button5, Button6, Button7, Button8, Button9 As Button
    Friend WithEvents ComboBox10 As ComboBox
    Friend WithEvents MaskedTextBox3, MaskedTextBox8, MaskedTextBox14 As MaskedTextBox
    Friend WithEvents TabPage2 As TabPage
    Private Sub InitializeComponent()
    End Sub
End Class
