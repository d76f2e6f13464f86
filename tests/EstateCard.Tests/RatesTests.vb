''' <summary>
''' The rates tab's four registers (characteristics, financial figures, business indicators and
''' funds), each driven from the main window's add, edit, copy and delete buttons.
''' </summary>
Public Class RatesTests

    ' The dialogs are default instances that live on between tests; each test starts with new ones.
    Private Shared Sub RenewDefaultInstances()
        With EstateCard.My.MyProject.Forms
            .EstateCharacteristicAddEditForm = Nothing
            .EstateBalanceAddEditForm = Nothing
            .EstateControlledBusinessAddEditForm = Nothing
            .FormEstateFunds = Nothing
        End With
    End Sub

    ' Shows the tab pages that hold a button, as the user does before pressing it.
    Private Shared Sub Press(button As Button)
        Dim c As Control = button
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        Loop
        UiHarness.DoEventsFor(100)
        button.PerformClick()
        UiHarness.DoEventsFor(400)
    End Sub

    Private Shared Function Records(main As EstateCard.MainForm, register As String) As XmlNodeList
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
        UiHarness.OnDialog(Of T)(Sub(f)
                                     fill(f, "1")
                                     UiHarness.Click(f, ok)
                                 End Sub)
        Press(add)
        Assert.Equal(1, Records(main, register).Count)
        Dim record = Records(main, register)(0)
        Assert.Equal("1", stored(record))
        Assert.Equal(record("OID").InnerText, CStr(grid.Rows(0).Cells(0).Value))
        Assert.Equal(Today.ToString("dd.MM.yyyy"), grid.Rows(0).Cells(1).FormattedValue)

        Dim editShows As String = Nothing
        UiHarness.OnDialog(Of T)(Sub(f)
                                     editShows = shown(f)
                                     fill(f, "2")
                                     UiHarness.Click(f, ok)
                                 End Sub)
        grid.CurrentCell = grid.Rows(0).Cells(0)
        Press(edit)
        Assert.Equal("1", editShows)
        Assert.Equal(1, Records(main, register).Count)
        Assert.Equal("2", stored(Records(main, register)(0)))

        Dim copyShows As String = Nothing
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
        Assert.Equal({"2", "2"}, saved.SelectNodes("meta/" & register & "s/" & register).Cast(Of XmlNode).Select(stored).ToArray())

        UiHarness.Answers.Enqueue(DialogResult.Yes)
        grid.CurrentCell = grid.Rows(1).Cells(0)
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
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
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
        Assert.Equal("2", CStr(main.DGV_Funds.Rows(0).Cells(2).Value))
        Dim fund = Records(main, "EstateFunds")(0)
        Assert.Equal({"10", "5", "3", "12", "10", "4", "2", "12"},
                     {"Fund01P", "Fund02P", "Fund03P", "Fund04P", "Fund01F", "Fund02F", "Fund03F", "Fund04F"}.Select(Function(e) fund(e).InnerText).ToArray())
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages)
        UiHarness.CloseMain()
    End Sub
End Class
