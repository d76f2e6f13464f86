' Wires the controls of the under-construction object's add/edit form to their actions. Picking a
' locality, or a region if no locality is picked, refills the street list from the shared address
' XML. Cost, element and attachment buttons pass their grid and the Apply button to helpers in
' Utils. The project-cost and budget/real-cost grids are edited through modal dialogs. Numeric
' text boxes are cleared on leave if their text is not numeric, and the date pickers use a blank
' custom format as their "no date" state. Nearly every change enables btnApply.
Imports System.Xml

Partial Public Class UnderConstructionAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds cbStreet for the current locality, or for the region when no locality is selected.
    ''' </summary>
    Private Sub cbLocality_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLocality.SelectedIndexChanged
        ' The street list is always emptied first, so a cleared locality with no region leaves it
        ' empty.
        cbStreet.Items.Clear()

        ' Any non-empty locality text also wipes the street, house, building, corpus, flat and
        ' description fields, because they belong to the previous locality.
        If cbLocality.Text <> "" Then
            cbStreet.Text = ""
            tbHouse.Text = ""
            tbBuilding.Text = ""
            tbCorpus.Text = ""
            tbFlat.Text = ""
            tbDescription.Text = ""
        End If

        If cbLocality.SelectedIndex <> -1 Then
            If cbLocality.SelectedItem Is Nothing Then Exit Sub

            ' Items in the locality and region combos are DictionaryEntry pairs, and the entry's
            ' Value is matched against each AddrStreet's MainAddrElementID in the shared XML. For
            ' a locality whose Value is "17", this selects
            ' meta/AddrStreetRoot/AddrStreet[MainAddrElementID='17'].
            Dim aNodeList As XmlNodeList = DirectCast(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbLocality.SelectedItem, DictionaryEntry).Value + "']")
            For i As Int32 = 0 To aNodeList.Count - 1
                ' Each street is added as a DictionaryEntry of its Name and OID text.
                ' Application.DoEvents after each add keeps the form repainting while long lists
                ' load.
                cbStreet.Items.Add(New DictionaryEntry(aNodeList.Item(i).SelectSingleNode("Name").InnerText, aNodeList.Item(i).SelectSingleNode("OID").InnerText))
                Application.DoEvents()
            Next
            ' The combo displays the Key (street name) and carries the Value (street OID).
            cbStreet.DisplayMember = "Key"
            cbStreet.ValueMember = "Value"
        ElseIf cbRegion.SelectedIndex <> -1 Then
            If cbRegion.SelectedItem Is Nothing Then Exit Sub

            Dim aNodeList As XmlNodeList = DirectCast(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")
            For i As Int32 = 0 To aNodeList.Count - 1
                cbStreet.Items.Add(New DictionaryEntry(aNodeList.Item(i).SelectSingleNode("Name").InnerText, aNodeList.Item(i).SelectSingleNode("OID").InnerText))
                Application.DoEvents()
            Next
            cbStreet.DisplayMember = "Key"
            cbStreet.ValueMember = "Value"
        End If

    End Sub

    ''' <summary>
    ''' When the locality text has been erased, the selection is reset and the handler is run
    ''' explicitly, so the street list is rebuilt from the region even if the index was already -1.
    ''' </summary>
    Private Sub cbLocality_Leave(sender As Object, e As EventArgs) Handles cbLocality.Leave
        If cbLocality.Text = "" Then
            cbLocality.SelectedIndex = -1
            cbLocality_SelectedIndexChanged(cbLocality, System.EventArgs.Empty)
        End If
    End Sub


    Private Sub btnAddCost_Click(sender As Object, e As EventArgs) Handles btnAddCost.Click
        ' Cost edits are delegated to Utils with this object's OID and the fixed name
        ' "UnderConstruction". BCostUpdate, DCostUpdate and IsRefreshStats are passed along to the
        ' helper as well.
        Utils.AddCost(New CostSettings With {.BtnApply = btnApply, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "UnderConstruction"}, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub btnEditCost_Click(sender As Object, e As EventArgs) Handles btnEditCost.Click
        Utils.UpdateCost(New CostSettings With {.BtnApply = btnApply, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "UnderConstruction"}, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub btnEditElem_Click(sender As Object, e As EventArgs) Handles btnEditElem.Click
        ' Construction elements need only the grid and the Apply button, not the object's OID.
        Utils.UpdateConstrElem(New ConstrElemSettings With {.BtnApply = btnApply, .DGV = dgvConstrElems})
    End Sub
    Private Sub btnAddElem_Click(sender As Object, e As EventArgs) Handles btnAddElem.Click
        Utils.AddConstrElem(New ConstrElemSettings With {.BtnApply = btnApply, .DGV = dgvConstrElems})
    End Sub


    Private Sub btnDeleteCost_Click(sender As Object, e As EventArgs) Handles btnDeleteCost.Click
        Utils.RemoveCost(New CostSettings With {.BtnApply = btnApply, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "UnderConstruction"}, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub
    Private Sub btnDeleteElem_Click(sender As Object, e As EventArgs) Handles btnDeleteElem.Click
        Utils.RemoveConstrElem(New ConstrElemSettings With {.BtnApply = btnApply, .DGV = dgvConstrElems})
    End Sub


    ''' <summary>
    ''' A typed dot is turned into a comma before IsNumeric runs, so "12.5" is tested as "12,5".
    ''' Text that still fails the test, including an empty box, is cleared instead of being kept.
    ''' </summary>
    Private Sub mtbDeclareSpace_Leave(sender As Object, e As EventArgs) Handles mtbDeclareSpace.Leave
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub
    Private Sub mtbUsefulSpace_Leave(sender As Object, e As EventArgs) Handles mtbUsefulSpace.Leave
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub
    Private Sub mtbLength_Leave(sender As Object, e As EventArgs) Handles mtbLength.Leave
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub
    Private Sub mtbAmortNorma_Leave(sender As Object, e As EventArgs) Handles mtbAmortNorma.Leave
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    Private Sub mtbExh_Leave(sender As Object, e As EventArgs) Handles mtbExh.Leave
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub
    Private Sub mtbVolume_Leave(sender As Object, e As EventArgs) Handles mtbVolume.Leave
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Uses the shared default instance of SimpleCostForm, so its fields are reset before each
    ''' showing. The date starts at now.
    ''' </summary>
    Private Sub btnAddProjectCost_Click(sender As Object, e As EventArgs) Handles btnAddProjectCost.Click
        With SimpleCostForm
            .dtpCostDate.Value = Now
            ' ResOK is cleared beforehand so that a True value left over from an earlier dialog
            ' cannot add a row when the user cancels.
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK = True Then
                ' The new row holds the cost text as typed and the date as a string.
                dgvProjectCostOnDate.Rows.Add({.mtbCostValue.Text, CStr(.dtpCostDate.Value.Date)})
                btnApply.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Loads the current row into SimpleCostForm and writes it back only when the dialog reports
    ''' OK.
    ''' </summary>
    Private Sub btnEditProjectCost_Click(sender As Object, e As EventArgs) Handles btnEditProjectCost.Click
        If dgvProjectCostOnDate.CurrentRow Is Nothing Then Exit Sub
        With SimpleCostForm
            .mtbCostValue.Text = dgvProjectCostOnDate.CurrentRow.Cells(0).Value
            ' The date is copied only if the cell parses as a date, and the picker is switched to
            ' Long format so that the date is shown rather than left blank.
            If IsDate(dgvProjectCostOnDate.CurrentRow.Cells(1).Value) Then
                .dtpCostDate.Format = DateTimePickerFormat.Long
                .dtpCostDate.Value = CDate(dgvProjectCostOnDate.CurrentRow.Cells(1).Value)
            End If
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK = True Then
                dgvProjectCostOnDate.CurrentRow.Cells(0).Value = .mtbCostValue.Text
                ' The date is written back as a Date value here, while the add handler stores a
                ' string.
                dgvProjectCostOnDate.CurrentRow.Cells(1).Value = .dtpCostDate.Value.Date
                btnApply.Enabled = True
            End If
        End With
    End Sub
    Private Sub btnDeleteProjectCost_Click(sender As Object, e As EventArgs) Handles btnDeleteProjectCost.Click
        If dgvProjectCostOnDate.CurrentRow Is Nothing Then Exit Sub
        dgvProjectCostOnDate.Rows.Remove(dgvProjectCostOnDate.CurrentRow)
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Each row of dgvBudgetOrRealCost holds three cells: the comment text, a List(Of CostInfo) of
    ''' budget costs, and a List(Of CostInfo) of real costs.
    ''' </summary>
    Private Sub btnAddBoRCost_Click(sender As Object, e As EventArgs) Handles btnAddBoRCost.Click
        With BudgetOrRealCostAddEditFrom
            .dgvBudgetCostOnDate.Rows.Clear()
            .dgvRealCostOnDate.Rows.Clear()
            .rtbComment.Text = ""
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK = True Then
                ' The dialog's two grids are read back row by row into CostInfo lists. If a cell
                ' cannot be converted by CDbl or CDate, an exception is raised before any row is
                ' added.
                Dim AddRowArgs(2) As Object : Dim CostItem As CostInfo : Dim aIContBudget As Int32 : Dim aIContReal As Int32
                AddRowArgs(0) = .rtbComment.Text

                Dim BudgList As New List(Of CostInfo) : Dim RealList As New List(Of CostInfo)
                For aIContBudget = 0 To .dgvBudgetCostOnDate.Rows.Count - 1
                    CostItem = New CostInfo
                    CostItem.CostValue = CDbl(.dgvBudgetCostOnDate.Rows.Item(aIContBudget).Cells(0).Value)
                    CostItem.CostDate = CDate(.dgvBudgetCostOnDate.Rows.Item(aIContBudget).Cells(1).Value)
                    BudgList.Add(CostItem)
                Next
                For aIContReal = 0 To .dgvRealCostOnDate.Rows.Count - 1
                    CostItem = New CostInfo
                    CostItem.CostValue = CDbl(.dgvRealCostOnDate.Rows.Item(aIContReal).Cells(0).Value)
                    CostItem.CostDate = CDate(.dgvRealCostOnDate.Rows.Item(aIContReal).Cells(1).Value)
                    RealList.Add(CostItem)
                Next

                AddRowArgs(1) = BudgList : AddRowArgs(2) = RealList
                ' The three-element array fills cells 0 to 2 of the new row in order.
                dgvBudgetOrRealCost.Rows.Add(AddRowArgs)
                btnApply.Enabled = True
            End If
        End With
    End Sub
    Private Sub btnEditBoRCost_Click(sender As Object, e As EventArgs) Handles btnEditBoRCost.Click
        If dgvBudgetOrRealCost.CurrentRow Is Nothing Then Exit Sub
        ' A fresh dialog instance is used here and disposed by Using, unlike the shared instance
        ' in the add handler.
        Using aBRF As New BudgetOrRealCostAddEditFrom
        With aBRF
            .rtbComment.Text = dgvBudgetOrRealCost.CurrentRow.Cells(0).Value
            ' The lists are taken from the row's cells by reference, so the refill below changes
            ' the row's own list objects.
            Dim aBudgetList As List(Of CostInfo) = dgvBudgetOrRealCost.CurrentRow.Cells(1).Value
            Dim aRealList As List(Of CostInfo) = dgvBudgetOrRealCost.CurrentRow.Cells(2).Value

            .dgvBudgetCostOnDate.Rows.Clear() : .dgvRealCostOnDate.Rows.Clear() : Dim aIBC, aIRC As Int32
            For aIBC = 0 To aBudgetList.Count - 1
                Dim aRowValues(1) As Object
                aRowValues(0) = aBudgetList(aIBC).CostValue
                ' Dates are shown in the dialog as short date strings and converted back with
                ' CDate on OK.
                aRowValues(1) = aBudgetList(aIBC).CostDate.ToShortDateString
                .dgvBudgetCostOnDate.Rows.Add(aRowValues)
            Next
            For aIRC = 0 To aRealList.Count - 1
                Dim aRowValues(1) As Object
                aRowValues(0) = aRealList(aIRC).CostValue
                aRowValues(1) = aRealList(aIRC).CostDate.ToShortDateString
                .dgvRealCostOnDate.Rows.Add(aRowValues)
            Next

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK = True Then
                dgvBudgetOrRealCost.CurrentRow.Cells(0).Value = .rtbComment.Text
                ' Cancelling leaves the lists untouched. On OK they are cleared and refilled from
                ' the dialog's grids, then assigned back to the cells.
                aBudgetList.Clear() : aRealList.Clear() : Dim aIContBudget As Int32 : Dim aIContReal As Int32
                Dim CostItem As CostInfo

                For aIContBudget = 0 To .dgvBudgetCostOnDate.Rows.Count - 1
                    CostItem = New CostInfo
                    CostItem.CostValue = CDbl(.dgvBudgetCostOnDate.Rows.Item(aIContBudget).Cells(0).Value)
                    CostItem.CostDate = CDate(.dgvBudgetCostOnDate.Rows.Item(aIContBudget).Cells(1).Value)
                    aBudgetList.Add(CostItem)
                Next
                For aIContReal = 0 To .dgvRealCostOnDate.Rows.Count - 1
                    CostItem = New CostInfo
                    CostItem.CostValue = CDbl(.dgvRealCostOnDate.Rows.Item(aIContReal).Cells(0).Value)
                    CostItem.CostDate = CDate(.dgvRealCostOnDate.Rows.Item(aIContReal).Cells(1).Value)
                    aRealList.Add(CostItem)
                Next

                dgvBudgetOrRealCost.CurrentRow.Cells(1).Value = aBudgetList
                dgvBudgetOrRealCost.CurrentRow.Cells(2).Value = aRealList
                btnApply.Enabled = True
            End If
        End With
        End Using
    End Sub
    Private Sub btnDeleteBoRCost_Click(sender As Object, e As EventArgs) Handles btnDeleteBoRCost.Click
        If dgvBudgetOrRealCost.CurrentRow Is Nothing Then Exit Sub
        dgvBudgetOrRealCost.Rows.Remove(dgvBudgetOrRealCost.CurrentRow)
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' A Custom format with a single-space CustomFormat is how the picker shows "no date". The
    ''' Custom format itself is the marker that makes repeat clicks exit early.
    ''' </summary>
    Private Sub btnSelectStartConstructionDate_Click(sender As Object, e As EventArgs) Handles btnSelectStartConstructionDate.Click
        If dtpStartConstructionDate.Format = DateTimePickerFormat.Custom Then Exit Sub
        dtpStartConstructionDate.CustomFormat = " "
        dtpStartConstructionDate.Text = ""
        dtpStartConstructionDate.Format = DateTimePickerFormat.Custom
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Picking or closing the calendar restores the Long format, which makes a blank date visible
    ''' again. Either event marks the form as changed.
    ''' </summary>
    Private Sub dtpStartConstructionDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartConstructionDate.ValueChanged, dtpStartConstructionDate.CloseUp
        If dtpStartConstructionDate.Format <> DateTimePickerFormat.Long Then
            dtpStartConstructionDate.Format = DateTimePickerFormat.Long
        End If
        btnApply.Enabled = True
    End Sub
    Private Sub mtbPower_Leave(sender As Object, e As EventArgs) Handles mtbPower.Leave
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same blanking as for the start date, with Format set before CustomFormat.
    ''' </summary>
    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        If dtpOnBalanceDate.Format = DateTimePickerFormat.Custom Then Exit Sub
        dtpOnBalanceDate.Text = ""
        dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
        dtpOnBalanceDate.CustomFormat = " "
        btnApply.Enabled = True
    End Sub

    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Long Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Long
        End If
        btnApply.Enabled = True
    End Sub


    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        ' All three attachment handlers pass the same fixed object kind ID together with this
        ' object's OID, so the values must match across them.
        Utils.AddAttachment(New AttachmentSettings With {.objectID = aOID, .objectKindID = "000000001864", .BtnApply = btnApply, .DGV = dgvAttachments})
    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click
        Utils.UpdateAttachment(New AttachmentSettings With {.objectID = aOID, .objectKindID = "000000001864", .BtnApply = btnApply, .DGV = dgvAttachments})
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click
        Utils.RemoveAttachment(New AttachmentSettings With {.objectID = aOID, .objectKindID = "000000001864", .BtnApply = btnApply, .DGV = dgvAttachments})
    End Sub
End Class
