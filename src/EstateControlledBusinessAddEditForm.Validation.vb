' Keeps the P and F columns of a Section II asset and liability form summed from their entries,
' and checks the report year before saving. MTB_Leave normalises the box being left, then
' recomputes every total from its parts, lower subtotals first so that higher totals read fresh
' values. The form's boxes are the shared state: each total is written as text into a box that
' later sums read back with CDbl. The save button runs the year check, calls AcceptData and
' disables itself, while the cancel button just closes the form.
Partial Public Class EstateControlledBusinessAddEditForm
    Inherits Form

    Public Sub MTB_Leave(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs)

        ' Only the box being left is checked: its "." (KeyPress types a comma as ".") becomes the
        ' ru-RU ",", and text that is still not numeric is reset to "0", so the CDbl sums below can
        ' read that box.
        Dim box = DirectCast(sender, System.Windows.Forms.MaskedTextBox)
        box.Text = box.Text.Replace(".", ",")
        If Not IsNumeric(box.Text) Then box.Text = "0"

        'Раздел II, Актив, стр.3
        MTB_Issue27P.Text = (CDbl(MTB_Issue28P.Text) + CDbl(MTB_Issue29P.Text) + CDbl(MTB_Issue30P.Text))
        MTB_Issue27F.Text = (CDbl(MTB_Issue28F.Text) + CDbl(MTB_Issue29F.Text) + CDbl(MTB_Issue30F.Text))

        'Раздел II, Актив, стр.2
        MTB_Issue23P.Text = (CDbl(MTB_Issue24P.Text) + CDbl(MTB_Issue25P.Text))
        MTB_Issue23F.Text = (CDbl(MTB_Issue24F.Text) + CDbl(MTB_Issue25F.Text))

        'Раздел II, Актив, стр.1
        MTB_Issue17P.Text = (CDbl(MTB_Issue18P.Text) + CDbl(MTB_Issue19P.Text) + CDbl(MTB_Issue20P.Text) + CDbl(MTB_Issue21P.Text) + CDbl(MTB_Issue22P.Text) + CDbl(MTB_Issue31P.Text))
        MTB_Issue17F.Text = (CDbl(MTB_Issue18F.Text) + CDbl(MTB_Issue19F.Text) + CDbl(MTB_Issue20F.Text) + CDbl(MTB_Issue21F.Text) + CDbl(MTB_Issue22F.Text) + CDbl(MTB_Issue31F.Text))

        'Раздел II, Актив, стр.01	
        MTB_Issue12P.Text = (CDbl(MTB_Issue13P.Text) + CDbl(MTB_Issue14P.Text) + CDbl(MTB_Issue15P.Text) + CDbl(MTB_Issue16P.Text))
        MTB_Issue12F.Text = (CDbl(MTB_Issue13F.Text) + CDbl(MTB_Issue14F.Text) + CDbl(MTB_Issue15F.Text) + CDbl(MTB_Issue16F.Text))

        'Раздел II, Актив, стр.10	
        MTB_Issue07P.Text = (CDbl(MTB_Issue08P.Text) + CDbl(MTB_Issue09P.Text) + CDbl(MTB_Issue10P.Text))
        MTB_Issue07F.Text = (CDbl(MTB_Issue08F.Text) + CDbl(MTB_Issue09F.Text) + CDbl(MTB_Issue10F.Text))

        'Раздел II, Актив, стр.04	
        MTB_Issue06P.Text = (CDbl(MTB_Issue07P.Text) + CDbl(MTB_Issue11P.Text) + CDbl(MTB_Issue12P.Text))
        MTB_Issue06F.Text = (CDbl(MTB_Issue07F.Text) + CDbl(MTB_Issue11F.Text) + CDbl(MTB_Issue12F.Text))

        'Раздел II, Актив, стр.03	
        MTB_Issue05P.Text = (CDbl(MTB_Issue06P.Text) + CDbl(MTB_Issue17P.Text) + CDbl(MTB_Issue23P.Text) + CDbl(MTB_Issue26P.Text))
        MTB_Issue05F.Text = (CDbl(MTB_Issue06F.Text) + CDbl(MTB_Issue17F.Text) + CDbl(MTB_Issue23F.Text) + CDbl(MTB_Issue26F.Text))

        'Раздел II, Актив, стр.02	
        MTB_Issue03P.Text = (CDbl(MTB_Issue04P.Text))
        MTB_Issue03F.Text = (CDbl(MTB_Issue04F.Text))

        'Раздел II, Актив, стр.01	
        MTB_Issue01P.Text = (CDbl(MTB_Issue03P.Text) + CDbl(MTB_Issue05P.Text) + CDbl(MTB_Issue27P.Text))
        MTB_Issue01F.Text = (CDbl(MTB_Issue03F.Text) + CDbl(MTB_Issue05F.Text) + CDbl(MTB_Issue27F.Text))

        'Пассив
        'Раздел II, Пассив, стр.5
        MTB_Debit35P.Text = (CDbl(MTB_Debit36P.Text) + CDbl(MTB_Debit37P.Text) + CDbl(MTB_Debit38P.Text) + CDbl(MTB_Debit39P.Text) + CDbl(MTB_Debit40P.Text))
        MTB_Debit35F.Text = (CDbl(MTB_Debit36F.Text) + CDbl(MTB_Debit37F.Text) + CDbl(MTB_Debit38F.Text) + CDbl(MTB_Debit39F.Text) + CDbl(MTB_Debit40F.Text))

        'Раздел II, Пассив, стр.2
        MTB_Debit32P.Text = (CDbl(MTB_Debit33P.Text) + CDbl(MTB_Debit34P.Text))
        MTB_Debit32F.Text = (CDbl(MTB_Debit33F.Text) + CDbl(MTB_Debit34F.Text))

        'Раздел II, Пассив, стр.1
        MTB_Debit28P.Text = (CDbl(MTB_Debit29P.Text) + CDbl(MTB_Debit30P.Text) + CDbl(MTB_Debit31P.Text) + CDbl(MTB_Debit32P.Text) + CDbl(MTB_Debit35P.Text) + CDbl(MTB_Debit41P.Text) + CDbl(MTB_Debit42P.Text) + CDbl(MTB_Debit43P.Text) + CDbl(MTB_Debit45P.Text))
        MTB_Debit28F.Text = (CDbl(MTB_Debit29F.Text) + CDbl(MTB_Debit30F.Text) + CDbl(MTB_Debit31F.Text) + CDbl(MTB_Debit32F.Text) + CDbl(MTB_Debit35F.Text) + CDbl(MTB_Debit41F.Text) + CDbl(MTB_Debit42F.Text) + CDbl(MTB_Debit43F.Text) + CDbl(MTB_Debit45F.Text))

        'Раздел II, Пассив, стр.21
        MTB_Debit21P.Text = (CDbl(MTB_Debit22P.Text) + CDbl(MTB_Debit23P.Text) + CDbl(MTB_Debit24P.Text) + CDbl(MTB_Debit25P.Text) + CDbl(MTB_Debit26P.Text))
        MTB_Debit21F.Text = (CDbl(MTB_Debit22F.Text) + CDbl(MTB_Debit23F.Text) + CDbl(MTB_Debit24F.Text) + CDbl(MTB_Debit25F.Text) + CDbl(MTB_Debit26F.Text))

        'Раздел II, Пассив, стр.11
        MTB_Debit16P.Text = (CDbl(MTB_Debit17P.Text) + CDbl(MTB_Debit18P.Text) + CDbl(MTB_Debit19P.Text) + CDbl(MTB_Debit20P.Text))
        MTB_Debit16F.Text = (CDbl(MTB_Debit17F.Text) + CDbl(MTB_Debit18F.Text) + CDbl(MTB_Debit19F.Text) + CDbl(MTB_Debit20F.Text))

        'Раздел II, Пассив, стр.6
        MTB_Debit11P.Text = (CDbl(MTB_Debit12P.Text) + CDbl(MTB_Debit13P.Text) + CDbl(MTB_Debit14P.Text) + CDbl(MTB_Debit15P.Text))
        MTB_Debit11F.Text = (CDbl(MTB_Debit12F.Text) + CDbl(MTB_Debit13F.Text) + CDbl(MTB_Debit14F.Text) + CDbl(MTB_Debit15F.Text))

        'Раздел II, Пассив, стр.1
        MTB_Debit06P.Text = (CDbl(MTB_Debit07P.Text) + CDbl(MTB_Debit08P.Text) + CDbl(MTB_Debit09P.Text) + CDbl(MTB_Debit10P.Text))
        MTB_Debit06F.Text = (CDbl(MTB_Debit07F.Text) + CDbl(MTB_Debit08F.Text) + CDbl(MTB_Debit09F.Text) + CDbl(MTB_Debit10F.Text))

        'Раздел II, Пассив, стр.5
        MTB_Debit05P.Text = (CDbl(MTB_Debit10P.Text) + CDbl(MTB_Debit15P.Text) + CDbl(MTB_Debit20P.Text))
        MTB_Debit05F.Text = (CDbl(MTB_Debit10F.Text) + CDbl(MTB_Debit15F.Text) + CDbl(MTB_Debit20F.Text))

        'Раздел II, Пассив, стр.4
        MTB_Debit04P.Text = (CDbl(MTB_Debit09P.Text) + CDbl(MTB_Debit14P.Text) + CDbl(MTB_Debit19P.Text))
        MTB_Debit04F.Text = (CDbl(MTB_Debit09F.Text) + CDbl(MTB_Debit14F.Text) + CDbl(MTB_Debit19F.Text))

        'Раздел II, Пассив, стр.3
        MTB_Debit03P.Text = (CDbl(MTB_Debit08P.Text) + CDbl(MTB_Debit13P.Text) + CDbl(MTB_Debit18P.Text))
        MTB_Debit03F.Text = (CDbl(MTB_Debit08F.Text) + CDbl(MTB_Debit13F.Text) + CDbl(MTB_Debit18F.Text))

        'Раздел II, Пассив, стр.2
        MTB_Debit02P.Text = (CDbl(MTB_Debit07P.Text) + CDbl(MTB_Debit12P.Text) + CDbl(MTB_Debit17P.Text))
        MTB_Debit02F.Text = (CDbl(MTB_Debit07F.Text) + CDbl(MTB_Debit12F.Text) + CDbl(MTB_Debit17F.Text))

        'Раздел II, Пассив, стр.1
        MTB_Debit01P.Text = (CDbl(MTB_Debit06P.Text) + CDbl(MTB_Debit11P.Text) + CDbl(MTB_Debit16P.Text))
        MTB_Debit01F.Text = (CDbl(MTB_Debit06F.Text) + CDbl(MTB_Debit11F.Text) + CDbl(MTB_Debit16F.Text))

        ' Debit48 combines Debit01 and Debit28, so it must follow both.
        MTB_Debit48P.Text = (CDbl(MTB_Debit01P.Text) + CDbl(MTB_Debit28P.Text))
        MTB_Debit48F.Text = (CDbl(MTB_Debit01F.Text) + CDbl(MTB_Debit28F.Text))

        'Раздел II, Пассив, стр.46	
        MTB_Debit46P.Text = (CDbl(MTB_Issue01P.Text) + CDbl(MTB_Issue02P.Text) - CDbl(MTB_Debit48P.Text) - CDbl(MTB_Debit47P.Text))
        MTB_Debit46F.Text = (CDbl(MTB_Issue01F.Text) + CDbl(MTB_Issue02F.Text) - CDbl(MTB_Debit48F.Text) - CDbl(MTB_Debit47F.Text))

        ' The net profit boxes copy Issue04, just as Issue03 does above.
        mtbProfitNettoP.Text = (CDbl(MTB_Issue04P.Text))
        mtbProfitNettoF.Text = (CDbl(MTB_Issue04F.Text))

    End Sub

    ''' <summary>
    ''' Обработчик кнопки "Отмена"
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Closes without calling AcceptData, so this path does not save anything entered.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Сверка данных в форме перед записью
    ''' </summary>
    Private Sub ValidateData()

        Dim ReportDateYear As Integer = 0
        Dim ReportYear As Integer = 0

        ' The picker's year is used only when the picker shows the Long format. Otherwise
        ' ReportDateYear stays 0.
        If DateTimePicker1.Format = DateTimePickerFormat.Long Then
            ReportDateYear = DateTimePicker1.Value.Year
        End If

        ' A failed parse leaves ReportYear at 0. So an unparsable year together with a non-Long
        ' picker compares 0 with 0 and shows no message.
        Int32.TryParse(mtbYear.Text, ReportYear)

        If Not ReportDateYear = ReportYear Then
            ' This only warns: Button3_Click goes on to AcceptData whether or not the years match.
            MsgBox("Значение поля 'Отчетный год' не совпадает с годом отчетной даты.")
        End If

    End Sub

    ''' <summary>
    ''' Обработчик кнопки "Сохранить"
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ValidateData()

        AcceptData()

        ' The button is left disabled after saving, so a second click here does not call
        ' AcceptData again.
        Button3.Enabled = False

    End Sub

End Class
