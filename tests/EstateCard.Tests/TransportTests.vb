''' <summary>
''' Tests adding, editing, copying, deleting and validating transport records, as well as their
''' dates, year and costs. Tests open the transport tab, fill the dialog through FillRequired inside
''' an OnTransport handler, and then click a main-window button by name: Button10 to add, Button11
''' to edit, Button12 to delete and btnCopyTransport to copy. The results are read from XMLOrg, the
''' grid, the status label, the history and the messages. Dispose closes the main window after every
''' test.
''' </summary>
Public Class TransportTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the test class instance after each test, so the main window is closed even
    ''' when an assertion fails.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
    End Sub

    ' Opens the Транспортные средства tab, so that its buttons can be clicked.
    Private Shared Function StartOnTransports() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        UiHarness.ShowTabsOf(main.DGV_Transport)
        Return main
    End Function

    Private Shared Sub OnTransport(steps As Action(Of EstateCard.TransportAddEditForm))
        UiHarness.OnDialog(Of EstateCard.TransportAddEditForm)(steps)
    End Sub

    ' Fills every required field.
    Private Shared Sub FillRequired(f As EstateCard.TransportAddEditForm, model As String, inventoryNo As String)
        f.TextBoxModel.Text = model
        f.mtbDescription.Text = "г. Энск, ул. Садовая, 1"
        f.cbTransportType.SelectedIndex = 0
        f.cbTransportCategory.SelectedIndex = 0
        f.TextBoxVIN.Text = "XTA21099011234567"
        f.MaskedTextBox6.Text = "2015"
        f.TextBoxInventaryNo.Text = inventoryNo
    End Sub

    ''' <summary>
    ''' Button10 opens the dialog for a new record, and the handler saves it with Button1.
    ''' </summary>
    Private Shared Sub AddTransport(main As EstateCard.MainForm, model As String, inventoryNo As String)
        OnTransport(Sub(f)
                        FillRequired(f, model, inventoryNo)
                        f.Button1.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button10")
    End Sub

    Private Shared Function Transports(main As EstateCard.MainForm) As XmlNodeList
        Return main.XMLOrg.SelectNodes("meta/Transports/Transport")
    End Function

    <Fact>
    Public Sub AddedTransportGetsItsRowAndCounts()
        Dim main = StartOnTransports()
        AddTransport(main, "ВАЗ-2109", "Т-1")

        ' The type and category at index 0 are stored as IDs; grid columns 0 to 4 are the OID,
        ' model, an empty column, the inventory number and the year.
        Dim t = Transports(main)(0)
        Assert.Equal(1, Transports(main).Count)
        Assert.Equal("ВАЗ-2109", t("Model").InnerText)
        Assert.Equal("г. Энск, ул. Садовая, 1", t("Description").InnerText)
        Assert.Equal("00TranType01", t("TransportTypeID").InnerText)
        Assert.Equal("00TranCat001", t("TransportCategoryID").InnerText)
        Assert.Equal("2015", t("ReleaseYear").InnerText)
        Assert.Equal({t("OID").InnerText, "ВАЗ-2109", "", "Т-1", "2015"},
                     main.DGV_Transport.Rows(0).Cells.Cast(Of DataGridViewCell)().Take(5).Select(Function(c) CStr(c.Value)))
        Assert.StartsWith("Объектов 1 из 1.", main.L_Transport_Stat.Text)
        Assert.Empty(UiHarness.Messages)
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    <Fact>
    Public Sub EditedTransportKeepsItsInventoryNumber()
        Dim main = StartOnTransports()
        AddTransport(main, "ВАЗ-2109", "Т-1")

        ' Button11 edits the selected record; a record made during this run needs no change
        ' reason, so the model changes without a message and InventaryNo is kept.
        OnTransport(Sub(f)
                        f.TextBoxModel.Text = "ВАЗ-21099"
                        f.Button1.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button11")

        Assert.Equal(1, Transports(main).Count)
        Assert.Equal("ВАЗ-21099", Transports(main)(0)("Model").InnerText)
        Assert.Equal("Т-1", Transports(main)(0)("InventaryNo").InnerText)
        Assert.Equal("ВАЗ-21099", main.DGV_Transport.Rows(0).Cells(1).Value)
        Assert.Equal("modify", main.XMLHistory.SelectNodes("meta/Transport/type").Cast(Of XmlNode)().Last().InnerText)
        Assert.Empty(UiHarness.Messages)
    End Sub

    <Fact>
    Public Sub CopiedTransportIsSavedWithoutItsNumbers()
        Dim main = StartOnTransports()
        AddTransport(main, "ВАЗ-2109", "Т-1")

        ' Saving btnCopyTransport's dialog unchanged adds a second record that keeps the model and
        ' the VIN but has an empty inventory number; this record is also written to Org.xml.
        OnTransport(Sub(f) f.Button1.PerformClick())
        UiHarness.Click(main, "btnCopyTransport")

        Assert.Equal(2, Transports(main).Count)
        Assert.Equal("ВАЗ-2109", Transports(main)(1)("Model").InnerText)
        Assert.Equal("XTA21099011234567", Transports(main)(1)("VIN").InnerText)
        Assert.Equal("", Transports(main)(1)("InventaryNo").InnerText)
        Assert.Equal(2, main.DGV_Transport.Rows.Count)
        Assert.StartsWith("Объектов 2 из 2.", main.L_Transport_Stat.Text)
        ' The copy is written to the card on disk at once.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal(2, saved.SelectNodes("meta/Transports/Transport").Count)
    End Sub

    <Fact>
    Public Sub TransportIsDeletedOnlyWhenConfirmed()
        Dim main = StartOnTransports()
        AddTransport(main, "ВАЗ-2109", "Т-1")

        ' With no answer queued, the delete question is not taken as Yes and the record stays;
        ' with Yes queued, the record, its row and the counts go, and a delete entry is added to
        ' the history.
        UiHarness.Click(main, "Button12")
        Assert.Equal(1, Transports(main).Count)
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        UiHarness.Click(main, "Button12")

        Assert.Equal({"Вы действительно хотите удалить запись?", "Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        Assert.Equal(0, Transports(main).Count)
        Assert.Equal(0, main.DGV_Transport.Rows.Count)
        Assert.StartsWith("Объектов 0 из 0.", main.L_Transport_Stat.Text)
        Assert.Equal("delete", main.XMLHistory.SelectNodes("meta/Transport/type").Cast(Of XmlNode)().Last().InnerText)
    End Sub

    <Fact>
    Public Sub TransportNeedsItsBoldFieldsAndAFreeInventoryNumber()
        Dim main = StartOnTransports()
        AddTransport(main, "ВАЗ-2109", "Т-1")
        ' Each action empties exactly one of the six required fields.
        Dim clearOne As Action(Of EstateCard.TransportAddEditForm)() = {
            Sub(f) f.TextBoxModel.Text = "",
            Sub(f) f.mtbDescription.Text = "",
            Sub(f) f.cbTransportType.SelectedIndex = -1,
            Sub(f) f.cbTransportCategory.SelectedIndex = -1,
            Sub(f) f.TextBoxVIN.Text = "",
            Sub(f) f.MaskedTextBox6.Text = ""}

        OnTransport(Sub(f)
                        ' Each pass refills every field with the free number Т-2 before clearing
                        ' one, so each of the six messages comes from a single empty field. The
                        ' final pass is complete but reuses Т-1, which gives the duplicate-number
                        ' message; Button2 then closes the dialog without saving.
                        For Each clear In clearOne
                            FillRequired(f, "ПАЗ", "Т-2")
                            clear(f)
                            f.Button3.PerformClick()
                        Next
                        FillRequired(f, "ПАЗ", "Т-1")
                        f.Button3.PerformClick()
                        f.Button2.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button10")

        Assert.Equal(Enumerable.Repeat("Поля, выделенные жирным, должны быть заполнены!", 6).
                         Concat({"Данный инвентарный номер уже используется."}), UiHarness.Messages)
        Assert.Equal(1, Transports(main).Count)
    End Sub

    <Fact>
    Public Sub YearIsKeptOnlyWithFourDigits()
        Dim main = StartOnTransports()
        Dim years As New List(Of String)

        OnTransport(Sub(f)
                        ' The year is typed while its box has focus, and the box is then left by
                        ' focusing the VIN box; read after leaving, "201" has become empty while
                        ' "2015" is kept.
                        For Each typed In {"201", "2015"}
                            f.MaskedTextBox6.Focus()
                            f.MaskedTextBox6.Text = typed
                            f.TextBoxVIN.Focus()
                            years.Add(f.MaskedTextBox6.Text)
                        Next
                        f.Button2.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button10")

        Assert.Equal({"", "2015"}, years)
    End Sub

    <Fact>
    Public Sub ChangingARecordWithAFullOidNeedsAReason()
        Dim main = StartOnTransports()
        AddTransport(main, "ВАЗ-2109", "Т-1")
        ' Records that came with the card carry 12-character OIDs; those made here are "newidN".
        Transports(main)(0)("OID").InnerText = "0000000TR001"
        main.DGV_Transport.Rows(0).Cells(0).Value = "0000000TR001"

        ' The first save is refused with the change-reason message and the dialog stays open; the
        ' second save, after a reason is typed, stores both the new model and the reason.
        OnTransport(Sub(f)
                        f.TextBoxModel.Text = "ВАЗ-21099"
                        f.Button1.PerformClick()
                        f.rtbChangeReason.Text = "Ремонт"
                        f.Button1.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button11")

        Assert.Equal({"При изменении объекта необходимо заполнить поле ""Основание изменения""."}, UiHarness.Messages)
        Assert.Equal("ВАЗ-21099", Transports(main)(0)("Model").InnerText)
        Assert.Equal("Ремонт", Transports(main)(0)("ChangeReason").InnerText)
    End Sub

    <Fact>
    Public Sub ClearedDatesAreSavedEmpty()
        Dim main = StartOnTransports()
        Dim day = New Date(2020, 3, 5)
        ' These are the node names of the four dates set through the four pickers below, each to 5
        ' March 2020.
        Dim dates = {"PetitionDate", "OnBalanceDate", "RegistrationDate", "RegistrationCertificateDate"}
        OnTransport(Sub(f)
                        FillRequired(f, "ВАЗ-2109", "Т-1")
                        f.DTP_PetitionDate.Value = day
                        f.dtpOnBalanceDate.Value = day
                        f.DateTimePicker2.Value = day
                        f.DateTimePicker1.Value = day
                        f.Button1.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button10")
        Assert.All(dates, Sub(d) Assert.Equal(day, CDate(Transports(main)(0)(d).InnerText)))

        ' Each clear button empties one picker; after saving, all four nodes remain with empty
        ' text.
        OnTransport(Sub(f)
                        f.B_Petition.PerformClick()
                        f.btnOnBalanceDate.PerformClick()
                        f.BtnCalendarClear.PerformClick()
                        f.BtnDataTPClear.PerformClick()
                        f.Button1.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button11")

        Assert.All(dates, Sub(d) Assert.Equal("", Transports(main)(0)(d).InnerText))
    End Sub

    <Fact>
    Public Sub TwoCostsOfTheSameKindAreBothAddedToTheGrid()
        Dim main = StartOnTransports()
        Dim kinds As New List(Of String)
        ' Button4 opens the cost dialog from inside the transport dialog, so each pass registers
        ' its FormCost handler first.
        OnTransport(Sub(f)
                        FillRequired(f, "ВАЗ-2109", "Т-1")
                        For i = 1 To 2
                            UiHarness.OnDialog(Of EstateCard.FormCost)(Sub(c)
                                                                           ' The kind is chosen by its exact text. If Button2
                                                                           ' leaves ResOK false, Button1 is clicked so that the
                                                                           ' dialog still closes and the loop can go on.
                                                                           c.ComboBox4.SelectedIndex = c.ComboBox4.FindStringExact("Действительная стоимость")
                                                                           c.MaskedTextBox5.Text = "2400000"
                                                                           c.Button2.PerformClick()
                                                                           If Not c.ResOK Then c.Button1.PerformClick()
                                                                       End Sub)
                            UiHarness.Press(f.Button4)
                        Next
                        ' The cost grid's kind column is read before saving; two rows of the same
                        ' kind and two stored costs show that the second cost is not rejected.
                        kinds.AddRange(f.dgvCosts.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                        f.Button1.PerformClick()
                    End Sub)
        UiHarness.Click(main, "Button10")

        Assert.Empty(UiHarness.Messages)
        Assert.Equal({"Действительная стоимость", "Действительная стоимость"}, kinds)
        Assert.Equal(2, Transports(main)(0).SelectNodes("EstateCostOnDates/EstateCostOnDate").Count)
    End Sub
End Class
