' Button and menu handlers on the main form for the object grids. Each record handler reads the
' record's OID from the first cell of the grid's current row and returns early when no row is
' selected. Add, edit and copy open an add/edit dialog modally, and the pair of aOID and copyOID
' values passed in tells the dialog which of the three actions it is doing. Delete removes the
' grid row only after DeleteRecord reports success, and the copy handlers call SaveOrg once the
' dialog closes. The invalid-cost filter handlers disable the search and filter buttons around
' LoadEstate, and the import items pass a mode to ImportCardFromExcel.
Partial Public Class MainForm

    Private Sub btnDeleteUnderConstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteUnderConstruction.Click
        If DGV_UnderConstruction.CurrentRow Is Nothing Then Return
        ' The grid row is removed only when DeleteRecord returns True, so a failed or refused
        ' delete leaves the row in place. The grid's statistics label goes in as the last
        ' argument.
        If DeleteRecord("UnderConstruction", DGV_UnderConstruction.CurrentRow.Cells(0).Value, False, L_UnderConstruction_Stat) Then
            DGV_UnderConstruction.Rows.Remove(DGV_UnderConstruction.CurrentRow)
        End If
    End Sub

    Private Sub btnCopyUnderConstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyUnderConstruction.Click
        If DGV_UnderConstruction.CurrentRow Is Nothing Then Return
        Dim copyOID As String = DGV_UnderConstruction.CurrentRow.Cells(0).Value
        Dim childForm As New UnderConstructionAddEditForm()
        With childForm
            ' An empty aOID with a filled copyOID is the copy combination. Add passes both empty,
            ' and edit passes the row's OID as aOID with an empty copyOID.
            .aOID = String.Empty
            .copyOID = copyOID
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            ' ShowDialog blocks until the dialog closes. A form shown modally is not disposed when
            ' it closes, so the explicit Dispose releases it.
            .ShowDialog()
            .Dispose()
        End With
        ' SaveOrg runs only after the modal dialog has closed, so it comes after any record the
        ' dialog wrote. Its Boolean result is not acted on.
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub timerSaver_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerSaver.Tick
        ' Each tick saves only when CheckText passes. Otherwise it calls GetCheckFieldsMessage
        ' instead, and it does so again on every tick until the fields pass.
        If CheckText() Then SaveOrg() Else GetCheckFieldsMessage()
    End Sub

    Private Sub btnCopyCharacteristic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyCharacteristic.Click
        Dim copyOID As String
        If DGV_EstateCharacteristic.CurrentRow Is Nothing Then Exit Sub
        copyOID = DGV_EstateCharacteristic.CurrentRow.Cells(0).Value
        ' This dialog is reached through its class name, not a new instance, so values set on
        ' earlier calls persist. Setting both copyOID and aOID here keeps an earlier edit's OID
        ' from carrying into the copy. The form is not disposed afterwards.
        EstateCharacteristicAddEditForm.copyOID = copyOID
        EstateCharacteristicAddEditForm.aOID = ""
        EstateCharacteristicAddEditForm.Text = "Копирование объекта"
        EstateCharacteristicAddEditForm.ShowDialog()
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub btnCopyEstateBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyEstateBalance.Click
        Dim copyOID As String
        If DGV_EstateBalance.CurrentRow Is Nothing Then Exit Sub
        copyOID = DGV_EstateBalance.CurrentRow.Cells(0).Value
        ' Follows the same name-based dialog pattern as the characteristic copy above.
        EstateBalanceAddEditForm.copyOID = copyOID
        EstateBalanceAddEditForm.aOID = ""
        EstateBalanceAddEditForm.Text = "Копирование объекта"
        EstateBalanceAddEditForm.ShowDialog()
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub btnCopyEstateControlledBusiness_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyEstateControlledBusiness.Click
        Dim copyOID As String
        If DGV_EstateControlledBusiness.CurrentRow Is Nothing Then Exit Sub
        copyOID = DGV_EstateControlledBusiness.CurrentRow.Cells(0).Value
        ' Follows the same name-based dialog pattern, here for the controlled-business grid.
        EstateControlledBusinessAddEditForm.copyOID = copyOID
        EstateControlledBusinessAddEditForm.aOID = ""
        EstateControlledBusinessAddEditForm.Text = "Копирование объекта"
        EstateControlledBusinessAddEditForm.ShowDialog()
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub btnCopyEstateFunds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyEstateFunds.Click
        Dim copyOID As String
        If DGV_Funds.CurrentRow Is Nothing Then Exit Sub
        copyOID = DGV_Funds.CurrentRow.Cells(0).Value
        ' Follows the same pattern for the funds grid, through FormEstateFunds.
        FormEstateFunds.copyOID = copyOID
        FormEstateFunds.aOID = ""
        FormEstateFunds.Text = "Копирование объекта"
        FormEstateFunds.ShowDialog()
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub btnPartWriteOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartWriteOff.Click
        If DGV_Stuff.CurrentRow Is Nothing Then Exit Sub
        ' Only aOID is set for a partial write-off, so the dialog works on the selected stuff
        ' record itself and no copyOID is involved. SaveOrg follows when it closes.
        PartWriteOff.aOID = DGV_Stuff.CurrentRow.Cells(0).Value
        PartWriteOff.Text = "Частичное списание"
        PartWriteOff.ShowDialog()
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub tsbtnInvalidCostsObjectsApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnInvalidCostsObjectsApply.Click
        ' SelectedIndex is -1 when nothing is chosen in the combo box, and the handler then does
        ' nothing.
        If tscbShowInvalidCostsObjects.SelectedIndex = -1 Then Exit Sub

        ' The search and filter buttons are disabled while LoadEstate runs, so none of them can
        ' start another load on top of this one.
        FindButton.Enabled = False
        ToolStripButton4.Enabled = False
        tsbtnInvalidCostsObjectsApply.Enabled = False
        tsbtnInvalidCostsObjectsDefault.Enabled = False

        filterSettings.ShowObjectsWithInvalidCosts = False
        LoadEstate()

        ' The buttons are re-enabled only after LoadEstate returns normally. If it throws, they
        ' stay disabled.
        FindButton.Enabled = True
        ToolStripButton4.Enabled = True
        tsbtnInvalidCostsObjectsApply.Enabled = True
        tsbtnInvalidCostsObjectsDefault.Enabled = True
    End Sub

    Private Sub tsbtnInvalidCostsObjectsDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnInvalidCostsObjectsDefault.Click
        ' The filter settings are reset to their defaults before the reload, so LoadEstate runs
        ' with the default invalid-cost setting.
        SetFilterSettingsShowObjectsWithInvalidCostsDefault()

        FindButton.Enabled = False
        ToolStripButton4.Enabled = False
        tsbtnInvalidCostsObjectsApply.Enabled = False
        tsbtnInvalidCostsObjectsDefault.Enabled = False

        LoadEstate()

        FindButton.Enabled = True
        ToolStripButton4.Enabled = True
        tsbtnInvalidCostsObjectsApply.Enabled = True
        tsbtnInvalidCostsObjectsDefault.Enabled = True
    End Sub


    ''' <summary>
    ''' Add passes IsRefreshStats True and ParamCount 1, the same as copy. Unlike copy, it does not
    ''' call SaveOrg afterwards.
    ''' </summary>
    Private Sub btnAddIntellectualPropertyItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddIntellectualPropertyItem.Click
        Dim childForm As New IntellectualPropertyItemAddEditForm()
        With childForm
            .aOID = ""
            .copyOID = ""
            .IsRefreshStats = True
            .Text = "Добавление объекта"
            .ParamCount = 1
            .ShowDialog()
            .Dispose()
        End With
    End Sub
    Private Sub btnEditIntellectualPropertyItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditIntellectualPropertyItem.Click
        If dgvIntellectualPropertyItem.CurrentRow Is Nothing Then Exit Sub
        Dim aOID As String = dgvIntellectualPropertyItem.CurrentRow.Cells(0).Value
        Dim childForm As New IntellectualPropertyItemAddEditForm()
        With childForm
            ' Edit passes IsRefreshStats False and leaves ParamCount unset, unlike add and copy.
            .IsRefreshStats = False
            .aOID = aOID
            .copyOID = ""
            .Text = "Редактирование объекта"
            .ShowDialog()
            .Dispose()
        End With
    End Sub
    Private Sub btnDeleteIntellectualPropertyItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteIntellectualPropertyItem.Click
        If dgvIntellectualPropertyItem.CurrentRow Is Nothing Then Exit Sub
        ' The grid row is removed only when DeleteRecord succeeds, with
        ' L_IntellectualPropertyItem_Stat as the statistics label.
        If DeleteRecord("IntellectualPropertyItem", dgvIntellectualPropertyItem.CurrentRow.Cells(0).Value, False, L_IntellectualPropertyItem_Stat) Then
            dgvIntellectualPropertyItem.Rows.Remove(dgvIntellectualPropertyItem.CurrentRow)
        End If
    End Sub
    Private Sub btnCopyIntellectualPropertyItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyIntellectualPropertyItem.Click
        If dgvIntellectualPropertyItem.CurrentRow Is Nothing Then Exit Sub
        ' The selected row's OID becomes copyOID while aOID stays empty, which is the copy
        ' combination for this dialog.
        Dim copyOID As String = dgvIntellectualPropertyItem.CurrentRow.Cells(0).Value
        Dim childForm As New IntellectualPropertyItemAddEditForm()
        With childForm
            .aOID = String.Empty
            .copyOID = copyOID
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
            .Dispose()
        End With
        If Not SaveOrg() Then
        End If
    End Sub

    ''' <summary>
    ''' The motor-road handlers mirror the intellectual-property handlers above, using
    ''' MotorRoadAddEditForm and dgvMotorRoad.
    ''' </summary>
    Private Sub btnAddMotorRoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMotorRoad.Click
        Dim childForm As New MotorRoadAddEditForm()
        With childForm
            .aOID = ""
            .copyOID = ""
            .IsRefreshStats = True
            .Text = "Добавление объекта"
            .ParamCount = 1
            .ShowDialog()
            .Dispose()
        End With
    End Sub
    Private Sub btnEditMotorRoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditMotorRoad.Click
        If dgvMotorRoad.CurrentRow Is Nothing Then Exit Sub
        ' The first cell of the current row holds the OID that is passed as aOID for editing.
        Dim aOID As String = dgvMotorRoad.CurrentRow.Cells(0).Value
        Dim childForm As New MotorRoadAddEditForm()
        With childForm
            .IsRefreshStats = False
            .aOID = aOID
            .copyOID = ""
            .Text = "Редактирование объекта"
            .ShowDialog()
            .Dispose()
        End With
    End Sub
    Private Sub btnDeleteMotorRoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteMotorRoad.Click
        If dgvMotorRoad.CurrentRow Is Nothing Then Exit Sub
        ' The row leaves dgvMotorRoad only when DeleteRecord returns True.
        If DeleteRecord("MotorRoad", dgvMotorRoad.CurrentRow.Cells(0).Value, False, L_MotorRoad_Stat) Then
            dgvMotorRoad.Rows.Remove(dgvMotorRoad.CurrentRow)
        End If
    End Sub
    Private Sub btnCopyMotorRoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyMotorRoad.Click
        If dgvMotorRoad.CurrentRow Is Nothing Then Exit Sub
        Dim copyOID As String = dgvMotorRoad.CurrentRow.Cells(0).Value
        Dim childForm As New MotorRoadAddEditForm()
        With childForm
            .aOID = String.Empty
            .copyOID = copyOID
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
            .Dispose()
        End With
        ' After a motor-road copy, SaveOrg runs once the dialog is closed and disposed.
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub miImportLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImportLeave.Click
        ' Both import menu items share ImportCardFromExcel and differ only in the ImportCardType
        ' mode they pass.
        ImportCardFromExcel(EstateCardImport.ImportCardType.ModeLeave)
    End Sub

    Private Sub miImportChangeCost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImportChangeCost.Click
        ImportCardFromExcel(EstateCardImport.ImportCardType.ModeChangeCost)
    End Sub

    Private Sub tsSupportMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSupportMenuItem.Click
        ' SupportBox is shown through its class name, so the same instance is reused on every
        ' click.
        SupportBox.ShowDialog()
    End Sub

End Class
