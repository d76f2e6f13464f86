Partial Class EstateBalanceAddEditForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.MTB_Debts1.TabIndex = 96
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(519, 339)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(180, 26)
        Me.Label181.TabIndex = 95
        Me.Label181.Text = "Просроченная задолженность по " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "денежным обязательствам"
        'Label182
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(261, 347)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(19, 13)
        Me.Label182.TabIndex = 94
        Me.Label182.Text = "----"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_ProfitCost
        Me.MTB_ProfitCost.Location = New System.Drawing.Point(286, 340)
        Me.MTB_ProfitCost.Name = "MTB_ProfitCost"
        Me.MTB_ProfitCost.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ProfitCost.TabIndex = 93
        'Label183
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(21, 340)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(191, 26)
        Me.Label183.TabIndex = 92
        Me.Label183.Text = "Себестоимость проданных товаров," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "продукции, работ, услуг (тыс.руб.)"
        'Label184
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(723, 316)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(19, 13)
        Me.Label184.TabIndex = 91
        Me.Label184.Text = "----"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_DirectorPay
        Me.MTB_DirectorPay.Location = New System.Drawing.Point(748, 313)
        Me.MTB_DirectorPay.Name = "MTB_DirectorPay"
        Me.MTB_DirectorPay.Size = New System.Drawing.Size(170, 20)
        Me.MTB_DirectorPay.TabIndex = 90
        'Label185
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(519, 311)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(140, 26)
        Me.Label185.TabIndex = 89
        Me.Label185.Text = "в том числе руководителя" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "предприятия (руб.)"
        'Label186
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(261, 321)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(19, 13)
        Me.Label186.TabIndex = 88
        Me.Label186.Text = "----"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_ZaimKredit
        Me.MTB_ZaimKredit.Location = New System.Drawing.Point(286, 314)
        Me.MTB_ZaimKredit.Name = "MTB_ZaimKredit"
        Me.MTB_ZaimKredit.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ZaimKredit.TabIndex = 87
        'Label187
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(21, 321)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(148, 13)
        Me.Label187.TabIndex = 86
        Me.Label187.Text = "Займы и кредиты (тыс.руб.)"
        'Label188
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(723, 291)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(19, 13)
        Me.Label188.TabIndex = 85
        Me.Label188.Text = "----"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_WorkerPay
        Me.MTB_WorkerPay.Location = New System.Drawing.Point(748, 288)
        Me.MTB_WorkerPay.Name = "MTB_WorkerPay"
        Me.MTB_WorkerPay.Size = New System.Drawing.Size(170, 20)
        Me.MTB_WorkerPay.TabIndex = 84
        'Label189
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(519, 284)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(144, 26)
        Me.Label189.TabIndex = 83
        Me.Label189.Text = "Средняя заработная плата" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " работающих (руб.)"
        'Label190
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(261, 296)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(19, 13)
        Me.Label190.TabIndex = 82
        Me.Label190.Text = "----"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_ReserveCapital
        Me.MTB_ReserveCapital.Location = New System.Drawing.Point(286, 289)
        Me.MTB_ReserveCapital.Name = "MTB_ReserveCapital"
        Me.MTB_ReserveCapital.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ReserveCapital.TabIndex = 81
        'Label191
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(21, 296)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(159, 13)
        Me.Label191.TabIndex = 80
        Me.Label191.Text = "Резервный капитал (тыс.руб.)"
        'Label192
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(723, 265)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(19, 13)
        Me.Label192.TabIndex = 79
        Me.Label192.Text = "----"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_NonMoney
        Me.MTB_NonMoney.Location = New System.Drawing.Point(748, 262)
        Me.MTB_NonMoney.Name = "MTB_NonMoney"
        Me.MTB_NonMoney.Size = New System.Drawing.Size(170, 20)
        Me.MTB_NonMoney.TabIndex = 78
        'Label193
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(519, 265)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(194, 13)
        Me.Label193.TabIndex = 77
        Me.Label193.Text = "Доля расчетов в неденежной форме"
        'Label194
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(261, 270)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(19, 13)
        Me.Label194.TabIndex = 76
        Me.Label194.Text = "----"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_AddCapital
        Me.MTB_AddCapital.Location = New System.Drawing.Point(286, 263)
        Me.MTB_AddCapital.Name = "MTB_AddCapital"
        Me.MTB_AddCapital.Size = New System.Drawing.Size(170, 20)
        Me.MTB_AddCapital.TabIndex = 75
        'Label195
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(21, 270)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(166, 13)
        Me.Label195.TabIndex = 74
        Me.Label195.Text = "Добавочный капитал (тыс.руб.)"
        'Label148
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(723, 244)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(19, 13)
        Me.Label148.TabIndex = 73
        Me.Label148.Text = "----"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_Profit5
        Me.MTB_Profit5.Location = New System.Drawing.Point(748, 237)
        Me.MTB_Profit5.Name = "MTB_Profit5"
        Me.MTB_Profit5.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Profit5.TabIndex = 72
        'Label149
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(519, 240)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(149, 26)
        Me.Label149.TabIndex = 71
        Me.Label149.Text = "Прибыль, направленная на " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "другие цели (тыс.руб.)"
        'Label150
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(261, 244)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(19, 13)
        Me.Label150.TabIndex = 70
        Me.Label150.Text = "----"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_Capital2
        Me.MTB_Capital2.Location = New System.Drawing.Point(286, 237)
        Me.MTB_Capital2.Name = "MTB_Capital2"
        Me.MTB_Capital2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Capital2.TabIndex = 69
        'Label151
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(21, 244)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(153, 13)
        Me.Label151.TabIndex = 68
        Me.Label151.Text = "Уставный капитал (тыс.руб.)"
        'Label152
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(723, 218)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(19, 13)
        Me.Label152.TabIndex = 67
        Me.Label152.Text = "----"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_Profit4
        Me.MTB_Profit4.Location = New System.Drawing.Point(748, 211)
        Me.MTB_Profit4.Name = "MTB_Profit4"
        Me.MTB_Profit4.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Profit4.TabIndex = 66
        'Label153
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(519, 215)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(149, 26)
        Me.Label153.TabIndex = 65
        Me.Label153.Text = "Прибыль, направленная на " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "социальные цели (тыс.руб.)"
        'Label154
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(261, 218)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(19, 13)
        Me.Label154.TabIndex = 64
        Me.Label154.Text = "----"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_ZapasCostValue
        Me.MTB_ZapasCostValue.Location = New System.Drawing.Point(286, 211)
        Me.MTB_ZapasCostValue.Name = "MTB_ZapasCostValue"
        Me.MTB_ZapasCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ZapasCostValue.TabIndex = 63
        'Label155
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(21, 218)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(97, 13)
        Me.Label155.TabIndex = 62
        Me.Label155.Text = "Запасы (тыс.руб.)"
        'Label156
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(723, 193)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(19, 13)
        Me.Label156.TabIndex = 61
        Me.Label156.Text = "----"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_Profit3
        Me.MTB_Profit3.Location = New System.Drawing.Point(748, 186)
        Me.MTB_Profit3.Name = "MTB_Profit3"
        Me.MTB_Profit3.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Profit3.TabIndex = 60
        'Label157
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(519, 190)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(219, 26)
        Me.Label157.TabIndex = 59
        Me.Label157.Text = "Прибыль, направленная на " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "реорганизацию системы сбыта (тыс.руб.)"
        'Label158
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(261, 193)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(19, 13)
        Me.Label158.TabIndex = 58
        Me.Label158.Text = "----"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_MobCostValue
        Me.MTB_MobCostValue.Location = New System.Drawing.Point(286, 186)
        Me.MTB_MobCostValue.Name = "MTB_MobCostValue"
        Me.MTB_MobCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_MobCostValue.TabIndex = 57
        'Label159
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(21, 193)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(213, 13)
        Me.Label159.TabIndex = 56
        Me.Label159.Text = "Мобилизационных мощностей (тыс.руб.)"
        'Label160
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(723, 167)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(19, 13)
        Me.Label160.TabIndex = 55
        Me.Label160.Text = "----"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_Profit2
        Me.MTB_Profit2.Location = New System.Drawing.Point(748, 160)
        Me.MTB_Profit2.Name = "MTB_Profit2"
        Me.MTB_Profit2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Profit2.TabIndex = 54
        'Label161
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(519, 164)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(199, 26)
        Me.Label161.TabIndex = 53
        Me.Label161.Text = "Прибыль, направленная на " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "реорганизацию управления (тыс.руб.)"
        'Label162
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(261, 167)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(19, 13)
        Me.Label162.TabIndex = 52
        Me.Label162.Text = "----"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_EstateNZPCostValue
        Me.MTB_EstateNZPCostValue.Location = New System.Drawing.Point(286, 160)
        Me.MTB_EstateNZPCostValue.Name = "MTB_EstateNZPCostValue"
        Me.MTB_EstateNZPCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_EstateNZPCostValue.TabIndex = 51
        'Label163
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(21, 167)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(218, 13)
        Me.Label163.TabIndex = 50
        Me.Label163.Text = "Незавершенное строительство (тыс.руб.)"
        'Label140
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(723, 140)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(19, 13)
        Me.Label140.TabIndex = 49
        Me.Label140.Text = "----"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_Profit1
        Me.MTB_Profit1.Location = New System.Drawing.Point(748, 133)
        Me.MTB_Profit1.Name = "MTB_Profit1"
        Me.MTB_Profit1.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Profit1.TabIndex = 48
        'Label141
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(519, 137)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(211, 26)
        Me.Label141.TabIndex = 47
        Me.Label141.Text = "Прибыль, направленная на " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "реорганизацию производства (тыс.руб.)"
        'Label142
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(261, 140)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(19, 13)
        Me.Label142.TabIndex = 46
        Me.Label142.Text = "----"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_IznValue
        Me.MTB_IznValue.Location = New System.Drawing.Point(286, 133)
        Me.MTB_IznValue.Name = "MTB_IznValue"
        Me.MTB_IznValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_IznValue.TabIndex = 45
        'Label143
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(21, 140)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(212, 13)
        Me.Label143.TabIndex = 44
        Me.Label143.Text = "Коэффициент износа основных средств"
        'Label144
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(723, 84)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(19, 13)
        Me.Label144.TabIndex = 43
        Me.Label144.Text = "----"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_ProfitToBudjet1
        Me.MTB_ProfitToBudjet1.Location = New System.Drawing.Point(748, 81)
        Me.MTB_ProfitToBudjet1.Name = "MTB_ProfitToBudjet1"
        Me.MTB_ProfitToBudjet1.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ProfitToBudjet1.TabIndex = 42
        'Label145
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(519, 81)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(183, 26)
        Me.Label145.TabIndex = 41
        Me.Label145.Text = "Сумма прибыли, перечисленная в " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "бюджет (тыс.руб.)"
        'Label146
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(261, 114)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(19, 13)
        Me.Label146.TabIndex = 40
        Me.Label146.Text = "----"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_DolValue
        Me.MTB_DolValue.Location = New System.Drawing.Point(286, 107)
        Me.MTB_DolValue.Name = "MTB_DolValue"
        Me.MTB_DolValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_DolValue.TabIndex = 39
        'Label147
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(21, 114)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(182, 13)
        Me.Label147.TabIndex = 38
        Me.Label147.Text = "Доля основных средств в активах"
        'Label136
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(723, 59)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(19, 13)
        Me.Label136.TabIndex = 37
        Me.Label136.Text = "----"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_ProfitToBudjet
        Me.MTB_ProfitToBudjet.Location = New System.Drawing.Point(748, 56)
        Me.MTB_ProfitToBudjet.Name = "MTB_ProfitToBudjet"
        Me.MTB_ProfitToBudjet.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ProfitToBudjet.TabIndex = 36
        'Label137
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(519, 54)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(182, 26)
        Me.Label137.TabIndex = 35
        Me.Label137.Text = "Чистая прибыль, подлежащая " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "перечислению в бюджет (тыс.руб.)"
        'Label138
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(261, 89)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(19, 13)
        Me.Label138.TabIndex = 34
        Me.Label138.Text = "----"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BaseCostValue
        Me.MTB_BaseCostValue.Location = New System.Drawing.Point(286, 82)
        Me.MTB_BaseCostValue.Name = "MTB_BaseCostValue"
        Me.MTB_BaseCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BaseCostValue.TabIndex = 33
        'Label139
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(21, 89)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(160, 13)
        Me.Label139.TabIndex = 32
        Me.Label139.Text = "Основные средства (тыс.руб.)"
        'Label134
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(723, 33)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(19, 13)
        Me.Label134.TabIndex = 31
        Me.Label134.Text = "----"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_Profit
        Me.MTB_Profit.Location = New System.Drawing.Point(748, 30)
        Me.MTB_Profit.Name = "MTB_Profit"
        Me.MTB_Profit.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Profit.TabIndex = 30
        'Label135
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(519, 33)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(187, 13)
        Me.Label135.TabIndex = 29
        Me.Label135.Text = "Чистая прибыль (убыток) (тыс.руб.)"
        'Label132
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(261, 63)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(19, 13)
        Me.Label132.TabIndex = 28
        Me.Label132.Text = "----"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_RealizationVolume
        Me.MTB_RealizationVolume.Location = New System.Drawing.Point(286, 56)
        Me.MTB_RealizationVolume.Name = "MTB_RealizationVolume"
        Me.MTB_RealizationVolume.Size = New System.Drawing.Size(170, 20)
        Me.MTB_RealizationVolume.TabIndex = 27
        'Label133
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(21, 63)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(156, 13)
        Me.Label133.TabIndex = 26
        Me.Label133.Text = "Объем реализации (тыс.руб.)"
        'TabPage2
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(964, 792)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Кредиторская задолженность"
        Me.TabPage2.UseVisualStyleBackColor = True
        'Panel6
        Me.Panel6.AutoScroll = True
        Me.Panel6.AutoSize = True
        Me.Panel6.BackColor = System.Drawing.Color.Beige
        Me.Panel6.Controls.Add(Me.Label237)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable28)
        Me.Panel6.Controls.Add(Me.Label238)
        Me.Panel6.Controls.Add(Me.Label239)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable27)
        Me.Panel6.Controls.Add(Me.Label240)
        Me.Panel6.Controls.Add(Me.Label244)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable26)
        Me.Panel6.Controls.Add(Me.Label245)
        Me.Panel6.Controls.Add(Me.Label246)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable25)
        Me.Panel6.Controls.Add(Me.Label247)
        Me.Panel6.Controls.Add(Me.Label248)
        Me.Panel6.Controls.Add(Me.Label249)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable24)
        Me.Panel6.Controls.Add(Me.Label250)
        Me.Panel6.Controls.Add(Me.Label251)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable23)
        Me.Panel6.Controls.Add(Me.Label252)
        Me.Panel6.Controls.Add(Me.Label253)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable22)
        Me.Panel6.Controls.Add(Me.Label254)
        Me.Panel6.Controls.Add(Me.Label255)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable21)
        Me.Panel6.Controls.Add(Me.Label256)
        Me.Panel6.Controls.Add(Me.Label257)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable20)
        Me.Panel6.Controls.Add(Me.Label258)
        Me.Panel6.Controls.Add(Me.Label263)
        Me.Panel6.Controls.Add(Me.Label264)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable19)
        Me.Panel6.Controls.Add(Me.Label265)
        Me.Panel6.Controls.Add(Me.Label235)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable18)
        Me.Panel6.Controls.Add(Me.Label236)
        Me.Panel6.Controls.Add(Me.Label229)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable17)
        Me.Panel6.Controls.Add(Me.Label230)
        Me.Panel6.Controls.Add(Me.Label231)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable16)
        Me.Panel6.Controls.Add(Me.Label232)
        Me.Panel6.Controls.Add(Me.Label233)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable15)
        Me.Panel6.Controls.Add(Me.Label234)
        Me.Panel6.Controls.Add(Me.Label241)
        Me.Panel6.Controls.Add(Me.Label242)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable14)
        Me.Panel6.Controls.Add(Me.Label243)
        Me.Panel6.Controls.Add(Me.Label214)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable13)
        Me.Panel6.Controls.Add(Me.Label215)
        Me.Panel6.Controls.Add(Me.Label216)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable12)
        Me.Panel6.Controls.Add(Me.Label217)
        Me.Panel6.Controls.Add(Me.Label218)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable11)
        Me.Panel6.Controls.Add(Me.Label219)
        Me.Panel6.Controls.Add(Me.Label220)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable10)
        Me.Panel6.Controls.Add(Me.Label221)
        Me.Panel6.Controls.Add(Me.Label222)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable9)
        Me.Panel6.Controls.Add(Me.Label223)
        Me.Panel6.Controls.Add(Me.Label224)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable8)
        Me.Panel6.Controls.Add(Me.Label225)
        Me.Panel6.Controls.Add(Me.Label226)
        Me.Panel6.Controls.Add(Me.Label227)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable7)
        Me.Panel6.Controls.Add(Me.Label228)
        Me.Panel6.Controls.Add(Me.Label212)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable6M)
        Me.Panel6.Controls.Add(Me.Label213)
        Me.Panel6.Controls.Add(Me.Label210)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable6)
        Me.Panel6.Controls.Add(Me.Label211)
        Me.Panel6.Controls.Add(Me.Label208)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable5)
        Me.Panel6.Controls.Add(Me.Label209)
        Me.Panel6.Controls.Add(Me.Label206)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable4)
        Me.Panel6.Controls.Add(Me.Label207)
        Me.Panel6.Controls.Add(Me.Label204)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable3)
        Me.Panel6.Controls.Add(Me.Label205)
        Me.Panel6.Controls.Add(Me.Label202)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable2)
        Me.Panel6.Controls.Add(Me.Label203)
        Me.Panel6.Controls.Add(Me.Label200)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable1)
        Me.Panel6.Controls.Add(Me.Label201)
        Me.Panel6.Controls.Add(Me.Label199)
        Me.Panel6.Controls.Add(Me.Label197)
        Me.Panel6.Controls.Add(Me.MTB_BillsPayable)
        Me.Panel6.Controls.Add(Me.Label198)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(958, 786)
        Me.Panel6.TabIndex = 173
        'Label237
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(735, 580)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(19, 13)
        Me.Label237.TabIndex = 281
        Me.Label237.Text = "----"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable28
        Me.MTB_BillsPayable28.Location = New System.Drawing.Point(760, 573)
        Me.MTB_BillsPayable28.Name = "MTB_BillsPayable28"
        Me.MTB_BillsPayable28.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable28.TabIndex = 280
        'Label238
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(495, 580)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(86, 13)
        Me.Label238.TabIndex = 279
        Me.Label238.Text = "итого (тыс.руб.)"
        'Label239
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(735, 554)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(19, 13)
        Me.Label239.TabIndex = 278
        Me.Label239.Text = "----"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable27
        Me.MTB_BillsPayable27.Location = New System.Drawing.Point(760, 547)
        Me.MTB_BillsPayable27.Name = "MTB_BillsPayable27"
        Me.MTB_BillsPayable27.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable27.TabIndex = 277
        'Label240
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(495, 554)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(93, 13)
        Me.Label240.TabIndex = 276
        Me.Label240.Text = "прочая (тыс.руб.)"
        'Label244
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(735, 528)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(19, 13)
        Me.Label244.TabIndex = 275
        Me.Label244.Text = "----"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable26
        Me.MTB_BillsPayable26.Location = New System.Drawing.Point(760, 521)
        Me.MTB_BillsPayable26.Name = "MTB_BillsPayable26"
        Me.MTB_BillsPayable26.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable26.TabIndex = 274
        'Label245
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(495, 528)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(92, 13)
        Me.Label245.TabIndex = 273
        Me.Label245.Text = "займы (тыс.руб.)"
        'Label246
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(735, 502)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(19, 13)
        Me.Label246.TabIndex = 272
        Me.Label246.Text = "----"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable25
        Me.MTB_BillsPayable25.Location = New System.Drawing.Point(760, 495)
        Me.MTB_BillsPayable25.Name = "MTB_BillsPayable25"
        Me.MTB_BillsPayable25.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable25.TabIndex = 271
        'Label247
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(495, 502)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(101, 13)
        Me.Label247.TabIndex = 270
        Me.Label247.Text = "кредиты (тыс.руб.)"
        'Label248
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(495, 482)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(71, 13)
        Me.Label248.TabIndex = 269
        Me.Label248.Text = "В том числе:"
        'Label249
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(735, 461)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(19, 13)
        Me.Label249.TabIndex = 268
        Me.Label249.Text = "----"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable24
        Me.MTB_BillsPayable24.Location = New System.Drawing.Point(760, 454)
        Me.MTB_BillsPayable24.Name = "MTB_BillsPayable24"
        Me.MTB_BillsPayable24.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable24.TabIndex = 267
        'Label250
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(495, 455)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(239, 26)
        Me.Label250.TabIndex = 266
        Me.Label250.Text = "Просроченная кредиторская задолженность:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "долгосрочная - всего (тыс.руб.)"
        'Label251
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(257, 580)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(19, 13)
        Me.Label251.TabIndex = 265
        Me.Label251.Text = "----"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable23
        Me.MTB_BillsPayable23.Location = New System.Drawing.Point(282, 573)
        Me.MTB_BillsPayable23.Name = "MTB_BillsPayable23"
        Me.MTB_BillsPayable23.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable23.TabIndex = 264
        'Label252
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(17, 594)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(93, 13)
        Me.Label252.TabIndex = 263
        Me.Label252.Text = "прочая (тыс.руб.)"
        'Label253
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(257, 554)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(19, 13)
        Me.Label253.TabIndex = 262
        Me.Label253.Text = "----"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable22
        Me.MTB_BillsPayable22.Location = New System.Drawing.Point(282, 547)
        Me.MTB_BillsPayable22.Name = "MTB_BillsPayable22"
        Me.MTB_BillsPayable22.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable22.TabIndex = 261
        'Label254
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(17, 568)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(92, 13)
        Me.Label254.TabIndex = 260
        Me.Label254.Text = "займы (тыс.руб.)"
        'Label255
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(257, 528)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(19, 13)
        Me.Label255.TabIndex = 259
        Me.Label255.Text = "----"
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable21
        Me.MTB_BillsPayable21.Location = New System.Drawing.Point(282, 521)
        Me.MTB_BillsPayable21.Name = "MTB_BillsPayable21"
        Me.MTB_BillsPayable21.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable21.TabIndex = 258
        'Label256
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(17, 542)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(101, 13)
        Me.Label256.TabIndex = 257
        Me.Label256.Text = "кредиты (тыс.руб.)"
        'Label257
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(257, 502)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(19, 13)
        Me.Label257.TabIndex = 256
        Me.Label257.Text = "----"
        Me.Label257.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable20
        Me.MTB_BillsPayable20.Location = New System.Drawing.Point(282, 495)
        Me.MTB_BillsPayable20.Name = "MTB_BillsPayable20"
        Me.MTB_BillsPayable20.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable20.TabIndex = 255
        'Label258
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(17, 500)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(211, 13)
        Me.Label258.TabIndex = 254
        Me.Label258.Text = "расчеты по налогам и сборам (тыс.руб.)"
        'Label263
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(17, 496)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(71, 13)
        Me.Label263.TabIndex = 247
        Me.Label263.Text = "В том числе:"
        'Label264
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(257, 461)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(19, 13)
        Me.Label264.TabIndex = 246
        Me.Label264.Text = "----"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable19
        Me.MTB_BillsPayable19.Location = New System.Drawing.Point(282, 454)
        Me.MTB_BillsPayable19.Name = "MTB_BillsPayable19"
        Me.MTB_BillsPayable19.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable19.TabIndex = 245
        'Label265
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(17, 455)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(239, 26)
        Me.Label265.TabIndex = 244
        Me.Label265.Text = "Просроченная кредиторская задолженность:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "краткосрочная - всего (тыс.руб.)"
        'Label235
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(735, 371)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(19, 13)
        Me.Label235.TabIndex = 243
        Me.Label235.Text = "----"
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable18
        Me.MTB_BillsPayable18.Location = New System.Drawing.Point(760, 364)
        Me.MTB_BillsPayable18.Name = "MTB_BillsPayable18"
        Me.MTB_BillsPayable18.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable18.TabIndex = 242
        'Label236
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(495, 371)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(86, 13)
        Me.Label236.TabIndex = 241
        Me.Label236.Text = "итого (тыс.руб.)"
        'Label229
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(735, 345)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(19, 13)
        Me.Label229.TabIndex = 240
        Me.Label229.Text = "----"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable17
        Me.MTB_BillsPayable17.Location = New System.Drawing.Point(760, 338)
        Me.MTB_BillsPayable17.Name = "MTB_BillsPayable17"
        Me.MTB_BillsPayable17.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable17.TabIndex = 239
        'Label230
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(495, 345)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(93, 13)
        Me.Label230.TabIndex = 238
        Me.Label230.Text = "прочая (тыс.руб.)"
        'Label231
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(735, 319)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(19, 13)
        Me.Label231.TabIndex = 237
        Me.Label231.Text = "----"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable16
        Me.MTB_BillsPayable16.Location = New System.Drawing.Point(760, 312)
        Me.MTB_BillsPayable16.Name = "MTB_BillsPayable16"
        Me.MTB_BillsPayable16.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable16.TabIndex = 236
        'Label232
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(495, 319)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(92, 13)
        Me.Label232.TabIndex = 235
        Me.Label232.Text = "займы (тыс.руб.)"
        'Label233
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(735, 293)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(19, 13)
        Me.Label233.TabIndex = 234
        Me.Label233.Text = "----"
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable15
        Me.MTB_BillsPayable15.Location = New System.Drawing.Point(760, 286)
        Me.MTB_BillsPayable15.Name = "MTB_BillsPayable15"
        Me.MTB_BillsPayable15.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable15.TabIndex = 233
        'Label234
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(495, 293)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(101, 13)
        Me.Label234.TabIndex = 232
        Me.Label234.Text = "кредиты (тыс.руб.)"
        'Label241
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(495, 273)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(71, 13)
        Me.Label241.TabIndex = 222
        Me.Label241.Text = "В том числе:"
        'Label242
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(735, 252)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(19, 13)
        Me.Label242.TabIndex = 221
        Me.Label242.Text = "----"
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable14
        Me.MTB_BillsPayable14.Location = New System.Drawing.Point(760, 245)
        Me.MTB_BillsPayable14.Name = "MTB_BillsPayable14"
        Me.MTB_BillsPayable14.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable14.TabIndex = 220
        'Label243
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(495, 246)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(166, 26)
        Me.Label243.TabIndex = 219
        Me.Label243.Text = "Кредиторская задолженность:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "долгосрочная - всего (тыс.руб.)"
        'Label214
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(257, 423)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(19, 13)
        Me.Label214.TabIndex = 218
        Me.Label214.Text = "----"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable13
        Me.MTB_BillsPayable13.Location = New System.Drawing.Point(282, 416)
        Me.MTB_BillsPayable13.Name = "MTB_BillsPayable13"
        Me.MTB_BillsPayable13.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable13.TabIndex = 217
        'Label215
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(17, 437)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(93, 13)
        Me.Label215.TabIndex = 216
        Me.Label215.Text = "прочая (тыс.руб.)"
        'Label216
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(257, 397)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(19, 13)
        Me.Label216.TabIndex = 215
        Me.Label216.Text = "----"
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MTB_BillsPayable12
        Me.MTB_BillsPayable12.Location = New System.Drawing.Point(282, 390)
        Me.MTB_BillsPayable12.Name = "MTB_BillsPayable12"
        Me.MTB_BillsPayable12.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BillsPayable12.TabIndex = 214
        'Label217
        Me.Label217.AutoSize = True
    End Sub

End Class
