''' <summary>
''' Tests adding, editing, copying, deleting and validating records on the other property tab
''' through the stuff dialog. Each test opens the tab, sets up the dialog's answer with OnStuff, and
''' then clicks a main-window button by name: Button13 to add, Button14 to edit, Button15 to delete
''' and btnCopyStuff to copy. The results are checked in XMLOrg, the grid, the status label, the
''' history and the messages. Dispose closes the main window after every test.
''' </summary>
Public Class StuffTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the test class instance after each test, so the main window is closed even
    ''' when an assertion fails.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
    End Sub

    ' Opens the Прочее имущество tab, so that its buttons can be clicked.
    Private Shared Function StartOnStuffs() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        UiHarness.ShowTabsOf(main.DGV_Stuff)
        Return main
    End Function

    Private Shared Sub OnStuff(steps As Action(Of EstateCard.StuffAddEditForm))
        UiHarness.OnDialog(Of EstateCard.StuffAddEditForm)(steps)
    End Sub

    ''' <summary>
    ''' Answers the dialog with a name, the kind at index 1, an inventory number and a count of 3,
    ''' and saves with Button1; Button13 on the main window opens the dialog for a new record.
    ''' </summary>
    Private Shared Sub AddStuff(main As EstateCard.MainForm, name As String, inventoryNo As String)
        OnStuff(Sub(f)
                    f.TextBoxName.Text = name
                    f.ComboBox10.SelectedIndex = 1
                    f.TextBoxInventoryNo.Text = inventoryNo
                    f.MTB_Count.Text = "3"
                    f.Button1.PerformClick()
                End Sub)
        UiHarness.Click(main, "Button13")
    End Sub

    Private Shared Function Stuffs(main As EstateCard.MainForm) As XmlNodeList
        ' Reads the card held in memory, not the file on disk.
        Return main.XMLOrg.SelectNodes("meta/Stuffs/Stuff")
    End Function

    <Fact>
    Public Sub AddedStuffGetsItsRowAndCounts()
        Dim main = StartOnStuffs()
        AddStuff(main, "Стеллаж", "П-1")

        ' Kind index 1 is stored as its ID and shown in the grid by its name; grid columns 0 to 5
        ' are the OID, name, kind, count, an empty column and the inventory number.
        Dim s = Stuffs(main)(0)
        Assert.Equal(1, Stuffs(main).Count)
        Assert.Equal("Стеллаж", s("Name").InnerText)
        Assert.Equal("000300521F12", s("StuffKindID").InnerText)
        Assert.Equal("3", s("Count").InnerText)
        Assert.Equal("П-1", s("InventoryNo").InnerText)
        Assert.Equal({s("OID").InnerText, "Стеллаж", "Производственный и хозяйственный инвентарь", "3", "", "П-1"},
                     main.DGV_Stuff.Rows(0).Cells.Cast(Of DataGridViewCell)().Take(6).Select(Function(c) CStr(c.Value)))
        ' The status label starts with the count of shown objects and the total count.
        Assert.StartsWith("Объектов 1 из 1.", main.L_Stuff_Stat.Text)
        Assert.Empty(UiHarness.Messages)
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    <Fact>
    Public Sub EditedStuffKeepsItsInventoryNumber()
        Dim main = StartOnStuffs()
        AddStuff(main, "Стеллаж", "П-1")

        ' Button14 edits the selected record; a record made during this run saves without a change
        ' reason, so no message appears.
        OnStuff(Sub(f)
                    f.TextBoxName.Text = "Стеллаж металлический"
                    f.CheckBox1.Checked = True
                    f.Button1.PerformClick()
                End Sub)
        UiHarness.Click(main, "Button14")

        Dim s = Stuffs(main)(0)
        Assert.Equal(1, Stuffs(main).Count)
        Assert.Equal("Стеллаж металлический", s("Name").InnerText)
        ' CheckBox1 is stored as ValuableProperty "1", and the inventory number and count, which
        ' were not touched, survive the edit.
        Assert.Equal("1", s("ValuableProperty").InnerText)
        Assert.Equal("П-1", s("InventoryNo").InnerText)
        Assert.Equal("3", s("Count").InnerText)
        Assert.Equal("Стеллаж металлический", main.DGV_Stuff.Rows(0).Cells(1).Value)
        Assert.Equal("modify", main.XMLHistory.SelectNodes("meta/Stuff/type").Cast(Of XmlNode)().Last().InnerText)
        Assert.Empty(UiHarness.Messages)
    End Sub

    <Fact>
    Public Sub CopiedStuffIsSavedWithoutItsNumbers()
        Dim main = StartOnStuffs()
        AddStuff(main, "Стеллаж", "П-1")

        ' btnCopyStuff opens the dialog filled from the record; saving it unchanged adds a second
        ' record with the same name and kind but an empty inventory number.
        OnStuff(Sub(f) f.Button1.PerformClick())
        UiHarness.Click(main, "btnCopyStuff")

        Assert.Equal(2, Stuffs(main).Count)
        Assert.Equal("Стеллаж", Stuffs(main)(1)("Name").InnerText)
        Assert.Equal("000300521F12", Stuffs(main)(1)("StuffKindID").InnerText)
        Assert.Equal("", Stuffs(main)(1)("InventoryNo").InnerText)
        Assert.Equal(2, main.DGV_Stuff.Rows.Count)
        Assert.StartsWith("Объектов 2 из 2.", main.L_Stuff_Stat.Text)
        ' The copy is written to the card on disk at once.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal(2, saved.SelectNodes("meta/Stuffs/Stuff").Count)
    End Sub

    <Fact>
    Public Sub StuffIsDeletedOnlyWhenConfirmed()
        Dim main = StartOnStuffs()
        AddStuff(main, "Стеллаж", "П-1")

        ' With no answer queued, the delete question is not taken as Yes and the record stays;
        ' with Yes queued, the record, its row and the counts go, and a delete entry is added to
        ' the history.
        UiHarness.Click(main, "Button15")
        Assert.Equal(1, Stuffs(main).Count)
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        UiHarness.Click(main, "Button15")

        Assert.Equal({"Вы действительно хотите удалить запись?", "Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        Assert.Equal(0, Stuffs(main).Count)
        Assert.Equal(0, main.DGV_Stuff.Rows.Count)
        Assert.StartsWith("Объектов 0 из 0.", main.L_Stuff_Stat.Text)
        Assert.Equal("delete", main.XMLHistory.SelectNodes("meta/Stuff/type").Cast(Of XmlNode)().Last().InnerText)
    End Sub

    <Fact>
    Public Sub StuffNeedsANameAKindAndAFreeInventoryNumber()
        Dim main = StartOnStuffs()
        AddStuff(main, "Стеллаж", "П-1")

        ' Each Button3 click is answered by one message: first a kind is chosen but no name is
        ' typed, then a name is given with no kind, then every field is set but П-1 is taken.
        ' Button2 closes the dialog without saving, so the card still has one record.
        OnStuff(Sub(f)
                    f.ComboBox10.SelectedIndex = 0
                    f.Button3.PerformClick()
                    f.ComboBox10.SelectedIndex = -1
                    f.TextBoxName.Text = "Станок"
                    f.Button3.PerformClick()
                    f.ComboBox10.SelectedIndex = 0
                    f.TextBoxInventoryNo.Text = "П-1"
                    f.Button3.PerformClick()
                    f.Button2.PerformClick()
                End Sub)
        UiHarness.Click(main, "Button13")

        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!", "Поля, выделенные жирным, должны быть заполнены!",
                      "Данный инвентарный номер уже используется."}, UiHarness.Messages)
        Assert.Equal(1, Stuffs(main).Count)
    End Sub

    <Fact>
    Public Sub ChangingARecordWithAFullOidNeedsAReason()
        Dim main = StartOnStuffs()
        AddStuff(main, "Стеллаж", "П-1")
        ' Records that came with the card carry 12-character OIDs; those made here are "newidN".
        Stuffs(main)(0)("OID").InnerText = "0000000ST001"
        ' The OID is changed in both the card and grid cell 0, so that both show the full OID.
        main.DGV_Stuff.Rows(0).Cells(0).Value = "0000000ST001"

        ' The first save is refused with the change-reason message and the dialog stays open; the
        ' second save, after a reason is typed, stores both the new name and the reason.
        OnStuff(Sub(f)
                    f.TextBoxName.Text = "Стеллаж металлический"
                    f.Button1.PerformClick()
                    f.rtbChangeReason.Text = "Уточнение"
                    f.Button1.PerformClick()
                End Sub)
        UiHarness.Click(main, "Button14")

        Assert.Equal({"При изменении объекта необходимо заполнить поле ""Основание изменения""."}, UiHarness.Messages)
        Assert.Equal("Стеллаж металлический", Stuffs(main)(0)("Name").InnerText)
        Assert.Equal("Уточнение", Stuffs(main)(0)("ChangeReason").InnerText)
    End Sub

    <Fact>
    Public Sub ClearedDatesAreSavedEmpty()
        Dim main = StartOnStuffs()
        Dim day = New Date(2020, 3, 5)
        ' Both dates are set to 5 March 2020; grid column 11 shows one of them as a short date.
        OnStuff(Sub(f)
                    f.TextBoxName.Text = "Стеллаж"
                    f.ComboBox10.SelectedIndex = 1
                    f.DTP_PetitionDate.Value = day
                    f.dtpOnBalanceDate.Value = day
                    f.Button1.PerformClick()
                End Sub)
        UiHarness.Click(main, "Button13")
        Assert.Equal(day, CDate(Stuffs(main)(0)("PetitionDate").InnerText))
        Assert.Equal(day, CDate(Stuffs(main)(0)("OnBalanceDate").InnerText))
        Assert.Equal(day.ToShortDateString(), main.DGV_Stuff.Rows(0).Cells(11).Value)

        ' B_Petition and btnOnBalanceDate clear their dates; the saved record keeps both nodes
        ' with empty text, and column 11 becomes empty.
        OnStuff(Sub(f)
                    f.B_Petition.PerformClick()
                    f.btnOnBalanceDate.PerformClick()
                    f.Button1.PerformClick()
                End Sub)
        UiHarness.Click(main, "Button14")

        Assert.Equal("", Stuffs(main)(0)("PetitionDate").InnerText)
        Assert.Equal("", Stuffs(main)(0)("OnBalanceDate").InnerText)
        Assert.Equal("", main.DGV_Stuff.Rows(0).Cells(11).Value)
    End Sub
End Class
