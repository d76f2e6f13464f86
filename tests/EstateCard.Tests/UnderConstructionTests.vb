''' <summary>
''' Объекты незавершенного строительства: the register's buttons through UnderConstructionAddEditForm
''' and its cost dialogs.
''' </summary>
Public Class UnderConstructionTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes each test's instance after the test, so CloseMain closes the main window,
    ''' disposes the dialogs the harness answered and rethrows any error a dialog handler raised as
    ''' an AggregateException, which fails the test even when its asserts passed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
    End Sub

    ' Opens the register's tab, with default-instance dialogs made anew so that no earlier test's
    ' values carry over.
    Private Shared Function StartOnRegister() As EstateCard.MainForm
        ' Assigning Nothing to a My.Forms default instance drops it, so the next access builds a
        ' fresh dialog; without this, values typed into a shared dialog by an earlier test would
        ' show up here.
        With EstateCard.My.MyProject.Forms
            .SimpleCostForm = Nothing
            .BudgetOrRealCostAddEditFrom = Nothing
            .FormCost = Nothing
        End With
        ' No start answers are queued, so any message box during start gets No where it offers No
        ' and OK otherwise; StartMain also deletes the Data files and archived .ece files first,
        ' so each test begins on the shipped card.
        Dim main = UiHarness.StartMain()
        ' The register's buttons sit on a tab page, and PerformClick does nothing on a hidden
        ' page.
        ShowTabsOf(main.DGV_UnderConstruction)
        Return main
    End Function

    ''' <summary>
    ''' The handler is queued before the button is pressed because Press does not return until the
    ''' modal dialog closes, and the pump can only fill a dialog whose handler is already waiting.
    ''' </summary>
    Private Sub AddObject(main As EstateCard.MainForm, name As String, inventoryNo As String)
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = name
                                                               f.tbInventaryNo.Text = inventoryNo
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        Press(main.btnAddUnderConstruction)
    End Sub

    ' Answers the next SimpleCostForm with a value and a date.
    Private Sub AnswerSimpleCost(value As String, day As Date)
        ' Handlers go into one untyped queue and are taken in the order dialogs open; if a
        ' different dialog opens first, the DirectCast throws, the dialog is cancelled and
        ' CloseMain reports the error.
        OnDialog(Of EstateCard.SimpleCostForm)(Sub(s)
                                                 s.mtbCostValue.Text = value
                                                 s.dtpCostDate.Value = day
                                                 s.btnOk.PerformClick()
                                             End Sub)
    End Sub

    ' Answers the next FormCost with a balance and a residual value on a date.
    Private Sub AnswerCost(balance As String, residual As String, day As Date, Optional prefill As List(Of String) = Nothing)
        ' When a list is passed, it receives the balance and residual the dialog shows on opening,
        ' before this handler overwrites them.
        OnDialog(Of EstateCard.FormCost)(Sub(c)
                                           If prefill IsNot Nothing Then prefill.AddRange({c.MaskedTextBox5.Text, c.MaskedTextBox1.Text})
                                           ' The shared dialog blanks the kind's text only, so it is picked afresh.
                                           c.ComboBox4.SelectedIndex = -1
                                           ' SelectedIndexChanged fires only on a real change, so
                                           ' going through -1 makes picking item 1 take effect
                                           ' even when it is already selected.
                                           c.ComboBox4.SelectedIndex = 1
                                           c.MaskedTextBox5.Text = balance
                                           c.MaskedTextBox1.Text = residual
                                           c.DateTimePicker1.Value = day
                                           c.Button2.PerformClick()
                                       End Sub)
    End Sub

    ''' <summary>
    ''' Reads the live card held by the main window, not the saved file, and is called again after
    ''' each action so counts reflect the latest state.
    ''' </summary>
    Private Shared Function Objects(main As EstateCard.MainForm) As XmlNodeList
        Return main.XMLOrg.SelectNodes("meta/UnderConstructions/UnderConstruction")
    End Function

    ''' <summary>
    ''' Adds one object and checks that the same values appear in the card node, in grid columns 0,
    ''' 1, 4 and 5 and in the stats label.
    ''' </summary>
    <Fact>
    Public Sub AddedObjectGetsItsRowAndCounts()
        Dim main = StartOnRegister()
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = "Корпус Б"
                                                               f.tbInventaryNo.Text = "НС-1"
                                                               f.dtpStartConstructionDate.Value = New Date(2023, 5, 10)
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        Press(main.btnAddUnderConstruction)

        ' An empty list shows that the add dialog was the one the handler filled and that no other
        ' modal dialog opened and was cancelled.
        Assert.Empty(UiHarness.Unexpected)
        Dim node = Objects(main)(0)
        Assert.Equal(1, Objects(main).Count)
        Assert.Equal("Корпус Б", node("Name").InnerText)
        Assert.Equal("НС-1", node("InventaryNo").InnerText)
        Assert.Equal(New Date(2023, 5, 10), CDate(node("StartConstructionDate").InnerText))
        Dim row = main.DGV_UnderConstruction.Rows(0)
        Assert.Equal(node("OID").InnerText, row.Cells(0).Value)
        Assert.Equal("Корпус Б", row.Cells(1).Value)
        Assert.Equal("НС-1", row.Cells(4).Value)
        ' The grid shows the date in the current culture's short form, so the expected text is
        ' built the same way rather than written as a literal.
        Assert.Equal(New Date(2023, 5, 10).ToShortDateString, row.Cells(5).Value)
        Assert.StartsWith("Объектов 1 из 1.", main.L_UnderConstruction_Stat.Text)
    End Sub

    ''' <summary>
    ''' The first handler creates the object with a start date; the second edits that same row, the
    ''' only one in the grid.
    ''' </summary>
    <Fact>
    Public Sub EditedObjectKeepsItsReasonAndLosesAClearedStartDate()
        Dim main = StartOnRegister()
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = "Корпус Б"
                                                               f.dtpStartConstructionDate.Value = New Date(2023, 5, 10)
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        Press(main.btnAddUnderConstruction)

        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = "Корпус В"
                                                               f.rtbChangeReason.Text = "Уточнение"
                                                               ' Pressing this button leaves the start date empty,
                                                               ' as the node and grid asserts below expect.
                                                               f.btnSelectStartConstructionDate.PerformClick()
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        Press(main.btnEditUnderConstruction)

        ' A reason is supplied, and no message box appeared while the edit was saved.
        Assert.Empty(UiHarness.Messages)
        Dim node = Objects(main)(0)
        Assert.Equal(1, Objects(main).Count)
        Assert.Equal("Корпус В", node("Name").InnerText)
        Assert.Equal("Уточнение", node("ChangeReason").InnerText)
        Assert.Equal("", node("StartConstructionDate").InnerText)
        Assert.Equal("Корпус В", main.DGV_UnderConstruction.Rows(0).Cells(1).Value)
        Assert.Equal("", main.DGV_UnderConstruction.Rows(0).Cells(5).Value)
    End Sub

    <Fact>
    Public Sub CopiedObjectIsSavedWithoutItsNumbers()
        Dim main = StartOnRegister()
        AddObject(main, "Корпус Б", "НС-1")

        ' The copy dialog opens already filled from the selected row; pressing OK accepts it as
        ' is, and the asserts show the name copied and the inventory number left blank.
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f) f.btnOk.PerformClick())
        Press(main.btnCopyUnderConstruction)

        Assert.Equal(2, Objects(main).Count)
        Assert.Equal("Корпус Б", Objects(main)(1)("Name").InnerText)
        Assert.Equal("", Objects(main)(1)("InventaryNo").InnerText)
        Assert.Equal(2, main.DGV_UnderConstruction.Rows.Count)
        Assert.StartsWith("Объектов 2 из 2.", main.L_UnderConstruction_Stat.Text)
        ' StartMain deleted the Data files, so this Org.xml was written during the test and proves
        ' the copy reached the disk, not only memory.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Assert.Equal(2, saved.SelectNodes("meta/UnderConstructions/UnderConstruction").Count)
    End Sub

    <Fact>
    Public Sub DeletedObjectLeavesTheGridAndTheStats()
        Dim main = StartOnRegister()
        AddObject(main, "Корпус Б", "НС-1")

        ' Without a queued Yes, the harness answers No on a yes/no box and the record would stay.
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        Press(main.btnDeleteUnderConstruction)

        ' Exactly one message, the confirmation, so deleting raised no further box.
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        Assert.Equal(0, Objects(main).Count)
        Assert.Equal(0, main.DGV_UnderConstruction.Rows.Count)
        Assert.StartsWith("Объектов 0 из 0.", main.L_UnderConstruction_Stat.Text)
    End Sub

    <Fact>
    Public Sub ObjectNeedsANameAFreeInventoryNumberAndAReasonForAChange()
        Dim main = StartOnRegister()
        AddObject(main, "Корпус Б", "НС-1")

        ' Each OK press with bad input opens a message box inside this handler; the pump answers
        ' it with OK, because every modal loop keeps reading the posted ticks. The empty name
        ' gives the first message, the duplicate НС-1 the second, and Cancel then closes without
        ' adding.
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = ""
                                                               f.tbInventaryNo.Text = "НС-2"
                                                               f.btnOk.PerformClick()
                                                               f.tbName.Text = "Корпус В"
                                                               f.tbInventaryNo.Text = "НС-1"
                                                               f.btnOk.PerformClick()
                                                               f.btnCancel.PerformClick()
                                                           End Sub)
        Press(main.btnAddUnderConstruction)
        ' An object known to the register has a 12-character OID; a change to it needs a reason.
        Objects(main)(0)("OID").InnerText = "000000000123"
        main.DGV_UnderConstruction.Rows(0).Cells(0).Value = "000000000123"
        ' No change reason is typed, so OK gives the third message and Cancel leaves the object
        ' unchanged.
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = "Корпус Г"
                                                               f.btnOk.PerformClick()
                                                               f.btnCancel.PerformClick()
                                                           End Sub)
        Press(main.btnEditUnderConstruction)

        ' The messages come in the order of the failing OK presses across both dialogs.
        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!",
                      "Данный инвентарный номер уже используется.",
                      "При изменении объекта необходимо заполнить поле ""Основание изменения""."}, UiHarness.Messages)
        ' The cancelled add and the cancelled edit leave one object with its first name.
        Assert.Equal(1, Objects(main).Count)
        Assert.Equal("Корпус Б", Objects(main)(0)("Name").InnerText)
    End Sub

    <Fact>
    Public Sub ProjectCostsAndAllocatedAndSpentSumsAreSavedAndReopened()
        Dim main = StartOnRegister()
        ' The handler queue order below must match the order in which the dialogs open: this form,
        ' then the project cost, then the sums dialog, then its budget cost (3000) and its real
        ' cost (2500). Press is used inside dialogs because their buttons may sit on tab pages.
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = "Корпус Б"
                                                               Press(f.btnAddProjectCost)
                                                               Press(f.btnAddBoRCost)
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        ' The project cost needs a value: OK without one keeps the dialog open.
        OnDialog(Of EstateCard.SimpleCostForm)(Sub(s)
                                                 ' The blank value produces the only message of this
                                                 ' test, the one asserted at 421.
                                                 s.mtbCostValue.Text = ""
                                                 s.btnOk.PerformClick()
                                                 s.mtbCostValue.Text = "5000"
                                                 s.dtpCostDate.Value = New Date(2023, 3, 1)
                                                 s.btnOk.PerformClick()
                                             End Sub)
        OnDialog(Of EstateCard.BudgetOrRealCostAddEditFrom)(Sub(b)
                                                              b.rtbComment.Text = "Бюджет 2023"
                                                              Press(b.btnAddBudgetCost)
                                                              Press(b.btnAddRealCost)
                                                              b.btnOk.PerformClick()
                                                          End Sub)
        AnswerSimpleCost("3000", New Date(2023, 2, 1))
        AnswerSimpleCost("2500", New Date(2023, 4, 1))
        Press(main.btnAddUnderConstruction)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal({"Поля, выделенные жирным, должны быть заполнены!"}, UiHarness.Messages)
        Dim node = Objects(main)(0)
        Dim project = node.SelectSingleNode("ProjectCostOnDates/ProjectCostOnDate")
        Assert.Equal("5000", project("CostValue").InnerText)
        Assert.Equal(New Date(2023, 3, 1), CDate(project("CostDate").InnerText))
        Dim sums = node.SelectSingleNode("BudgetOrRealCostOnDates/BudgetOrRealCostOnDate")
        Assert.Equal("Бюджет 2023", sums("Comment").InnerText)
        Assert.Equal("3000", sums.SelectSingleNode("BudgetCostOnDates/BudgetCostOnDate/CostValue").InnerText)
        Assert.Equal(New Date(2023, 2, 1), CDate(sums.SelectSingleNode("BudgetCostOnDates/BudgetCostOnDate/CostDate").InnerText))
        Assert.Equal("2500", sums.SelectSingleNode("RealCostOnDates/RealCostOnDate/CostValue").InnerText)
        Assert.Equal(New Date(2023, 4, 1), CDate(sums.SelectSingleNode("RealCostOnDates/RealCostOnDate/CostDate").InnerText))

        ' Reopened, the sums come back from the card into the edit dialog's two grids. A deletion
        ' applied there and then closed with Cancel is kept.
        Dim budget As String = Nothing, real As String = Nothing, comment As String = Nothing
        ' This reopening only opens the sums dialog for the existing object; OK then saves
        ' whatever the sums dialog left.
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               Press(f.btnEditBoRCost)
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        OnDialog(Of EstateCard.BudgetOrRealCostAddEditFrom)(Sub(b)
                                                              comment = b.rtbComment.Text
                                                              ' Cell 0 holds the value and cell 1 the date text,
                                                              ' joined with a space for one comparison.
                                                              budget = b.dgvBudgetCostOnDate.Rows(0).Cells(0).Value & " " & b.dgvBudgetCostOnDate.Rows(0).Cells(1).Value
                                                              real = b.dgvRealCostOnDate.Rows(0).Cells(0).Value & " " & b.dgvRealCostOnDate.Rows(0).Cells(1).Value
                                                              ShowTabsOf(b.dgvRealCostOnDate)
                                                              ' The current cell picks the row the delete button
                                                              ' removes; the real-cost grid is brought to the
                                                              ' front first so the selection and the press take
                                                              ' effect.
                                                              b.dgvRealCostOnDate.CurrentCell = b.dgvRealCostOnDate.Rows(0).Cells(0)
                                                              Press(b.btnDeleteRealCost)
                                                              Press(b.btnApply)
                                                              b.btnCancel.PerformClick()
                                                          End Sub)
        Press(main.btnEditUnderConstruction)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal("Бюджет 2023", comment)
        ' The expected texts are built with ToShortDateString, as the grids show dates in the
        ' current culture.
        Assert.Equal("3000 " & New Date(2023, 2, 1).ToShortDateString, budget)
        Assert.Equal("2500 " & New Date(2023, 4, 1).ToShortDateString, real)
        sums = Objects(main)(0).SelectSingleNode("BudgetOrRealCostOnDates/BudgetOrRealCostOnDate")
        Assert.Equal(1, sums.SelectNodes("BudgetCostOnDates/BudgetCostOnDate").Count)
        Assert.Equal(0, sums.SelectNodes("RealCostOnDates/RealCostOnDate").Count)
    End Sub

    <Fact>
    Public Sub NextAddedObjectStartsWithoutTheSumsOfThePreviousOne()
        Dim main = StartOnRegister()
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = "Корпус Б"
                                                               Press(f.btnAddProjectCost)
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        AnswerSimpleCost("5000", New Date(2023, 3, 1))
        Press(main.btnAddUnderConstruction)
        ' The -1 start makes the assert at 479 fail if the handler never runs, instead of passing
        ' on a default 0.
        Dim rows = -1
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               ' Counted at opening, before anything is typed, so
                                                               ' it shows what the dialog brought over from the
                                                               ' previous add.
                                                               rows = f.dgvProjectCostOnDate.Rows.Count
                                                               f.tbName.Text = "Корпус В"
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        Press(main.btnAddUnderConstruction)

        Assert.Equal(0, rows)
        Assert.Equal(1, Objects(main)(0).SelectNodes("ProjectCostOnDates/ProjectCostOnDate").Count)
        ' The first object keeps its one project cost and the second gets none, so the rows were
        ' not shared.
        Assert.Equal(0, Objects(main)(1).SelectNodes("ProjectCostOnDates/ProjectCostOnDate").Count)
    End Sub

    <Fact>
    Public Sub CostAddedToAnExistingObjectStartsFromItsCostAndReplacesItInTheTotal()
        Dim main = StartOnRegister()
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.tbName.Text = "Корпус Б"
                                                               Press(f.btnAddCost)
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        AnswerCost("1000", "400", New Date(2024, 1, 1))
        Press(main.btnAddUnderConstruction)
        ' The stats label totals the object's current balance and residual cost.
        Assert.Contains("Стоимость (действ./ост.): 1000 / 400р.", main.L_UnderConstruction_Stat.Text)

        Dim prefill As New List(Of String)
        OnDialog(Of EstateCard.UnderConstructionAddEditForm)(Sub(f)
                                                               f.rtbChangeReason.Text = "Переоценка"
                                                               Press(f.btnAddCost)
                                                               f.btnOk.PerformClick()
                                                           End Sub)
        ' The second cost dialog is opened for an object that already has a cost, so prefill
        ' records the values it started from, expected to be 1000 and 400.
        AnswerCost("1500", "600", New Date(2025, 1, 1), prefill)
        Press(main.btnEditUnderConstruction)

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal({"1000", "400"}, prefill)
        ' The earlier cost record stays in the card alongside the new one.
        Assert.Equal(2, Objects(main)(0).SelectNodes("EstateCostOnDates/EstateCostOnDate").Count)
        ' Grid column 7 and the stats total both show the newer cost, 1500 / 600, which replaces
        ' 1000 / 400 rather than being added to it.
        Assert.StartsWith("1500", CStr(main.DGV_UnderConstruction.Rows(0).Cells(7).Value))
        Assert.Contains("Стоимость (действ./ост.): 1500 / 600р.", main.L_UnderConstruction_Stat.Text)
    End Sub
End Class
