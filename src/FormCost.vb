''' <summary>
''' A dialog for entering cost figures whose caller reads ResOK after it closes. Leaving any of the
''' eight masked boxes checks that box's text, recomputes linked values among five of them, and
''' writes all eight back with two decimals. KeyPress turns a typed comma into a period, and Leave
''' turns periods back into commas before parsing. The date picker's Custom format marks "no date
''' chosen": FormClosed sets it, a value change or closing the dropdown switches it to Long, and
''' CheckText refuses Custom.
''' </summary>
Public Class FormCost

    ''' <summary>
    ''' Button1 sets this False, and Button2 sets it True only after CheckText passes; closing the
    ''' form any other way leaves its previous value.
    ''' </summary>
    Public ResOK As Boolean

    ''' <summary>
    ''' Returns False if ComboBox4 or MaskedTextBox5 is empty, or if the picker is still Custom
    ''' because it has not changed since the form was last closed.
    ''' </summary>
    Private Function CheckText() As Boolean

        CheckText = True

        If (ComboBox4.Text = "") Then
            CheckText = False
        Else
            If (MaskedTextBox5.Text = "") Then
                CheckText = False
            Else
                If (DateTimePicker1.Format = DateTimePickerFormat.Custom) Then
                    CheckText = False
                Else

                End If
            End If
        End If

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Cancel path: the form closes without any validation.
        ResOK = False

        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' On failure the form stays open, so the user can fill in the required fields.
        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Else
            ResOK = True
            Me.Close()
        End If

    End Sub

    Public Sub MaskedTextBox5_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mtbCadastreCostValue.Leave, mtbDepreciatedCostValuePerUnit.Leave, mtbBalanceCostValuePerUnit.Leave, MaskedTextBox1.Leave, MaskedTextBox6.Leave, MaskedTextBox3.Leave, MaskedTextBox2.Leave, MaskedTextBox5.Leave

        Dim CheckTextBox As MaskedTextBox
        Dim val5 As Double = 0
        Dim val6 As Double = 0
        Dim val2 As Double = 0
        Dim val1 As Double = 0
        Dim val3 As Double = 0
        Dim val7 As Double = 0
        Dim val8 As Double = 0
        Dim val9 As Double = 0

        CheckTextBox = sender

        ' IsNumeric and CDbl read text with the current culture, so the comma swap only helps
        ' where comma is the decimal separator; bad input in the left box blanks it and skips all
        ' recalculation.
        If Not (IsNumeric(CheckTextBox.Text.Replace(".", ","))) Then
            CheckTextBox.Text = ""
            Exit Sub
        End If

        ' A box that is empty or not numeric counts as 0 here and is written back as 0.00 below.
        If (IsNumeric(MaskedTextBox5.Text.Replace(".", ","))) Then
            val5 = CDbl(MaskedTextBox5.Text.Replace(".", ","))
        End If

        If (IsNumeric(MaskedTextBox6.Text.Replace(".", ","))) Then
            val6 = CDbl(MaskedTextBox6.Text.Replace(".", ","))
        End If

        If (IsNumeric(MaskedTextBox2.Text.Replace(".", ","))) Then
            val2 = CDbl(MaskedTextBox2.Text.Replace(".", ","))
        End If

        If (IsNumeric(MaskedTextBox1.Text.Replace(".", ","))) Then
            val1 = CDbl(MaskedTextBox1.Text.Replace(".", ","))
        End If

        If (IsNumeric(MaskedTextBox3.Text.Replace(".", ","))) Then
            val3 = CDbl(MaskedTextBox3.Text.Replace(".", ","))
        End If

        If (IsNumeric(mtbBalanceCostValuePerUnit.Text.Replace(".", ","))) Then
            val7 = CDbl(mtbBalanceCostValuePerUnit.Text.Replace(".", ","))
        End If

        If (IsNumeric(mtbDepreciatedCostValuePerUnit.Text.Replace(".", ","))) Then
            val8 = CDbl(mtbDepreciatedCostValuePerUnit.Text.Replace(".", ","))
        End If

        If (IsNumeric(mtbCadastreCostValue.Text.Replace(".", ","))) Then
            val9 = CDbl(mtbCadastreCostValue.Text.Replace(".", ","))
        End If


        ' Leaving box 5 or 6 sets val2 = val6 / val5 * 100, guarded by val5 > 0 against division
        ' by zero; for example val5 = 200 and val6 = 50 give 25.00. Leaving box 5 also sets val1 =
        ' val5 - val3.
        If (CheckTextBox.Name = "MaskedTextBox5") Then

            If (val5 > 0) Then
                val2 = Math.Round((val6 / val5) * 100, 2)
            End If

            val1 = Math.Round((val5 - val3), 2)

        Else

            If (CheckTextBox.Name = "MaskedTextBox6") Then

                If (val5 > 0) Then
                    val2 = Math.Round((val6 / val5) * 100, 2)
                End If

            Else

                ' Leaving box 1 or either per-unit box sets val3 = val5 - val1 (200 and 150 give
                ' 50.00), leaving box 3 sets val1 = val5 - val3, and leaving box 2 sets val6 =
                ' val5 * val2 / 100.
                If (CheckTextBox.Name = "MaskedTextBox1") Then
                    val3 = Math.Round((val5 - val1), 2)
                Else

                    If (CheckTextBox.Name = "mtbBalanceCostValuePerUnit") Then
                        val3 = Math.Round((val5 - val1), 2)
                    Else

                        If (CheckTextBox.Name = "mtbDepreciatedCostValuePerUnit") Then
                            val3 = Math.Round((val5 - val1), 2)
                        Else

                            If (CheckTextBox.Name = "MaskedTextBox3") Then
                                val1 = Math.Round((val5 - val3), 2)
                            Else

                                If (CheckTextBox.Name = "MaskedTextBox2") Then
                                    val6 = Math.Round((val5 * val2) / 100, 2)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Every box is rewritten, including those not recomputed; val7 to val9 are only
        ' reformatted. F2 follows the current culture's decimal separator.
        MaskedTextBox5.Text = val5.ToString("F2")
        MaskedTextBox6.Text = val6.ToString("F2")
        MaskedTextBox2.Text = val2.ToString("F2")
        MaskedTextBox1.Text = val1.ToString("F2")
        MaskedTextBox3.Text = val3.ToString("F2")

        mtbBalanceCostValuePerUnit.Text = val7.ToString("F2")
        mtbDepreciatedCostValuePerUnit.Text = val8.ToString("F2")
        mtbCadastreCostValue.Text = val9.ToString("F2")

    End Sub

    Private Sub MaskedTextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mtbCadastreCostValue.KeyPress, mtbDepreciatedCostValuePerUnit.KeyPress, mtbBalanceCostValuePerUnit.KeyPress, MaskedTextBox1.KeyPress, MaskedTextBox6.KeyPress, MaskedTextBox3.KeyPress, MaskedTextBox2.KeyPress, MaskedTextBox5.KeyPress

        ' Periods are stored while typing, and the Leave handler converts them back before
        ' parsing.
        If (e.KeyChar.ToString = ",") Then
            e.KeyChar = "."
        End If

        ' A typed space is replaced by the Char converted from an empty string.
        If (e.KeyChar.ToString = " ") Then
            e.KeyChar = ""
        End If

    End Sub

    Private Sub FormCost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim m As Integer
        Dim a As Boolean

        ' A default date is set only when the caption equals this text. Otherwise the picker keeps
        ' whatever value it has.
        If Me.Text = "Добавление" Then

            ' The meta/DefaultCostDate node must exist in MainForm.XMLLocal. Its non-empty text is
            ' converted implicitly to a date.
            If MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText <> "" Then
                DateTimePicker1.Value = MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText
            Else

                ' Falls back to the first day of the current quarter; for example, month 5 gives
                ' the year followed by -04-01. The Exit Sub calls only skip the remaining checks.
                m = Date.Now.Month

                a = m >= 1 And m <= 3
                If (a = True) Then
                    DateTimePicker1.Value = Date.Now.Year.ToString & "-01-01"
                    Exit Sub
                End If

                a = m >= 4 And m <= 6
                If (a = True) Then
                    DateTimePicker1.Value = Date.Now.Year.ToString & "-04-01"
                    Exit Sub
                End If

                a = m >= 7 And m <= 9
                If (a = True) Then
                    DateTimePicker1.Value = Date.Now.Year.ToString & "-07-01"
                Else
                    DateTimePicker1.Value = Date.Now.Year.ToString & "-10-01"
                End If

            End If

        End If

    End Sub

    Private Sub FormCost_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Leaves this instance showing "no date chosen" when it is shown again, until the value
        ' changes.
        DateTimePicker1.Format = DateTimePickerFormat.Custom

    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker1.CloseUp

        ' Any value change or dropdown close counts as choosing a date for CheckText.
        DateTimePicker1.Format = DateTimePickerFormat.Long

    End Sub

    Private Sub MaskedTextBox5_Leave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

End Class
