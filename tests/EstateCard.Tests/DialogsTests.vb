''' <summary>
''' The part write-off, production volume, bridge and financial report dialogs, each opened from
''' its caller in the running program.
''' </summary>
Public Class DialogsTests

    ' A default instance shown by an earlier test keeps that test's values, so it is dropped and
    ' made anew.
    Private Shared Sub RenewDefaultInstances()
        With EstateCard.My.MyProject.Forms
            ' Assigning Nothing to a My.Forms default instance discards it, so the next use
            ' creates a fresh form with empty fields.
            .PartWriteOff = Nothing
            .FormEstateProductionVolume = Nothing
            .EstateControlledBusinessAddEditForm = Nothing
            .FormReport = Nothing
        End With
    End Sub

    ' Presses as the user does, then lets the dialogs it opens finish.
    Private Shared Sub Press(button As Button)
        UiHarness.Press(button)
        ' Waits 300 ms so that dialogs opened by the click, and their queued handlers, can finish
        ' before the caller continues.
        UiHarness.DoEventsFor(300)
    End Sub

    ' Adds one Stuff record of the given count through the Stuff tab's Add button.
    Private Shared Sub AddStuff(main As EstateCard.MainForm, name As String, count As String)
        ' The handler is queued before Button13 is pressed, because the add dialog runs modally
        ' inside that click.
        OnDialog(Of EstateCard.StuffAddEditForm)(
            Sub(f)
                f.TextBoxName.Text = name
                f.ComboBox10.SelectedIndex = 0
                f.MTB_Count.Text = count
                UiHarness.Click(f, "Button1")
            End Sub)
        Press(main.Button13)
    End Sub

    Private Shared Function StuffCounts(main As EstateCard.MainForm) As String()
        ' The counts come back in document order, so the source record comes before any record
        ' appended after it.
        Return main.XMLOrg.SelectNodes("meta/Stuffs/Stuff/Count").Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray()
    End Function

    <Fact>
    Public Sub PartWriteOffOfTwoFromFiveLeavesThreeAndAddsARecordOfTwo()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        AddStuff(main, "Стул", "5")
        Dim source = main.XMLOrg.SelectSingleNode("meta/Stuffs/Stuff")
        Dim sourceOID = source("OID").InnerText

        ' The two handlers match the two dialogs in the order they open: first the count to write
        ' off, then the new record's dialog with that count already filled in.
        OnDialog(Of EstateCard.PartWriteOff)(
            Sub(f)
                ' Writing off 2 of 5 leaves 5 − 2 = 3 on the source and creates a new record of 2.
                f.mtbWriteOffCount.Text = "2"
                UiHarness.Click(f, "btnOk")
            End Sub)
        Dim writeOffMove As String = Nothing
        OnDialog(Of EstateCard.StuffAddEditForm)(
            Sub(f)
                ' Captures the move the dialog preselects for the written-off part; it is compared
                ' with the saved Move below.
                writeOffMove = CType(f.CB_Move.SelectedItem, DictionaryEntry).Value
                Assert.Equal("2", f.MTB_Count.Text)
                UiHarness.Click(f, "Button1")
            End Sub)
        ' Setting CurrentCell selects the row that the write-off acts on.
        main.DGV_Stuff.CurrentCell = main.DGV_Stuff.Rows(0).Cells(1)
        Press(main.btnPartWriteOff)

        Assert.Empty(UiHarness.Unexpected)
        ' The source is updated in place as "3", and the new record "2" is appended after it.
        Assert.Equal({"3", "2"}, StuffCounts(main))
        Dim part = main.XMLOrg.SelectNodes("meta/Stuffs/Stuff")(1)
        Assert.NotEqual(sourceOID, part("OID").InnerText)
        Assert.Equal("Стул", part("Name").InnerText)
        Assert.Equal(writeOffMove, part("Move").InnerText)
        Assert.Equal({"3", "2"}, main.DGV_Stuff.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToArray())
        ' The handler saves the card after the dialog.
        Dim saved As New XmlDocument
        ' Reading Data/Org.xml from disk shows that the counts were saved, not only changed in
        ' memory.
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal({"3", "2"}, saved.SelectNodes("meta/Stuffs/Stuff/Count").Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray())
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub PartWriteOffRefusesTheWholeCount()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        AddStuff(main, "Стол", "5")

        OnDialog(Of EstateCard.PartWriteOff)(
            Sub(f)
                ' 5 equals the whole count, and the message limits the input to whole numbers from
                ' 1 to 4. After the refusal, Cancel closes the dialog.
                f.mtbWriteOffCount.Text = "5"
                UiHarness.Click(f, "btnOk")
                UiHarness.Click(f, "btnCancel")
            End Sub)
        main.DGV_Stuff.CurrentCell = main.DGV_Stuff.Rows(0).Cells(1)
        Press(main.btnPartWriteOff)

        Assert.Contains("Количество для списания должно быть целым числом больше 0 и меньше 5.", UiHarness.Messages)
        Assert.Empty(UiHarness.Unexpected)
        ' The refused write-off leaves the source count unchanged.
        Assert.Equal({"5"}, StuffCounts(main))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ProductionVolumeRowReachesItsGridAndTheRecord()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        Dim rows As String() = Nothing
        OnDialog(Of EstateCard.EstateControlledBusinessAddEditForm)(
            Sub(f)
                ' The rows are read after the nested volume dialog closes and before Button1
                ' closes the business dialog.
                Press(f.Button13)
                rows = f.DGV_EstateProductionVolume.Rows.Cast(Of DataGridViewRow).
                    Select(Function(r) String.Join("|", CStr(r.Cells(0).Value), CStr(r.Cells(1).Value), CStr(r.Cells(2).Value))).ToArray()
                UiHarness.Click(f, "Button1")
            End Sub)
        OnDialog(Of EstateCard.FormEstateProductionVolume)(
            Sub(f)
                f.MaskedTextBox6.Text = "100"
                f.MaskedTextBox1.Text = "90,5"
                ' The kind of activity is required: OK without it keeps the dialog open.
                UiHarness.Click(f, "OK")
                f.MaskedTextBox5.Text = "Ремонт дорог"
                UiHarness.Click(f, "OK")
            End Sub)
        Press(main.Button27)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Contains("Поля, выделенные жирным, должны быть заполнены!", UiHarness.Messages)
        ' The grid columns are name, plan and fact, filled from MaskedTextBox5, MaskedTextBox6 and
        ' MaskedTextBox1.
        Assert.Equal({"Ремонт дорог|100|90,5"}, rows)
        Dim volume = main.XMLOrg.SelectSingleNode("meta/EstateControlledBusinesss/EstateControlledBusiness/EstateProductionVolumes/EstateProductionVolume")
        Assert.Equal("Ремонт дорог", volume("Name").InnerText)
        Assert.Equal("100", volume("ProductionVolumeValueP").InnerText)
        Assert.Equal("90,5", volume("ProductionVolumeValueF").InnerText)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub BridgeWithACharacteristicAndADefectCategoryIsSavedInTheMotorRoad()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        ' Six nested dialogs open one inside another, each from a button in the one before. All
        ' their handlers are queued up front, and the Press on btnAddMotorRoad starts the chain.
        OnDialog(Of EstateCard.MotorRoadAddEditForm)(
            Sub(f)
                f.tbName.Text = "Дорога 1"
                Press(f.btnAddRoadConstrElements)
                UiHarness.Click(f, "btnOk")
            End Sub)
        OnDialog(Of EstateCard.RoadConstrElementsAddEditForm)(
            Sub(f)
                f.tbStart.Text = "0"
                f.tbFinish.Text = "12"
                UiHarness.Click(f, "btnAddRoadBridgeInfo")
                UiHarness.Click(f, "btnOk")
            End Sub)
        OnDialog(Of EstateCard.RoadBridgeInfoAddEditForm)(
            Sub(f)
                f.dtpDate.Value = New Date(2020, 5, 1)
                UiHarness.Click(f, "btnAddBridge")
                UiHarness.Click(f, "btnOk")
            End Sub)
        OnDialog(Of EstateCard.RoadBridgeAddEditForm)(
            Sub(f)
                f.tbName.Text = "Мост через Исеть"
                f.tbBinding.Text = "км 3"
                UiHarness.Click(f, "btnAddBridgeCharacteristic")
                UiHarness.Click(f, "btnOk")
            End Sub)
        OnDialog(Of EstateCard.RoadBridgeCharacteristicAddEditForm)(
            Sub(f)
                f.dtpDate.Value = New Date(2021, 6, 2)
                f.tbBarrierName.Text = "Исеть"
                UiHarness.Click(f, "btnAddBridgeDefectCategory")
                UiHarness.Click(f, "btnOk")
            End Sub)
        OnDialog(Of EstateCard.RoadBridgeDefectCategoryAddEditForm)(
            Sub(f)
                ' The category is required: OK without one keeps the dialog open.
                UiHarness.Click(f, "btnOk")
                ' Index 1 is the category saved below as DefectCategoryID "00DefectCt02".
                f.cbDefectCategory.SelectedIndex = 1
                UiHarness.Click(f, "btnOk")
            End Sub)
        Press(main.btnAddMotorRoad)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Contains("Поля, выделенные жирным, должны быть заполнены!", UiHarness.Messages)
        Dim bridge = main.XMLOrg.SelectSingleNode("meta/MotorRoads/MotorRoad/RoadConstrElementss/RoadConstrElements/BridgeInfos/BridgeInfo/Bridges/Bridge")
        Assert.Equal("Мост через Исеть", bridge("Name").InnerText)
        Assert.Equal("км 3", bridge("Binding").InnerText)
        Dim characteristic = bridge.SelectSingleNode("BridgeCharacteristics/BridgeCharacteristic")
        ' The date is compared as a Date, so the check does not depend on the text format it is
        ' saved in.
        Assert.Equal(New Date(2021, 6, 2), CDate(characteristic("Date").InnerText))
        Assert.Equal("Исеть", characteristic("BarrierName").InnerText)
        Assert.Equal("00DefectCt02", characteristic.SelectSingleNode("BridgeDefectCategories/BridgeDefectCategory/DefectCategoryID").InnerText)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub FormReportShowsThePageMakeReportWrites()
        RenewDefaultInstances()
        UiHarness.StartMain()
        Dim shown As EstateCard.FormReport = Nothing
        OnDialog(Of EstateCard.FormReport)(
            Sub(f)
                shown = f
                f.Close()
            End Sub)
        ' MakeReport shows FormReport itself; the handler closes it so that the call returns.
        EstateCard.ReportHTML.MakeReport(UiHarness.AppDir)

        ' A non-null form shows that MakeReport displayed the report window.
        Assert.NotNull(shown)
        ' The page is the shipped template, copied unchanged.
        Assert.Equal(File.ReadAllBytes(Path.Combine(UiHarness.AppDir, "TemplateFinancial.htm")),
                     File.ReadAllBytes(Path.Combine(UiHarness.AppDir, "ReportFinancial.htm")))
        UiHarness.CloseMain()
    End Sub
End Class
