''' <summary>
''' The Помещения register (add, edit, copy, delete) with ApartmentAddEditForm: its saving checks,
''' the floor rule and the housing stock block.
''' </summary>
Public Class ApartmentTests

    ' Starts the card with the Помещения tab showing, so that its buttons answer PerformClick.
    Private Shared Function StartOnApartments() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        ' The grid's parent is cast to the TabPage that holds it, so the tab is found from the
        ' grid.
        main.TabControl1.SelectedTab = CType(main.DGV_Apartment.Parent, TabPage)
        UiHarness.DoEventsFor(200)
        Return main
    End Function

    ' Queues a handler for the apartment dialog: fills it, presses OK, and cancels if OK did not close it.
    Private Shared Sub OnApartmentDialog(fill As Action(Of EstateCard.ApartmentAddEditForm))
        UiHarness.OnDialog(Of EstateCard.ApartmentAddEditForm)(
            Sub(f)
                fill(f)
                f.Button1.PerformClick()
                ' A save refused by a check leaves DialogResult at None, and without the cancel
                ' the modal dialog would stay open and block the test.
                If f.DialogResult = DialogResult.None Then f.Button2.PerformClick()
            End Sub)
    End Sub

    ' The messages shown since the last call, in order; the start-up update offer may come in between and is left out.
    Private Shared Function Said() As String
        ' Joining with " | " lets a test compare a whole sequence of messages as one string, such
        ' as the two delete confirmations.
        Dim text = String.Join(" | ", UiHarness.Messages.Where(Function(m) Not m.StartsWith("Доступно обновление")))
        ' Clearing makes each call return only what came after the previous one, which is why
        ' tests call Said() just before pressing a button.
        UiHarness.Messages.Clear()
        Return text
    End Function

    Private Shared Sub Pick(box As ComboBox, text As String)
        ' FindStringExact gives -1 for text that is not in the list, so a wrong item name clears
        ' the selection instead of failing here.
        box.SelectedIndex = box.FindStringExact(text)
    End Sub

    Private Shared Function Apartment(main As EstateCard.MainForm, name As String) As XmlNode
        ' Gives Nothing when no apartment has this name, and the first match in document order
        ' when several do.
        Return main.XMLOrg.SelectSingleNode("meta/Apartments/Apartment[ApartmentName='" & name & "']")
    End Function

    <Fact>
    Public Sub AddEditCopyAndDeleteAnApartment()
        Dim main = StartOnApartments()
        Dim onBalance = New Date(2021, 6, 1)
        OnApartmentDialog(Sub(f)
                              f.TextBoxApartmentName.Text = "Квартира"
                              Pick(f.ComboBox10, "Жилое")
                              f.TextBoxInventaryNo.Text = "201"
                              f.dtpOnBalanceDate.Value = onBalance
                          End Sub)
        main.Button18.PerformClick()
        Dim added = Apartment(main, "Квартира")
        ' The picked destination is stored by its ID, not by the text shown in the box.
        Assert.Equal("00BuildDest2", added("ApartmentDestID").InnerText)
        Assert.Equal(onBalance, CDate(added("OnBalanceDate").InnerText))
        ' After the first add, the status counts one shown object out of one in total.
        Assert.StartsWith("Объектов 1 из 1.", main.L_Apartment_Stat.Text)

        Dim shown As New List(Of String)
        OnApartmentDialog(Sub(f)
                              shown.Add(f.ComboBox10.Text & " " & f.TextBoxInventaryNo.Text)
                              f.TextBoxApartmentName.Text = "Квартира 5"
                          End Sub)
        main.Button17.PerformClick()
        ' The edit dialog opens with the stored destination and inventory number filled in.
        Assert.Equal({"Жилое 201"}, shown)
        ' The node captured after the add shows the new name, so the edit changed that node in
        ' place rather than replacing it.
        Assert.Equal("Квартира 5", added("ApartmentName").InnerText)
        Assert.Equal("Квартира 5", main.DGV_Apartment.Rows(0).Cells(1).Value)

        ' A copy opens with the source's fields but no inventory number, and the card is saved after it.
        OnApartmentDialog(Sub(f) shown.Add(f.TextBoxApartmentName.Text & " " & f.TextBoxInventaryNo.Text))
        main.btnCopyApartment.PerformClick()
        ' The trailing space is the empty inventory number after the copied name.
        Assert.Equal("Квартира 5 ", shown.Last())
        Dim saved As New XmlDocument
        ' The file on disk is read back to show that the copy was written out, not only added to
        ' XMLOrg.
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal(2, saved.SelectNodes("meta/Apartments/Apartment[ApartmentName='Квартира 5']").Count)
        Assert.Equal(2, main.DGV_Apartment.Rows.Count)

        ' Delete asks first; No keeps the record, Yes removes it.
        main.DGV_Apartment.CurrentCell = main.DGV_Apartment.Rows(0).Cells(1)
        ' No answer is queued, so the confirmation gets the harness's default, which the next
        ' assertion shows keeps the record.
        main.Button16.PerformClick()
        Assert.Equal(2, main.DGV_Apartment.Rows.Count)
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        main.Button16.PerformClick()
        Assert.Equal("Вы действительно хотите удалить запись? | Вы действительно хотите удалить запись?", Said())
        Assert.Equal(1, main.DGV_Apartment.Rows.Count)
        Assert.Equal(1, main.XMLOrg.SelectNodes("meta/Apartments/Apartment").Count)
        ' A deletion also leaves an entry of type delete in XMLHistory.
        Assert.NotNull(main.XMLHistory.SelectSingleNode("meta/Apartment[type='delete']"))
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub SavingChecksRequiredFieldsInventoryNumberChangeReasonAndFloor()
        Dim main = StartOnApartments()
        ' The first dialog has no name and the second has no destination or inventory number, so
        ' both saves are refused and both dialogs are cancelled.
        OnApartmentDialog(Sub(f) f.TextBoxInventaryNo.Text = "7")
        main.Button18.PerformClick()
        OnApartmentDialog(Sub(f) f.TextBoxApartmentName.Text = "Кабинет")
        main.Button18.PerformClick()
        Assert.Equal("Поля, выделенные жирным, должны быть заполнены! | Поля, выделенные жирным, должны быть заполнены!", Said())

        ' The same inventory number is refused for another apartment, but not for the apartment itself.
        For Each name In {"Кабинет", "Архив"}
            OnApartmentDialog(Sub(f)
                                  f.TextBoxApartmentName.Text = name
                                  Pick(f.ComboBox10, "Нежилое")
                                  f.TextBoxInventaryNo.Text = "7"
                              End Sub)
            ' The first pass saves Кабинет with number 7, and the second is refused for reusing
            ' it, so only one message appears.
            main.Button18.PerformClick()
        Next
        Assert.Equal("Данный инвентарный номер уже используется.", Said())
        Assert.Equal(1, main.XMLOrg.SelectNodes("meta/Apartments/Apartment").Count)

        ' Once an address part is given, the floor and its type are both required.
        Dim seen As New List(Of String)
        OnApartmentDialog(Sub(f)
                              f.tbHouse.Text = "5"
                              ' The three steps are an empty floor, then a floor number without a
                              ' type, then the type; only the last passes the check.
                              For Each fill In New Action() {Sub() f.mtbNumberFloor.Text = "", Sub() f.mtbNumberFloor.Text = "2", Sub() Pick(f.cbFloorPos, "Этаж")}
                                  fill()
                                  Said()
                                  ' Button3 runs the checks without closing the dialog, so each
                                  ' step's message can be collected.
                                  f.Button3.PerformClick()
                                  seen.Add(Said())
                              Next
                          End Sub)
        ' Кабинет is the only row, so the edit opens it; its handler ends by pressing OK, which
        ' saves the floor once the checks pass.
        main.Button17.PerformClick()
        Assert.Equal({"Необходимо заполнить поля ""Тип этажа"" и ""Этаж"".", "Необходимо заполнить поля ""Тип этажа"" и ""Этаж"".", ""}, seen)
        Assert.Equal("00FloorPos01", Apartment(main, "Кабинет")("FloorPosID").InnerText)
        Assert.Equal("2", Apartment(main, "Кабинет")("NumberFloor").InnerText)

        ' An apartment that came from the registry (a 12-character OID) needs a change reason.
        Apartment(main, "Кабинет")("OID").InnerText = "000000004712"
        ' The OID is set in both the node and the grid's first cell, so the two agree when the
        ' edit runs.
        main.DGV_Apartment.Rows(0).Cells(0).Value = "000000004712"
        OnApartmentDialog(Sub(f) f.TextBoxCadNo.Text = "43:40:000000:3")
        main.Button17.PerformClick()
        Assert.Equal("При изменении объекта необходимо заполнить поле ""Основание изменения"".", Said())
        ' The refused edit leaves CadNo empty as before.
        Assert.Equal("", Apartment(main, "Кабинет")("CadNo").InnerText)
        OnApartmentDialog(Sub(f)
                              f.TextBoxCadNo.Text = "43:40:000000:3"
                              f.rtbChangeReason.Text = "Уточнение"
                          End Sub)
        main.Button17.PerformClick()
        ' With a change reason given, the same edit is saved together with its reason.
        Assert.Equal("43:40:000000:3", Apartment(main, "Кабинет")("CadNo").InnerText)
        Assert.Equal("Уточнение", Apartment(main, "Кабинет")("ChangeReason").InnerText)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub HousingStockRulesThenTheSaveAndTheClearing()
        Dim main = StartOnApartments()
        Dim seen As New List(Of String)
        OnApartmentDialog(
            Sub(f)
                Dim apply = Sub()
                                Said()
                                f.Button3.PerformClick()
                                seen.Add(Said())
                            End Sub
                f.TextBoxApartmentName.Text = "Комната"
                Pick(f.ComboBox10, "Нежилое")
                ' A housing stock kind on a non-residential apartment is the first thing refused.
                Pick(f.cbHousingStockKind, "Специализированный")
                apply()
                Pick(f.ComboBox10, "Жилое")
                ' Once the apartment is residential, a specialized kind still needs a sub-kind.
                apply()
                ' The sub-kinds are those ConstrHousingStockLink ties to the kind; only service housing shows the panel.
                seen.Add(String.Join(", ", f.cbSubHousingStockKind.Items.Cast(Of DictionaryEntry).Select(Function(d) d.Value)))
                Pick(f.cbSubHousingStockKind, "Общежития")
                seen.Add("panel " & f.gbDestination.Visible)
                Pick(f.cbSubHousingStockKind, "Служебные жилые помещения")
                seen.Add("panel " & f.gbDestination.Visible)
                ' Service housing with the destination panel shown makes the fields in bold
                ' required.
                apply()
                Pick(f.cbDestination, "Образование")
                Pick(f.cbPlanProgram, "Земский учитель")
                ' Picking a programme then requires its year, and the year set next lets the OK
                ' press save.
                apply()
                f.mtbPlanProgramYear.Text = "2026"
            End Sub)
        main.Button18.PerformClick()

        Assert.Equal({"Для вида назначения объекта не ""Жилое"" запрещается заполнение полей ""Вид жилищного фонда"", ""Подвид жилищного фонда"".",
                      "Поле ""Подвид жилищного фонда"" не заполнено.",
                      "Служебные жилые помещения, Общежития", "panel False", "panel True",
                      "Поля, выделенные жирным, должны быть заполнены!",
                      "Поле ""Год"" не заполнено."}, seen)
        ' The sub-kind, destination and programme year are stored nested under the housing stock
        ' of the apartment.
        Dim subStock = Apartment(main, "Комната").SelectSingleNode("ConstrHousingStocks/ConstrHousingStock/ConstrSubHousingStocks/ConstrSubHousingStock")
        Assert.Equal("0SubHStock01", subStock("SubHousingStockKindID").InnerText)
        Dim dest = subStock.SelectSingleNode("ConstrDestinations/ConstrDestination")
        Assert.Equal("000Education", dest("DestinationID").InnerText)
        ' The wildcard matches the programme entry whatever its element name is.
        Assert.Equal("2026", dest.SelectSingleNode("ConstrPlanParticipationPrograms/*/Year").InnerText)

        ' A cleared kind clears what was stored.
        OnApartmentDialog(Sub(f)
                              ' Both the index and the text are cleared, so neither a selection
                              ' nor typed text names a kind.
                              f.cbHousingStockKind.SelectedIndex = -1
                              f.cbHousingStockKind.Text = ""
                          End Sub)
        main.Button17.PerformClick()
        ' Saving with no kind removes the whole housing stock subtree, sub-kind and destination
        ' included.
        Assert.Empty(Apartment(main, "Комната").SelectNodes("ConstrHousingStocks/*"))
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub
End Class
