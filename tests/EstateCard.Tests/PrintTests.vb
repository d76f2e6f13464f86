''' <summary>
''' Builds a card, prints it through Файл → Печать and checks the text the report window shows. It
''' covers the tables laid out per data set, the organisation header and totals, the write-off
''' filter, and the refusal when the report file lacks a parameter. OpenCard fills controls and
''' appends objects to main.XMLOrg from the main form's own node templates. Print queues handlers
''' for the parameters dialog and the print form before clicking the menu item that opens them, and
''' captures the report text. Line and Table then pick single lines or whole tables out of that
''' text.
''' </summary>
Public Class PrintTests
    ' Opens the default card and fills it as the user would: the organisation's fields, and objects of
    ' five registers made from the program's own node templates, one building marked for write-off.
    Private Shared Function OpenCard() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        main.MaskedTextBox4.Text = "ООО Ромашка"
        main.mtbInn.Text = "6658000001"
        main.TextBoxEmployeeDirector.Text = "Иванов И.И."
        main.mtbExecutorName.Text = "Петров П.П."
        ' Objects go straight into the card's XML, without any dialog, so the report prints
        ' exactly what is built here.
        Dim org = main.XMLOrg.SelectSingleNode("meta")
        Dim b = Add(org("Buildings"), "Building", main.AddNodeBuilding(), "OID", "b1", "Name", "Административное здание", "RegisterNo", "Р-1", "BuildYear", "1975", "DeclareSpace", "120,5")
        Add(b("EstateCostOnDates"), "EstateCostOnDate", main.AddNodeCost(), "CostDate", "01.01.2020", "BalanceCostValue", "1000", "DepreciatedCostValue", "400")
        ' Move 4 is the value the report shows as предполагается списание, and it is what the
        ' exclude option drops.
        b = Add(org("Buildings"), "Building", main.AddNodeBuilding(), "OID", "b2", "Name", "Склад", "Move", "4", "DeclareSpace", "30")
        Add(b("EstateCostOnDates"), "EstateCostOnDate", main.AddNodeCost(), "CostDate", "01.01.2020", "BalanceCostValue", "500", "DepreciatedCostValue", "100")
        ' Move 1 is shown as предполагается принятие на баланс in the report.
        b = Add(org("Apartments"), "Apartment", main.AddNodeApart(), "OID", "a1", "ApartmentName", "Кабинет", "SubNumber", "12", "Move", "1", "DeclareSpace", "40")
        Add(b("EstateCostOnDates"), "EstateCostOnDate", main.AddNodeCost(), "CostDate", "01.01.2020", "BalanceCostValue", "300", "DepreciatedCostValue", "")
        b = Add(org("Transports"), "Transport", main.AddNodeTransport(), "OID", "t1", "Model", "ГАЗ-3302", "ReleaseYear", "2010")
        Add(b("EstateCostOnDates"), "EstateCostOnDate", main.AddNodeCost(), "CostDate", "01.01.2020", "BalanceCostValue", "200", "DepreciatedCostValue", "")
        b = Add(org("Lots"), "Lot", main.AddNodeLot(), "OID", "l1", "CadNo", "66:41:0000000:1", "DeclareSpace", "5000")
        Add(b("CadastreCostOnDates"), "CadastreCostOnDate", main.AddNodeCadCost(), "CostDate", "01.01.2020", "CostValue", "700")
        Add(org("LotParts"), "LotPart", main.AddNodeLotPart(), "OID", "p1", "Nom", "1", "ObjectID", "l1", "DeclareSpace", "250,5")
        Return main
    End Function

    ''' <summary>
    ''' Creates an element called name, fills it with the template's inner XML, then sets its
    ''' children from name/value pairs and appends it to parent. The element is returned so that
    ''' cost records can be nested inside it. An odd count of values makes values(i + 1) run past
    ''' the end. A name the template lacks makes the indexer return Nothing, so setting InnerText
    ''' throws.
    ''' </summary>
    Private Shared Function Add(parent As XmlNode, name As String, template As String, ParamArray values As String()) As XmlElement
        Dim node = parent.OwnerDocument.CreateElement(name)
        node.InnerXml = template
        ' For ("OID", "b1", "Name", "Склад"), i takes 0 and 2, setting OID to b1 and Name to
        ' Склад.
        For i = 0 To values.Length - 1 Step 2
            node(values(i)).InnerText = values(i + 1)
        Next
        parent.AppendChild(node)
        Return node
    End Function

    ' Файл → Печать, the options ticked in "Параметры печати", "Сформировать"; returns what the report window shows.
    Private Shared Function Print(main As EstateCard.MainForm, exclude As Boolean, showMove As Boolean) As String
        Dim report As String = Nothing
        UiHarness.OnDialog(Of EstateCard.PrintReportParam)(
            Sub(p)
                p.cbExcludeWrittenOffObjects.Checked = exclude
                p.cbShowMoveColumn.Checked = showMove
                p.btnMake.PerformClick()
            End Sub)
        UiHarness.OnDialog(Of EstateCard.PrintCardForm)(
            Sub(f)
                ' The text is taken from the viewer's first child control, and that is the text
                ' Line and Table parse.
                report = UiHarness.Find(f, "ReportViewer1").Controls(0).Text
                f.Close()
            End Sub)
        main.ПечатьToolStripMenuItem.PerformClick()
        ' Any entry in UiHarness.Unexpected fails the print.
        Assert.Empty(UiHarness.Unexpected)
        Return report
    End Function

    Private Shared Function Line(report As String, text As String) As String
        ' Single throws unless exactly one line contains the text, so each probe must be unique in
        ' the report. "TotalBalanceCost:" does not match the TotalBalanceCostBuild line, because
        ' there the colon follows Build.
        Return report.Split({vbCrLf, vbLf}, StringSplitOptions.None).Single(Function(l) l.Contains(text))
    End Function

    ' The table that the report's layout gives a data set: the header captions, then a line per row, each as its cells.
    Private Shared Function Table(report As String, dataSet As String) As List(Of String())
        ' Starts after the line equal to the data-set name and stops at the first empty line, so
        ' an unknown name gives an empty list. Cells are split on | and trimmed, so blank cells
        ' stay as empty strings.
        Dim lines = report.Split({vbCrLf, vbLf}, StringSplitOptions.None).SkipWhile(Function(l) l <> dataSet).Skip(1)
        Return lines.TakeWhile(Function(l) l <> "").Select(Function(l) l.Split("|"c).Select(Function(c) c.Trim()).ToArray()).ToList()
    End Function

    <Fact>
    Public Sub PrintLaysOutEachRegisterAsATableWhoseMoveColumnShowsOnlyWithTheOption()
        Dim main = OpenCard()
        Dim report = Print(main, False, True)
        Dim buildings = Table(report, "EstateCard_DataBuilding")
        Assert.Equal({"Наименование", "Реестровый номер", "Инвентарный номер", "Год ввода в эксплуатацию", "Адрес", "Площадь, кв.м",
                      "Балансовая стоимость, руб.", "Остаточная стоимость, руб.", "Дата стоимости", "Движение"}, buildings(0))
        ' The empty cells are the inventory number, address and move fields that OpenCard never
        ' set for this building.
        Assert.Equal({"Административное здание", "Р-1", "", "1975", "", "120,5", "1000", "400", "01.01.2020", ""}, buildings(1))
        ' Row 2 is Склад, whose Move 4 fills the Движение column.
        Assert.Equal("предполагается списание", buildings(2).Last())
        Dim lots = Table(report, "EstateCard_DataLot")
        Assert.Equal({"Кадастровый номер", "Реестровый номер", "Адрес", "Декларированная площадь, кв.м", "Уточненная площадь, кв.м",
                      "Кадастровая стоимость, руб.", "Дата кадастровой стоимости", "Движение"}, lots(0))
        ' Only the cadastral number, cost and cost date are checked, at header positions 0, 5 and
        ' 6.
        Assert.Equal({"66:41:0000000:1", "700", "01.01.2020"}, {lots(1)(0), lots(1)(5), lots(1)(6)})
        buildings = Table(Print(main, False, False), "EstateCard_DataBuilding")
        ' Without the move option the Движение column is gone, so the last header is Дата
        ' стоимости.
        Assert.Equal({"Наименование", "Дата стоимости"}, {buildings(0).First(), buildings(0).Last()})
        Assert.Equal({"Склад", "01.01.2020"}, {buildings(2).First(), buildings(2).Last()})
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub PrintShowsTheOrganisationTotalsAndObjectsWithTheirMoves()
        Dim main = OpenCard()
        Dim report = Print(main, False, True)
        Assert.Equal("OrgName: ООО Ромашка", Line(report, "OrgName:"))
        Assert.Equal("INN: 6658000001", Line(report, "INN:"))
        Assert.Equal("FIOruk: Иванов И.И.", Line(report, "FIOruk:"))
        Assert.StartsWith("FIOsost: Петров П.П. (т./ф.:", Line(report, "FIOsost:"))
        ' Buildings total 1000 + 500 = 1500 in cost and 120,5 + 30 = 150,5 in area.
        Assert.Equal("TotalBalanceCostBuild: 1500", Line(report, "TotalBalanceCostBuild:"))
        Assert.Equal("TotalAreaBuild: 150,5", Line(report, "TotalAreaBuild:"))
        Assert.Equal("TotalBalanceCostLot: 700", Line(report, "TotalBalanceCostLot:"))
        Assert.Equal("TotalAreaLot: 5000", Line(report, "TotalAreaLot:"))
        Assert.Equal("TotalAreaLotPart: 250,5", Line(report, "TotalAreaLotPart:"))
        ' 2700 is 1500 for buildings, 300 for the apartment, 200 for the transport and 700 of
        ' cadastral cost for the lot.
        Assert.Equal("TotalBalanceCost: 2700", Line(report, "TotalBalanceCost:"))
        Assert.Equal("ShowMoveColumnInReport: True", Line(report, "ShowMoveColumnInReport:"))
        Assert.Contains("Р-1", Line(report, "Административное здание"))
        Assert.Contains("предполагается списание", Line(report, "Склад"))
        Assert.Contains("предполагается принятие на баланс", Line(report, "Кабинет"))
        Assert.Contains("200", Line(report, "ГАЗ-3302"))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub PrintCanLeaveOutObjectsMarkedForWriteOff()
        Dim main = OpenCard()
        Dim report = Print(main, True, False)
        Assert.DoesNotContain("Склад", report)
        Assert.Contains("Административное здание", report)
        ' With Склад left out, only 1000 remains for buildings, and the grand total loses its 500,
        ' falling to 2200.
        Assert.Equal("TotalBalanceCostBuild: 1000", Line(report, "TotalBalanceCostBuild:"))
        Assert.Equal("TotalBalanceCost: 2200", Line(report, "TotalBalanceCost:"))
        Assert.Equal("ShowMoveColumnInReport: False", Line(report, "ShowMoveColumnInReport:"))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub PrintIsRefusedByAReportThatLacksAParameter()
        Dim main = OpenCard()
        ' The shipped report beside the program, less one parameter the print form sets.
        Dim rdlc = Path.Combine(UiHarness.AppDir, "Report1.rdlc")
        Dim shipped = File.ReadAllText(rdlc)
        Dim report As New XmlDocument
        report.LoadXml(shipped)
        ' local-name() finds the element whatever namespace the RDLC file declares.
        Dim parameter = report.SelectSingleNode("//*[local-name()='ReportParameter'][@Name='ShowMoveColumnInReport']")
        parameter.ParentNode.RemoveChild(parameter)
        report.Save(rdlc)
        Dim refused As Exception = Nothing
        ' The refusal is expected to arrive on Application.ThreadException rather than out of
        ' Print, so a handler records it for the assert.
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e)
                                                                  refused = e.Exception
                                                              End Sub
        AddHandler Application.ThreadException, handler
        Try
            Print(main, False, False)
        Finally
            RemoveHandler Application.ThreadException, handler
            File.WriteAllText(rdlc, shipped)
        End Try
        ' SetParameters refuses the name the report does not declare, so the print form's Load stops there.
        Assert.Contains("'ShowMoveColumnInReport'", Assert.IsType(Of ArgumentException)(refused).Message)
        UiHarness.CloseMain()
    End Sub
End Class
