' SCAFFOLD: replaced under issue 4
Partial Class BarnAddEditForm
    Inherits System.Windows.Forms.Form
    Public aOID As String
    Public copyOID As String
    Public IsRefreshStats As Boolean
    Public ParamCount As Integer
    Public BCostUpdate As Decimal
    Public DCostUpdate As Decimal
    Private dgvCosts, dgvLaws, dgvTechPassports, dgvCadPassports, dgvConstrElems, dgvAttachments As DataGridView
    Friend WithEvents Button1, Button2, Button3 As Button
    Friend WithEvents ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, CB_Move, CB_OKOF As ComboBox
    Friend WithEvents MaskedTextBox2, MaskedTextBox3, MaskedTextBox6, MaskedTextBox14, MaskedTextBox15, MaskedTextBox16, MaskedTextBox17, MaskedTextBox18, MaskedTextBox19, MaskedTextBox22 As MaskedTextBox
    Friend WithEvents TextBoxName, TextBoxInventaryNo, TextBoxCadNo, TextBox_RegistryGround_PetitionNo, TextBox_PostAddr_House, TextBox_PostAddr_Building, TextBox_PostAddr_Corpus, TextBox_PostAddr_Flat, TextBox_PostAddr_Description As TextBox
    Friend WithEvents RTB_Reason, rtbChangeReason As RichTextBox
    Friend WithEvents dtpOnBalanceDate, DTP_PetitionDate As DateTimePicker
    Friend WithEvents TabPage2, tpLaw, tpTechPassport, tpCadPassport, TabPage1, tpAttachments As TabPage
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub
End Class
