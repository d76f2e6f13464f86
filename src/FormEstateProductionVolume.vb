' SCAFFOLD: replaced under issue 7
Public Class FormEstateProductionVolume
    Inherits Form
    Public MaskedTextBox5 As New MaskedTextBox, MaskedTextBox6 As New MaskedTextBox, MaskedTextBox1 As New MaskedTextBox
    Public ResOK As Boolean
End Class
