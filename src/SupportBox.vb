''' <summary>
''' Контактная информация технической поддержки
''' </summary>
Public NotInheritable Class SupportBox
    ''' <summary>
    ''' Конструктор (по умолчанию)
    ''' </summary>
    Public Sub New()
        ' Этот вызов является обязательным для конструктора форм Windows Form.
        InitializeComponent()
    End Sub

    Private Sub SupportBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub linkEmailValue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkEmailValue.LinkClicked
        ' Recipient is the link text; LinkArea spans only 13 characters, so change both together.
        System.Diagnostics.Process.Start("mailto:" + Me.linkEmailValue.Text)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Shown modally, btnOk's Cancel DialogResult already closes the form.
        Me.Close()
    End Sub
End Class
