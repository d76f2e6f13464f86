Partial Class EstateBalanceAddEditForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Label217.Location = New System.Drawing.Point(17, 411)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(92, 13)
        Me.Label217.TabIndex = 213
        Me.Label217.Text = "займы (тыс.руб.)"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(257, 371)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(19, 13)
        Me.Label218.TabIndex = 212
        Me.Label218.Text = "----"
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable11
        '
        Me.MTB_BillsPayable11.Location = New System.Drawing.Point(282, 364)
        Me.MTB_BillsPayable11.Name = "MTB_BillsPayable11"
        Me.MTB_BillsPayable11.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable11.TabIndex = 211
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(17, 385)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(101, 13)
        Me.Label219.TabIndex = 210
        Me.Label219.Text = "кредиты (тыс.руб.)"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(257, 345)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(19, 13)
        Me.Label220.TabIndex = 209
        Me.Label220.Text = "----"
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable10
        '
        Me.MTB_BillsPayable10.Location = New System.Drawing.Point(282, 338)
        Me.MTB_BillsPayable10.Name = "MTB_BillsPayable10"
        Me.MTB_BillsPayable10.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable10.TabIndex = 208
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(17, 343)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(211, 13)
        Me.Label221.TabIndex = 207
        Me.Label221.Text = "расчеты по налогам и сборам (тыс.руб.)"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(257, 319)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(19, 13)
        Me.Label222.TabIndex = 206
        Me.Label222.Text = "----"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable9
        '
        Me.MTB_BillsPayable9.Location = New System.Drawing.Point(282, 312)
        Me.MTB_BillsPayable9.Name = "MTB_BillsPayable9"
        Me.MTB_BillsPayable9.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable9.TabIndex = 205
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(17, 319)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(159, 13)
        Me.Label223.TabIndex = 204
        Me.Label223.Text = "авансы полученные (тыс.руб.)"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(257, 293)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(19, 13)
        Me.Label224.TabIndex = 203
        Me.Label224.Text = "----"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable8
        '
        Me.MTB_BillsPayable8.Location = New System.Drawing.Point(282, 286)
        Me.MTB_BillsPayable8.Name = "MTB_BillsPayable8"
        Me.MTB_BillsPayable8.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable8.TabIndex = 202
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(17, 290)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(222, 26)
        Me.Label225.TabIndex = 201
        Me.Label225.Text = "расчеты с поставщиками и подрядчиками" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(тыс.руб.)"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(17, 287)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(71, 13)
        Me.Label226.TabIndex = 200
        Me.Label226.Text = "В том числе:"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(257, 252)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(19, 13)
        Me.Label227.TabIndex = 199
        Me.Label227.Text = "----"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable7
        '
        Me.MTB_BillsPayable7.Location = New System.Drawing.Point(282, 245)
        Me.MTB_BillsPayable7.Name = "MTB_BillsPayable7"
        Me.MTB_BillsPayable7.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable7.TabIndex = 198
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(17, 246)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(172, 26)
        Me.Label228.TabIndex = 197
        Me.Label228.Text = "Кредиторская задолженность:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "краткосрочная - всего (тыс.руб.)"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(257, 213)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(19, 13)
        Me.Label212.TabIndex = 196
        Me.Label212.Text = "----"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable6M
        '
        Me.MTB_BillsPayable6M.Location = New System.Drawing.Point(282, 206)
        Me.MTB_BillsPayable6M.Name = "MTB_BillsPayable6M"
        Me.MTB_BillsPayable6M.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable6M.TabIndex = 195
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(17, 209)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(210, 26)
        Me.Label213.TabIndex = 194
        Me.Label213.Text = "Период просрочки по заработной плате" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(в месяцах)"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(257, 187)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(19, 13)
        Me.Label210.TabIndex = 193
        Me.Label210.Text = "----"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable6
        '
        Me.MTB_BillsPayable6.Location = New System.Drawing.Point(282, 180)
        Me.MTB_BillsPayable6.Name = "MTB_BillsPayable6"
        Me.MTB_BillsPayable6.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable6.TabIndex = 192
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(17, 187)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(165, 13)
        Me.Label211.TabIndex = 191
        Me.Label211.Text = "из нее просроченная (тыс.руб.)"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(257, 161)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(19, 13)
        Me.Label208.TabIndex = 190
        Me.Label208.Text = "----"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable5
        '
        Me.MTB_BillsPayable5.Location = New System.Drawing.Point(282, 154)
        Me.MTB_BillsPayable5.Name = "MTB_BillsPayable5"
        Me.MTB_BillsPayable5.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable5.TabIndex = 189
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(17, 161)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(222, 13)
        Me.Label209.TabIndex = 188
        Me.Label209.Text = "Задолженность по оплате труда (тыс.руб.)"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(257, 135)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(19, 13)
        Me.Label206.TabIndex = 187
        Me.Label206.Text = "----"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable4
        '
        Me.MTB_BillsPayable4.Location = New System.Drawing.Point(282, 128)
        Me.MTB_BillsPayable4.Name = "MTB_BillsPayable4"
        Me.MTB_BillsPayable4.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable4.TabIndex = 186
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(17, 135)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(165, 13)
        Me.Label207.TabIndex = 185
        Me.Label207.Text = "из нее просроченная (тыс.руб.)"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(257, 109)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(19, 13)
        Me.Label204.TabIndex = 184
        Me.Label204.Text = "----"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable3
        '
        Me.MTB_BillsPayable3.Location = New System.Drawing.Point(282, 102)
        Me.MTB_BillsPayable3.Name = "MTB_BillsPayable3"
        Me.MTB_BillsPayable3.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable3.TabIndex = 183
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(17, 104)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(220, 26)
        Me.Label205.TabIndex = 182
        Me.Label205.Text = "Задолженность перед государственными" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "внебюджетными фондами (тыс.руб." & _
    ")"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(257, 83)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(19, 13)
        Me.Label202.TabIndex = 181
        Me.Label202.Text = "----"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable2
        '
        Me.MTB_BillsPayable2.Location = New System.Drawing.Point(282, 76)
        Me.MTB_BillsPayable2.Name = "MTB_BillsPayable2"
        Me.MTB_BillsPayable2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable2.TabIndex = 180
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(17, 83)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(165, 13)
        Me.Label203.TabIndex = 179
        Me.Label203.Text = "из нее просроченная (тыс.руб.)"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(257, 57)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(19, 13)
        Me.Label200.TabIndex = 178
        Me.Label200.Text = "----"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable1
        '
        Me.MTB_BillsPayable1.Location = New System.Drawing.Point(282, 50)
        Me.MTB_BillsPayable1.Name = "MTB_BillsPayable1"
        Me.MTB_BillsPayable1.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable1.TabIndex = 177
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(17, 57)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(227, 13)
        Me.Label201.TabIndex = 176
        Me.Label201.Text = "Задолженность перед бюджетом (тыс.руб.)"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(17, 37)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(71, 13)
        Me.Label199.TabIndex = 175
        Me.Label199.Text = "В том числе:"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(257, 16)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(19, 13)
        Me.Label197.TabIndex = 174
        Me.Label197.Text = "----"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BillsPayable
        '
        Me.MTB_BillsPayable.Location = New System.Drawing.Point(282, 9)
        Me.MTB_BillsPayable.Name = "MTB_BillsPayable"
        Me.MTB_BillsPayable.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable.TabIndex = 173
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(17, 16)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(212, 13)
        Me.Label198.TabIndex = 172
        Me.Label198.Text = "Кредиторская задолженность (тыс.руб.)"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Beige
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.MTB__Debts14)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.MTB__Debts13)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.MTB__Debts12)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.MTB__Debts11)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.MTB__Debts10)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.MTB__Debts9)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.MTB__Debts8)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.MTB__Debts7)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.MTB__Debts6)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.MTB__Debts5)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.MTB__Debts4)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.MTB__Debts3)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.MTB__Debts2)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.MTB__Debts1)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.MTB__Debts)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(964, 792)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Дебиторская задолженность"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(281, 450)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 13)
        Me.Label34.TabIndex = 223
        Me.Label34.Text = "----"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts14
        '
        Me.MTB__Debts14.Location = New System.Drawing.Point(306, 443)
        Me.MTB__Debts14.Name = "MTB__Debts14"
        Me.MTB__Debts14.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts14.TabIndex = 222
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(19, 450)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 13)
        Me.Label35.TabIndex = 221
        Me.Label35.Text = "Итого (тыс.руб.)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(281, 424)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 13)
        Me.Label25.TabIndex = 220
        Me.Label25.Text = "----"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts13
        '
        Me.MTB__Debts13.Location = New System.Drawing.Point(306, 417)
        Me.MTB__Debts13.Name = "MTB__Debts13"
        Me.MTB__Debts13.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts13.TabIndex = 219
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 424)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 13)
        Me.Label26.TabIndex = 218
        Me.Label26.Text = "прочая (тыс.руб.)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(281, 398)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 217
        Me.Label27.Text = "----"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts12
        '
        Me.MTB__Debts12.Location = New System.Drawing.Point(306, 391)
        Me.MTB__Debts12.Name = "MTB__Debts12"
        Me.MTB__Debts12.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts12.TabIndex = 216
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 398)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(151, 13)
        Me.Label28.TabIndex = 215
        Me.Label28.Text = "авансы выданные (тыс.руб.)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(281, 372)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 13)
        Me.Label29.TabIndex = 214
        Me.Label29.Text = "----"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts11
        '
        Me.MTB__Debts11.Location = New System.Drawing.Point(306, 365)
        Me.MTB__Debts11.Name = "MTB__Debts11"
        Me.MTB__Debts11.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts11.TabIndex = 213
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(19, 373)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(263, 13)
        Me.Label30.TabIndex = 212
        Me.Label30.Text = "расчеты с покупателями и заказчиками (тыс.руб.)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(19, 354)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 13)
        Me.Label31.TabIndex = 211
        Me.Label31.Text = "В том числе:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(281, 333)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 13)
        Me.Label32.TabIndex = 210
        Me.Label32.Text = "----"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts10
        '
        Me.MTB__Debts10.Location = New System.Drawing.Point(306, 326)
        Me.MTB__Debts10.Name = "MTB__Debts10"
        Me.MTB__Debts10.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts10.TabIndex = 209
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(19, 327)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(166, 26)
        Me.Label33.TabIndex = 208
        Me.Label33.Text = "Дебиторская задолженность:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "долгосрочная - всего (тыс.руб.)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(281, 293)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 13)
        Me.Label16.TabIndex = 207
        Me.Label16.Text = "----"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts9
        '
        Me.MTB__Debts9.Location = New System.Drawing.Point(306, 286)
        Me.MTB__Debts9.Name = "MTB__Debts9"
        Me.MTB__Debts9.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts9.TabIndex = 206
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 293)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 13)
        Me.Label17.TabIndex = 205
        Me.Label17.Text = "прочая (тыс.руб.)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(281, 267)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 13)
        Me.Label18.TabIndex = 204
        Me.Label18.Text = "----"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts8
        '
        Me.MTB__Debts8.Location = New System.Drawing.Point(306, 260)
        Me.MTB__Debts8.Name = "MTB__Debts8"
        Me.MTB__Debts8.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts8.TabIndex = 203
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 267)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(151, 13)
        Me.Label19.TabIndex = 202
        Me.Label19.Text = "авансы выданные (тыс.руб.)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(281, 241)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 201
        Me.Label20.Text = "----"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts7
        '
        Me.MTB__Debts7.Location = New System.Drawing.Point(306, 234)
        Me.MTB__Debts7.Name = "MTB__Debts7"
        Me.MTB__Debts7.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts7.TabIndex = 200
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(19, 242)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(263, 13)
        Me.Label21.TabIndex = 199
        Me.Label21.Text = "расчеты с покупателями и заказчиками (тыс.руб.)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(19, 223)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 13)
        Me.Label22.TabIndex = 198
        Me.Label22.Text = "В том числе:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(281, 202)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 197
        Me.Label23.Text = "----"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts6
        '
        Me.MTB__Debts6.Location = New System.Drawing.Point(306, 195)
        Me.MTB__Debts6.Name = "MTB__Debts6"
        Me.MTB__Debts6.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts6.TabIndex = 196
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(19, 196)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(172, 26)
        Me.Label24.TabIndex = 195
        Me.Label24.Text = "Дебиторская задолженность:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "краткосрочная - всего (тыс.руб.)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(281, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 194
        Me.Label14.Text = "----"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts5
        '
        Me.MTB__Debts5.Location = New System.Drawing.Point(306, 153)
        Me.MTB__Debts5.Name = "MTB__Debts5"
        Me.MTB__Debts5.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts5.TabIndex = 193
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(236, 13)
        Me.Label15.TabIndex = 192
        Me.Label15.Text = "задолженность местного бюджета (тыс.руб.)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(281, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 191
        Me.Label12.Text = "----"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts4
        '
        Me.MTB__Debts4.Location = New System.Drawing.Point(306, 127)
        Me.MTB__Debts4.Name = "MTB__Debts4"
        Me.MTB__Debts4.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts4.TabIndex = 190
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(231, 26)
        Me.Label13.TabIndex = 189
        Me.Label13.Text = "задолженность республиканского бюджета" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Республики Коми (тыс.руб.)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(281, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 188
        Me.Label10.Text = "----"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts3
        '
        Me.MTB__Debts3.Location = New System.Drawing.Point(306, 101)
        Me.MTB__Debts3.Name = "MTB__Debts3"
        Me.MTB__Debts3.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts3.TabIndex = 187
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 108)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(261, 13)
        Me.Label11.TabIndex = 186
        Me.Label11.Text = "задолженность федерального бюджета (тыс.руб.)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(281, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 185
        Me.Label8.Text = "----"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts2
        '
        Me.MTB__Debts2.Location = New System.Drawing.Point(306, 75)
        Me.MTB__Debts2.Name = "MTB__Debts2"
        Me.MTB__Debts2.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts2.TabIndex = 184
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 13)
        Me.Label9.TabIndex = 183
        Me.Label9.Text = "из нее просроченная (тыс.руб.)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(281, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 182
        Me.Label6.Text = "----"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts1
        '
        Me.MTB__Debts1.Location = New System.Drawing.Point(306, 49)
        Me.MTB__Debts1.Name = "MTB__Debts1"
        Me.MTB__Debts1.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts1.TabIndex = 181
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(239, 26)
        Me.Label7.TabIndex = 180
        Me.Label7.Text = "задолженность по оплате закупок продукции" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "для государственных нужд (тыс.руб.)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 179
        Me.Label3.Text = "В том числе:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(281, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 178
        Me.Label4.Text = "----"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB__Debts
        '
        Me.MTB__Debts.Location = New System.Drawing.Point(306, 10)
        Me.MTB__Debts.Name = "MTB__Debts"
        Me.MTB__Debts.Size = New System.Drawing.Size(170, 20)
        Me.MTB__Debts.TabIndex = 177
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 13)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "Дебиторская задолженность (тыс.руб.)"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Beige
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.MTB_Activiy2)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.MTB_Activiy1)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.MTB_Stability5)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.MTB_Stability4)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.MTB_Stability3)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.MTB_Stability2)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.MTB_Stability1)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.MTB_Liquidity4)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.MTB_Liquidity3)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.MTB_Liquidity2)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.MTB_Liquidity1)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.MTB_Profitability5)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.MTB_Profitability4)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.MTB_Profitability3)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.MTB_Profitability2)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Controls.Add(Me.MTB_Profitability1)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(964, 792)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Показатели"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(280, 565)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(19, 13)
        Me.Label67.TabIndex = 229
        Me.Label67.Text = "----"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Activiy2
        '
        Me.MTB_Activiy2.Location = New System.Drawing.Point(305, 558)
        Me.MTB_Activiy2.Name = "MTB_Activiy2"
        Me.MTB_Activiy2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Activiy2.TabIndex = 228
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Beige
        Me.Label68.Location = New System.Drawing.Point(18, 565)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(180, 13)
        Me.Label68.TabIndex = 227
        Me.Label68.Text = "Период оборота запасов и затрат"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(280, 539)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 13)
        Me.Label69.TabIndex = 226
        Me.Label69.Text = "----"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Activiy1
        '
        Me.MTB_Activiy1.Location = New System.Drawing.Point(305, 532)
        Me.MTB_Activiy1.Name = "MTB_Activiy1"
        Me.MTB_Activiy1.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Activiy1.TabIndex = 225
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(18, 539)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(178, 13)
        Me.Label70.TabIndex = 224
        Me.Label70.Text = "Период оборота текущих активов"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(18, 512)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(174, 13)
        Me.Label71.TabIndex = 223
        Me.Label71.Text = "Показатели деловой активности"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(280, 466)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 13)
        Me.Label56.TabIndex = 222
        Me.Label56.Text = "----"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Stability5
        '
        Me.MTB_Stability5.Location = New System.Drawing.Point(305, 459)
        Me.MTB_Stability5.Name = "MTB_Stability5"
        Me.MTB_Stability5.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Stability5.TabIndex = 221
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(18, 460)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(233, 26)
        Me.Label57.TabIndex = 220
        Me.Label57.Text = "Коэффициент финансовой независимости в" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "отношении запасов и затрат"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(280, 440)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(19, 13)
        Me.Label58.TabIndex = 219
        Me.Label58.Text = "----"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Stability4
        '
        Me.MTB_Stability4.Location = New System.Drawing.Point(305, 433)
        Me.MTB_Stability4.Name = "MTB_Stability4"
        Me.MTB_Stability4.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Stability4.TabIndex = 218
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(18, 434)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(204, 26)
        Me.Label59.TabIndex = 217
        Me.Label59.Text = "Коэффициент соотношения заемных и" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "собственных средств"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(280, 414)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(19, 13)
        Me.Label60.TabIndex = 216
        Me.Label60.Text = "----"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Stability3
        '
        Me.MTB_Stability3.Location = New System.Drawing.Point(305, 407)
        Me.MTB_Stability3.Name = "MTB_Stability3"
        Me.MTB_Stability3.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Stability3.TabIndex = 215
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(18, 408)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(240, 26)
        Me.Label61.TabIndex = 214
        Me.Label61.Text = "Коэффициент обеспеченности собственными" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "средствами"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(280, 388)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(19, 13)
        Me.Label62.TabIndex = 213
        Me.Label62.Text = "----"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Stability2
        '
        Me.MTB_Stability2.Location = New System.Drawing.Point(305, 381)
        Me.MTB_Stability2.Name = "MTB_Stability2"
        Me.MTB_Stability2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Stability2.TabIndex = 212
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Beige
        Me.Label63.Location = New System.Drawing.Point(18, 388)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(212, 13)
        Me.Label63.TabIndex = 211
        Me.Label63.Text = "Коэффициент финансовой зависимости"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(280, 362)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(19, 13)
        Me.Label64.TabIndex = 210
        Me.Label64.Text = "----"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Stability1
        '
        Me.MTB_Stability1.Location = New System.Drawing.Point(305, 355)
        Me.MTB_Stability1.Name = "MTB_Stability1"
        Me.MTB_Stability1.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Stability1.TabIndex = 209
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(18, 362)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(224, 13)
        Me.Label65.TabIndex = 208
        Me.Label65.Text = "Коэффициент финансовой независимости"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(18, 335)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(204, 13)
        Me.Label66.TabIndex = 207
        Me.Label66.Text = "Показатели финансовой устойчивости"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(280, 298)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 13)
        Me.Label47.TabIndex = 206
        Me.Label47.Text = "----"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Liquidity4
        '
        Me.MTB_Liquidity4.Location = New System.Drawing.Point(305, 291)
        Me.MTB_Liquidity4.Name = "MTB_Liquidity4"
        Me.MTB_Liquidity4.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Liquidity4.TabIndex = 205
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(18, 298)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(214, 13)
        Me.Label48.TabIndex = 204
        Me.Label48.Text = "Промежуточный коэффициент покрытия"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(280, 272)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 203
        Me.Label49.Text = "----"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Liquidity3
        '
        Me.MTB_Liquidity3.Location = New System.Drawing.Point(305, 265)
        Me.MTB_Liquidity3.Name = "MTB_Liquidity3"
        Me.MTB_Liquidity3.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Liquidity3.TabIndex = 202
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(18, 272)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(209, 13)
        Me.Label50.TabIndex = 201
        Me.Label50.Text = "Коэффициент абсолютной ликвидности"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(280, 246)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(19, 13)
        Me.Label51.TabIndex = 200
        Me.Label51.Text = "----"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Liquidity2
        '
        Me.MTB_Liquidity2.Location = New System.Drawing.Point(305, 239)
        Me.MTB_Liquidity2.Name = "MTB_Liquidity2"
        Me.MTB_Liquidity2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Liquidity2.TabIndex = 199
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Beige
        Me.Label52.Location = New System.Drawing.Point(18, 246)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(191, 13)
        Me.Label52.TabIndex = 198
        Me.Label52.Text = "Коэффициент быстрой ликвидности"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(280, 220)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 13)
        Me.Label53.TabIndex = 197
        Me.Label53.Text = "----"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Liquidity1
        '
        Me.MTB_Liquidity1.Location = New System.Drawing.Point(305, 213)
        Me.MTB_Liquidity1.Name = "MTB_Liquidity1"
        Me.MTB_Liquidity1.Size = New System.Drawing.Size(170, 20)
    End Sub

End Class
