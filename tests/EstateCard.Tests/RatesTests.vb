''' <summary>
''' The rates tab's four registers (characteristics, financial figures, business indicators and
''' funds), each driven from the main window's add, edit, copy and delete buttons.
''' </summary>
Public Class RatesTests

    ' The dialogs are default instances that live on between tests; each test starts with new ones.
    Private Shared Sub RenewDefaultInstances()
        ' Setting a My.Forms default instance to Nothing disposes it, so the next access creates a
        ' fresh dialog with no values left from an earlier test.
        With EstateCard.My.MyProject.Forms
            .EstateCharacteristicAddEditForm = Nothing
            .EstateBalanceAddEditForm = Nothing
            .EstateControlledBusinessAddEditForm = Nothing
            .FormEstateFunds = Nothing
        End With
    End Sub

    ' Presses as the user does, then lets the dialogs it opens finish.
    Private Shared Sub Press(button As Button)
        ' The wait gives the dialog opened by the press time to run its queued handler and close
        ' before the caller asserts.
        UiHarness.Press(button)
        UiHarness.DoEventsFor(400)
    End Sub

    Private Shared Function Records(main As EstateCard.MainForm, register As String) As XmlNodeList
        ' The container is the register name plus s. For example, EstateFunds gives
        ' meta/EstateFundss/EstateFunds and EstateControlledBusiness gives
        ' meta/EstateControlledBusinesss/EstateControlledBusiness.
        Return main.XMLOrg.SelectNodes("meta/" & register & "s/" & register)
    End Function

    ''' <summary>
    ''' Adds a record through the register's Add button with fill(dialog, "1"), edits it to "2"
    ''' (reading what the dialog shows first), copies it unchanged and deletes the copy, checking
    ''' the record, the grid (OID, dd.MM.yyyy date) and the card saved after the copy.
    ''' </summary>
    Private Shared Sub AddEditCopyDelete(Of T As Form)(main As EstateCard.MainForm, register As String, grid As DataGridView,
                                                       add As Button, edit As Button, copy As Button, delete As Button,
                                                       ok As String, fill As Action(Of T, String), shown As Func(Of T, String),
                                                       stored As Func(Of XmlNode, String))
        ' Each OnDialog handler is queued before the press that opens its dialog. Here fill sets
        ' the value under test and ok names the button that stores it.
        UiHarness.OnDialog(Of T)(Sub(f)
                                     fill(f, "1")
                                     UiHarness.Click(f, ok)
                                 End Sub)
        Press(add)
        Assert.Equal(1, Records(main, register).Count)
        Dim record = Records(main, register)(0)
        Assert.Equal("1", stored(record))
        ' Cell 0 holds the record's OID and cell 1 its date, which for a new record is expected to
        ' be today.
        Assert.Equal(record("OID").InnerText, CStr(grid.Rows(0).Cells(0).Value))
        Assert.Equal(Today.ToString("dd.MM.yyyy"), grid.Rows(0).Cells(1).FormattedValue)

        Dim editShows As String = Nothing
        UiHarness.OnDialog(Of T)(Sub(f)
                                     editShows = shown(f)
                                     fill(f, "2")
                                     UiHarness.Click(f, ok)
                                 End Sub)
        ' The current cell picks the row that the edit press works on.
        grid.CurrentCell = grid.Rows(0).Cells(1)
        Press(edit)
        ' Reading 1 shows that the edit dialog was loaded from the stored record rather than
        ' opened blank.
        Assert.Equal("1", editShows)
        Assert.Equal(1, Records(main, register).Count)
        Assert.Equal("2", stored(Records(main, register)(0)))

        Dim copyShows As String = Nothing
        ' The copy dialog is accepted unchanged, so the copy must get a new OID while keeping the
        ' value 2.
        UiHarness.OnDialog(Of T)(Sub(f)
                                     copyShows = shown(f)
                                     UiHarness.Click(f, ok)
                                 End Sub)
        Press(copy)
        Assert.Equal("2", copyShows)
        Assert.Equal(2, Records(main, register).Count)
        Dim copied = Records(main, register)(1)
        Assert.NotEqual(record("OID").InnerText, copied("OID").InnerText)
        Assert.Equal("2", stored(copied))
        Assert.Equal(2, grid.Rows.Count)
        ' The copy handler saves the card.
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        ' The saved file holds both records, each with the value 2.
        Assert.Equal({"2", "2"}, saved.SelectNodes("meta/" & register & "s/" & register).Cast(Of XmlNode).Select(stored).ToArray())

        ' A single Yes is queued for the delete confirmation, whose text is then expected as the
        ' last entry in Messages.
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        ' Row 1 is the copy, so afterwards only the original OID remains in both the XML and the
        ' grid.
        grid.CurrentCell = grid.Rows(1).Cells(1)
        Press(delete)
        Assert.Equal("Вы действительно хотите удалить запись?", UiHarness.Messages.Last())
        Assert.Equal({record("OID").InnerText}, Records(main, register).Cast(Of XmlNode).Select(Function(n) n("OID").InnerText).ToArray())
        Assert.Equal({record("OID").InnerText}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    <Fact>
    Public Sub CharacteristicIsAddedEditedCopiedAndDeleted()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        AddEditCopyDelete(Of EstateCard.EstateCharacteristicAddEditForm)(
            main, "EstateCharacteristic", main.DGV_EstateCharacteristic,
            main.Button21, main.Button20, main.btnCopyCharacteristic, main.Button19, "Button1",
            Sub(f, v) f.MTB_Capital.Text = v, Function(f) f.MTB_Capital.Text, Function(n) n("Capital").InnerText)
        ' The confirm answered No keeps the record and its row.
        Press(main.Button19)
        ' The count of two is the earlier confirmation plus this one, so this press raised nothing
        ' besides its confirmation.
        Assert.Equal(2, UiHarness.Messages.Count)
        Assert.Equal(1, Records(main, "EstateCharacteristic").Count)
        Assert.Equal(1, main.DGV_EstateCharacteristic.Rows.Count)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub BalanceIsAddedEditedCopiedAndDeleted()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        ' A box of a nested section (payables), which is written only inside its own element.
        AddEditCopyDelete(Of EstateCard.EstateBalanceAddEditForm)(
            main, "EstateBalance", main.DGV_EstateBalance,
            main.Button24, main.Button23, main.btnCopyEstateBalance, main.Button22, "Button1",
            Sub(f, v) f.MTB_BillsPayable.Text = v, Function(f) f.MTB_BillsPayable.Text,
            Function(n) n.SelectSingleNode("EstateBillPayable/BillsPayable").InnerText)
        ' Over the whole add, edit, copy and delete run, the only message shown was the delete
        ' confirmation.
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub BusinessIndicatorsAreAddedEditedCopiedAndDeleted()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        AddEditCopyDelete(Of EstateCard.EstateControlledBusinessAddEditForm)(
            main, "EstateControlledBusiness", main.DGV_EstateControlledBusiness,
            main.Button27, main.Button26, main.btnCopyEstateControlledBusiness, main.Button25, "Button1",
            Sub(f, v)
                ' The year is set to today's because a year that misses the record's date raises a
                ' warning, as BusinessYearThatMissesTheDateOnlyWarns shows.
                f.mtbYear.Text = CStr(Today.Year)
                f.mtbAvgEmployeeCountP.Text = v
            End Sub,
            Function(f) f.mtbAvgEmployeeCountP.Text, Function(n) n("AvgEmployeeCountP").InnerText)
        ' The year matches the date, so no warning.
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        UiHarness.CloseMain()
    End Sub

    ' Fills every field the funds dialog requires.
    Private Shared Sub FillFund(f As EstateCard.FormEstateFunds, name As String)
        f.MTB_Name.Text = name
        ' Plan (P) and fact (F) figures in the order begin, add, minus, total. They satisfy 10 + 5
        ' - 3 = 12 and 10 + 4 - 2 = 12.
        f.MTB_BeginP.Text = "10" : f.MTB_addP.Text = "5" : f.MTB_minusP.Text = "3" : f.MTB_itogoP.Text = "12"
        f.MTB_BeginF.Text = "10" : f.MTB_addF.Text = "4" : f.MTB_minusF.Text = "2" : f.MTB_itogoF.Text = "12"
    End Sub

    <Fact>
    Public Sub FundIsAddedEditedCopiedAndDeleted()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        AddEditCopyDelete(Of EstateCard.FormEstateFunds)(
            main, "EstateFunds", main.DGV_Funds,
            main.Button30, main.Button29, main.btnCopyEstateFunds, main.Button28, "Button2",
            Sub(f, v) FillFund(f, v), Function(f) f.MTB_Name.Text, Function(n) n("Name").InnerText)
        ' Cell 2 of the funds grid shows the fund's name, here the edited value 2.
        Assert.Equal("2", CStr(main.DGV_Funds.Rows(0).Cells(2).Value))
        Dim fund = Records(main, "EstateFunds")(0)
        ' The eight boxes are stored as Fund01 to Fund04 with P and F suffixes, in the same begin,
        ' add, minus, total order FillFund uses.
        Assert.Equal({"10", "5", "3", "12", "10", "4", "2", "12"},
                     {"Fund01P", "Fund02P", "Fund03P", "Fund04P", "Fund01F", "Fund02F", "Fund03F", "Fund04F"}.Select(Function(e) fund(e).InnerText).ToArray())
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub FundNeedsTheNameAndAllEightFigures()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        Dim stillOpen As Integer = 0
        UiHarness.OnDialog(Of EstateCard.FormEstateFunds)(
            Sub(f)
                ' Each pass refills all nine boxes and blanks one, so each required box is tried
                ' alone. Button2 must leave the dialog open every time.
                For Each box In {f.MTB_Name, f.MTB_BeginP, f.MTB_addP, f.MTB_minusP, f.MTB_itogoP, f.MTB_BeginF, f.MTB_addF, f.MTB_minusF, f.MTB_itogoF}
                    FillFund(f, "Фонд")
                    box.Text = ""
                    UiHarness.Click(f, "Button2")
                    If f.Visible Then stillOpen += 1
                Next
                ' Button1 closes the dialog, and the zero record count afterwards shows nothing
                ' was stored.
                UiHarness.Click(f, "Button1")
            End Sub)
        Press(main.Button30)

        Assert.Equal(9, stillOpen)
        ' The same warning appears nine times, once for each blanked box.
        Assert.Equal(Enumerable.Repeat("Поля, выделенные жирным, должны быть заполнены!", 9), UiHarness.Messages)
        Assert.Equal(0, Records(main, "EstateFunds").Count)
        Assert.Equal(0, main.DGV_Funds.Rows.Count)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub BusinessYearThatMissesTheDateOnlyWarns()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        UiHarness.OnDialog(Of EstateCard.EstateControlledBusinessAddEditForm)(
            Sub(f)
                ' 2000 differs from the record's date, which for a new record is today.
                f.mtbYear.Text = "2000"
                UiHarness.Click(f, "Button1")
            End Sub)
        Press(main.Button27)

        Assert.Equal({"Значение поля 'Отчетный год' не совпадает с годом отчетной даты."}, UiHarness.Messages)
        ' The warning does not block the save: the record is stored with year 2000 and listed in
        ' the grid.
        Assert.Equal("2000", Records(main, "EstateControlledBusiness")(0)("Year").InnerText)
        Assert.Equal(1, main.DGV_EstateControlledBusiness.Rows.Count)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    ' A stored business record with a date and its closing balance (line 47, plan and fact).
    Private Shared Sub AddBusinessRecord(main As EstateCard.MainForm, oid As String, day As String, closingP As String, closingF As String)
        ' The record starts from the main form's empty template and is appended straight to
        ' XMLOrg, with no dialog involved.
        Dim record = main.XMLOrg.CreateElement("EstateControlledBusiness")
        record.InnerXml = main.AddNodeEstateControlledBusiness()
        record("OID").InnerText = oid
        record("Date").InnerText = day
        record("Debit47P").InnerText = closingP
        record("Debit47F").InnerText = closingF
        main.XMLOrg.SelectSingleNode("meta/EstateControlledBusinesss").AppendChild(record)
    End Sub

    <Fact>
    Public Sub NewBusinessRecordOpensWithTheLatestClosingBalanceAndTotalsFollowTheLines()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        ' The latest record by date, not the last one stored, gives the opening balance.
        AddBusinessRecord(main, "1", "01.01.2021", "5", "6")
        ' This record is stored second but dated earlier, so its 8 and 9 must not become the
        ' opening balance.
        AddBusinessRecord(main, "2", "01.01.2020", "8", "9")
        Dim opening As String() = Nothing
        Dim totals As String() = Nothing
        UiHarness.OnDialog(Of EstateCard.EstateControlledBusinessAddEditForm)(
            Sub(f)
                ' The Issue02 boxes are read before anything is changed, to capture the opening
                ' balance the dialog filled in.
                opening = {f.MTB_Issue02P.Text, f.MTB_Issue02F.Text}
                f.MTB_Issue04P.Text = "7"
                f.MTB_Issue28P.Text = "1"
                f.MTB_Issue29P.Text = "2"
                f.MTB_Debit36P.Text = "4"
                ' The box left holds no number: it becomes 0 before the totals are counted.
                f.MTB_Issue30P.Text = "abc"
                ' MTB_Leave is called directly, as leaving the box would call it, so the bad text
                ' is replaced and the totals are recounted.
                f.MTB_Leave(f.MTB_Issue30P, EventArgs.Empty)
                ' With 04 = 7, 28 = 1, 29 = 2, 30 = 0 and 36 = 4: 27 = 3, 03 = 7, 01 = 7 + 0 + 3 =
                ' 10, 35 = 28 = 48 = 4, 46 = 10 + 5 - 4 - 0 = 11 with the opening 5, and net
                ' profit is 7.
                totals = {f.MTB_Issue30P.Text, f.MTB_Issue27P.Text, f.MTB_Issue03P.Text, f.MTB_Issue01P.Text,
                          f.MTB_Debit35P.Text, f.MTB_Debit28P.Text, f.MTB_Debit48P.Text, f.MTB_Debit46P.Text, f.mtbProfitNettoP.Text}
                ' The dialog is closed with Button2 once the values have been captured.
                UiHarness.Click(f, "Button2")
            End Sub)
        Press(main.Button27)

        Assert.Equal({"5", "6"}, opening)
        ' 27 = 28 + 29 + 30; 03 = 04; 01 = 03 + 05 + 27; 35 = 36..40; 28 takes 35; 48 = 01 + 28 of
        ' the liabilities; 46 = assets 01 + 02 - 48 - 47; net profit = 04.
        Assert.Equal({"0", "3", "7", "10", "4", "4", "4", "11", "7"}, totals)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub CharacteristicAndBalanceBoxesDropTextThatIsNoNumber()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        Dim kept As New List(Of String)
        UiHarness.OnDialog(Of EstateCard.EstateCharacteristicAddEditForm)(
            Sub(f)
                ' A number is kept as typed, but text that is no number is cleared to empty.
                ' Business boxes differ: there it becomes 0.
                For Each value In {"12.5", "abc"}
                    f.MTB_BalanceCostValue.Text = value
                    f.MTB_Leave(f.MTB_BalanceCostValue, EventArgs.Empty)
                    kept.Add(f.MTB_BalanceCostValue.Text)
                Next
                UiHarness.Click(f, "Button2")
            End Sub)
        Press(main.Button21)
        UiHarness.OnDialog(Of EstateCard.EstateBalanceAddEditForm)(
            Sub(f)
                For Each value In {"12.5", "abc"}
                    f.mtbAsset1.Text = value
                    f.MTB_Leave(f.mtbAsset1, EventArgs.Empty)
                    kept.Add(f.mtbAsset1.Text)
                Next
                UiHarness.Click(f, "Button2")
            End Sub)
        Press(main.Button24)

        Assert.Equal({"12.5", "", "12.5", ""}, kept)
        ' Cancel stores nothing.
        Assert.Equal(0, Records(main, "EstateCharacteristic").Count + Records(main, "EstateBalance").Count)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub BusinessFigureWithADecimalIsSummedSavedAndShownOnEdit()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        Dim total As String = Nothing
        UiHarness.OnDialog(Of EstateCard.EstateControlledBusinessAddEditForm)(
            Sub(f)
                f.mtbYear.Text = CStr(Today.Year)
                ' Issue27 is the sum of 28, 29 and 30, so 1.5 + 2 + 3 gives 6,5, written with a
                ' comma.
                f.MTB_Issue29P.Text = "2" : f.MTB_Issue30P.Text = "3"
                ' KeyPress leaves a typed 1,5 as 1.5.
                f.MTB_Issue28P.Text = "1.5"
                f.MTB_Leave(f.MTB_Issue28P, EventArgs.Empty)
                total = f.MTB_Issue27P.Text
                UiHarness.Click(f, "Button1")
            End Sub)
        Press(main.Button27)
        Dim shown As String() = Nothing
        UiHarness.OnDialog(Of EstateCard.EstateControlledBusinessAddEditForm)(
            Sub(f)
                shown = {f.MTB_Issue28P.Text, f.MTB_Issue27P.Text}
                UiHarness.Click(f, "Button2")
            End Sub)
        main.DGV_EstateControlledBusiness.CurrentCell = main.DGV_EstateControlledBusiness.Rows(0).Cells(1)
        Press(main.Button26)

        Assert.Equal("6,5", total)
        Dim record = Records(main, "EstateControlledBusiness")(0)
        ' Both the stored figures and what the edit dialog shows use the comma form.
        Assert.Equal({"1,5", "6,5"}, {record("Issue28P").InnerText, record("Issue27P").InnerText})
        Assert.Equal({"1,5", "6,5"}, shown)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ANewBusinessRecordStartsWithoutThePreviousRecordsVolumes()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        Dim shown As Integer = -1
        For Each volume In {"Мясо, т", ""}
            UiHarness.OnDialog(Of EstateCard.EstateControlledBusinessAddEditForm)(
                Sub(f)
                    ' The first pass adds one volume row and saves. The second records how many
                    ' rows the newly opened dialog starts with, then saves with none added.
                    If volume = "" Then shown = f.DGV_EstateProductionVolume.Rows.Count Else f.DGV_EstateProductionVolume.Rows.Add(volume, "50", "47")
                    f.mtbYear.Text = CStr(Today.Year)
                    UiHarness.Click(f, "Button1")
                End Sub)
            Press(main.Button27)
        Next

        Assert.Equal(0, shown)
        ' The first record keeps its one volume and the second has none, so rows are not carried
        ' over from one record to the next.
        Assert.Equal({1, 0}, Records(main, "EstateControlledBusiness").Cast(Of XmlNode).Select(Function(n) n.SelectNodes("EstateProductionVolumes/EstateProductionVolume").Count).ToArray())
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub AddOpensAnEmptyFundAfterAnotherFundWasAddedOrItsEditCancelled()
        RenewDefaultInstances()
        Dim main = UiHarness.StartMain()
        UiHarness.OnDialog(Of EstateCard.FormEstateFunds)(Sub(f)
                                                              FillFund(f, "Фонд развития")
                                                              UiHarness.Click(f, "Button2")
                                                          End Sub)
        Press(main.Button30)
        main.DGV_Funds.CurrentCell = main.DGV_Funds.Rows(0).Cells(1)
        ' The fund's edit dialog is opened and closed with Button1. The following Add must still
        ' open with a blank name and blank figures.
        UiHarness.OnDialog(Of EstateCard.FormEstateFunds)(Sub(f) UiHarness.Click(f, "Button1"))
        Press(main.Button29)
        Dim shown As String() = Nothing
        UiHarness.OnDialog(Of EstateCard.FormEstateFunds)(Sub(f)
                                                              shown = {f.MTB_Name.Text, f.MTB_BeginP.Text, f.MTB_itogoF.Text}
                                                              UiHarness.Click(f, "Button1")
                                                          End Sub)
        Press(main.Button30)

        Assert.Equal({"", "", ""}, shown)
        Assert.Equal(1, Records(main, "EstateFunds").Count)
        UiHarness.CloseMain()
    End Sub
End Class
