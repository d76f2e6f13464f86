''' <summary>
''' The dialogs every object dialog shares, driven from the Building dialog opened by the main
''' window (the technical parameters from the Communication one): costs on date, laws, tech and
''' cad passports, attachments.
''' </summary>
Public Class ObjectSubDialogTests
    Implements IDisposable

    ''' <summary>
    ''' The refusal text most object dialogs show; the law dialog appends a new line to it, as its
    ''' test expects.
    ''' </summary>
    Private Const Required As String = "Поля, выделенные жирным, должны быть заполнены!"

    ''' <summary>Errors thrown inside dialog handlers; the dialog is closed so the test ends.</summary>
    Private Shared ReadOnly Failures As New List(Of Exception)

    ''' <summary>
    ''' Every dialog answer in this class goes through here. The try block keeps an exception in a
    ''' handler from escaping into the dialog's event code; Run later rethrows the first recorded
    ''' one as the inner exception.
    ''' </summary>
    Private Shared Sub Answer(Of T As Form)(handler As Action(Of T))
        UiHarness.OnDialog(Of T)(Sub(f)
                                     Try
                                         handler(f)
                                     Catch ex As Exception
                                         Failures.Add(ex)
                                         f.Close()
                                     End Try
                                 End Sub)
    End Sub

    ''' <summary>
    ''' Failures and messages are cleared after the window starts, so anything left by earlier tests
    ''' or shown during startup does not count in this test's assertions.
    ''' </summary>
    Private Shared Function Start() As MainForm
        Failures.Clear()
        Dim main = UiHarness.StartMain()
        UiHarness.Messages.Clear()
        Return main
    End Function

    ''' <summary>Clicks a main-window button and waits until its dialogs are done.</summary>
    Private Shared Sub Run(button As Button)
        ' Order matters: after the press the pause lets queued answers finish, then a recorded
        ' handler failure is rethrown before Unexpected is checked, so a broken step reports its
        ' own exception rather than a stray dialog.
        Press(button)
        UiHarness.DoEventsFor(200)
        If Failures.Count > 0 Then Throw New Exception("Dialog handler failed", Failures(0))
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    Private Shared Sub Pick(box As ComboBox, text As String)
        ' FindStringExact gives -1 when no item has this exact text, and setting -1 clears the
        ' selection instead of failing.
        box.SelectedIndex = box.FindStringExact(text)
    End Sub

    ''' <summary>Adds (or, with edit, edits) a building through the main window, doing work inside its dialog before OK.</summary>
    Private Shared Sub WithBuilding(main As MainForm, work As Action(Of BuildingAddEditForm), Optional edit As Boolean = False)
        ' On add, the name and a destination are filled first so the building can be accepted; on
        ' edit the stored values stay. If OK is refused, DialogResult is still None, and Cancel
        ' closes the dialog so that Run can go on.
        Answer(Of BuildingAddEditForm)(Sub(b)
                                           If Not edit Then
                                               b.TextBoxName.Text = "Школа"
                                               Pick(b.cbBuildingDest, "Нежилое")
                                           End If
                                           work(b)
                                           b.btnOk.PerformClick()
                                           If b.DialogResult = DialogResult.None Then b.btnCancel.PerformClick()
                                       End Sub)
        Run(If(edit, main.btnBuildingEdit, main.btnBuildingAdd))
    End Sub

    Private Shared Function Building(main As MainForm) As XmlNode
        ' Returns the first building of the in-memory document; each test here adds at most one.
        Return main.XMLOrg.SelectSingleNode("meta/Buildings/Building")
    End Function

    <Fact>
    Public Sub CostOnDateChecksItsFieldsComputesWearAndDefaultsTheDate()
        Dim main = Start()
        ' First day of the current quarter, the default cost date. In August: (8 - 1) \ 3 = 2,
        ' then 2 * 3 + 1 = 7, so the first of July.
        Dim quarter = New Date(Now.Year, ((Now.Month - 1) \ 3) * 3 + 1, 1)
        Dim shown As New List(Of Date)
        WithBuilding(main, Sub(b)
                               ' First answer: an emptied cost kind, then an emptied balance, are
                               ' each refused with the required-fields message. The date the
                               ' dialog opened with is recorded first, to compare with the
                               ' defaults later.
                               Answer(Of FormCost)(Sub(c)
                                                       shown.Add(c.DateTimePicker1.Value.Date)
                                                       c.ComboBox4.Text = ""
                                                       c.Button2.PerformClick()
                                                       Pick(c.ComboBox4, "Восстановительная стоимость")
                                                       c.MaskedTextBox5.Text = ""
                                                       c.Button2.PerformClick()
                                                       ' Balance and wear give the wear percentage; amortisation gives the residual value.
                                                       c.MaskedTextBox5.Text = "1000"
                                                       c.MaskedTextBox6.Text = "250"
                                                       ' The Leave handler is called directly with the box
                                                       ' as sender, since these boxes are never focused. As
                                                       ' the assertions show, wear 250 of balance 1000
                                                       ' gives 25,00 percent, and balance less amortisation
                                                       ' 400 gives the residual 600,00.
                                                       c.MaskedTextBox5_Leave(c.MaskedTextBox6, EventArgs.Empty)
                                                       c.MaskedTextBox3.Text = "400"
                                                       c.MaskedTextBox5_Leave(c.MaskedTextBox3, EventArgs.Empty)
                                                       c.Button2.PerformClick()
                                                   End Sub)
                               Press(b.Button4)
                               ' A DefaultCostDate in Local.xml replaces the start of the quarter.
                               main.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText = "2024-05-15"
                               ' Lets the harness see the shared FormCost hidden, so that it answers it again.
                               UiHarness.DoEventsFor(200)
                               ' The second answer only records the new default date and closes
                               ' the dialog with Button1, so the assertions below read the first
                               ' cost.
                               Answer(Of FormCost)(Sub(c)
                                                       shown.Add(c.DateTimePicker1.Value.Date)
                                                       c.Button1.PerformClick()
                                                   End Sub)
                               Press(b.Button4)
                           End Sub)

        ' Both refusals come from the first answer; the shown dates are the quarter start, then
        ' the date set in Local.xml.
        Assert.Equal({Required, Required}, UiHarness.Messages.ToArray())
        Assert.Equal({quarter, New Date(2024, 5, 15)}, shown.ToArray())
        Dim cost = Building(main).SelectSingleNode("EstateCostOnDates/EstateCostOnDate")
        ' Money values are stored with two decimals and a comma, and the cost kind by its text.
        Assert.Equal({"Восстановительная стоимость", "1000,00", "250,00", "25,00", "600,00", "400,00"},
                     {cost("CostKindID").InnerText, cost("BalanceCostValue").InnerText, cost("ExhValue").InnerText,
                      cost("ExhPercent").InnerText, cost("DepreciatedCostValue").InnerText, cost("AmortCostValue").InnerText})
        Assert.Equal(quarter, CDate(cost("CostDate").InnerText))

        ' A stored cost without a date opens for editing with the date unfilled, which OK refuses.
        cost("CostDate").InnerText = ""
        UiHarness.Messages.Clear()
        ' Button5 opens the stored cost: OK (Button2) is refused because the date is empty, then
        ' Button1 closes the dialog.
        WithBuilding(main, Sub(b)
                               Answer(Of FormCost)(Sub(c)
                                                       c.Button2.PerformClick()
                                                       c.Button1.PerformClick()
                                                   End Sub)
                               Press(b.Button5)
                           End Sub, edit:=True)
        Assert.Equal({Required}, UiHarness.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub LawNeedsKindAndStartShowsThePersonForTenancyAndKeepsOwnershipReadOnly()
        Dim main = Start()
        ' panel gathers the person panel's visibility for each chosen kind; ownershipLocked
        ' records whether an ownership law opens read-only.
        Dim panel As New List(Of Boolean)
        Dim ownershipLocked = False
        WithBuilding(main, Sub(b)
                               Answer(Of LawForm)(Sub(l)
                                                      ' Four OKs in one dialog: no kind, then no start
                                                      ' date, are refused as required fields; a
                                                      ' 10-character INN is refused for length, since the
                                                      ' person's INN must have 12; the fourth, with 12,
                                                      ' saves the tenancy.
                                                      l.btnOk.PerformClick()
                                                      Pick(l.cbLawKind, "Наем жилого помещения")
                                                      panel.Add(l.pLawSubjectPerson.Visible)
                                                      l.btnOk.PerformClick()
                                                      l.dtpStartDate.Value = New Date(2025, 3, 1)
                                                      l.tbLastName.Text = "Иванов"
                                                      l.mtbInn.Text = "1234567890"
                                                      l.btnOk.PerformClick()
                                                      l.mtbInn.Text = "123456789012"
                                                      l.btnOk.PerformClick()
                                                  End Sub)
                               Press(b.btnAddLaw)
                               Answer(Of LawForm)(Sub(l)
                                                      ' Tenancy and service housing show the person panel,
                                                      ' ownership hides it.
                                                      Pick(l.cbLawKind, "Служебные жилые помещения")
                                                      panel.Add(l.pLawSubjectPerson.Visible)
                                                      Pick(l.cbLawKind, "Федеральная собственность")
                                                      panel.Add(l.pLawSubjectPerson.Visible)
                                                      ' An ownership law is accepted with just a kind and
                                                      ' a start date.
                                                      l.dtpStartDate.Value = New Date(2020, 1, 1)
                                                      l.btnOk.PerformClick()
                                                  End Sub)
                               Press(b.btnAddLaw)
                               Answer(Of LawForm)(Sub(l)
                                                      ownershipLocked = Not l.cbLawKind.Enabled AndAlso Not l.dtpStartDate.Enabled AndAlso Not l.btnOk.Enabled
                                                      l.btnCancel.PerformClick()
                                                  End Sub)
                               ' Row 1 is the ownership law, added second. Its dialog opens with
                               ' kind, date and OK disabled, so the answer can only cancel.
                               b.dgvLaws.CurrentCell = b.dgvLaws.Rows(1).Cells(1)
                               Press(b.btnEditLaw)
                           End Sub)

        ' Law-dialog messages end in a new line, unlike the cost and passport ones.
        Assert.Equal({Required & vbNewLine, Required & vbNewLine, "Длина ИНН должна быть 12 символов" & vbNewLine},
                     UiHarness.Messages.ToArray())
        Assert.Equal({True, True, False}, panel.ToArray())
        Assert.True(ownershipLocked)
        Dim tenancy = Building(main).SelectSingleNode("Laws/Law[LawKind='Наем жилого помещения']")
        Assert.Equal(New Date(2025, 3, 1), CDate(tenancy("StartDate").InnerText))
        ' The person's fields lie below the law node and are found by descendant search; the INN
        ' is stored as SocialNo.
        Assert.Equal("Иванов", tenancy.SelectSingleNode(".//LastName").InnerText)
        Assert.Equal("123456789012", tenancy.SelectSingleNode(".//SocialNo").InnerText)
        Assert.NotNull(Building(main).SelectSingleNode("Laws/Law[LawKind='Федеральная собственность']"))
    End Sub

    <Fact>
    Public Sub EditingALawKeepsItsUnregistrationNumberAndAKindChangeDropsItsContractDate()
        Dim main = Start()
        WithBuilding(main, Sub(b)
                               Answer(Of LawForm)(Sub(l)
                                                      Pick(l.cbLawKind, "Наем жилого помещения")
                                                      l.dtpStartDate.Value = New Date(2025, 3, 1)
                                                      l.dtbContractDate.Value = New Date(2025, 2, 1)
                                                      l.btnOk.PerformClick()
                                                  End Sub)
                               Press(b.btnAddLaw)
                           End Sub)
        Dim law = Building(main).SelectSingleNode("Laws/Law")
        Assert.Equal(New Date(2025, 2, 1), CDate(law("ContractDate").InnerText))
        ' UnRegistrationNo is set straight in the XML, to see whether an edit through the dialog
        ' keeps it.
        law("UnRegistrationNo").InnerText = "77"

        ' The edit changes the kind to ownership; the contract date is then emptied while the
        ' number set outside the dialog stays.
        WithBuilding(main, Sub(b)
                               Answer(Of LawForm)(Sub(l)
                                                      Pick(l.cbLawKind, "Федеральная собственность")
                                                      l.btnOk.PerformClick()
                                                  End Sub)
                               b.dgvLaws.CurrentCell = b.dgvLaws.Rows(0).Cells(1)
                               Press(b.btnEditLaw)
                           End Sub, edit:=True)
        law = Building(main).SelectSingleNode("Laws/Law")
        Assert.Equal("Федеральная собственность", law("LawKind").InnerText)
        Assert.Equal("", law("ContractDate").InnerText)
        Assert.Equal("77", law("UnRegistrationNo").InnerText)
    End Sub

    <Fact>
    Public Sub TenancyOfServiceHousingNeedsTheWholePerson()
        Dim main = Start()
        Dim lawRows = 0
        ' The building is answered here rather than in WithBuilding because it needs the
        ' residential destination with the service-housing subkind, and it is cancelled, not
        ' saved.
        Answer(Of BuildingAddEditForm)(Sub(b)
                                           b.TextBoxName.Text = "Общежитие"
                                           Pick(b.cbBuildingDest, "Жилое")
                                           Pick(b.cbHousingStockKind, "Специализированный")
                                           Pick(b.cbSubHousingStockKind, "Служебные жилые помещения")
                                           ' For service housing a tenancy needs the whole person:
                                           ' the OK with only a last name is refused with one
                                           ' message listing every missing field, and the fully
                                           ' filled second OK adds the law.
                                           Answer(Of LawForm)(Sub(l)
                                                                  Pick(l.cbLawKind, "Наем жилого помещения")
                                                                  l.dtpStartDate.Value = New Date(2025, 3, 1)
                                                                  l.tbLastName.Text = "Петров"
                                                                  l.btnOk.PerformClick()
                                                                  l.tbFirstName.Text = "Пётр"
                                                                  l.mtbInn.Text = "123456789012"
                                                                  l.tbJobTitle.Text = "Врач"
                                                                  l.tbContractNo.Text = "17"
                                                                  l.dtbContractDate.Value = New Date(2025, 2, 1)
                                                                  l.tbOrgDepartmentText.Text = "Терапия"
                                                                  l.tbJob.Text = "Больница"
                                                                  Pick(l.cbEmployeeKind, "Работник")
                                                                  l.btnOk.PerformClick()
                                                              End Sub)
                                           Press(b.btnAddLaw)
                                           lawRows = b.dgvLaws.RowCount
                                           b.btnCancel.PerformClick()
                                       End Sub)
        Run(main.btnBuildingAdd)

        ' One message lists every missing field; birth date and INN are alternatives.
        Assert.Equal({"Поля: 'Имя', 'Дата рождения' или 'ИНН', 'Должность', 'Номер договора', 'Дата договора', " &
                      "'Структурное подразделение', 'Место работы', 'Тип работника' должны быть заполнены!" & vbNewLine},
                     UiHarness.Messages.ToArray())
        Assert.Equal(1, lawRows)
    End Sub

    <Fact>
    Public Sub TechAndCadPassportsNeedADate()
        Dim main = Start()
        WithBuilding(main, Sub(b)
                               ' Each passport dialog refuses OK while no date is chosen, even
                               ' with its number filled in.
                               Answer(Of TechPassportAddEditForm)(Sub(t)
                                                                      t.tbNo.Text = "ТП-7"
                                                                      t.btnOk.PerformClick()
                                                                      t.dtpDate.Value = New Date(2019, 6, 10)
                                                                      t.btnOk.PerformClick()
                                                                  End Sub)
                               Press(b.btnAddTechPassport)
                               Answer(Of CadPassportAddEditForm)(Sub(c)
                                                                     c.tbNo.Text = "КП-3"
                                                                     c.btnOk.PerformClick()
                                                                     c.dtpDate.Value = New Date(2021, 2, 3)
                                                                     c.btnOk.PerformClick()
                                                                 End Sub)
                               Press(b.btnAddCadPassport)
                           End Sub)

        Assert.Equal({Required, Required}, UiHarness.Messages.ToArray())
        Dim tech = Building(main).SelectSingleNode("TechPassports/TechPassport")
        Assert.Equal("ТП-7", tech("TPPassportNo").InnerText)
        Assert.Equal(New Date(2019, 6, 10), CDate(tech("TPDate").InnerText))
        Dim cad = Building(main).SelectSingleNode("CadPassports/CadPassport")
        Assert.Equal("КП-3", cad("PassportNo").InnerText)
        Assert.Equal(New Date(2021, 2, 3), CDate(cad("PassportDate").InnerText))
    End Sub

    <Fact>
    Public Sub AttachmentRulesTheSavedFileAndReadOnlyUnloaded()
        Dim main = Start()
        ' A 20-byte limit per object in Local.xml, taken up when the card is created anew.
        Dim data = Path.Combine(UiHarness.AppDir, "Data")
        ' The default Local.xml is copied over the working one with its size limit replaced by 20,
        ' and the create menu item then starts a new card, which reads that limit.
        IO.File.WriteAllText(Path.Combine(data, "Local.xml"), IO.File.ReadAllText(Path.Combine(data, "default", "Local.xml")).Replace(">5242880<", ">20<"))
        main.СоздатьToolStripMenuItem.PerformClick()
        UiHarness.DoEventsFor(300)
        ' Messages from creating the card are dropped, so the six counted below come only from the
        ' attachment dialogs.
        UiHarness.Messages.Clear()
        Dim dir = Path.Combine(Path.GetTempPath(), "t13e-attach")
        IO.Directory.CreateDirectory(dir)
        Dim small = Path.Combine(dir, "отчет.txt")
        Dim large = Path.Combine(dir, "план.txt")
        ' The two files hold 10 and 15 bytes, against the 20-byte limit; OnFileDialog is given a
        ' path before each Load press.
        IO.File.WriteAllText(small, "0123456789")
        IO.File.WriteAllText(large, "012345678901234")

        WithBuilding(main, Sub(b)
                               Answer(Of AttachmentForm)(Sub(a)
                                                             ' The first dialog walks through the name checks: no
                                                             ' name, a file name never loaded, a name with a
                                                             ' forbidden character, before the loaded file is
                                                             ' applied under its own name.
                                                             a.btnApply.PerformClick()
                                                             a.tbName.Text = "Акт"
                                                             a.tbFileName.Text = "акт.txt"
                                                             a.btnApply.PerformClick()
                                                             UiHarness.OnFileDialog(small)
                                                             a.btnLoad.PerformClick()
                                                             a.tbFileName.Text = "отчет#1.txt"
                                                             a.btnApply.PerformClick()
                                                             a.tbFileName.Text = "отчет.txt"
                                                             a.btnApply.PerformClick()
                                                         End Sub)
                               Press(b.btnAddAttachment)
                               Answer(Of AttachmentForm)(Sub(a)
                                                             ' The second dialog tries the two files again on top
                                                             ' of the stored attachment, then cancels.
                                                             UiHarness.OnFileDialog(small)
                                                             a.btnLoad.PerformClick()
                                                             a.btnApply.PerformClick()
                                                             UiHarness.OnFileDialog(large)
                                                             a.btnLoad.PerformClick()
                                                             a.btnApply.PerformClick()
                                                             a.btnCancel.PerformClick()
                                                         End Sub)
                               Press(b.btnAddAttachment)
                           End Sub)

        ' Six messages, in order: required fields, file not loaded, bad characters, name already
        ' in use, then the size limit twice, shown as 20,0 bytes.
        Dim messages = UiHarness.Messages.ToArray()
        Assert.Equal(6, messages.Length)
        Assert.Equal(Required, messages(0))
        Assert.Equal("Файл с именем ""акт.txt"" не загружен!", messages(1))
        Assert.Contains("""отчет#1.txt"" имеет недопустимые символы", messages(2))
        Assert.Equal("Файл с именем ""отчет.txt"" уже существует!", messages(3))
        Assert.Equal({"Суммарный объем вложений превышает 20,0 байт!", "Суммарный объем вложений превышает 20,0 байт!"}, messages.Skip(4).ToArray())
        Assert.Equal("отчет.txt", Building(main).SelectSingleNode("Attachments/Attachment/FileName").InnerText)

        ' Saving the card (as the copy button and closing do; the menu item first wants the organisation's fields)
        ' writes the file under Data\attachments\<kind>\<OID>\.
        UiHarness.Messages.Clear()
        ' A True result means the save went through; the stored file is then looked up under the
        ' building's OID.
        Assert.True(main.SaveOrg())
        Dim oid = Building(main)("OID").InnerText
        Assert.Equal("0123456789", IO.File.ReadAllText(Path.Combine(data, "attachments", "000000001854", oid, "отчет.txt")))

        ' An attachment left out of an unloaded card can be neither edited nor removed.
        main.Attachments.Single().Unloaded = True
        Dim buttons As Boolean() = Nothing
        Dim rowsLeft = 0
        ' The edit dialog is opened on its attachments tab with the single row selected. Both
        ' buttons are disabled, and PerformClick on a disabled button does nothing, so Remove
        ' leaves the row.
        WithBuilding(main, Sub(b)
                               b.TabControl1.SelectedTab = b.tpAttachments
                               b.dgvAttachments.CurrentCell = b.dgvAttachments.Rows(0).Cells(1)
                               buttons = {b.btnEditAttachment.Enabled, b.btnRemoveAttachment.Enabled}
                               b.btnRemoveAttachment.PerformClick()
                               rowsLeft = b.dgvAttachments.RowCount
                           End Sub, edit:=True)
        Assert.Equal({False, False}, buttons)
        Assert.Equal(1, rowsLeft)
    End Sub

    <Fact>
    Public Sub TechParameterNeedsKindUnitAndValue()
        Dim main = Start()
        Dim stayedOpen As New List(Of Boolean)
        ' Main Button7 opens the communication dialog; inside it Button9 opens the tech-parameter
        ' dialog, and Button2 is pressed once that one is done.
        Answer(Of CommunicationAddEditFrom)(Sub(f)
                                                Answer(Of FormTechParam)(Sub(t)
                                                                             ' A kind and value with no unit, then a kind and
                                                                             ' unit with no value, are each refused and the form
                                                                             ' stays visible; Button1 then closes it.
                                                                             t.ComboBox4.Text = "Диаметр"
                                                                             t.MaskedTextBox6.Text = "100"
                                                                             t.Button2.PerformClick()
                                                                             stayedOpen.Add(t.Visible)
                                                                             t.ComboBox5.Text = "мм"
                                                                             t.MaskedTextBox6.Text = ""
                                                                             t.Button2.PerformClick()
                                                                             stayedOpen.Add(t.Visible)
                                                                             t.Button1.PerformClick()
                                                                         End Sub)
                                                Press(f.Button9)
                                                f.Button2.PerformClick()
                                            End Sub)
        Run(main.Button7)

        Assert.Equal({True, True}, stayedOpen.ToArray())
        Assert.Equal({Required, Required}, UiHarness.Messages.ToArray())
    End Sub

    ''' <summary>
    ''' Closes the main window after every test, failed ones included, since xUnit disposes the
    ''' class instance per test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
    End Sub
End Class
