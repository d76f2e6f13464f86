''' <summary>
''' Edits one cost entry, a value and a date, and reports the outcome through ResOK, which is set
''' True only by OK with both fields filled. The picker's Custom format marks "no date chosen":
''' ValueChanged and CloseUp switch it to Long, closing the form restores Custom, and CheckText
''' rejects Custom. Leaving the value box either rounds its number to two decimals or blanks it.
''' </summary>
Public Class SimpleCostForm

    Public ResOK As Boolean

    Private Function CheckText() As Boolean
        ' Fails on an empty value box or on a picker still in Custom format.
        CheckText = True
        If mtbCostValue.Text = "" Then
            CheckText = False
        Else
            If dtpCostDate.Format = DateTimePickerFormat.Custom Then
                CheckText = False
            Else

            End If
        End If
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information, Nothing)
        Else
            ResOK = True
            Me.Close()
        End If
    End Sub


    Private Sub mtbCostValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mtbCostValue.KeyPress
        ' Commas are typed as periods; mtbCostValue_Leave turns them back into commas before
        ' parsing.
        If e.KeyChar = "," Then
            e.KeyChar = "."
        End If
        If e.KeyChar = " " Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub FormCost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Defaults apply only in add mode, which is detected by the caption.
        If Me.Text = "Добавление" Then
            mtbCostValue.Text = 0
            ' установка даты по умолчанию начала квартала 
            Dim dcd As String = MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText
            If dcd <> "" Then
                dtpCostDate.Value = CDate(dcd)
                Exit Sub
            End If
            Dim m As Integer
            m = Date.Now.Month()
            ' Otherwise the date is the first day of the current quarter, e.g. May (month 5) gives
            ' year-04-01.
            If (m >= 1 And m <= 3) Then
                dtpCostDate.Value = CDate(Date.Now.Year.ToString + "-01-01")
            ElseIf (m >= 4 And m <= 6) Then
                dtpCostDate.Value = CDate(Date.Now.Year.ToString + "-04-01")
            ElseIf (m >= 7 And m <= 9) Then
                dtpCostDate.Value = CDate(Date.Now.Year.ToString + "-07-01")
            Else
                dtpCostDate.Value = CDate(Date.Now.Year.ToString + "-10-01")
            End If
        End If
    End Sub

    Private Sub FormCost_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Restores the state that CheckText treats as no date chosen.
        dtpCostDate.Format = DateTimePickerFormat.Custom

    End Sub

    Private Sub dtpCostDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCostDate.ValueChanged, dtpCostDate.CloseUp
        dtpCostDate.Format = DateTimePickerFormat.Long
    End Sub

    Private Sub mtbCostValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbCostValue.Leave
        Dim _Mtb As MaskedTextBox
        Dim _tempValue As Object
        _tempValue = 0.0
        _Mtb = DirectCast(sender, MaskedTextBox)
        ' IsNumeric and CDbl use the current culture; e.g. 12.3456 becomes 12,3456, rounds to
        ' 12.35 and is written back via ToString.
        Dim _Temp = _Mtb.Text.Replace(".", ",")
        If Not IsNumeric(_Temp) Then
            ' Clearing unparseable text makes CheckText fail.
            _Mtb.Text = ""
        Else
            If IsNumeric(_Temp) Then
                _tempValue = CDbl(_Temp)
            End If
            ' Получаем округленное до 2х знаков после запятой значение
            If _Mtb.Name = "mtbCostValue" Then
                _tempValue = Math.Round(_tempValue, 2)
            End If
            mtbCostValue.Text = _tempValue.ToString
        End If
    End Sub

End Class
