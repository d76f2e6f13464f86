''' <summary>
''' Checks the main window through UiHarness: each test starts it, acts on controls directly or by
''' answering the dialogs they open, then reads grids, labels, recorded messages and XML before
''' closing it. Each dialog answer is registered before the button that opens that dialog is
''' pressed.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub AddingABuildingUpdatesTheBuildingsStatLabel()
        Dim main = UiHarness.StartMain()
        ' The test expects an empty register at start, so the label counts 0 of 0.
        Assert.StartsWith("Объектов 0 из 0.", main.L_Building_Stat.Text)
        UiHarness.OnDialog(Of EstateCard.BuildingAddEditForm)(
            Sub(f)
                f.TextBoxName.Text = "Школа"
                f.cbBuildingDest.SelectedIndex = 0
                f.btnOk.PerformClick()
            End Sub)

        ' The add button is on the buildings page, which is selected and given time to be handled
        ' before the click.
        main.TabControl1.SelectedTab = main.TabPage2
        UiHarness.DoEventsFor(300)
        main.btnBuildingAdd.PerformClick()

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal(1, main.DGV_Building.Rows.Count)
        Assert.Equal("Школа", main.DGV_Building.Rows(0).Cells(1).Value)
        Assert.StartsWith("Объектов 1 из 1.", main.L_Building_Stat.Text)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ClassifierComboFillsItsCodeAndDropsTextNotInTheList()
        Dim main = UiHarness.StartMain()
        ' Picking the first item writes its code into the masked box beside it.
        main.cbOkato.SelectedIndex = 0
        Assert.Equal("33240501000", main.mtbOkatoValue.Text)

        ' Moving focus away and pumping events runs the leave check, which drops text that matches
        ' no item.
        main.cbOkved.Focus()
        main.cbOkved.Text = "нет такого кода"
        main.mtbOkvedValue.Focus()
        UiHarness.DoEventsFor(100)

        Assert.Equal("", main.cbOkved.Text)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub SaveWithoutInnShowsTheRequiredFieldsMessage()
        Dim main = UiHarness.StartMain()
        main.mtbExecutorName.Text = "Иванов И. И."
        main.mtbExecutorPhone.Text = "8 (8332) 00-00-00"

        ' The first save fails: the message names INN and the in-memory node stays empty.
        main.ToolStripButton1.PerformClick()

        Assert.Single(UiHarness.Messages, Function(m) m.Contains("должны быть заполнены") AndAlso m.Contains("""ИНН"""))
        Assert.Equal("", main.XMLOrg.SelectSingleNode("meta/Org/Inn").InnerText)

        ' The second save passes, so one message remains and the file on disk holds the INN.
        main.mtbInn.Text = "4343000000"
        main.ToolStripButton1.PerformClick()

        Assert.Single(UiHarness.Messages, Function(m) m.Contains("должны быть заполнены"))
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal("4343000000", saved.SelectSingleNode("meta/Org/Inn").InnerText)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub TabPagesHoldTheGridsInTheOrderTabSelectingExpects()
        Dim main = UiHarness.StartMain()
        Dim pages = main.TabControl1.TabPages
        ' Page 1 holds the nested tab control; pages 2 onward hold the grids in the order of this
        ' array.
        Assert.Same(pages(1), main.TabControl2.Parent)
        Dim grids As DataGridView() = {main.DGV_Building, main.DGV_Apartment, main.DGV_Barn, main.DGV_Communication,
                                       main.DGV_Transport, main.DGV_Stuff, main.DGV_Lot, main.DGV_LotPart, main.DGV_UnderConstruction}
        For i = 0 To grids.Length - 1
            Assert.Same(pages(i + 2), grids(i).Parent)
        Next
        UiHarness.CloseMain()
    End Sub
End Class
