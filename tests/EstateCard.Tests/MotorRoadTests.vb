''' <summary>
''' Автомобильные дороги: the register's buttons through MotorRoadAddEditForm and its road dialogs.
''' </summary>
Public Class MotorRoadTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test and disposes it afterwards, so the main window is
    ''' closed even when an assertion fails.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
    End Sub

    ''' <summary>
    ''' Every test starts here; the road grid is passed to ShowTabsOf so the register is on screen
    ''' before its buttons are pressed.
    ''' </summary>
    Private Shared Function StartOnRegister() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        ShowTabsOf(main.dgvMotorRoad)
        Return main
    End Function

    ' Answers the next road dialog with a name and an inventory number; steps run before its OK.
    Private Sub AnswerRoad(name As String, inventoryNo As String, Optional steps As Action(Of EstateCard.MotorRoadAddEditForm) = Nothing)
        OnDialog(Of EstateCard.MotorRoadAddEditForm)(Sub(f)
                                                       f.tbName.Text = name
                                                       f.tbInventaryNo.Text = inventoryNo
                                                       If steps IsNot Nothing Then steps(f)
                                                       f.btnOk.PerformClick()
                                                   End Sub)
    End Sub

    Private Sub AddRoad(main As EstateCard.MainForm, name As String, inventoryNo As String)
        ' The answer is queued before the press, because the press opens the dialog and the
        ' handler must already be waiting for it.
        AnswerRoad(name, inventoryNo)
        Press(main.btnAddMotorRoad)
    End Sub

    ''' <summary>
    ''' Queries the in-memory XMLOrg, not the saved file, and is called afresh for each assertion so
    ''' counts reflect the latest change.
    ''' </summary>
    Private Shared Function Roads(main As EstateCard.MainForm) As XmlNodeList
        Return main.XMLOrg.SelectNodes("meta/MotorRoads/MotorRoad")
    End Function

    <Fact>
    Public Sub AddedRoadGetsItsRowAndCounts()
        Dim main = StartOnRegister()
        AddRoad(main, "Подъезд к школе", "АД-1")

        Assert.Empty(UiHarness.Unexpected)
        Assert.Empty(UiHarness.Messages)
        Dim road = Roads(main)(0)
        Assert.Equal(1, Roads(main).Count)
        Assert.Equal("Подъезд к школе", road("Name").InnerText)
        Assert.Equal("АД-1", road("InventaryNo").InnerText)
        Dim row = main.dgvMotorRoad.Rows(0)
        ' Cell 0 of the row carries the node's OID, linking grid and XML; cell 1 is the name and
        ' cell 3 the inventory number.
        Assert.Equal(road("OID").InnerText, row.Cells(0).Value)
        Assert.Equal("Подъезд к школе", row.Cells(1).Value)
        Assert.Equal("АД-1", row.Cells(3).Value)
        Assert.StartsWith("Объектов 1 из 1.", main.L_MotorRoad_Stat.Text)
    End Sub

    <Fact>
    Public Sub EditedRoadIsRewrittenInItsNodeAndRow()
        Dim main = StartOnRegister()
        AddRoad(main, "Подъезд к школе", "АД-1")

        ' The register has one row, which Edit opens; only name and change reason are set, so the
        ' inventory number already in the dialog is saved unchanged, as the assert on АД-1 shows.
        OnDialog(Of EstateCard.MotorRoadAddEditForm)(Sub(f)
                                                       f.tbName.Text = "Подъезд к больнице"
                                                       f.rtbChangeReason.Text = "Переименование"
                                                       f.btnOk.PerformClick()
                                                   End Sub)
        Press(main.btnEditMotorRoad)

        Assert.Empty(UiHarness.Messages)
        Dim road = Roads(main)(0)
        Assert.Equal(1, Roads(main).Count)
        Assert.Equal("Подъезд к больнице", road("Name").InnerText)
        Assert.Equal("Переименование", road("ChangeReason").InnerText)
        Assert.Equal("АД-1", road("InventaryNo").InnerText)
        Assert.Equal("Подъезд к больнице", main.dgvMotorRoad.Rows(0).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub CopiedRoadIsSavedWithoutItsNumbers()
        Dim main = StartOnRegister()
        AddRoad(main, "Подъезд к школе", "АД-1")

        ' The copy dialog is confirmed untouched: it carries the name over with an empty inventory
        ' number, so the duplicate-number check seen in the validation test does not refuse it.
        OnDialog(Of EstateCard.MotorRoadAddEditForm)(Sub(f) f.btnOk.PerformClick())
        Press(main.btnCopyMotorRoad)

        Assert.Equal(2, Roads(main).Count)
        Assert.Equal("Подъезд к школе", Roads(main)(1)("Name").InnerText)
        Assert.Equal("", Roads(main)(1)("InventaryNo").InnerText)
        Assert.Equal(2, main.dgvMotorRoad.Rows.Count)
        Assert.StartsWith("Объектов 2 из 2.", main.L_MotorRoad_Stat.Text)
        ' Copying also writes Data\Org.xml, so the file on disk already holds both roads.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal(2, saved.SelectNodes("meta/MotorRoads/MotorRoad").Count)
    End Sub

    <Fact>
    Public Sub DeletedRoadLeavesTheGridAndTheStats()
        Dim main = StartOnRegister()
        AddRoad(main, "Подъезд к школе", "АД-1")

        ' The delete confirmation takes its Yes from the answer queue; the question itself is
        ' recorded as the only message.
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        Press(main.btnDeleteMotorRoad)

        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        Assert.Equal(0, Roads(main).Count)
        Assert.Equal(0, main.dgvMotorRoad.Rows.Count)
        Assert.StartsWith("Объектов 0 из 0.", main.L_MotorRoad_Stat.Text)
    End Sub

    <Fact>
    Public Sub RoadNeedsANameAFreeInventoryNumberAndAReasonForAChange()
        Dim main = StartOnRegister()
        AddRoad(main, "Подъезд к школе", "АД-1")

        ' One dialog is driven through two refusals: a number without a name gives the
        ' required-fields message, then the first road's number АД-1 gives the duplicate message.
        ' Cancel then closes it, so the road count stays at one.
        OnDialog(Of EstateCard.MotorRoadAddEditForm)(Sub(f)
                                                       f.tbInventaryNo.Text = "АД-2"
                                                       f.btnOk.PerformClick()
                                                       f.tbName.Text = "Объезд"
                                                       f.tbInventaryNo.Text = "АД-1"
                                                       f.btnOk.PerformClick()
                                                       f.btnCancel.PerformClick()
                                                   End Sub)
        Press(main.btnAddMotorRoad)
        ' A road known to the register has a 12-character OID; a change to it needs a reason.
        Roads(main)(0)("OID").InnerText = "000000000123"
        ' Node and row are changed together so they keep naming the same OID.
        main.dgvMotorRoad.Rows(0).Cells(0).Value = "000000000123"
        ' A rename without a change reason is refused with the third message; Cancel then keeps
        ' the original name, as checked below.
        OnDialog(Of EstateCard.MotorRoadAddEditForm)(Sub(f)
                                                       f.tbName.Text = "Объезд"
                                                       f.btnOk.PerformClick()
                                                       f.btnCancel.PerformClick()
                                                   End Sub)
        Press(main.btnEditMotorRoad)

        ' Messages appear in the order of the refused OKs, one each.
        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!",
                      "Данный инвентарный номер уже используется.",
                      "При изменении объекта необходимо заполнить поле ""Основание изменения""."}, UiHarness.Messages)
        Assert.Equal(1, Roads(main).Count)
        Assert.Equal("Подъезд к школе", Roads(main)(0)("Name").InnerText)
    End Sub

    <Fact>
    Public Sub GeneralInfoNeedsADateAndGivesTheRoadItsLength()
        Dim main = StartOnRegister()
        ' The steps press the general-info button inside the road dialog; its answer is queued
        ' next, so the nested dialog is handled while the road dialog waits for its own OK.
        AnswerRoad("Подъезд к школе", "", Sub(f) Press(f.btnAddRoadGeneralInfo))
        ' OK without a chosen date is refused first, giving the single required-fields message
        ' expected below.
        OnDialog(Of EstateCard.RoadGeneralInfoAddEditForm)(Sub(g)
                                                             g.btnOk.PerformClick()
                                                             g.dtpDate.Value = New Date(2022, 7, 1)
                                                             ' Leaving a length box sums the surfaces into the totals.
                                                             g.mtbImpPavedSurfaceLength1.Focus()
                                                             g.mtbImpPavedSurfaceLength1.Text = "3"
                                                             g.mtbDirtSurfaceLength.Focus()
                                                             g.mtbDirtSurfaceLength.Text = "2"
                                                             ' Focusing OK makes the dirt box lose focus, so its
                                                             ' length is summed in too before the final click.
                                                             g.btnOk.Focus()
                                                             g.btnOk.PerformClick()
                                                         End Sub)
        Press(main.btnAddMotorRoad)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!"}, UiHarness.Messages)
        Dim road = Roads(main)(0)
        Dim info = road.SelectSingleNode("RoadGeneralInfos/RoadGeneralInfo")
        Assert.Equal(New Date(2022, 7, 1), CDate(info("Date").InnerText))
        Assert.Equal("3", info("ImpPavedSurfaceLength").InnerText)
        Assert.Equal("3", info("PavedSurfaceLength").InnerText)
        Assert.Equal("2", info("DirtSurfaceLength").InnerText)
        ' Worked totals: paved length takes the one paved entry of 3, and total length is 3 paved
        ' plus 2 dirt, 5, which the road node also takes.
        Assert.Equal("5", info("TotalLength").InnerText)
        Assert.Equal("5", road("TotalLength").InnerText)
    End Sub

    <Fact>
    Public Sub ConstructiveElementsNeedAStartAndAnEndAndTheirBridgeInfoADate()
        Dim main = StartOnRegister()
        AnswerRoad("Подъезд к школе", "", Sub(f) Press(f.btnAddRoadConstrElements))
        ' OK with only a start is refused; after finish and length are filled, the bridge-info
        ' dialog is opened from inside, and its answer, queued after this one, runs before the
        ' final OK.
        OnDialog(Of EstateCard.RoadConstrElementsAddEditForm)(Sub(c)
                                                                c.tbStart.Text = "0"
                                                                c.btnOk.PerformClick()
                                                                c.tbFinish.Text = "12"
                                                                c.mtbLength.Text = "12"
                                                                c.btnAddRoadBridgeInfo.PerformClick()
                                                                c.btnOk.PerformClick()
                                                            End Sub)
        OnDialog(Of EstateCard.RoadBridgeInfoAddEditForm)(Sub(b)
                                                            ' Bridge info also refuses OK until a date is
                                                            ' picked, giving the second required-fields message.
                                                            b.btnOk.PerformClick()
                                                            b.dtpDate.Value = New Date(2020, 5, 1)
                                                            b.btnOk.PerformClick()
                                                        End Sub)
        Press(main.btnAddMotorRoad)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!", "Поля, выделенные жирным, должны быть заполнены!"}, UiHarness.Messages)
        Dim elements = Roads(main)(0).SelectSingleNode("RoadConstrElementss/RoadConstrElements")
        Assert.Equal("0", elements("Start").InnerText)
        Assert.Equal("12", elements("Finish").InnerText)
        Assert.Equal("12", elements("Length").InnerText)
        Assert.Equal(New Date(2020, 5, 1), CDate(elements.SelectSingleNode("BridgeInfos/BridgeInfo/Date").InnerText))
    End Sub

    <Fact>
    Public Sub CategoriesNeedADateAndTheirPartsACategoryWithItsLanes()
        Dim main = StartOnRegister()
        AnswerRoad("Подъезд к школе", "", Sub(f) Press(f.btnAddRoadCategoriesInfo))
        Dim lanes As String() = Nothing
        OnDialog(Of EstateCard.RoadCategoriesInfoAddEditForm)(Sub(c)
                                                                ' The category OK is refused until a date is picked;
                                                                ' a part dialog is then opened from inside before
                                                                ' the final OK.
                                                                c.btnOk.PerformClick()
                                                                c.dtpDate.Value = New Date(2021, 3, 1)
                                                                c.btnAddRoadPartCategoriesInfo.PerformClick()
                                                                c.btnOk.PerformClick()
                                                            End Sub)
        OnDialog(Of EstateCard.RoadPartCategoriesInfoAddEditForm)(Sub(p)
                                                                    ' A part with only start and finish is refused; the
                                                                    ' category is then chosen and the lane combo is read
                                                                    ' after it.
                                                                    p.tbStart.Text = "0"
                                                                    p.tbFinish.Text = "7"
                                                                    p.btnOk.PerformClick()
                                                                    p.cbRoadCategory.SelectedIndex = 1
                                                                    ' The lane items are DictionaryEntry pairs whose
                                                                    ' values are the shown texts, captured after the
                                                                    ' category choice has narrowed the list.
                                                                    lanes = p.cbTrafficLaneCount.Items.Cast(Of DictionaryEntry)().Select(Function(d) CStr(d.Value)).ToArray()
                                                                    p.cbTrafficLaneCount.SelectedIndex = 0
                                                                    p.mtbLength.Text = "7"
                                                                    p.btnOk.PerformClick()
                                                                End Sub)
        Press(main.btnAddMotorRoad)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!", "Поля, выделенные жирным, должны быть заполнены!"}, UiHarness.Messages)
        ' Category II links to four lanes only.
        Assert.Equal({"4"}, lanes)
        Dim categories = Roads(main)(0).SelectSingleNode("RoadCategoriesInfos/RoadCategoriesInfo")
        Assert.Equal(New Date(2021, 3, 1), CDate(categories("Date").InnerText))
        Dim part = categories.SelectSingleNode("RoadPartCategoriesInfos/RoadPartCategoriesInfo")
        ' The part stores the IDs of the chosen items rather than their texts; index 0 of the
        ' narrowed lane list gives the lane-count ID asserted next.
        Assert.Equal("00RoadCat002", part("RoadCategoryID").InnerText)
        Assert.Equal("00LaneCnt002", part("TrafficLaneCountID").InnerText)
        Assert.Equal("0", part("Start").InnerText)
        Assert.Equal("7", part("Finish").InnerText)
        Assert.Equal("7", part("Length").InnerText)
    End Sub
End Class
