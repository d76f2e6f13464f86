' Fills an add/edit form for an under-construction object from the in-memory XML organisation
' document held by MainForm. On load, RecursiveSetEvent first clears every combo box and text box
' and wires their change events to enable the Apply button. The load handler then builds the
' grids, lookup lists and address combos, and chooses one of three modes: edit (aOID), copy
' (copyOID) or new. LoadData finds the record by its OID child and copies each field, address
' level and cost list into the controls; Apply is reset last so that loading does not count as an
' edit.
Imports System.Xml

Partial Public Class UnderConstructionAddEditForm
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Walks the whole control tree depth-first, recursing into any control that has children, such
	''' as panels and tab pages. RichTextBox and DateTimePicker are neither TextBox nor
	''' MaskedTextBox, so they are not cleared or wired. cbOKOF keeps its items here, but the load
	''' handler refills it anyway.
	''' </summary>
	Private Sub RecursiveSetEvent(ByVal AOwner As System.Windows.Forms.Control)
		Dim i As Integer
		For i = 0 To AOwner.Controls.Count - 1
			Dim aCombo = TryCast(AOwner.Controls(i), ComboBox)
			If aCombo IsNot Nothing Then
				' Every combo except cbOKOF loses its items, so lists must be filled after this
				' call, as the load handler does.
				If aCombo.Name <> "cbOKOF" Then
					aCombo.Items.Clear()
				End If
				aCombo.Text = ""
				aCombo.SelectedIndex = -1
				' A selection change counts as an edit, just like typing, so it shares the
				' text-change handler.
				AddHandler aCombo.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
			End If
			Dim aMtb = TryCast(AOwner.Controls(i), MaskedTextBox)
			If aMtb IsNot Nothing Then
				aMtb.Text = ""
				AddHandler aMtb.TextChanged, AddressOf MaskedTextBox_TextChanged
			End If
			Dim aTb = TryCast(AOwner.Controls(i), TextBox)
			If aTb IsNot Nothing Then
				aTb.Text = ""
				AddHandler aTb.TextChanged, AddressOf MaskedTextBox_TextChanged
			End If
			If AOwner.Controls(i).Controls.Count > 0 Then
				RecursiveSetEvent(AOwner.Controls(i))
			End If
		Next
	End Sub

	''' <summary>
	''' The shared change handler for all wired controls; it only marks the form as having unsaved
	''' changes.
	''' </summary>
	Private Sub MaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		btnApply.Enabled = True
	End Sub

	''' <summary>
	''' Order matters: controls are cleared and wired before any lists or values are filled, so
	''' every later fill fires the change handler, and Apply is then turned off again at the end.
	''' </summary>
	Private Sub UnderConstructionAddEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'заполним все элементы
		RecursiveSetEvent(Me)

        ' Each grid is created only once and placed on its tab, so reopening the load path does
        ' not add duplicate grids.
        If dgvCosts Is Nothing Then
            dgvCosts = GeneralUtils.CreateCostGridView()
			tbCostOnDate.Controls.Add(dgvCosts)
		End If

        If dgvLaws Is Nothing Then
            dgvLaws = GeneralUtils.CreateLawGridView()
			tpLaw.Controls.Add(dgvLaws)
		End If

        If dgvTechPassports Is Nothing Then
            dgvTechPassports = GeneralUtils.CreateTechPassportGridView()
			tpTechPassport.Controls.Add(dgvTechPassports)
		End If

        If dgvCadPassports Is Nothing Then
            dgvCadPassports = GeneralUtils.CreateCadPassportGridView()
			tpCadPassport.Controls.Add(dgvCadPassports)
		End If

        If dgvConstrElems Is Nothing Then
            dgvConstrElems = GeneralUtils.CreateConstrElemGridView()
			tbConstrElem.Controls.Add(dgvConstrElems)
        End If

        If dgvAttachments Is Nothing Then
            dgvAttachments = GeneralUtils.CreateAttachmentGridView()
            tpAttachments.Controls.Add(dgvAttachments)
        End If

		'Наполняем элемент Адресс
		LoadAddress()


		' Combos are filled before LoadData runs, because LoadData selects items by matching their
		' DictionaryEntry values.
		GeneralUtils.FillComboBoxMove(cbMove)

		cbOKOF.Items.Clear()
		cbOKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray())
		cbOKOF.DisplayMember = "Key"
		cbOKOF.ValueMember = "Value"

		cbObjectKind.Items.Clear()
		' The visible text is the Key and the stored code is the Value; for example, a record with
		' ObjectKind "2" selects the third entry.
		cbObjectKind.Items.Add(New System.Collections.DictionaryEntry("Здание", "0"))
		cbObjectKind.Items.Add(New System.Collections.DictionaryEntry("Постройка/сооружение", "1"))
		cbObjectKind.Items.Add(New System.Collections.DictionaryEntry("Автомобильная дорога", "2"))
		cbObjectKind.DisplayMember = "Key"
		cbObjectKind.ValueMember = "Value"

		' aOID takes priority: when both ids are set, the form edits aOID and copyOID is ignored.
		If aOID <> "" Then LoadData(False) _
		Else If copyOID <> "" Then LoadData(True) _
		Else NewData()

		' Loading fired TextChanged on many controls and enabled Apply, so it is switched off
		' here; only later user edits turn it back on.
		btnApply.Enabled = False

		' A copy starts with Apply enabled, so it can be saved without any edits.
		If copyOID <> "" Then btnApply.Enabled = True
		Application.DoEvents()
	End Sub

	Private Sub NewData()
		GeneralUtils.SetupComboBoxMoveAsNew(cbMove)
	End Sub

	''' <summary>
	''' The XPath matches the OID element whose text equals the id, and its parent is the
	''' UnderConstruction record. If nothing matches, every control stays as RecursiveSetEvent left
	''' it.
	''' </summary>
	Private Sub LoadData(ByVal IsCopy As Boolean)
		'Открыли окно для уже заполненной информации

		Dim SelectedNode As XmlNode
		If IsCopy Then
            SelectedNode = MainForm.XMLOrg.SelectSingleNode("meta/UnderConstructions/UnderConstruction/OID[. ='" + copyOID + "']")
		Else
            SelectedNode = MainForm.XMLOrg.SelectSingleNode("meta/UnderConstructions/UnderConstruction/OID[. ='" + aOID + "']")
        End If

		If SelectedNode IsNot Nothing Then
			SelectedNode = SelectedNode.ParentNode
			' Every child read through SelectSingleNode(...).InnerText must exist in the record;
			' OnBalanceDate is the only one checked for absence.
			tbName.Text = SelectedNode.SelectSingleNode("Name").InnerText
			mtbLength.Text = SelectedNode.SelectSingleNode("Length").InnerText
			' A copy leaves RegisterNo, InventaryNo and ChangeReason out, so these fields stay
			' blank in the copy.
			If Not IsCopy Then mtbRegisterNo.Text = SelectedNode.SelectSingleNode("RegisterNo").InnerText
			If Not IsCopy Then tbInventaryNo.Text = SelectedNode.SelectSingleNode("InventaryNo").InnerText
			mtbBuildYear.Text = SelectedNode.SelectSingleNode("BuildYear").InnerText
			tbCadNo.Text = SelectedNode.SelectSingleNode("CadNo").InnerText
			mtbPower.Text = SelectedNode.SelectSingleNode("Power").InnerText

			' An empty date shows as a blank picker by switching to a Custom format of a single
			' space; a date that is present switches back to Long and is parsed with CDate.
			If SelectedNode.SelectSingleNode("StartConstructionDate").InnerText <> "" Then
				dtpStartConstructionDate.Format = DateTimePickerFormat.Long
				dtpStartConstructionDate.Value = CDate(SelectedNode.SelectSingleNode("StartConstructionDate").InnerText)
			Else
				dtpStartConstructionDate.Format = DateTimePickerFormat.Custom
				dtpStartConstructionDate.CustomFormat = " "
			End If

			mtbDeclareSpace.Text = SelectedNode.SelectSingleNode("DeclareSpace").InnerText
			mtbUsefulSpace.Text = SelectedNode.SelectSingleNode("LivingSpace").InnerText
			mtbExh.Text = SelectedNode.SelectSingleNode("Exh").InnerText
			mtbVolume.Text = SelectedNode.SelectSingleNode("Volume").InnerText
			mtbAmortNorma.Text = SelectedNode.SelectSingleNode("AmortNorma").InnerText
			If Not IsCopy Then rtbChangeReason.Text = SelectedNode.SelectSingleNode("ChangeReason").InnerText

			' The loop does not stop at the first match, so the last matching item wins; with no
			' match, SelectedIndex stays at -1 from the reset.
			For i = 0 To cbMove.Items.Count - 1
				If CType(cbMove.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("Move").InnerText Then cbMove.SelectedIndex = i
			Next

			For i = 0 To cbOKOF.Items.Count - 1
				If CType(cbOKOF.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("OKOF").InnerText Then cbOKOF.SelectedIndex = i
			Next

			For i = 0 To cbObjectKind.Items.Count - 1
				If CType(cbObjectKind.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("ObjectKind").InnerText Then cbObjectKind.SelectedIndex = i
			Next

			rtbReason.Text = SelectedNode.SelectSingleNode("Reason").InnerText
			mtbIndex.Text = SelectedNode.SelectSingleNode("PostIndex").InnerText

			' OnBalanceDate may be missing; in that case the picker keeps whatever format it had
			' before.
			Dim node As XmlNode = SelectedNode("OnBalanceDate")
			If node IsNot Nothing Then
				Dim nodetext As String = node.InnerText
				If nodetext <> "" Then
					dtpOnBalanceDate.Format = DateTimePickerFormat.Long
					dtpOnBalanceDate.Value = CDate(nodetext)
				Else
					dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
					dtpOnBalanceDate.CustomFormat = " "
				End If
			End If

			If SelectedNode.SelectSingleNode("PetitionDate").InnerText <> "" Then
				dtbPetitionDate.Format = DateTimePickerFormat.Long
				dtbPetitionDate.Value = CDate(SelectedNode.SelectSingleNode("PetitionDate").InnerText)
			Else
				dtbPetitionDate.Format = DateTimePickerFormat.Custom
				dtbPetitionDate.CustomFormat = " "
			End If
			tbPetitionNo.Text = SelectedNode.SelectSingleNode("PetitionNo").InnerText

			' Each address level is selected and its change handler is called directly before the
			' next level's loop runs. That way, the province, region and locality loops search
			' whatever items the previous handler left in their combo.
			For i = 0 To cbCountry.Items.Count - 1
				If CType(cbCountry.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("CountryID").InnerText Then
					cbCountry.SelectedIndex = i
					cbCountry_SelectedIndexChanged(cbCountry, Nothing)
				End If
			Next

			For i = 0 To cbProvince.Items.Count - 1
				If CType(cbProvince.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("ProvinceID").InnerText Then
					cbProvince.SelectedIndex = i
					cbProvince_SelectedIndexChanged(cbProvince, Nothing)
				End If
			Next

			For i = 0 To cbRegion.Items.Count - 1
				If CType(cbRegion.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("RegionID").InnerText Then
					cbRegion.SelectedIndex = i
					cbRegion_SelectedIndexChanged(cbRegion, Nothing)
				End If
			Next

			For i = 0 To cbLocality.Items.Count - 1
				If CType(cbLocality.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("LocalityID").InnerText Then
					cbLocality.SelectedIndex = i
					cbLocality_SelectedIndexChanged(cbLocality, Nothing)
				End If
			Next

			' Street is the last level, so no handler call follows its selection.
			For i = 0 To cbStreet.Items.Count - 1
				If CType(cbStreet.Items.Item(i), DictionaryEntry).Value = SelectedNode.SelectSingleNode("StreetID").InnerText Then cbStreet.SelectedIndex = i
			Next

			tbHouse.Text = SelectedNode.SelectSingleNode("House").InnerText
			tbBuilding.Text = SelectedNode.SelectSingleNode("Building").InnerText
			tbCorpus.Text = SelectedNode.SelectSingleNode("Corpus").InnerText
			tbFlat.Text = SelectedNode.SelectSingleNode("Flat").InnerText

			tbDescription.Text = SelectedNode.SelectSingleNode("Description").InnerText

            GeneralUtils.LoadConstrElems(dgvConstrElems, SelectedNode)

            GeneralUtils.LoadCosts(dgvCosts, SelectedNode, False)

            GeneralUtils.LoadLaws(dgvLaws, SelectedNode)

            GeneralUtils.LoadTechPassports(dgvTechPassports, SelectedNode)

            GeneralUtils.LoadCadPassports(dgvCadPassports, SelectedNode)

            Dim opts = New LoadAttachmentsOptions()
            opts.IsCopy = IsCopy
            ' The attachment list is keyed by the record's own OID, and the options pass on
            ' whether this is a copy.
            GeneralUtils.LoadAttachments(dgvAttachments, SelectedNode.SelectSingleNode("OID").InnerText, "000000001864", opts)

			Dim SubNoSelectedNodes As XmlNodeList
			Dim arr(1) As String
			' Each ProjectCostOnDate becomes one row with two string cells, value and date, taken
			' straight from the XML text.
			dgvProjectCostOnDate.Rows.Clear()

			SubNoSelectedNodes = SelectedNode.SelectNodes("ProjectCostOnDates/ProjectCostOnDate")
			If SubNoSelectedNodes IsNot Nothing Then
                For i = 0 To SubNoSelectedNodes.Count() - 1
                    arr(0) = SubNoSelectedNodes.Item(i)("CostValue").InnerText
                    arr(1) = SubNoSelectedNodes.Item(i)("CostDate").InnerText
                    dgvProjectCostOnDate.Rows.Add(arr)
                    Application.DoEvents()
                Next
            End If



			' Each BudgetOrRealCostOnDate becomes a three-cell row: the comment text, a list of
			' budget CostInfo and a list of real CostInfo.
			Dim arr2(2) As Object
			dgvBudgetOrRealCost.Rows.Clear()
			SubNoSelectedNodes = SelectedNode.SelectNodes("BudgetOrRealCostOnDates/BudgetOrRealCostOnDate")
			If SubNoSelectedNodes IsNot Nothing Then
				For i = 0 To SubNoSelectedNodes.Count - 1
					arr2(0) = SubNoSelectedNodes.Item(i)("Comment").InnerText

					Dim budgetCosts = New List(Of CostInfo)()
					Dim realCosts = New List(Of CostInfo)()

					' A missing BudgetCostOnDates or RealCostOnDates element leaves that list
					' empty rather than failing.
					Dim budgetCostsElement = DirectCast(SubNoSelectedNodes.Item(i)("BudgetCostOnDates"), XmlElement)
					If budgetCostsElement IsNot Nothing Then
						For j = 0 To budgetCostsElement.ChildNodes.Count - 1
							Dim budgetCostOnDate = budgetCostsElement.ChildNodes(j)
							Dim budgetCost = New CostInfo()
							Dim budgetCostValue As String = budgetCostOnDate.Item("CostValue").InnerText
							' An empty value becomes 0.0; otherwise dots become commas before
							' CDbl. For example, "1234.50" becomes "1234,50", which parses to
							' 1234.5 under a comma-decimal culture.
							If String.IsNullOrEmpty(budgetCostValue) Then
								budgetCost.CostValue = 0.0
							Else
								budgetCost.CostValue = CDbl(budgetCostValue.Replace(".", ","))
							End If
							' CostDate has no empty check, so each cost entry needs a date CDate
							' can parse.
							budgetCost.CostDate = CDate(budgetCostOnDate.Item("CostDate").InnerText)
							budgetCosts.Add(budgetCost)
						Next
					End If

					Dim realCostsElement = DirectCast(SubNoSelectedNodes.Item(i)("RealCostOnDates"), XmlElement)
					If realCostsElement IsNot Nothing Then
						For j = 0 To realCostsElement.ChildNodes.Count - 1
							Dim realCostOnDate = realCostsElement.ChildNodes(j)
							Dim realCost = New CostInfo()
							Dim realCostValue As String = realCostOnDate.Item("CostValue").InnerText
							If String.IsNullOrEmpty(realCostValue) Then
								realCost.CostValue = 0.0
							Else
								realCost.CostValue = CDbl(realCostValue.Replace(".", ","))
							End If
							realCost.CostDate = CDate(realCostOnDate.Item("CostDate").InnerText)
							realCosts.Add(realCost)
						Next
					End If

					arr2(1) = budgetCosts
					arr2(2) = realCosts
					' The row stores the lists themselves as cell values, so the grid holds
					' CostInfo objects rather than text.
					dgvBudgetOrRealCost.Rows.Add(arr2)
					Application.DoEvents()
				Next
			End If
		End If
	End Sub


End Class
