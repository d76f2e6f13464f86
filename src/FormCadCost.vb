''' <summary>
''' Dialog for entering one cost amount and its date; after it closes, the caller reads ResOK, which
''' is True only when OK passed validation. The date picker's Format serves as a "date chosen" flag:
''' Custom means unset, ValueChanged or CloseUp switch it to Long, and closing resets it to Custom,
''' so each showing needs the date set again.
''' </summary>
Public Class FormCadCost

    Public ResOK As Boolean
    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().

    End Sub
    ''' <summary>
    ''' Fails when the amount box is empty or the picker still shows the Custom format, meaning no
    ''' date was set since the last close.
    ''' </summary>
    Private Function CheckText() As Boolean
        CheckText = True
        If Me.mtbCostValue.Text = "" Then
            CheckText = False
        Else
            If Me.dtpCostDate.Format = DateTimePickerFormat.Custom Then
                CheckText = False
            Else
            End If
        End If
    End Function
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.ResOK = False
        Me.Close()
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.ResOK = True
        Me.Close()
    End Sub
    Private Sub mtbCostValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mtbCostValue.KeyPress
        ' A comma is typed as a decimal point; a space becomes the null character.
        If e.KeyChar = "," Then e.KeyChar = "."
        If e.KeyChar = " " Then e.KeyChar = ChrW(0)
    End Sub

    Private Sub FormCost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults apply only in add mode. A nonempty meta/DefaultCostDate wins; otherwise the
        ' current quarter's first day is used, e.g. month 5 gives yyyy-04-01.
        If Me.Text = "Добавление" Then
            Dim strDefaultCostDate As String = MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText
            If strDefaultCostDate <> "" Then
                Me.dtpCostDate.Value = CDate(strDefaultCostDate)

            Else
                Dim CurMonth As Integer = DateTime.Now.Month
                Select Case CurMonth
                    Case 1 To 3
                        Me.dtpCostDate.Value = CDate(DateTime.Now.Year.ToString + "-01-01")
                    Case 4 To 6
                        Me.dtpCostDate.Value = CDate(DateTime.Now.Year.ToString + "-04-01")
                    Case 7 To 9
                        Me.dtpCostDate.Value = CDate(DateTime.Now.Year.ToString + "-07-01")
                    Case Else
                        Me.dtpCostDate.Value = CDate(DateTime.Now.Year.ToString + "-10-01")

                End Select
            End If
        End If
    End Sub
    Private Sub FormCost_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Makes CheckText fail on the next showing until the date is set again.
        Me.dtpCostDate.Format = DateTimePickerFormat.Custom
    End Sub

    Private Sub dtpCostDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpCostDate.ValueChanged, dtpCostDate.CloseUp
        Me.dtpCostDate.Format = DateTimePickerFormat.Long
    End Sub

End Class
