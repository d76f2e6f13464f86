''' <summary>
''' Drives intellectual property items through the main window's add, edit, copy and delete buttons,
''' answering IntellectualPropertyItemAddEditForm with handlers that OnItem queues before each
''' click. Each test opens the items tab with StartOnItems; most then add a first item through
''' AddItem and check main.XMLOrg, the grid, the status label and the type of the last history
''' entry. Dispose closes the main window after each test, so every test starts a new one.
''' </summary>
Public Class IntellectualPropertyTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
    End Sub

    ' Opens the Объекты интеллектуальной собственности tab, so that its buttons can be clicked.
    Private Shared Function StartOnItems() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        UiHarness.ShowTabsOf(main.dgvIntellectualPropertyItem)
        Return main
    End Function

    Private Shared Sub OnItem(steps As Action(Of EstateCard.IntellectualPropertyItemAddEditForm))
        UiHarness.OnDialog(Of EstateCard.IntellectualPropertyItemAddEditForm)(steps)
    End Sub

    ''' <summary>
    ''' The handler is queued before the click that opens the dialog; Developer is always НИИ here,
    ''' which the edit and copy tests check is kept.
    ''' </summary>
    Private Shared Sub AddItem(main As EstateCard.MainForm, name As String, inventoryNo As String)
        OnItem(Sub(f)
                   f.tbName.Text = name
                   f.tbInventaryNo.Text = inventoryNo
                   f.tbDeveloper.Text = "НИИ"
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.Click(main, "btnAddIntellectualPropertyItem")
    End Sub

    Private Shared Function Items(main As EstateCard.MainForm) As XmlNodeList
        ' Reads the in-memory card, not Org.xml on disk.
        Return main.XMLOrg.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem")
    End Function

    Private Shared Function LastHistoryType(main As EstateCard.MainForm) As String
        ' Type of the last history entry for these items; Last throws if there is none.
        Return main.XMLHistory.SelectNodes("meta/IntellectualPropertyItem/type").Cast(Of XmlNode)().Last().InnerText
    End Function

    <Fact>
    Public Sub AddedItemGetsItsRowAndCounts()
        Dim main = StartOnItems()
        AddItem(main, "Программа учета", "ИС-1")

        Dim item = Items(main)(0)
        Assert.Equal(1, Items(main).Count)
        Assert.Equal("Программа учета", item("Name").InnerText)
        Assert.Equal("НИИ", item("Developer").InnerText)
        Assert.Equal("ИС-1", item("InventaryNo").InnerText)
        ' The first four grid cells: OID, name, an empty third column and the inventory number.
        Assert.Equal({item("OID").InnerText, "Программа учета", "", "ИС-1"},
                     main.dgvIntellectualPropertyItem.Rows(0).Cells.Cast(Of DataGridViewCell)().Take(4).Select(Function(c) CStr(c.Value)))
        Assert.StartsWith("Объектов 1 из 1.", main.L_IntellectualPropertyItem_Stat.Text)
        Assert.Equal("append", LastHistoryType(main))
        Assert.Empty(UiHarness.Messages)
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    <Fact>
    Public Sub EditedItemKeepsItsInventoryNumber()
        Dim main = StartOnItems()
        AddItem(main, "Программа учета", "ИС-1")

        ' Only the name is changed in the edit dialog, so developer and inventory number must come
        ' back as they were.
        OnItem(Sub(f)
                   f.tbName.Text = "Программа учета 2.0"
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.Click(main, "btnEditIntellectualPropertyItem")

        Assert.Equal(1, Items(main).Count)
        Assert.Equal("Программа учета 2.0", Items(main)(0)("Name").InnerText)
        Assert.Equal("НИИ", Items(main)(0)("Developer").InnerText)
        Assert.Equal("ИС-1", Items(main)(0)("InventaryNo").InnerText)
        Assert.Equal("Программа учета 2.0", main.dgvIntellectualPropertyItem.Rows(0).Cells(1).Value)
        Assert.Equal("modify", LastHistoryType(main))
        Assert.Empty(UiHarness.Messages)
    End Sub

    <Fact>
    Public Sub CopiedItemIsSavedWithoutItsNumbers()
        Dim main = StartOnItems()
        AddItem(main, "Программа учета", "ИС-1")

        ' OK without changes: the copy keeps the name and developer but not the inventory number.
        OnItem(Sub(f) f.Button1.PerformClick())
        UiHarness.Click(main, "btnCopyIntellectualPropertyItem")

        Assert.Equal(2, Items(main).Count)
        Assert.Equal("Программа учета", Items(main)(1)("Name").InnerText)
        Assert.Equal("НИИ", Items(main)(1)("Developer").InnerText)
        Assert.Equal("", Items(main)(1)("InventaryNo").InnerText)
        Assert.Equal(2, main.dgvIntellectualPropertyItem.Rows.Count)
        Assert.StartsWith("Объектов 2 из 2.", main.L_IntellectualPropertyItem_Stat.Text)
        ' The copy is written to the card on disk at once.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal(2, saved.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem").Count)
    End Sub

    <Fact>
    Public Sub ItemIsDeletedOnlyWhenConfirmed()
        Dim main = StartOnItems()
        AddItem(main, "Программа учета", "ИС-1")

        ' No answer is queued for this first confirmation, so it does not come back Yes and the
        ' item stays.
        UiHarness.Click(main, "btnDeleteIntellectualPropertyItem")
        Assert.Equal(1, Items(main).Count)
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        UiHarness.Click(main, "btnDeleteIntellectualPropertyItem")

        ' Both clicks asked the same question.
        Assert.Equal({"Вы действительно хотите удалить запись?", "Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        Assert.Equal(0, Items(main).Count)
        Assert.Equal(0, main.dgvIntellectualPropertyItem.Rows.Count)
        Assert.StartsWith("Объектов 0 из 0.", main.L_IntellectualPropertyItem_Stat.Text)
        Assert.Equal("delete", LastHistoryType(main))
    End Sub

    <Fact>
    Public Sub ItemNeedsANameAndAFreeInventoryNumber()
        Dim main = StartOnItems()
        AddItem(main, "Программа учета", "ИС-1")

        ' The number is already taken and the name empty: the first Button3 click shows the
        ' required-fields message, the second, with a name, the number-in-use message, and Button2
        ' then closes with no new item.
        OnItem(Sub(f)
                   f.tbInventaryNo.Text = "ИС-1"
                   f.Button3.PerformClick()
                   f.tbName.Text = "База данных"
                   f.Button3.PerformClick()
                   f.Button2.PerformClick()
               End Sub)
        UiHarness.Click(main, "btnAddIntellectualPropertyItem")

        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!", "Данный инвентарный номер уже используется."}, UiHarness.Messages)
        Assert.Equal(1, Items(main).Count)
    End Sub

    <Fact>
    Public Sub ChangingARecordWithAFullOidNeedsAReason()
        Dim main = StartOnItems()
        AddItem(main, "Программа учета", "ИС-1")
        ' Records that came with the card carry 12-character OIDs; those made here are "newidN".
        Items(main)(0)("OID").InnerText = "0000000IP001"
        main.dgvIntellectualPropertyItem.Rows(0).Cells(0).Value = "0000000IP001"

        ' The first OK, without a reason, is refused with the message below; the second, with a
        ' reason, saves.
        OnItem(Sub(f)
                   f.tbName.Text = "Программа учета 2.0"
                   f.Button1.PerformClick()
                   f.rtbChangeReason.Text = "Новая версия"
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.Click(main, "btnEditIntellectualPropertyItem")

        Assert.Equal({"При изменении объекта необходимо заполнить поле ""Основание изменения""."}, UiHarness.Messages)
        Assert.Equal("Программа учета 2.0", Items(main)(0)("Name").InnerText)
        Assert.Equal("Новая версия", Items(main)(0)("ChangeReason").InnerText)
    End Sub

    <Fact>
    Public Sub ClearedDatesAreSavedEmpty()
        Dim main = StartOnItems()
        ' One day on all seven pickers; the dates are read back with CDate, so the comparison
        ' follows the current culture.
        Dim day = New Date(2020, 3, 5)
        Dim dates = {"PetitionDate", "OnBalanceDate", "DevelopDocDate", "DevelopmentStartDate",
                     "DevelopmentFinishDate", "SecurityDocDate", "TechnicalDocDate"}
        OnItem(Sub(f)
                   f.tbName.Text = "Программа учета"
                   For Each picker In {f.dtbPetitionDate, f.dtpOnBalanceDate, f.dtpDevelopDocDate, f.dtpDevelopmentStartDate,
                                       f.dtpDevelopmentFinishDate, f.dtpSecurityDocDate, f.dtpTechnicalDocDate}
                       picker.Value = day
                   Next
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.Click(main, "btnAddIntellectualPropertyItem")
        Assert.All(dates, Sub(d) Assert.Equal(day, CDate(Items(main)(0)(d).InnerText)))
        ' Grid cell 9 shows the short date form.
        Assert.Equal(day.ToShortDateString(), main.dgvIntellectualPropertyItem.Rows(0).Cells(9).Value)

        OnItem(Sub(f)
                   ' Each date's clear button; after saving, every date element must be empty
                   ' text, and so must grid cell 9.
                   For Each clear In {f.btnClearPetition, f.btnOnBalanceDate, f.btnClearDevelopDocDate, f.btnClearDevelopmentStartDate,
                                      f.btnClearDevelopmentFinishDate, f.btnClearSecurityDocDate, f.btnClearTechnicalDocDate}
                       clear.PerformClick()
                   Next
                   f.Button1.PerformClick()
               End Sub)
        UiHarness.Click(main, "btnEditIntellectualPropertyItem")

        Assert.All(dates, Sub(d) Assert.Equal("", Items(main)(0)(d).InnerText))
        Assert.Equal("", main.dgvIntellectualPropertyItem.Rows(0).Cells(9).Value)
    End Sub
End Class
