''' <summary>
''' Lots and lot parts from their tabs: add (with a cadastral cost and an object on the lot), edit,
''' copy and delete through the main window's buttons, and the required-field message.
''' </summary>
Public Class LotTests

    ''' <summary>
    ''' Shared by both tests that check a refused save.
    ''' </summary>
    Private Const RequiredMessage As String = "Поля, выделенные жирным, должны быть заполнены!"

    ''' <summary>
    ''' Queues FormCadCost's answer (after the handler of the dialog that opens it): a value on a
    ''' date, then OK.
    ''' </summary>
    Private Shared Sub AnswerCadCost(value As String, costDate As Date)
        UiHarness.OnDialog(Of FormCadCost)(
            Sub(c)
                c.mtbCostValue.Text = value
                c.dtpCostDate.Value = costDate
                c.btnOk.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Queues ObjectOnLotForm's answer: the first building of the card.</summary>
    Private Shared Sub AnswerBuilding()
        UiHarness.OnDialog(Of ObjectOnLotForm)(
            Sub(o)
                ' Index 0 in both boxes: the first object kind, which the assertions expect to be
                ' Constr/Building, and the first building on the card.
                o.cbObjectKind.SelectedIndex = 0
                o.cbObject.SelectedIndex = 0
                o.btnOk.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Opens the objects page and adds the building there, as a user would.</summary>
    Private Shared Sub AddObject(tabs As TabControl, page As TabPage, button As Button)
        ' The page is selected first so its button is the one a user could reach.
        tabs.SelectedTab = page
        button.PerformClick()
    End Sub

    ''' <summary>Puts one building on the card, for ObjectOnLotForm to offer.</summary>
    Private Shared Sub AddBuilding(main As MainForm)
        ' Added to main.XMLOrg only, not saved to disk, with just the OID, name and register
        ' number.
        Dim b = main.XMLOrg.CreateElement("Building")
        b.InnerXml = "<OID>000000000B01</OID><Name>Склад</Name><RegisterNo>R-1</RegisterNo>"
        main.XMLOrg.SelectSingleNode("meta/Buildings").AppendChild(b)
    End Sub

    <Fact>
    Public Sub LotAddEditCopyDelete()
        Dim main = UiHarness.StartMain()
        ' One building on the card so ObjectOnLotForm has an object to offer.
        AddBuilding(main)
        main.TabControl1.SelectedTab = main.tpLots
        ' Gives the window time to handle the tab switch before the grid is used.
        UiHarness.DoEventsFor(300)
        Dim grid = main.DGV_Lot

        ' Add: cadastral number, area, one cadastral cost and the building on the lot.
        UiHarness.OnDialog(Of LotAddEditForm)(
            Sub(f)
                f.TextBoxCadNo.Text = "50:01:0000001:1"
                f.mtbDeclareSpace.Text = "1200"
                f.Button4.PerformClick()
                AddObject(f.TabControl1, f.tpObjects, f.btnAddObject)
                f.Button1.PerformClick()
            End Sub)
        ' Queued after the lot form's handler, in the order the dialogs open: FormCadCost from
        ' Button4, then ObjectOnLotForm from btnAddObject.
        AnswerCadCost("1500000", New Date(2024, 1, 1))
        AnswerBuilding()
        main.btnAddLot.PerformClick()
        Dim lots = main.XMLOrg.SelectNodes("meta/Lots/Lot")
        Assert.Equal(1, lots.Count)
        Dim lot = lots(0)
        Assert.Equal("50:01:0000001:1", lot("CadNo").InnerText)
        Assert.Equal("1500000", lot.SelectSingleNode("CadastreCostOnDates/CadastreCostOnDate/CostValue").InnerText)
        ' The object on the lot links the building's OID, its kind and the lot's own OID.
        Assert.Equal({"000000000B01", "Constr/Building", lot("OID").InnerText},
                     {lot.SelectSingleNode("Objects/ObjectOnLot/ObjectID").InnerText,
                      lot.SelectSingleNode("Objects/ObjectOnLot/ObjectKind").InnerText,
                      lot.SelectSingleNode("Objects/ObjectOnLot/LotID").InnerText})
        Assert.Equal(1, grid.Rows.Count)
        ' Grid cells 0, 1, 4 and 6: OID, cadastral number, area and cost.
        Assert.Equal({lot("OID").InnerText, "50:01:0000001:1", "1200", "1500000"},
                     {grid.Rows(0).Cells(0).Value, grid.Rows(0).Cells(1).Value, grid.Rows(0).Cells(4).Value, grid.Rows(0).Cells(6).Value})
        Assert.Contains("1500000", main.L_Lot_Stat.Text)
        Assert.Equal("append", main.XMLHistory.SelectSingleNode("meta/Lot/type").InnerText)

        ' Edit: the dialog shows the saved record; a later cost becomes the lot's cost.
        grid.CurrentCell = grid.Rows(0).Cells(1)
        ' The current cell set above picks row 0, the lot the edit dialog opens on.
        UiHarness.OnDialog(Of LotAddEditForm)(
            Sub(f)
                ' The dialog is checked for the saved cadastral number and object before anything
                ' changes.
                Assert.Equal("50:01:0000001:1", f.TextBoxCadNo.Text)
                Assert.Equal(1, f.dgvObjects.Rows.Count)
                f.mtbDeclareSpace.Text = "1300"
                f.Button4.PerformClick()
                f.Button1.PerformClick()
            End Sub)
        AnswerCadCost("2000000", New Date(2025, 1, 1))
        main.btnEditLot.PerformClick()
        ' Both costs are kept; the grid and status label show the later one, 2000000.
        Assert.Equal(2, lot.SelectNodes("CadastreCostOnDates/CadastreCostOnDate").Count)
        Assert.Equal("1300", lot("DeclareSpace").InnerText)
        Assert.Equal(1, lot.SelectNodes("Objects/ObjectOnLot").Count)
        Assert.Equal("2000000", grid.Rows(0).Cells(6).Value)
        Assert.Contains("2000000", main.L_Lot_Stat.Text)

        ' Copy: OK saves a new lot with the costs and objects of the source.
        UiHarness.OnDialog(Of LotAddEditForm)(Sub(f) f.Button1.PerformClick())
        main.btnCopyLot.PerformClick()
        lots = main.XMLOrg.SelectNodes("meta/Lots/Lot")
        Assert.Equal(2, lots.Count)
        Assert.NotEqual(lots(0)("OID").InnerText, lots(1)("OID").InnerText)
        Assert.Equal(2, lots(1).SelectNodes("CadastreCostOnDates/CadastreCostOnDate").Count)
        ' The copy's object points at the copy's new OID, not at the source lot.
        Assert.Equal(lots(1)("OID").InnerText, lots(1).SelectSingleNode("Objects/ObjectOnLot/LotID").InnerText)
        Assert.Equal(2, grid.Rows.Count)

        ' Delete the copy after the confirmation.
        grid.CurrentCell = grid.Rows(1).Cells(1)
        ' Row 1 is the copy; the queued Yes answers the delete confirmation.
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        main.btnDeleteLot.PerformClick()
        Assert.Equal(1, main.XMLOrg.SelectNodes("meta/Lots/Lot").Count)
        Assert.Equal(1, grid.Rows.Count)

        ' A lot without its cadastral number is refused with the usual message.
        UiHarness.OnDialog(Of LotAddEditForm)(
            Sub(f)
                ' A field other than the cadastral number is filled; OK leaves the form visible
                ' and Button2 then closes it without saving.
                f.TextBoxUsingWay.Text = "под склад"
                f.Button1.PerformClick()
                Assert.True(f.Visible)
                f.Button2.PerformClick()
            End Sub)
        main.btnAddLot.PerformClick()
        Assert.Contains(RequiredMessage, UiHarness.Messages)
        Assert.Equal(1, main.XMLOrg.SelectNodes("meta/Lots/Lot").Count)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub LotPartAddEditCopyDelete()
        Dim main = UiHarness.StartMain()
        AddBuilding(main)
        ' A lot with a fixed OID and cadastral number, in memory only, for cbLot to offer at index
        ' 0.
        Dim lotNode = main.XMLOrg.CreateElement("Lot")
        lotNode.InnerXml = main.AddNodeLot()
        lotNode("OID").InnerText = "000000000L01"
        lotNode("CadNo").InnerText = "50:01:0000001:7"
        main.XMLOrg.SelectSingleNode("meta/Lots").AppendChild(lotNode)
        main.TabControl1.SelectedTab = main.tbLotParts
        UiHarness.DoEventsFor(300)
        Dim grid = main.DGV_LotPart

        ' Without its lot the part is refused with the usual message; the form stays open.
        UiHarness.OnDialog(Of LotPartAddEditForm)(
            Sub(f)
                ' The first OK comes before a lot is chosen and is refused while the form stays
                ' open; the same handler then chooses the lot, a cost and the building, and saves.
                f.TextBoxNom.Text = "1"
                f.Button1.PerformClick()
                Assert.True(f.Visible)
                Assert.Contains(RequiredMessage, UiHarness.Messages)
                f.cbLot.SelectedIndex = 0
                f.Button4.PerformClick()
                AddObject(f.TabControl1, f.tpObjects, f.btnAddObject)
                f.Button1.PerformClick()
            End Sub)
        AnswerCadCost("300000", New Date(2024, 1, 1))
        AnswerBuilding()
        main.btnAddLotPart.PerformClick()
        Dim parts = main.XMLOrg.SelectNodes("meta/LotParts/LotPart")
        Assert.Equal(1, parts.Count)
        Dim part = parts(0)
        ' The part's ObjectID is the lot's OID; its cost and object come from the queued answers.
        Assert.Equal({"000000000L01", "1", "300000", "000000000B01"},
                     {part("ObjectID").InnerText, part("Nom").InnerText,
                      part.SelectSingleNode("CadastreCostOnDates/CadastreCostOnDate/CostValue").InnerText,
                      part.SelectSingleNode("Objects/ObjectOnLot/ObjectID").InnerText})
        ' Grid cell 2 shows the lot's cadastral number rather than its OID.
        Assert.Equal({part("OID").InnerText, "1", "50:01:0000001:7", "300000"},
                     {grid.Rows(0).Cells(0).Value, grid.Rows(0).Cells(1).Value, grid.Rows(0).Cells(2).Value, grid.Rows(0).Cells(5).Value})
        Assert.Contains("300000", main.L_LotPart_Stat.Text)

        ' Edit: a new number and a changed cost.
        grid.CurrentCell = grid.Rows(0).Cells(1)
        UiHarness.OnDialog(Of LotPartAddEditForm)(
            Sub(f)
                ' The edit dialog shows the linked lot by its cadastral number.
                Assert.Equal("50:01:0000001:7", f.cbLot.Text)
                f.TextBoxNom.Text = "2"
                ' Button5 with an answer on the same date as the first cost: the first cost's
                ' value becomes 350000.
                f.Button5.PerformClick()
                f.Button1.PerformClick()
            End Sub)
        AnswerCadCost("350000", New Date(2024, 1, 1))
        main.btnEditLotPart.PerformClick()
        Assert.Equal("2", part("Nom").InnerText)
        Assert.Equal("350000", part.SelectSingleNode("CadastreCostOnDates/CadastreCostOnDate/CostValue").InnerText)
        Assert.Equal({"2", "350000"}, {grid.Rows(0).Cells(1).Value, grid.Rows(0).Cells(5).Value})
        ' Entry 0 is the append from the add; entry 1 is this edit.
        Assert.Equal("modify", main.XMLHistory.SelectNodes("meta/LotPart/type")(1).InnerText)

        ' Copy, then delete the copy.
        UiHarness.OnDialog(Of LotPartAddEditForm)(Sub(f) f.Button1.PerformClick())
        main.btnCopyLotPart.PerformClick()
        parts = main.XMLOrg.SelectNodes("meta/LotParts/LotPart")
        Assert.Equal(2, parts.Count)
        ' The copy keeps the link to the same lot.
        Assert.Equal("000000000L01", parts(1)("ObjectID").InnerText)
        Assert.Equal(2, grid.Rows.Count)
        grid.CurrentCell = grid.Rows(1).Cells(1)
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        main.btnDeleteLotPart.PerformClick()
        Assert.Equal(1, main.XMLOrg.SelectNodes("meta/LotParts/LotPart").Count)
        Assert.Equal(1, grid.Rows.Count)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ASecondLotPartAddedOpensWithoutTheFirstOnesDates()
        Dim main = UiHarness.StartMain()
        Dim lotNode = main.XMLOrg.CreateElement("Lot")
        lotNode.InnerXml = main.AddNodeLot()
        ' Only the cadastral number is set; the OID stays as the template made it.
        lotNode("CadNo").InnerText = "50:01:0000001:7"
        main.XMLOrg.SelectSingleNode("meta/Lots").AppendChild(lotNode)
        main.TabControl1.SelectedTab = main.tbLotParts
        UiHarness.DoEventsFor(300)
        ' The same handler is queued for both parts; only the first sets dates.
        For Each nom In {"1", "2"}
            UiHarness.OnDialog(Of LotPartAddEditForm)(
                Sub(f)
                    f.TextBoxNom.Text = nom
                    f.cbLot.SelectedIndex = 0
                    ' On a single-line If, both statements after Then, joined by the colon, run
                    ' only for the first part.
                    If nom = "1" Then f.DTP_PetitionDate.Value = New Date(2025, 3, 15) : f.dtpOnBalanceDate.Value = New Date(2025, 3, 1)
                    f.Button1.PerformClick()
                End Sub)
            main.btnAddLotPart.PerformClick()
        Next
        Dim parts = main.XMLOrg.SelectNodes("meta/LotParts/LotPart")
        ' Dates are stored as dd.MM.yyyy; the second part's date elements must be empty, not
        ' carried over from the first.
        Assert.Equal({"15.03.2025", "01.03.2025"}, {parts(0)("PetitionDate").InnerText, parts(0)("OnBalanceDate").InnerText})
        Assert.Equal({"2", "", ""}, {parts(1)("Nom").InnerText, parts(1)("PetitionDate").InnerText, parts(1)("OnBalanceDate").InnerText})
        UiHarness.CloseMain()
    End Sub
End Class
