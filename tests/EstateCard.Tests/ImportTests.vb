Imports System.Text
Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' The four Сервис → Импорт из Excel commands, from the menu item through the EstateCardImport
''' library to Data\Org.xml, Data\History.xml, the log window and the reloaded grids.
''' </summary>
Public Class ImportTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder under the temp path, named by a fresh GUID, so workbooks from
    ''' different tests do not share a directory.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "import-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly main As MainForm
    ''' <summary>How many rows the last log window showed.</summary>
    Private shownRows As Integer

    ''' <summary>
    ''' The folder exists before any Workbook call writes into it, and each test runs against a
    ''' newly started main window.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(dir)
        main = UiHarness.StartMain()
    End Sub

    ''' <summary>
    ''' The window is closed before the folder is deleted; the recursive delete also removes every
    ''' workbook the test wrote.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UiHarness.CloseMain()
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>Writes a one-sheet .xlsx: strings as inline strings, numbers as numbers.</summary>
    Private Function Workbook(ParamArray rows As Object()()) As String
        ' The sheet is built row by row with row numbers starting at 1, so the first array passed,
        ' usually Header, becomes spreadsheet row 1.
        Dim sheet As New StringBuilder("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
        For r As Integer = 0 To rows.Length - 1
            sheet.Append("<row r=""" & (r + 1) & """>")
            For c As Integer = 0 To rows(r).Length - 1
                Dim value As Object = rows(r)(c)
                ' The column letter is A shifted by the cell index, so index 0 in the first row
                ' gives A1 and index 10 in the second row gives K2; only single-letter columns
                ' come out this way.
                Dim ref As String = ChrW(AscW("A"c) + c) & (r + 1)
                ' Non-empty strings become inline strings, so no shared-strings part is needed; an
                ' empty string or Nothing writes no cell at all, which is how a test leaves a
                ' field blank.
                If TypeOf value Is String AndAlso CStr(value) <> "" Then
                    sheet.Append("<c r=""" & ref & """ t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(CStr(value)) & "</t></is></c>")
                ElseIf value IsNot Nothing AndAlso Not TypeOf value Is String Then
                    ' Numbers are written with the invariant culture, so 120.5 appears as 120.5 in
                    ' the XML whatever the machine's decimal separator.
                    sheet.Append("<c r=""" & ref & """><v>" & Convert.ToString(value, Globalization.CultureInfo.InvariantCulture) & "</v></c>")
                End If
            Next
            sheet.Append("</row>")
        Next
        sheet.Append("</sheetData></worksheet>")
        Const rel As String = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
        ' A minimal package: content types, the root relationship to the workbook, a workbook
        ' listing one sheet, and that sheet's relationship to sheet1.xml.
        Dim parts As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/>" &
                "<Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & rel & "/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""" & rel & """><sheets><sheet name=""Лист1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & rel & "/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", sheet.ToString()}
        }
        ' A fresh name per call, so several imports within one test do not overwrite each other's
        ' files.
        Dim file As String = Path.Combine(dir, Guid.NewGuid().ToString("N") & ".xlsx")
        Using zip As New ZipOutputStream(IO.File.Create(file))
            ' Keeps the entries in plain zip form, without Zip64 extensions.
            zip.UseZip64 = UseZip64.Off
            For Each part In parts
                zip.PutNextEntry(New ZipEntry(part.Key))
                ' UTF-8 bytes keep the Cyrillic sheet name and cell text intact.
                Dim bytes As Byte() = Encoding.UTF8.GetBytes(part.Value)
                zip.Write(bytes, 0, bytes.Length)
            Next
        End Using
        Return file
    End Function

    ''' <summary>Picks the workbook in the menu item's file dialog; returns what the log window showed.</summary>
    Private Function Import(item As ToolStripMenuItem, ParamArray rows As Object()()) As LogDS.LogsDataTable
        Dim log As LogDS = Nothing
        ' -1 stands for no log window seen, so a count left by an earlier import in the same test
        ' cannot pass the checks.
        shownRows = -1
        ' Both answers are set up before the click, since the click opens the file dialog and then
        ' the log window; the file dialog gets the path of the workbook built from rows.
        UiHarness.OnFileDialog(Workbook(rows))
        UiHarness.OnDialog(Of LogForm)(Sub(f)
                                          ' The handler copies what the test needs before closing
                                          ' the log window with Cancel; if the window never opens,
                                          ' log stays Nothing and the return below throws.
                                          log = f.logDS
                                          shownRows = f.dgvLog.Rows.Count
                                          f.DialogResult = DialogResult.Cancel
                                      End Sub)
        item.PerformClick()
        Assert.Empty(UiHarness.Unexpected)
        Return log.Logs
    End Function

    ''' <summary>
    ''' Reads Org.xml from disk rather than main.XMLOrg, so the tests see what the import saved.
    ''' </summary>
    Private Shared Function Card() As XmlDocument
        Dim doc As New XmlDocument()
        doc.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Return doc
    End Function

    Private Shared Function History() As XmlDocument
        Dim doc As New XmlDocument()
        doc.Load(Path.Combine(UiHarness.AppDir, "Data", "History.xml"))
        Return doc
    End Function

    ''' <summary>Puts an object, as the program's window makes it, into the card on disk; the import reads it from there.</summary>
    Private Shared Sub Seed(register As String, template As String, ParamArray fields As String())
        Dim doc = Card()
        Dim node = doc.CreateElement(register)
        ' The template is an element set from the program, such as main.AddNodeBuilding(), so the
        ' seeded object has the same children as one the window makes.
        node.InnerXml = template
        ' fields holds name/value pairs: fields(0) is an element name and fields(1) its text, and
        ' so on, stepping by 2.
        For i As Integer = 0 To fields.Length - 1 Step 2
            ' The named element must exist in the template, or the indexer returns Nothing and
            ' setting InnerText throws.
            node(fields(i)).InnerText = fields(i + 1)
        Next
        ' The parent is the register name plus s, so Building goes under meta/Buildings.
        doc.SelectSingleNode("meta/" & register & "s").AppendChild(node)
        doc.Save(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
    End Sub

    ''' <summary>
    ''' Names joined in order with commas, so two nodes match only when they have the same children
    ''' in the same order.
    ''' </summary>
    Private Shared Function ChildNames(node As XmlNode) As String
        Return String.Join(",", node.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name))
    End Function

    ''' <summary>
    ''' Column layout of the main, purchase and cost imports; the leave import test passes its own
    ''' four-column header instead.
    ''' </summary>
    Private Shared ReadOnly Header As Object() = {"Реестр", "Наименование", "Инвентарный номер", "Реестровый номер", "Кадастровый номер", "Год", "Площадь",
                                                 "Вид стоимости", "Стоимость", "Остаточная стоимость", "Дата стоимости"}

    <Fact>
    Public Sub MainImportAddsEachRowAsANewObject()
        ' Three data rows land in spreadsheet rows 2 to 4; the land row passes 45658 as a number
        ' in the date column, which the assertions below expect back as 01.01.2025.
        Dim log = Import(main.miImportCard, Header,
            New Object() {"Здания", "Склад", "INV-1", "R-1", "", 1985, 120.5, "Действительная стоимость", 1500000, 1200000, "01.01.2025"},
            New Object() {"Земельные участки", "", "", "R-2", "50:01:0001", "", 900, "", 250000.5, "", 45658},
            New Object() {"Транспортные средства", "ГАЗ-3302", "INV-3", "", "", 2015})

        ' One log row per data row plus the summary, and the log grid showed all four.
        Assert.Equal(4, log.Rows.Count)
        Assert.Equal(4, shownRows)
        Assert.Equal("Записано строк: 3 из 3.", log(3).Message)
        Assert.Contains("Импорт завершен успешно", UiHarness.Messages)

        ' The objects get the element sets of the program's own windows, newidN OIDs and no Move.
        Dim doc = Card()
        Dim building = doc.SelectSingleNode("meta/Buildings/Building")
        Dim expected As XmlNode = doc.CreateElement("Building")
        expected.InnerXml = main.AddNodeBuilding()
        Assert.Equal(ChildNames(expected), ChildNames(building))
        Assert.Equal("newid1", building("OID").InnerText)
        Assert.Equal("", building("Move").InnerText)
        Dim cost = building.SelectSingleNode("EstateCostOnDates/EstateCostOnDate")
        ' Costs come back with a comma and two decimals, so 1500000 is written as 1500000,00, and
        ' ObjectID repeats the building's OID.
        Assert.Equal({"newid1", "000000001854", "Действительная стоимость", "1500000,00", "1200000,00", "01.01.2025"},
                     {cost("ObjectID").InnerText, cost("ObjectKindID").InnerText, cost("CostKindID").InnerText, cost("BalanceCostValue").InnerText,
                      cost("DepreciatedCostValue").InnerText, cost("CostDate").InnerText})
        Dim lot = doc.SelectSingleNode("meta/Lots/Lot")
        expected = doc.CreateElement("Lot")
        expected.InnerXml = main.AddNodeLot()
        Assert.Equal(ChildNames(expected), ChildNames(lot))
        Dim cadCost = lot.SelectSingleNode("CadastreCostOnDates/CadastreCostOnDate")
        Assert.Equal({"250000,50", "01.01.2025", "000000001500"}, {cadCost("CostValue").InnerText, cadCost("CostDate").InnerText, cadCost("ObjectKindID").InnerText})
        ' History.xml gets one append entry per written object, in the order of the sheet rows.
        Assert.Equal({"Building:append", "Lot:append", "Transport:append"},
                     History().DocumentElement.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name & ":" & n("type").InnerText).ToArray())

        ' The reloaded grids show them.
        Assert.Equal({"newid1", "Склад", "", "R-1", "INV-1", "1985", "120,5", "1500000,00 / 1200000,00", "01.01.2025", ""},
                     main.DGV_Building.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray())
        Assert.Equal("50:01:0001", main.DGV_Lot.Rows(0).Cells(1).Value)
        Assert.Equal("ГАЗ-3302", main.DGV_Transport.Rows(0).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub PurchaseImportAddsObjectsMarkedForAcceptance()
        Import(main.miImportPurchase, Header,
            New Object() {"Здания", "Гараж", "INV-5"},
            New Object() {"Прочее имущество", "Компьютер", "INV-6"})

        Assert.Contains("Импорт завершен успешно", UiHarness.Messages)
        ' Unlike the main import, objects get Move 1, which the property grid shows as the text
        ' checked below.
        Assert.Equal("1", Card().SelectSingleNode("meta/Buildings/Building/Move").InnerText)
        Assert.Equal("Гараж", main.DGV_Building.Rows(0).Cells(1).Value)
        Assert.Equal("предполагается принятие на баланс", main.DGV_Stuff.Rows(0).Cells(9).Value)
    End Sub

    <Fact>
    Public Sub LeaveImportSetsTheMoveOfTheObjectFound()
        ' Two objects on disk for the leave import to find: the property item by inventory number,
        ' the building by register number.
        Seed("Stuff", main.AddNodeStuff(), "OID", "000000000101", "Name", "Компьютер", "InventoryNo", "INV-1")
        Seed("Building", main.AddNodeBuilding(), "OID", "000000000102", "Name", "Склад", "InventaryNo", "INV-2", "RegisterNo", "R-2")
        ' The movement is given as text in one row and as the number 3 in the other.
        Dim log = Import(main.miImportLeave,
            New Object() {"Реестр", "Инвентарный номер", "Реестровый номер", "Движение"},
            New Object() {"Прочее имущество", "INV-1", "", "предполагается списание"},
            New Object() {"Здания", "", "R-2", "3"})

        ' Row 3's entry, at index 1, names the building and the movement its 3 stands for.
        Assert.Equal("объект «Склад»: предполагается передача на баланс в другую организацию.", log(1).Message)
        Assert.Contains("Импорт завершен успешно", UiHarness.Messages)
        Assert.Equal("3", Card().SelectSingleNode("meta/Buildings/Building/Move").InnerText)
        Assert.Equal("предполагается списание", main.DGV_Stuff.Rows(0).Cells(9).Value)
        ' The modify entry keeps the object before and after: Move goes from empty to 4 for the
        ' text given in the sheet.
        Dim entry = History().SelectSingleNode("meta/Stuff[type='modify']")
        Assert.Contains("<Move></Move>", entry("before").InnerText)
        Assert.Contains("<Move>4</Move>", entry("after").InnerText)
    End Sub

    <Fact>
    Public Sub ChangeCostImportAddsACostOnTheDateToTheObjectFound()
        Seed("Building", main.AddNodeBuilding(), "OID", "000000000101", "Name", "Склад", "InventaryNo", "INV-1")
        Seed("Lot", main.AddNodeLot(), "OID", "000000000102", "CadNo", "50:01:0001", "RegisterNo", "R-2")
        ' One cost is a string with a decimal comma, the other a number; the lot row is found by
        ' its register number and carries no cost kind.
        Dim log = Import(main.miImportChangeCost, Header,
            New Object() {"Здания", "", "INV-1", "", "", "", "", "Действительная стоимость", "1600000,5", 1250000, "01.07.2025"},
            New Object() {"Земельные участки", "", "", "R-2", "", "", "", "", 300000, "", "01.07.2025"})

        Assert.Equal("объекту «Склад» добавлена стоимость на 01.07.2025.", log(0).Message)
        ' The grid joins balance and residual values with a slash, each with two decimals, so
        ' 1600000,5 shows as 1600000,50.
        Assert.Equal("1600000,50 / 1250000,00", main.DGV_Building.Rows(0).Cells(7).Value)
        Assert.Equal("01.07.2025", main.DGV_Building.Rows(0).Cells(8).Value)
        Dim doc = Card()
        Assert.Equal("000000000101", doc.SelectSingleNode("meta/Buildings/Building/EstateCostOnDates/EstateCostOnDate/ObjectID").InnerText)
        Assert.Equal("300000,00", doc.SelectSingleNode("meta/Lots/Lot/CadastreCostOnDates/CadastreCostOnDate/CostValue").InnerText)
        Assert.Equal(1, History().SelectNodes("meta/Lot[type='modify']").Count)
    End Sub

    <Fact>
    Public Sub AnAreaTypedAsTextIsWrittenAsTheProgramWritesNumbersAndANonNumberSkipsItsRow()
        ' 45.3 arrives as a string rather than a number, and the second row's area is not a number
        ' at all.
        Dim log = Import(main.miImportCard, Header,
            New Object() {"Помещения", "Кабинет", "INV-1", "", "", "", "45.3"},
            New Object() {"Помещения", "Склад", "INV-2", "", "", "", "много"})

        ' Log row numbers are spreadsheet rows, 2 and 3; the summary has a null RowNum, rendered
        ' here as an empty prefix.
        Assert.Equal({"2: добавлен объект «Кабинет» (Помещения).", "3: неверное значение поля «Площадь»: «много».", ": Записано строк: 1 из 2."},
                     log.Rows.Cast(Of LogDS.LogsRow).Select(Function(r) If(r.IsNull("RowNum"), "", CStr(r.RowNum)) & ": " & r.Message).ToArray())
        Assert.Equal({"45,3"}, Card().SelectNodes("meta/Apartments/Apartment/DeclareSpace").Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray())
    End Sub

    <Fact>
    Public Sub RowWithAMissingRequiredValueIsNamedByItsRowNumberAndNotWritten()
        ' The middle row, spreadsheet row 3, has an empty name, which Workbook writes as no cell.
        Dim log = Import(main.miImportCard, Header,
            New Object() {"Здания", "Склад", "INV-1"},
            New Object() {"Здания", "", "INV-2"},
            New Object() {"Здания", "Гараж", "INV-3"})

        Dim row = log(1)
        ' log(1) is the error for row 3; rows 2 and 4 are still written, so one bad row does not
        ' stop the others.
        Assert.Equal({"3", "Ошибка", "не заполнено обязательное поле «Наименование»."}, {CStr(row.RowNum), row.LevelCaption, row.Message})
        Assert.Equal({"Склад", "Гараж"}, Card().SelectNodes("meta/Buildings/Building/Name").Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray())
        Assert.Equal(2, main.DGV_Building.Rows.Count)
    End Sub

    <Fact>
    Public Sub RowsThatCannotBeAppliedAreLoggedAndTheCardIsLeftAsItWas()
        Dim before As String = File.ReadAllText(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        ' Five rows each failing a different check: unknown register, empty date, non-number cost,
        ' an inventory number not on the card, and neither number given.
        Dim log = Import(main.miImportChangeCost, Header,
            New Object() {"Гаражи", "", "INV-1", "", "", "", "", "Действительная стоимость", 1, 1, "01.07.2025"},
            New Object() {"Здания", "", "INV-1", "", "", "", "", "Действительная стоимость", 1, 1, ""},
            New Object() {"Здания", "", "INV-1", "", "", "", "", "Действительная стоимость", "много", 1, "01.07.2025"},
            New Object() {"Здания", "", "INV-1", "", "", "", "", "Действительная стоимость", 1, 1, "01.07.2025"},
            New Object() {"Здания", "", "", "", "", "", "", "Действительная стоимость", 1, 1, "01.07.2025"})

        Assert.Equal({"2: неизвестный реестр «Гаражи».",
                      "3: не заполнено обязательное поле «Дата стоимости».",
                      "4: неверное значение поля «Стоимость»: «много».",
                      "5: объект с полем «Инвентарный номер» = «INV-1» не найден (Здания).",
                      "6: не заполнено обязательное поле «Инвентарный номер» или «Реестровый номер».",
                      ": Записано строк: 0 из 5."},
                     log.Rows.Cast(Of LogDS.LogsRow).Select(Function(r) If(r.IsNull("RowNum"), "", CStr(r.RowNum)) & ": " & r.Message).ToArray())
        ' With no row written, no success message is shown and Org.xml stays the same to the
        ' character.
        Assert.DoesNotContain("Импорт завершен успешно", UiHarness.Messages)
        Assert.Equal(before, File.ReadAllText(Path.Combine(UiHarness.AppDir, "Data", "Org.xml")))
    End Sub
End Class
