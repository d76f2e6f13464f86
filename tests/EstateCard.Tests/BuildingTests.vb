''' <summary>
''' The Здания register (add, edit, copy, delete) with BuildingAddEditForm: its saving checks,
''' the housing stock block and the constructive elements.
''' </summary>
Public Class BuildingTests

    ' Starts the card with the Здания tab showing, so that its buttons answer PerformClick.
    Private Shared Function StartOnBuildings() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        ' The page is found as the grid's parent, so the lookup does not depend on the tab's
        ' position.
        main.TabControl1.SelectedTab = CType(main.DGV_Building.Parent, TabPage)
        ' Lets pending window messages run, so the page change is processed before any button is
        ' pressed.
        UiHarness.DoEventsFor(200)
        Return main
    End Function

    ' Queues a handler for the building dialog: fills it, presses OK, and cancels if OK did not close it.
    Private Shared Sub OnBuildingDialog(fill As Action(Of EstateCard.BuildingAddEditForm))
        UiHarness.OnDialog(Of EstateCard.BuildingAddEditForm)(
            Sub(f)
                fill(f)
                f.btnOk.PerformClick()
                ' A refused save leaves DialogResult at None and the form open. Cancelling then
                ' ends ShowDialog, so the test goes on instead of waiting on the modal form.
                If f.DialogResult = DialogResult.None Then f.btnCancel.PerformClick()
            End Sub)
    End Sub

    ' The messages shown since the last call, in order; the start-up update offer may come in between and is left out.
    Private Shared Function Said() As String
        Dim text = String.Join(" | ", UiHarness.Messages.Where(Function(m) Not m.StartsWith("Доступно обновление")))
        ' Clearing makes each call return only what came after the previous call, which the tests
        ' need when they compare whole joined strings.
        UiHarness.Messages.Clear()
        Return text
    End Function

    Private Shared Sub Pick(box As ComboBox, text As String)
        ' FindStringExact gives -1 for a missing text, so the selection is cleared instead of an
        ' error being raised.
        box.SelectedIndex = box.FindStringExact(text)
    End Sub

    Private Shared Function Building(main As EstateCard.MainForm, name As String) As XmlNode
        ' Returns Nothing when no building has the name; with duplicates, the first in document
        ' order.
        Return main.XMLOrg.SelectSingleNode("meta/Buildings/Building[Name='" & name & "']")
    End Function

    <Fact>
    Public Sub AddEditCopyAndDeleteABuilding()
        Dim main = StartOnBuildings()
        Dim onBalance = New Date(2020, 3, 15)
        ' Queued before btnBuildingAdd, which opens the dialog the handler fills.
        OnBuildingDialog(Sub(f)
                             f.TextBoxName.Text = "Школа"
                             Pick(f.cbBuildingDest, "Нежилое")
                             f.TextBoxInventaryNo.Text = "101"
                             f.dtpOnBalanceDate.Value = onBalance
                         End Sub)
        main.btnBuildingAdd.PerformClick()
        Dim added = Building(main, "Школа")
        Assert.Equal("00BuildDest1", added("BuildingDestID").InnerText)
        ' The date goes into the record as text, and CDate must give the same value back.
        Assert.Equal(onBalance, CDate(added("OnBalanceDate").InnerText))

        Dim shown As New List(Of String)
        OnBuildingDialog(Sub(f)
                             shown.Add(f.TextBoxName.Text & " " & f.TextBoxInventaryNo.Text)
                             f.TextBoxName.Text = "Школа № 1"
                         End Sub)
        ' Edit opens the current row, the only building. shown captures the fields the dialog
        ' loaded before the rename.
        main.btnBuildingEdit.PerformClick()
        Assert.Equal({"Школа 101"}, shown)
        ' added is the same XmlNode found after the add, so the rename shows on it without a new
        ' lookup.
        Assert.Equal("Школа № 1", added("Name").InnerText)
        Assert.Equal("Школа № 1", main.DGV_Building.Rows(0).Cells(1).Value)

        ' A copy opens with the source's fields but no inventory number, and the card is saved after it.
        OnBuildingDialog(Sub(f) shown.Add(f.TextBoxName.Text & " " & f.TextBoxInventaryNo.Text))
        main.btnCopyBuilding.PerformClick()
        ' The trailing space is the joining space before an empty inventory number: "Школа № 1" &
        ' " " & "".
        Assert.Equal("Школа № 1 ", shown.Last())
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        ' The check reads Org.xml from disk, which shows the copy was written out.
        Assert.Equal(2, saved.SelectNodes("meta/Buildings/Building[Name='Школа № 1']").Count)
        Assert.Equal(2, main.DGV_Building.Rows.Count)
        Assert.StartsWith("Объектов 2 из 2.", main.L_Building_Stat.Text)

        ' Delete asks first; No keeps the record, Yes removes it.
        main.DGV_Building.CurrentCell = main.DGV_Building.Rows(0).Cells(1)
        ' Nothing is queued in Answers for this press, and the unchanged row count shows the
        ' record is kept.
        main.btnBuildingDelete.PerformClick()
        Assert.Equal(2, main.DGV_Building.Rows.Count)
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        main.btnBuildingDelete.PerformClick()
        Assert.Equal("Вы действительно хотите удалить запись? | Вы действительно хотите удалить запись?", Said())
        Assert.Equal(1, main.DGV_Building.Rows.Count)
        Assert.Equal(1, main.XMLOrg.SelectNodes("meta/Buildings/Building").Count)
        ' A delete also adds a Building entry of type delete to XMLHistory.
        Assert.NotNull(main.XMLHistory.SelectSingleNode("meta/Building[type='delete']"))
        Assert.Empty(UiHarness.Unexpected)
        ' This class has no Dispose, so each test closes the main form itself.
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub SavingChecksRequiredFieldsInventoryNumberAndChangeReason()
        Dim main = StartOnBuildings()
        ' The first add has only a number and the second only a name, so both fail the bold-field
        ' check. The cancel in OnBuildingDialog closes each refused dialog.
        OnBuildingDialog(Sub(f) f.TextBoxInventaryNo.Text = "7")
        main.btnBuildingAdd.PerformClick()
        OnBuildingDialog(Sub(f) f.TextBoxName.Text = "Склад")
        main.btnBuildingAdd.PerformClick()
        Assert.Equal("Поля, выделенные жирным, должны быть заполнены! | Поля, выделенные жирным, должны быть заполнены!", Said())
        Assert.Empty(main.XMLOrg.SelectNodes("meta/Buildings/Building"))

        ' The same inventory number is refused for another building, but not for the building itself.
        For Each name In {"Склад", "Гараж"}
            OnBuildingDialog(Sub(f)
                                 f.TextBoxName.Text = name
                                 Pick(f.cbBuildingDest, "Нежилое")
                                 f.TextBoxInventaryNo.Text = "7"
                             End Sub)
            main.btnBuildingAdd.PerformClick()
        Next
        ' Only one message, so Склад was stored and only Гараж, reusing 7, was refused.
        Assert.Equal("Данный инвентарный номер уже используется.", Said())
        Assert.Equal(1, main.XMLOrg.SelectNodes("meta/Buildings/Building").Count)
        OnBuildingDialog(Sub(f) f.TextBoxCadNo.Text = "43:40:000000:1")
        main.btnBuildingEdit.PerformClick()
        Assert.Equal("", Said())
        Assert.Equal("43:40:000000:1", Building(main, "Склад")("CadNo").InnerText)

        ' A building that came from the registry (a 12-character OID) needs a change reason.
        Building(main, "Склад")("OID").InnerText = "000000004711"
        main.DGV_Building.Rows(0).Cells(0).Value = "000000004711"
        OnBuildingDialog(Sub(f) f.TextBoxCadNo.Text = "43:40:000000:2")
        main.btnBuildingEdit.PerformClick()
        Assert.Equal("При изменении объекта необходимо заполнить поле ""Основание изменения"".", Said())
        ' The refused edit leaves CadNo at the value saved before.
        Assert.Equal("43:40:000000:1", Building(main, "Склад")("CadNo").InnerText)
        OnBuildingDialog(Sub(f)
                             f.TextBoxCadNo.Text = "43:40:000000:2"
                             f.rtbChangeReason.Text = "Уточнение"
                         End Sub)
        main.btnBuildingEdit.PerformClick()
        Assert.Equal("43:40:000000:2", Building(main, "Склад")("CadNo").InnerText)
        Assert.Equal("Уточнение", Building(main, "Склад")("ChangeReason").InnerText)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub HousingStockIsSavedLoadedBackAndCleared()
        Dim main = StartOnBuildings()
        Dim shown As New List(Of Object)
        OnBuildingDialog(Sub(f)
                             f.TextBoxName.Text = "Общежитие"
                             Pick(f.cbBuildingDest, "Жилое")
                             Pick(f.cbHousingStockKind, "Специализированный")
                             ' The sub-kinds are those ConstrHousingStockLink ties to the kind.
                             shown.Add(String.Join(", ", f.cbSubHousingStockKind.Items.Cast(Of DictionaryEntry).Select(Function(d) d.Value)))
                             Pick(f.cbSubHousingStockKind, "Общежития")
                             ' The destination group is hidden for Общежития and shown for
                             ' Служебные жилые помещения, the sub-kind that carries a destination
                             ' and programmes.
                             shown.Add(f.gbDestination.Visible)
                             Pick(f.cbSubHousingStockKind, "Служебные жилые помещения")
                             shown.Add(f.gbDestination.Visible)
                             Pick(f.cbDestination, "Здравоохранение")
                             Pick(f.cbFactProgram, "Земский доктор")
                             Pick(f.cbPlanProgram, "Земский доктор")
                             ' A planned programme needs its year; HousingStockRulesStopTheSave
                             ' shows an empty year being refused.
                             f.mtbPlanProgramYear.Text = "2025"
                         End Sub)
        main.btnBuildingAdd.PerformClick()
        Assert.Equal({"Служебные жилые помещения, Общежития", False, True}, shown)
        ' Service housing without a tenancy law only warns.
        Assert.StartsWith("Не забудьте добавить данные по договору найма", Said())
        ' The stock is nested: kind, then sub-kind, then destination with its fact and plan
        ' programme lists, each stored as IDs.
        Dim stock = Building(main, "Общежитие").SelectSingleNode("ConstrHousingStocks/ConstrHousingStock")
        Assert.Equal("0HousStock01", stock("HousingStockKindID").InnerText)
        Dim subStock = stock.SelectSingleNode("ConstrSubHousingStocks/ConstrSubHousingStock")
        Assert.Equal("0SubHStock01", subStock("SubHousingStockKindID").InnerText)
        Dim dest = subStock.SelectSingleNode("ConstrDestinations/ConstrDestination")
        Assert.Equal("000000Health", dest("DestinationID").InnerText)
        Assert.Equal("000000Doctor", dest.SelectSingleNode("ConstrFactParticipationPrograms/*/ProgramID").InnerText)
        Assert.Equal("2025", dest.SelectSingleNode("ConstrPlanParticipationPrograms/*/Year").InnerText)

        ' Editing shows it all again.
        shown.Clear()
        ' Reopening must rebuild the whole chain from the record, including the visible
        ' destination group.
        OnBuildingDialog(Sub(f) shown.AddRange({f.gbDestination.Visible, f.cbSubHousingStockKind.Text, f.cbDestination.Text,
                                                f.cbFactProgram.Text, f.cbPlanProgram.Text, f.mtbPlanProgramYear.Text}))
        main.btnBuildingEdit.PerformClick()
        Assert.Equal({True, "Служебные жилые помещения", "Здравоохранение", "Земский доктор", "Земский доктор", "2025"}, shown)

        ' A cleared kind clears what was stored, as the rule for a non-"Жилое" purpose asks.
        OnBuildingDialog(Sub(f)
                             Pick(f.cbBuildingDest, "Нежилое")
                             ' Both the index and the text are cleared, so the combo keeps neither
                             ' a selected item nor typed text.
                             f.cbHousingStockKind.SelectedIndex = -1
                             f.cbHousingStockKind.Text = ""
                         End Sub)
        main.btnBuildingEdit.PerformClick()
        Assert.Equal("00BuildDest1", Building(main, "Общежитие")("BuildingDestID").InnerText)
        ' The kind being empty removes every node under ConstrHousingStocks.
        Assert.Empty(Building(main, "Общежитие").SelectNodes("ConstrHousingStocks/*"))
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub HousingStockRulesStopTheSave()
        Dim main = StartOnBuildings()
        Dim seen As New List(Of String)
        OnBuildingDialog(
            Sub(f)
                ' Drops any earlier messages, presses btnApply and records what that press alone
                ' said, so seen gets one entry per press.
                Dim pressOk = Sub()
                                  Said()
                                  f.btnApply.PerformClick()
                                  seen.Add(Said())
                              End Sub
                f.TextBoxName.Text = "Дом"
                ' A housing kind chosen for a Нежилое purpose gives the first refusal.
                Pick(f.cbBuildingDest, "Нежилое")
                Pick(f.cbHousingStockKind, "Социального использования")
                pressOk()
                Pick(f.cbBuildingDest, "Жилое")
                Pick(f.cbHousingStockKind, "Специализированный")
                ' A Специализированный kind without a sub-kind gives the second refusal.
                pressOk()
                Pick(f.cbSubHousingStockKind, "Служебные жилые помещения")
                ' With the sub-kind set but no destination, the bold-field check refuses.
                pressOk()
                Pick(f.cbDestination, "Образование")
                ' A fact program must suit the destination.
                Pick(f.cbFactProgram, "Земский доктор")
                ' The refusal comes as soon as the programme is picked, with no press. The
                ' expected entry ends in a space and nothing more, so the refused choice leaves
                ' the combo empty.
                seen.Add(Said() & " " & f.cbFactProgram.Text)
                Pick(f.cbPlanProgram, "Земский учитель")
                ' A plan programme with no year gives the last refusal.
                pressOk()
            End Sub)
        main.btnBuildingAdd.PerformClick()

        Assert.Equal({"Для вида назначения объекта не ""Жилое"" запрещается заполнение полей ""Вид жилищного фонда"", ""Подвид жилищного фонда"".",
                      "Поле ""Подвид жилищного фонда"" не заполнено.",
                      "Поля, выделенные жирным, должны быть заполнены!",
                      "Для значения ""Здравоохранение"" поля ""Предназначение"" может быть выбрано только значение ""Земский доктор"". ",
                      "Поле ""Год"" не заполнено."}, seen)
        ' The closing btnOk in OnBuildingDialog fails too and is cancelled, so nothing is stored.
        Assert.Empty(main.XMLOrg.SelectNodes("meta/Buildings/Building"))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ConstructiveElementsAreAddedThroughTheirDialog()
        Dim main = StartOnBuildings()
        OnBuildingDialog(Sub(f)
                             f.TextBoxName.Text = "Котельная"
                             Pick(f.cbBuildingDest, "Нежилое")
                             ' Button9 sits on TabPage1, so that page is shown and messages are
                             ' pumped before Button9 is pressed.
                             f.TabControl1.SelectedTab = f.TabPage1
                             UiHarness.DoEventsFor(100)
                             f.Button9.PerformClick()
                         End Sub)
        ' The first Button2 press has a material but no kind and is refused: this is the single
        ' message Said returns. The second press, with every field filled, closes the form.
        UiHarness.OnDialog(Of EstateCard.ConstrElemForm)(
            Sub(f)
                Pick(f.cbMaterial, "Кирпич")
                f.Button2.PerformClick()
                Pick(f.cbConstrElemKind, "Стены")
                f.tbTechnicalState.Text = "Хорошее"
                f.mtbExhPercent.Text = "15"
                f.Button2.PerformClick()
            End Sub)
        main.btnBuildingAdd.PerformClick()

        Assert.Equal("Поля, выделенные жирным, должны быть заполнены!", Said())
        Dim elem = Building(main, "Котельная").SelectSingleNode("ConstrElems/ConstrElem")
        ' The stored values are the texts that were picked, kept in the ID fields.
        Assert.Equal("Кирпич", elem("MaterialID").InnerText)
        Assert.Equal("Стены", elem("ConstrElemKindID").InnerText)
        Assert.Equal("Хорошее", elem("TechnicalState").InnerText)
        Assert.Equal("15", elem("ExhPercent").InnerText)
        ' ObjectID equals the owning building's OID, which ties the element to that building.
        Assert.Equal(Building(main, "Котельная")("OID").InnerText, elem("ObjectID").InnerText)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub
End Class
