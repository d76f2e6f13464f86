''' <summary>
''' Tests the main window's service functions by driving its dialogs: search and reset, the filter
''' for objects without a complete cost, copying costs to a new date, the change log, the default
''' cost date setting, and the about and support boxes. Each dialog's answer is set up through
''' UiHarness.OnDialog before the click that opens it, and the tests then check the harness's
''' recorded messages, the grid rows and the card's XML. Buildings are added through AddBuilding,
''' and dialog default instances are reset by Forget so that each test starts with new ones.
''' </summary>
Public Class ServiceJobsTests

    ' Adds buildings through the building dialog; a building with a cost gets it through the cost dialog.
    Private Shared Sub AddBuilding(main As EstateCard.MainForm, name As String, withCost As Boolean)
        ' The building dialog's handler is set up before btnBuildingAdd is clicked below; with a
        ' cost, two dialogs are answered in turn.
        UiHarness.OnDialog(Of EstateCard.BuildingAddEditForm)(
            Sub(f)
                f.TextBoxName.Text = name
                f.cbBuildingDest.SelectedIndex = 0
                If withCost Then
                    ' Posted, so that the cost dialog opens outside this handler and gets answered in turn.
                    f.TabControl1.SelectedTab = f.TabPage2
                    ' Button4 opens the cost dialog from inside the building dialog; after that
                    ' dialog is answered, btnOk saves the building together with its cost.
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        f.Button4.PerformClick()
                                                        f.btnOk.PerformClick()
                                                    End Sub))
                Else
                    f.btnOk.PerformClick()
                End If
            End Sub)
        If withCost Then
            ' This handler is registered second because the cost dialog opens from inside the
            ' building dialog, after the building handler has already run.
            UiHarness.OnDialog(Of EstateCard.FormCost)(
                Sub(c)
                    ' Picks the kind at index 1, an amount of 1000 and a cost date of 1 January
                    ' 2025; Button2 confirms the cost.
                    c.ComboBox4.SelectedIndex = 1
                    c.MaskedTextBox5.Text = "1000"
                    c.DateTimePicker1.Value = New Date(2025, 1, 1)
                    c.Button2.PerformClick()
                End Sub)
        End If
        ' The buildings tab is selected and events are pumped for 100 ms before btnBuildingAdd is
        ' clicked.
        main.TabControl1.SelectedTab = main.TabPage2
        UiHarness.DoEventsFor(100)
        main.btnBuildingAdd.PerformClick()
        Forget()
    End Sub

    ' The dialogs' default instances are dropped after use, so that each test gets a fresh one.
    Private Shared Sub Forget()
        ' Assigning Nothing to a My.Forms default instance disposes it, and the next access
        ' through My.Forms creates a new one.
        With EstateCard.My.MyProject.Forms
            .FormCost = Nothing : .Properties = Nothing : .Form11 = Nothing : .AboutBox1 = Nothing : .SupportBox = Nothing
        End With
    End Sub

    Private Shared Function Names(grid As DataGridView) As String()
        ' Column 1 of each row holds the object name; taking the rows in display order lets tests
        ' check both which objects are shown and their order.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    Private Shared Sub Find(main As EstateCard.MainForm, text As String)
        ' The box is focused and events are pumped before the text is set, so any handling tied to
        ' entering the box runs before the text is typed.
        main.FindEdit.Focus()
        UiHarness.DoEventsFor(50)
        main.FindEdit.Text = text
        main.FindButton.PerformClick()
    End Sub

    <Fact>
    Public Sub FindFiltersTheGridsAndClearAndRefreshShowEveryObjectAgain()
        Dim main = UiHarness.StartMain()
        AddBuilding(main, "Школа", False)
        AddBuilding(main, "Гараж", False)

        ' A search with no match shows one message and leaves both rows in the grid instead of
        ' emptying it.
        Find(main, "нет такого")
        Assert.Equal({"Данные не найдены."}, UiHarness.Messages)
        Assert.Equal(2, main.DGV_Building.Rows.Count)

        ' Case is ignored.
        Find(main, "школа")
        Assert.Equal({"Школа"}, Names(main.DGV_Building))

        ' ToolStripButton4 clears the search: both rows come back and the box shows its prompt
        ' text again.
        main.ToolStripButton4.PerformClick()
        Assert.Equal({"Школа", "Гараж"}, Names(main.DGV_Building))
        Assert.Equal("Поиск имущества по всем реестрам", main.FindEdit.Text)

        ' Only the grid rows are removed, not the card data, so ToolStripButton5 has to rebuild
        ' them from the card; the single message left over is the one from the failed search, so
        ' the refresh adds no message.
        main.DGV_Building.Rows.Clear()
        main.ToolStripButton5.PerformClick()
        Assert.Equal({"Школа", "Гараж"}, Names(main.DGV_Building))
        Assert.Single(UiHarness.Messages)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub InvalidCostFilterShowsOnlyObjectsWithoutACompleteCostUntilReset()
        Dim main = UiHarness.StartMain()
        AddBuilding(main, "Школа", True)
        AddBuilding(main, "Гараж", False)
        ' Adding a building together with a cost must leave nothing in Unexpected.
        Assert.Empty(UiHarness.Unexpected)

        ' Index 0 keeps only the objects that lack a complete cost: Школа has one, so only Гараж
        ' remains.
        main.tscbShowInvalidCostsObjects.SelectedIndex = 0
        main.tsbtnInvalidCostsObjectsApply.PerformClick()
        Assert.Equal({"Гараж"}, Names(main.DGV_Building))

        ' With index 1 both buildings are listed again.
        main.tscbShowInvalidCostsObjects.SelectedIndex = 1
        main.tsbtnInvalidCostsObjectsApply.PerformClick()
        Assert.Equal({"Школа", "Гараж"}, Names(main.DGV_Building))

        main.tscbShowInvalidCostsObjects.SelectedIndex = 0
        main.tsbtnInvalidCostsObjectsApply.PerformClick()
        ' The default button resets the selection to none (-1) and shows all objects again, even
        ' right after a filter was applied.
        main.tsbtnInvalidCostsObjectsDefault.PerformClick()
        Assert.Equal(-1, main.tscbShowInvalidCostsObjects.SelectedIndex)
        Assert.Equal({"Школа", "Гараж"}, Names(main.DGV_Building))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub CopyCostOnDateAppendsACopyOfTheLatestCostAndSavesTheCard()
        Dim main = UiHarness.StartMain()
        AddBuilding(main, "Школа", True)

        ' Cancelling the copy dialog shows no message and leaves the single cost in place.
        UiHarness.OnDialog(Of EstateCard.CopyCostOnDateForm)(Sub(f) f.btnCancel.PerformClick())
        main.miCopyCostOnDate.PerformClick()
        Assert.Empty(UiHarness.Messages)
        Assert.Single(main.XMLOrg.SelectNodes("meta/Buildings/Building/EstateCostOnDates/EstateCostOnDate"))

        ' Confirming with 1 January 2026 appends a second cost dated that day, copying the value
        ' and kind of the 2025 cost and marking it IsCopy 1 and IsModified 0.
        UiHarness.OnDialog(Of EstateCard.CopyCostOnDateForm)(
            Sub(f)
                f.dtpDate.Value = New Date(2026, 1, 1)
                f.btnOk.PerformClick()
            End Sub)
        main.miCopyCostOnDate.PerformClick()

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal({"Стоимости скопированы."}, UiHarness.Messages)
        ' The card is reloaded from Data\Org.xml, so the copy has to be saved to disk and not only
        ' held in XMLOrg.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Dim costs = saved.SelectNodes("meta/Buildings/Building/EstateCostOnDates/EstateCostOnDate")
        Assert.Equal(2, costs.Count)
        Assert.Equal(New Date(2026, 1, 1), CDate(costs(1)("CostDate").InnerText))
        Assert.Equal(costs(0)("BalanceCostValue").InnerText, costs(1)("BalanceCostValue").InnerText)
        Assert.Equal(costs(0)("CostKindID").InnerText, costs(1)("CostKindID").InnerText)
        Assert.Equal({"1", "0"}, {costs(1)("IsCopy").InnerText, costs(1)("IsModified").InnerText})
        ' Column 8 of the building row now shows the newest cost date, 01.01.2026.
        Assert.Equal("01.01.2026", CDate(main.DGV_Building.Rows(0).Cells(8).Value).ToString("dd.MM.yyyy"))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ChangeLogListsTheAddedBuilding()
        Dim main = UiHarness.StartMain()
        AddBuilding(main, "Школа", False)
        Dim rows As String()() = Nothing
        ' ToolStripButton3 opens the change log; its rows are read inside the handler, before
        ' Button2 closes it, while its grid is still filled.
        UiHarness.OnDialog(Of EstateCard.Form11)(
            Sub(f)
                rows = f.DGV_History.Rows.Cast(Of DataGridViewRow)().
                    Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray()).ToArray()
                f.Button2.PerformClick()
            End Sub)

        main.ToolStripButton3.PerformClick()
        Forget()

        Assert.Empty(UiHarness.Unexpected)
        ' There is exactly one history entry: cells 1 to 3 hold the action, the object type and an
        ' empty value, and cell 4 mentions the building name.
        Dim row = Assert.Single(rows)
        Assert.Equal({"добавление", "Здание", ""}, row.Skip(1).Take(3).ToArray())
        Assert.Contains("Школа", row(4))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub SettingsStoreTheDefaultCostDateAndClearIt()
        Dim main = UiHarness.StartMain()
        ' ToolStripMenuItem2 opens the settings dialog; Button1 stores the chosen date in XMLLocal
        ' and marks the card as edited, both in OrgIsEdited and in the status bar.
        UiHarness.OnDialog(Of EstateCard.Properties)(
            Sub(f)
                f.DateTimePicker1.Value = New Date(2025, 7, 1)
                f.Button1.PerformClick()
            End Sub)
        main.ToolStripMenuItem2.PerformClick()
        Forget()
        Assert.Equal(New Date(2025, 7, 1), CDate(main.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText))
        Assert.Equal({"True", "Изменено"}, {CStr(main.OrgIsEdited), main.ToolStripStatusLabel2.Text})

        ' These card fields get values before ToolStripButton1 saves; Local.xml is then read back
        ' from disk to check the stored date.
        main.mtbInn.Text = "4343000000"
        main.mtbExecutorName.Text = "Иванов И. И."
        main.mtbExecutorPhone.Text = "8 (8332) 00-00-00"
        main.ToolStripButton1.PerformClick()
        Dim local As New XmlDocument
        local.Load(Path.Combine(UiHarness.AppDir, "Data", "Local.xml"))
        Assert.Equal(New Date(2025, 7, 1), CDate(local.SelectSingleNode("meta/DefaultCostDate").InnerText))

        Dim shown As Date
        ' On reopening, the dialog shows the stored date; BtnCalendarClear followed by Button1
        ' leaves the DefaultCostDate node in place with empty text.
        UiHarness.OnDialog(Of EstateCard.Properties)(
            Sub(f)
                shown = f.DateTimePicker1.Value.Date
                f.BtnCalendarClear.PerformClick()
                f.Button1.PerformClick()
            End Sub)
        main.ToolStripMenuItem2.PerformClick()
        Forget()
        Assert.Equal(New Date(2025, 7, 1), shown)
        Assert.Equal("", main.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub AboutAndSupportBoxesShowTheProgramAndTheContacts()
        Dim main = UiHarness.StartMain()
        Dim about As String() = Nothing
        ' The title and the version label are read before OKButton closes the box; only the
        ' version prefix is checked.
        UiHarness.OnDialog(Of EstateCard.AboutBox1)(
            Sub(f)
                about = {f.Text, f.LabelVersion.Text}
                f.OKButton.PerformClick()
            End Sub)
        main.ОПрограммеToolStripMenuItem.PerformClick()
        Assert.Equal("О программе Карта учета", about(0))
        Assert.StartsWith("Version 2.2.3.", about(1))

        Dim support As String() = Nothing
        ' The support box's title, phone and e-mail link are read before btnOk closes it.
        UiHarness.OnDialog(Of EstateCard.SupportBox)(
            Sub(f)
                support = {f.Text, f.lblPhoneValue.Text, f.linkEmailValue.Text}
                f.btnOk.PerformClick()
            End Sub)
        main.tsSupportMenuItem.PerformClick()
        Forget()
        Assert.Equal({"Техническая поддержка", "(1234) 567-890", "it@hd.example"}, support)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub
End Class
