''' <summary>
''' Drives the barns register of MainForm through its dialogs, and checks the in-memory XMLOrg card,
''' the DGV_Barn grid and its L_Barn_Stat summary line. Each test starts the main form on the barns
''' tab and queues handlers for the modal dialogs with UiHarness.OnDialog. Only then does it click
''' the main-form button that opens them, so the queued steps run inside each dialog while
''' ShowDialog blocks. AddBarn wraps the common add path and Barns reads the stored records back.
''' Dispose closes the main form after every test, so the next test starts a new instance.
''' </summary>
Public Class BarnTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, pass or fail, so
    ''' CloseMain runs once per test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
    End Sub

    ' Opens the Сооружения tab, so that its buttons can be clicked.
    Private Shared Function StartOnBarns() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        UiHarness.ShowTabsOf(main.DGV_Barn)
        Return main
    End Function

    ''' <summary>
    ''' Only queues the steps. It must come before the click that opens the barn dialog, because
    ''' that click does not return until the modal form closes.
    ''' </summary>
    Private Shared Sub OnBarn(steps As Action(Of EstateCard.BarnAddEditForm))
        UiHarness.OnDialog(Of EstateCard.BarnAddEditForm)(steps)
    End Sub

    ''' <summary>
    ''' Button4 on the main form opens the add dialog that the queued steps fill. In these tests
    ''' Button4 adds, Button5 edits the current row and Button6 deletes it.
    ''' </summary>
    Private Shared Sub AddBarn(main As EstateCard.MainForm, name As String, inventoryNo As String)
        OnBarn(Sub(f)
                   f.TextBoxName.Text = name
                   f.TextBoxInventaryNo.Text = inventoryNo
                   ' With a name and an unused number, Button1 accepts the dialog and the barn is
                   ' stored. The last test shows it refusing otherwise.
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.Click(main, "Button4")
    End Sub

    ''' <summary>
    ''' Reads from the in-memory card, not from Org.xml, so it shows changes before any save.
    ''' </summary>
    Private Shared Function Barns(main As EstateCard.MainForm) As XmlNodeList
        Return main.XMLOrg.SelectNodes("meta/Barns/Barn")
    End Function

    <Fact>
    Public Sub AddedBarnGetsItsRowAndCounts()
        Dim main = StartOnBarns()
        AddBarn(main, "Склад", "И-1")

        Assert.Equal(1, Barns(main).Count)
        Assert.Equal("И-1", Barns(main)(0)("InventaryNo").InnerText)
        Assert.Equal("Склад", main.DGV_Barn.Rows(0).Cells(1).Value)
        ' Grid column 0 holds the record's OID and column 1 its name, so the row is tied to the
        ' stored barn by its key.
        Assert.Equal(Barns(main)(0)("OID").InnerText, main.DGV_Barn.Rows(0).Cells(0).Value)
        Assert.StartsWith("Объектов 1 из 1.", main.L_Barn_Stat.Text)
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    <Fact>
    Public Sub AddressListsTheStreetsOfTheRegionOrOfItsLocality()
        Dim main = StartOnBarns()
        ' Street items are DictionaryEntry pairs, and their keys are the names compared below.
        Dim streets = Function(c As ComboBox) c.Items.Cast(Of DictionaryEntry)().Select(Function(d) CStr(d.Key)).ToArray()
        Dim regionStreets As String() = Nothing, localityStreets As String() = Nothing

        OnBarn(Sub(f)
                   f.TextBoxName.Text = "Склад"
                   ' Picking the first entry of the first three address combos fills ComboBox5
                   ' with the region's own streets. The first snapshot is taken before any
                   ' locality is chosen.
                   f.ComboBox1.SelectedIndex = 0
                   f.ComboBox2.SelectedIndex = 0
                   f.ComboBox3.SelectedIndex = 0
                   regionStreets = streets(f.ComboBox5)
                   ' Choosing a locality replaces the street list with that locality's streets. In
                   ' the test data each list holds a different single street.
                   f.ComboBox4.SelectedIndex = 0
                   localityStreets = streets(f.ComboBox5)
                   f.ComboBox5.SelectedIndex = 0
                   f.TextBox_PostAddr_House.Text = "5"
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.Click(main, "Button4")

        Assert.Equal({"Садовая"}, regionStreets)
        Assert.Equal({"Советская"}, localityStreets)
        Dim barn = Barns(main)(0)
        ' The record keeps IDs for region and street, while grid column 2 shows the street's name.
        Assert.Equal("00000Region1", barn("RegionID").InnerText)
        Assert.Equal("00000Street1", barn("StreetID").InnerText)
        Assert.Equal("5", barn("House").InnerText)
        Assert.Contains("Советская", CStr(main.DGV_Barn.Rows(0).Cells(2).Value))
    End Sub

    <Fact>
    Public Sub EditedBarnKeepsItsCostLawAndAttachment()
        Dim main = StartOnBarns()
        AddBarn(main, "Склад", "И-1")
        ' Only the bare file name reaches the record, as the FileName assertion below shows.
        Dim file = Path.Combine(Path.GetTempPath(), "plan.txt")
        IO.File.WriteAllText(file, "план")

        ' Every handler is queued before Button5 is clicked. The dialogs then open in this order:
        ' the barn form, the cost form from Button4, the law form, the attachment form with its
        ' file dialog, and the attachment form again from edit.
        OnBarn(Sub(f)
                   f.rtbChangeReason.Text = "Оценка"
                   ' A tab's buttons can be clicked only while it is shown.
                   f.TabControl1.SelectedTab = f.TabPage2
                   f.Button4.PerformClick()
                   f.TabControl1.SelectedTab = f.tpLaw
                   f.btnAddLaw.PerformClick()
                   f.TabControl1.SelectedTab = f.tpAttachments
                   f.btnAddAttachment.PerformClick()
                   f.btnEditAttachment.PerformClick()
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.OnDialog(Of EstateCard.FormCost)(Sub(c)
                                                        ' The 1000 entered here becomes the record's
                                                        ' BalanceCostValue and the start of grid column 7.
                                                        c.ComboBox4.SelectedIndex = 1
                                                        c.MaskedTextBox5.Text = "1000"
                                                        c.DateTimePicker1.Value = New Date(2024, 1, 1)
                                                        c.Button2.PerformClick()
                                                    End Sub)
        UiHarness.OnDialog(Of EstateCard.LawForm)(Sub(l)
                                                       l.cbLawKind.SelectedIndex = 0
                                                       l.dtpStartDate.Value = New Date(2024, 1, 1)
                                                       l.btnOk.PerformClick()
                                                   End Sub)
        UiHarness.OnDialog(Of EstateCard.AttachmentForm)(Sub(a)
                                                              ' btnLoad opens the file dialog that OnFileDialog
                                                              ' answers with plan.txt, and btnApply then closes
                                                              ' the new attachment's form.
                                                              a.btnLoad.PerformClick()
                                                              a.btnApply.PerformClick()
                                                          End Sub)
        UiHarness.OnFileDialog(file)
        UiHarness.OnDialog(Of EstateCard.AttachmentForm)(Sub(a)
                                                              ' btnEditAttachment reopens the attachment just
                                                              ' added, so this name replaces the one it got on
                                                              ' loading.
                                                              a.tbName.Text = "План участка"
                                                              a.btnApply.PerformClick()
                                                          End Sub)
        UiHarness.Click(main, "Button5")

        Dim barn = Barns(main)(0)
        Assert.Equal("Оценка", barn("ChangeReason").InnerText)
        Assert.Equal("1000", barn.SelectSingleNode("EstateCostOnDates/EstateCostOnDate/BalanceCostValue").InnerText)
        Assert.Equal(1, barn.SelectNodes("Laws/Law").Count)
        Assert.Equal("000000001880", barn.SelectSingleNode("Attachments/Attachment/ObjectKindID").InnerText)
        Assert.Equal("plan.txt", barn.SelectSingleNode("Attachments/Attachment/FileName").InnerText)
        Assert.Equal("План участка", barn.SelectSingleNode("Attachments/Attachment/Name").InnerText)
        Assert.StartsWith("1000 /", CStr(main.DGV_Barn.Rows(0).Cells(7).Value))
        ' The stats line totals two cost figures. With one barn at 1000 and only that value set in
        ' the cost form, the line reads 1000 / 0.
        Assert.Contains("Стоимость (действ./ост.): 1000 / 0р.", main.L_Barn_Stat.Text)
        ' No message box appeared, so none of the dialog checks refused a step.
        Assert.Empty(UiHarness.Messages)
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    <Fact>
    Public Sub CopiedBarnIsSavedWithoutItsNumbers()
        Dim main = StartOnBarns()
        AddBarn(main, "Склад", "И-1")

        ' The dialog is confirmed as it opens. The asserts show the copy keeps the name but gets
        ' an empty inventory number.
        OnBarn(Sub(f) f.Button1.PerformClick())
        UiHarness.Click(main, "btnCopyBarn")

        Assert.Equal(2, Barns(main).Count)
        Assert.Equal("Склад", Barns(main)(1)("Name").InnerText)
        Assert.Equal("", Barns(main)(1)("InventaryNo").InnerText)
        Assert.Equal(2, main.DGV_Barn.Rows.Count)
        Assert.StartsWith("Объектов 2 из 2.", main.L_Barn_Stat.Text)
        ' The copy is written to the card on disk at once.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal(2, saved.SelectNodes("meta/Barns/Barn").Count)
    End Sub

    <Fact>
    Public Sub DeletedBarnLeavesTheGridAndTheStats()
        Dim main = StartOnBarns()
        AddBarn(main, "Склад", "И-1")

        UiHarness.Answers.Enqueue(DialogResult.Yes)
        UiHarness.Click(main, "Button6")

        ' The prompt is still logged when the queued Yes answers it, and Yes lets the delete go
        ' ahead.
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        Assert.Equal(0, Barns(main).Count)
        Assert.Equal(0, main.DGV_Barn.Rows.Count)
        Assert.StartsWith("Объектов 0 из 0.", main.L_Barn_Stat.Text)
    End Sub

    <Fact>
    Public Sub BarnNeedsANameAndAFreeInventoryNumber()
        Dim main = StartOnBarns()
        AddBarn(main, "Склад", "И-1")

        ' The first press has no name and is refused. The second has a name but repeats И-1 and is
        ' refused too. Button2 then leaves without saving, so one barn remains and two messages
        ' are logged.
        OnBarn(Sub(f)
                   f.TextBoxInventaryNo.Text = "И-2"
                   f.Button1.PerformClick()
                   f.TextBoxName.Text = "Навес"
                   f.TextBoxInventaryNo.Text = "И-1"
                   f.Button1.PerformClick()
                   f.Button2.PerformClick()
               End Sub)
        UiHarness.Click(main, "Button4")

        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!", "Данный инвентарный номер уже используется."}, UiHarness.Messages)
        Assert.Equal(1, Barns(main).Count)
    End Sub
End Class
