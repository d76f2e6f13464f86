Partial Class EstateBalanceAddEditForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EstateBalanceAddEditForm))
        MTB_Liquidity1.TabIndex = 196
        Label54.AutoSize = True
        Label54.Location = New System.Drawing.Point(18, 220)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(191, 13)
        Label54.TabIndex = 195
        Label54.Text = "Коэффициент текущей ликвидности"
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(18, 193)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(136, 13)
        Label55.TabIndex = 194
        Label55.Text = "Показатели ликвидности"
        Label45.AutoSize = True
        Label45.Location = New System.Drawing.Point(280, 147)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(19, 13)
        Label45.TabIndex = 193
        Label45.Text = "----"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        MTB_Profitability5.Location = New System.Drawing.Point(305, 140)
        MTB_Profitability5.Name = "MTB_Profitability5"
        MTB_Profitability5.Size = New System.Drawing.Size(170, 20)
        MTB_Profitability5.TabIndex = 192
        Label46.AutoSize = True
        Label46.Location = New System.Drawing.Point(18, 147)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(207, 13)
        Label46.TabIndex = 191
        Label46.Text = "Рентабельность совокупного капитала"
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(280, 121)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(19, 13)
        Label43.TabIndex = 190
        Label43.Text = "----"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        MTB_Profitability4.Location = New System.Drawing.Point(305, 114)
        MTB_Profitability4.Name = "MTB_Profitability4"
        MTB_Profitability4.Size = New System.Drawing.Size(170, 20)
        MTB_Profitability4.TabIndex = 189
        Label44.AutoSize = True
        Label44.Location = New System.Drawing.Point(18, 121)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(152, 13)
        Label44.TabIndex = 188
        Label44.Text = "Рентабельность инвестиций"
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(280, 95)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(19, 13)
        Label41.TabIndex = 187
        Label41.Text = "----"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        MTB_Profitability3.Location = New System.Drawing.Point(305, 88)
        MTB_Profitability3.Name = "MTB_Profitability3"
        MTB_Profitability3.Size = New System.Drawing.Size(170, 20)
        MTB_Profitability3.TabIndex = 186
        Label42.AutoSize = True
        Label42.Location = New System.Drawing.Point(18, 95)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(134, 13)
        Label42.TabIndex = 185
        Label42.Text = "Рентабельность активов"
        Label39.AutoSize = True
        Label39.Location = New System.Drawing.Point(280, 69)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(19, 13)
        Label39.TabIndex = 184
        Label39.Text = "----"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        MTB_Profitability2.Location = New System.Drawing.Point(305, 62)
        MTB_Profitability2.Name = "MTB_Profitability2"
        MTB_Profitability2.Size = New System.Drawing.Size(170, 20)
        MTB_Profitability2.TabIndex = 183
        Label40.AutoSize = True
        Label40.BackColor = System.Drawing.Color.Beige
        Label40.Location = New System.Drawing.Point(18, 69)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(213, 13)
        Label40.TabIndex = 182
        Label40.Text = "Рентабельность собственного капитала"
        Label37.AutoSize = True
        Label37.Location = New System.Drawing.Point(280, 43)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(19, 13)
        Label37.TabIndex = 181
        Label37.Text = "----"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        MTB_Profitability1.Location = New System.Drawing.Point(305, 36)
        MTB_Profitability1.Name = "MTB_Profitability1"
        MTB_Profitability1.Size = New System.Drawing.Size(170, 20)
        MTB_Profitability1.TabIndex = 180
        Label38.AutoSize = True
        Label38.Location = New System.Drawing.Point(18, 43)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(127, 13)
        Label38.TabIndex = 179
        Label38.Text = "Общая рентабельность"
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(18, 16)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(305, 13)
        Label36.TabIndex = 177
        Label36.Text = "Показатели рентабельности хозяйственной деятельности"
        TabPage5.BackColor = System.Drawing.Color.Beige
        TabPage5.Controls.Add(Me.MTB_Enclosure22)
        TabPage5.Controls.Add(Me.MTB_Enclosure11)
        TabPage5.Controls.Add(Me.Label90)
        TabPage5.Controls.Add(Me.MTB_Enclosure36)
        TabPage5.Controls.Add(Me.MTB_Enclosure18)
        TabPage5.Controls.Add(Me.Label91)
        TabPage5.Controls.Add(Me.MTB_Enclosure35)
        TabPage5.Controls.Add(Me.MTB_Enclosure17)
        TabPage5.Controls.Add(Me.Label86)
        TabPage5.Controls.Add(Me.MTB_Enclosure34)
        TabPage5.Controls.Add(Me.MTB_Enclosure16)
        TabPage5.Controls.Add(Me.Label87)
        TabPage5.Controls.Add(Me.MTB_Enclosure33)
        TabPage5.Controls.Add(Me.MTB_Enclosure15)
        TabPage5.Controls.Add(Me.Label88)
        TabPage5.Controls.Add(Me.MTB_Enclosure32)
        TabPage5.Controls.Add(Me.MTB_Enclosure14)
        TabPage5.Controls.Add(Me.Label89)
        TabPage5.Controls.Add(Me.MTB_Enclosure31)
        TabPage5.Controls.Add(Me.MTB_Enclosure13)
        TabPage5.Controls.Add(Me.Label82)
        TabPage5.Controls.Add(Me.MTB_Enclosure30)
        TabPage5.Controls.Add(Me.MTB_Enclosure12)
        TabPage5.Controls.Add(Me.Label83)
        TabPage5.Controls.Add(Me.MTB_Enclosure29)
        TabPage5.Controls.Add(Me.MTB_Enclosure10)
        TabPage5.Controls.Add(Me.Label84)
        TabPage5.Controls.Add(Me.MTB_Enclosure25)
        TabPage5.Controls.Add(Me.MTB_Enclosure09)
        TabPage5.Controls.Add(Me.Label85)
        TabPage5.Controls.Add(Me.MTB_Enclosure28)
        TabPage5.Controls.Add(Me.MTB_Enclosure08)
        TabPage5.Controls.Add(Me.Label78)
        TabPage5.Controls.Add(Me.MTB_Enclosure27)
        TabPage5.Controls.Add(Me.MTB_Enclosure07)
        TabPage5.Controls.Add(Me.Label79)
        TabPage5.Controls.Add(Me.MTB_Enclosure26)
        TabPage5.Controls.Add(Me.MTB_Enclosure06)
        TabPage5.Controls.Add(Me.Label80)
        TabPage5.Controls.Add(Me.MTB_Enclosure24)
        TabPage5.Controls.Add(Me.MTB_Enclosure05)
        TabPage5.Controls.Add(Me.Label81)
        TabPage5.Controls.Add(Me.MTB_Enclosure23)
        TabPage5.Controls.Add(Me.MTB_Enclosure04)
        TabPage5.Controls.Add(Me.Label76)
        TabPage5.Controls.Add(Me.MTB_Enclosure21)
        TabPage5.Controls.Add(Me.MTB_Enclosure03)
        TabPage5.Controls.Add(Me.Label77)
        TabPage5.Controls.Add(Me.MTB_Enclosure20)
        TabPage5.Controls.Add(Me.MTB_Enclosure02)
        TabPage5.Controls.Add(Me.Label75)
        TabPage5.Controls.Add(Me.MTB_Enclosure19)
        TabPage5.Controls.Add(Me.MTB_Enclosure01)
        TabPage5.Controls.Add(Me.Label72)
        TabPage5.Controls.Add(Me.Label73)
        TabPage5.Controls.Add(Me.Label74)
        TabPage5.Location = New System.Drawing.Point(4, 22)
        TabPage5.Name = "TabPage5"
        TabPage5.Padding = New System.Windows.Forms.Padding(3)
        TabPage5.Size = New System.Drawing.Size(964, 792)
        TabPage5.TabIndex = 4
        TabPage5.Text = "Финансовые вложения"
        MTB_Enclosure22.Location = New System.Drawing.Point(751, 122)
        MTB_Enclosure22.Name = "MTB_Enclosure22"
        MTB_Enclosure22.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure22.TabIndex = 246
        MTB_Enclosure11.Location = New System.Drawing.Point(614, 325)
        MTB_Enclosure11.Name = "MTB_Enclosure11"
        MTB_Enclosure11.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure11.TabIndex = 245
        Label90.AutoSize = True
        Label90.Location = New System.Drawing.Point(8, 504)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(607, 26)
        Label90.TabIndex = 244
        Label90.Text = "По долговым ценным бумагам разница между первоначальной стоимостью и номинальной "& _ 
    "стоимостью отнесена на" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "финансовый результат отчетного периода"
        MTB_Enclosure36.Location = New System.Drawing.Point(751, 507)
        MTB_Enclosure36.Name = "MTB_Enclosure36"
        MTB_Enclosure36.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure36.TabIndex = 243
        MTB_Enclosure18.Location = New System.Drawing.Point(614, 507)
        MTB_Enclosure18.Name = "MTB_Enclosure18"
        MTB_Enclosure18.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure18.TabIndex = 242
        Label91.AutoSize = True
        Label91.Location = New System.Drawing.Point(8, 478)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(547, 26)
        Label91.TabIndex = 241
        Label91.Text = "Справочно. По финансовым вложениям, имеющим текущую рыночную стоимость, изменение"& _ 
    " стоимости " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в результате корректировки оценки"
        MTB_Enclosure35.Location = New System.Drawing.Point(751, 481)
        MTB_Enclosure35.Name = "MTB_Enclosure35"
        MTB_Enclosure35.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure35.TabIndex = 240
        MTB_Enclosure17.Location = New System.Drawing.Point(614, 481)
        MTB_Enclosure17.Name = "MTB_Enclosure17"
        MTB_Enclosure17.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure17.TabIndex = 239
        Label86.AutoSize = True
        Label86.Location = New System.Drawing.Point(8, 458)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(37, 13)
        Label86.TabIndex = 238
        Label86.Text = "Итого"
        MTB_Enclosure34.Location = New System.Drawing.Point(751, 455)
        MTB_Enclosure34.Name = "MTB_Enclosure34"
        MTB_Enclosure34.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure34.TabIndex = 237
        MTB_Enclosure16.Location = New System.Drawing.Point(614, 455)
        MTB_Enclosure16.Name = "MTB_Enclosure16"
        MTB_Enclosure16.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure16.TabIndex = 236
        Label87.AutoSize = True
        Label87.Location = New System.Drawing.Point(8, 432)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(44, 13)
        Label87.TabIndex = 235
        Label87.Text = "Прочие"
        MTB_Enclosure33.Location = New System.Drawing.Point(751, 429)
        MTB_Enclosure33.Name = "MTB_Enclosure33"
        MTB_Enclosure33.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure33.TabIndex = 234
        MTB_Enclosure15.Location = New System.Drawing.Point(614, 429)
        MTB_Enclosure15.Name = "MTB_Enclosure15"
        MTB_Enclosure15.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure15.TabIndex = 233
        Label88.AutoSize = True
        Label88.Location = New System.Drawing.Point(8, 406)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(309, 13)
        Label88.TabIndex = 232
        Label88.Text = "в том числе долговые ценные бумаги (облигации, векселя)"
        MTB_Enclosure32.Location = New System.Drawing.Point(751, 403)
        MTB_Enclosure32.Name = "MTB_Enclosure32"
        MTB_Enclosure32.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure32.TabIndex = 231
        MTB_Enclosure14.Location = New System.Drawing.Point(614, 403)
        MTB_Enclosure14.Name = "MTB_Enclosure14"
        MTB_Enclosure14.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure14.TabIndex = 230
        Label89.AutoSize = True
        Label89.Location = New System.Drawing.Point(8, 380)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(228, 13)
        Label89.TabIndex = 229
        Label89.Text = "Ценные бумаги других организаций - всего"
        MTB_Enclosure31.Location = New System.Drawing.Point(751, 377)
        MTB_Enclosure31.Name = "MTB_Enclosure31"
        MTB_Enclosure31.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure31.TabIndex = 228
        MTB_Enclosure13.Location = New System.Drawing.Point(614, 377)
        MTB_Enclosure13.Name = "MTB_Enclosure13"
        MTB_Enclosure13.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure13.TabIndex = 227
        Label82.AutoSize = True
        Label82.Location = New System.Drawing.Point(8, 354)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(270, 13)
        Label82.TabIndex = 226
        Label82.Text = "Государственные и муниципальные ценные бумаги"
        MTB_Enclosure30.Location = New System.Drawing.Point(751, 351)
        MTB_Enclosure30.Name = "MTB_Enclosure30"
        MTB_Enclosure30.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure30.TabIndex = 225
        MTB_Enclosure12.Location = New System.Drawing.Point(614, 351)
        MTB_Enclosure12.Name = "MTB_Enclosure12"
        MTB_Enclosure12.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure12.TabIndex = 224
        Label83.AutoSize = True
        Label83.Location = New System.Drawing.Point(8, 328)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(316, 13)
        Label83.TabIndex = 223
        Label83.Text = "в том числе филиалов и зависимых хозяйственных обществ"
        MTB_Enclosure29.Location = New System.Drawing.Point(751, 325)
        MTB_Enclosure29.Name = "MTB_Enclosure29"
        MTB_Enclosure29.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure29.TabIndex = 222
        MTB_Enclosure10.Location = New System.Drawing.Point(614, 299)
        MTB_Enclosure10.Name = "MTB_Enclosure10"
        MTB_Enclosure10.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure10.TabIndex = 221
        Label84.AutoSize = True
        Label84.Location = New System.Drawing.Point(8, 297)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(601, 26)
        Label84.TabIndex = 220
        Label84.Text = "Из общей суммы финансовые вложения, имеющие текущую рыночную стоимость: вклады в "& _ 
    "уставные (складочные)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "капиталы других организаций - всего"
        MTB_Enclosure25.Location = New System.Drawing.Point(751, 200)
        MTB_Enclosure25.Name = "MTB_Enclosure25"
        MTB_Enclosure25.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure25.TabIndex = 219
        MTB_Enclosure09.Location = New System.Drawing.Point(614, 252)
        MTB_Enclosure09.Name = "MTB_Enclosure09"
        MTB_Enclosure09.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure09.TabIndex = 218
        Label85.AutoSize = True
        Label85.Location = New System.Drawing.Point(8, 255)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(37, 13)
        Label85.TabIndex = 217
        Label85.Text = "Итого"
        MTB_Enclosure28.Location = New System.Drawing.Point(751, 299)
        MTB_Enclosure28.Name = "MTB_Enclosure28"
        MTB_Enclosure28.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure28.TabIndex = 216
        MTB_Enclosure08.Location = New System.Drawing.Point(614, 226)
        MTB_Enclosure08.Name = "MTB_Enclosure08"
        MTB_Enclosure08.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure08.TabIndex = 215
        Label78.AutoSize = True
        Label78.Location = New System.Drawing.Point(8, 229)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(44, 13)
        Label78.TabIndex = 214
        Label78.Text = "Прочие"
        MTB_Enclosure27.Location = New System.Drawing.Point(751, 252)
        MTB_Enclosure27.Name = "MTB_Enclosure27"
        MTB_Enclosure27.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure27.TabIndex = 213
        MTB_Enclosure07.Location = New System.Drawing.Point(614, 200)
        MTB_Enclosure07.Name = "MTB_Enclosure07"
        MTB_Enclosure07.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure07.TabIndex = 212
        Label79.AutoSize = True
        Label79.Location = New System.Drawing.Point(8, 203)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(112, 13)
        Label79.TabIndex = 211
        Label79.Text = "Депозитные вклады"
        MTB_Enclosure26.Location = New System.Drawing.Point(751, 226)
        MTB_Enclosure26.Name = "MTB_Enclosure26"
        MTB_Enclosure26.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure26.TabIndex = 210
        MTB_Enclosure06.Location = New System.Drawing.Point(614, 174)
        MTB_Enclosure06.Name = "MTB_Enclosure06"
        MTB_Enclosure06.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure06.TabIndex = 209
        Label80.AutoSize = True
        Label80.Location = New System.Drawing.Point(8, 177)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(137, 13)
        Label80.TabIndex = 208
        Label80.Text = "Предоставленные займы"
        MTB_Enclosure24.Location = New System.Drawing.Point(751, 174)
        MTB_Enclosure24.Name = "MTB_Enclosure24"
        MTB_Enclosure24.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure24.TabIndex = 207
        MTB_Enclosure05.Location = New System.Drawing.Point(614, 148)
        MTB_Enclosure05.Name = "MTB_Enclosure05"
        MTB_Enclosure05.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure05.TabIndex = 206
        Label81.AutoSize = True
        Label81.Location = New System.Drawing.Point(8, 151)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(306, 13)
        Label81.TabIndex = 205
        Label81.Text = "в том числе долговые ценные бумаги, облигации, векселя"
        MTB_Enclosure23.Location = New System.Drawing.Point(751, 148)
        MTB_Enclosure23.Name = "MTB_Enclosure23"
        MTB_Enclosure23.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure23.TabIndex = 204
        MTB_Enclosure04.Location = New System.Drawing.Point(614, 122)
        MTB_Enclosure04.Name = "MTB_Enclosure04"
        MTB_Enclosure04.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure04.TabIndex = 203
        Label76.AutoSize = True
        Label76.Location = New System.Drawing.Point(8, 125)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(228, 13)
        Label76.TabIndex = 202
        Label76.Text = "Ценные бумаги других организаций - всего"
        MTB_Enclosure21.Location = New System.Drawing.Point(751, 96)
        MTB_Enclosure21.Name = "MTB_Enclosure21"
        MTB_Enclosure21.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure21.TabIndex = 201
        MTB_Enclosure03.Location = New System.Drawing.Point(614, 96)
        MTB_Enclosure03.Name = "MTB_Enclosure03"
        MTB_Enclosure03.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure03.TabIndex = 200
        Label77.AutoSize = True
        Label77.Location = New System.Drawing.Point(8, 99)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(270, 13)
        Label77.TabIndex = 199
        Label77.Text = "Государственные и муниципальные ценные бумаги"
        MTB_Enclosure20.Location = New System.Drawing.Point(751, 70)
        MTB_Enclosure20.Name = "MTB_Enclosure20"
        MTB_Enclosure20.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure20.TabIndex = 198
        MTB_Enclosure02.Location = New System.Drawing.Point(614, 70)
        MTB_Enclosure02.Name = "MTB_Enclosure02"
        MTB_Enclosure02.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure02.TabIndex = 197
        Label75.AutoSize = True
        Label75.Location = New System.Drawing.Point(8, 73)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(316, 13)
        Label75.TabIndex = 196
        Label75.Text = "в том числе филиалов и зависимых хозяйственных обществ"
        MTB_Enclosure19.Location = New System.Drawing.Point(751, 44)
        MTB_Enclosure19.Name = "MTB_Enclosure19"
        MTB_Enclosure19.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure19.TabIndex = 195
        MTB_Enclosure01.Location = New System.Drawing.Point(614, 44)
        MTB_Enclosure01.Name = "MTB_Enclosure01"
        MTB_Enclosure01.Size = New System.Drawing.Size(120, 20)
        MTB_Enclosure01.TabIndex = 194
        Label72.AutoSize = True
        Label72.Location = New System.Drawing.Point(611, 19)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(130, 13)
        Label72.TabIndex = 193
        Label72.Text = "Долгосрочные, тыс.руб."
        Label73.AutoSize = True
        Label73.Location = New System.Drawing.Point(748, 19)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(131, 13)
        Label73.TabIndex = 192
        Label73.Text = "Краткосрочные, тыс.руб"
        Label74.AutoSize = True
        Label74.Location = New System.Drawing.Point(8, 47)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(370, 13)
        Label74.TabIndex = 191
        Label74.Text = "Вклады в уставные (складочные) капиталы других организаций - всего"
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(972, 818)
        Controls.Add(Me.TabControl1)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "EstateBalanceAddEditForm"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Text = "Финансовые показатели"
        TabControl1.ResumeLayout(false)
        TabPage1.ResumeLayout(false)
        TabPage1.PerformLayout
        Panel5.ResumeLayout(false)
        Panel5.PerformLayout
        TabPage2.ResumeLayout(false)
        TabPage2.PerformLayout
        Panel6.ResumeLayout(false)
        Panel6.PerformLayout
        TabPage3.ResumeLayout(false)
        TabPage3.PerformLayout
        TabPage4.ResumeLayout(false)
        TabPage4.PerformLayout
        TabPage5.ResumeLayout(false)
        TabPage5.PerformLayout
        ResumeLayout(false)

    End Sub


End Class
