''' <summary>
''' The Коммуникации register: add, edit, copy and delete from the main window's buttons through
''' CommunicationAddEditFrom into the card XML, and the dialog's required fields.
''' </summary>
Public Class CommunicationTests
    Implements IDisposable

    ''' <summary>
    ''' The KindID stored when the first item (index 0) of the dialog's ComboBox10 is chosen; the
    ''' add test and the copy test both expect it.
    ''' </summary>
    Private Const WaterKind As String = "000300521F08"

    ''' <summary>Errors thrown inside dialog handlers; the dialog is closed so the test ends.</summary>
    Private Shared ReadOnly Failures As New List(Of Exception)

    ''' <summary>Queues a handler for the next dialog; if it throws, the error is kept and the dialog closed.</summary>
    Private Shared Sub Answer(Of T As Form)(handler As Action(Of T))
        UiHarness.OnDialog(Of T)(Sub(f)
                                     Try
                                         handler(f)
                                     Catch ex As Exception
                                         Failures.Add(ex)
                                         ' Closing the form ends its modal loop. The button
                                         ' handler that showed it then returns, and Run can report
                                         ' the error instead of waiting on an open dialog.
                                         f.Close()
                                     End Try
                                 End Sub)
    End Sub

    ''' <summary>Starts the main window; the start-up checks' messages are not this register's.</summary>
    Private Shared Function Start() As MainForm
        ' Errors left over from an earlier test would otherwise fail this one at its first Run.
        Failures.Clear()
        Dim main = UiHarness.StartMain()
        ' Several tests compare UiHarness.Messages with an exact array, so anything shown during
        ' start-up has to be removed first.
        UiHarness.Messages.Clear()
        Return main
    End Function

    ''' <summary>Clicks a main-window button and waits until its dialogs are done.</summary>
    Private Shared Sub Run(button As Button)
        Press(button)
        ' The queued Answer handlers run while the clicked button's dialogs are open. Pumping for
        ' 200 ms lets them finish before Failures and Unexpected are checked.
        UiHarness.DoEventsFor(200)
        ' The first dialog error is wrapped as the inner exception, so the test's output shows the
        ' failing assertion from inside the handler.
        If Failures.Count > 0 Then Throw New Exception("Dialog handler failed", Failures(0))
        ' Fails the test if the harness recorded anything in Unexpected during the click.
        Assert.Empty(UiHarness.Unexpected)
    End Sub

    Private Shared Function Communications(main As MainForm) As XmlNodeList
        ' The XPath runs from the document root and returns records in document order, so in the
        ' copy test index 1 is the record added later.
        Return main.XMLOrg.SelectNodes("meta/Communications/Communication")
    End Function

    ''' <summary>Adds a record holding only the required fields, through the add button.</summary>
    Private Shared Sub AddPlain(main As MainForm, name As String)
        ' The inventory number is filled so the copy test can show that the copy clears it.
        Answer(Of CommunicationAddEditFrom)(Sub(f)
                                                f.TextBoxName.Text = name
                                                f.ComboBox10.SelectedIndex = 0
                                                f.TextBoxInventoryNo.Text = "ИНВ-1"
                                                f.Button1.PerformClick()
                                            End Sub)
        Run(main.Button7)
    End Sub

    <Fact>
    Public Sub AddSavesTheRecordAndItsGridRow()
        Dim main = Start()
        Answer(Of CommunicationAddEditFrom)(Sub(f)
                                                f.TextBoxName.Text = "Водопровод"
                                                f.ComboBox10.SelectedIndex = 0
                                                ' The comma decimal is typed as a user would, and
                                                ' the record stores it exactly as "120,5".
                                                f.MaskedTextBox8.Text = "120,5"
                                                f.ComboBox1.SelectedIndex = 0
                                                f.Button1.PerformClick()
                                            End Sub)
        Run(main.Button7)

        Dim node = Communications(main).Cast(Of XmlNode).Single()
        Assert.Equal("Водопровод", node("Name").InnerText)
        Assert.Equal(WaterKind, node("KindID").InnerText)
        Assert.Equal("120,5", node("CommonLength").InnerText)
        ' Choosing index 0 in ComboBox1 gives this CountryID.
        Assert.Equal("0000Country1", node("CountryID").InnerText)
        ' The handler never sets a move field, so "1" is the value the dialog saves by itself.
        Assert.Equal("1", node("Move").InnerText)
        Dim row = main.DGV_Communication.Rows.Cast(Of DataGridViewRow).Single()
        ' In the grid, column 0 holds the record's OID and column 1 its name.
        Assert.Equal(node("OID").InnerText, row.Cells(0).Value)
        Assert.Equal("Водопровод", row.Cells(1).Value)
    End Sub

    <Fact>
    Public Sub EditAddsParameterCostLawAndAttachment()
        Dim main = Start()
        AddPlain(main, "Газопровод")
        Dim file = Path.Combine(Path.GetTempPath(), "схема.txt")
        IO.File.WriteAllText(file, "схема")

        Answer(Of CommunicationAddEditFrom)(
            Sub(f)
                ' Each nested dialog opens modally inside the Press that follows, so its handler
                ' has to be queued before that Press.
                Answer(Of FormTechParam)(Sub(t)
                                             t.ComboBox4.Text = "Диаметр"
                                             t.MaskedTextBox6.Text = "100"
                                             t.ComboBox5.Text = "мм"
                                             t.Button2.PerformClick()
                                         End Sub)
                Press(f.Button9)
                Answer(Of FormCost)(Sub(c)
                                        c.ComboBox4.Text = "Балансовая"
                                        c.MaskedTextBox5.Text = "1000"
                                        c.DateTimePicker1.Value = New Date(2026, 1, 1)
                                        c.Button2.PerformClick()
                                    End Sub)
                Press(f.Button4)
                Answer(Of LawForm)(Sub(l)
                                       ' The law kind is picked by its visible text with
                                       ' FindStringExact rather than by a fixed index.
                                       l.cbLawKind.SelectedIndex = l.cbLawKind.FindStringExact("Оперативное управление")
                                       l.dtpStartDate.Value = New Date(2025, 3, 1)
                                       l.dtpStartDate.Format = DateTimePickerFormat.Long
                                       l.btnOk.PerformClick()
                                   End Sub)
                Press(f.btnAddLaw)
                Answer(Of AttachmentForm)(Sub(a)
                                              ' The file dialog's answer is queued before btnLoad
                                              ' is pressed, so the load returns the temporary file
                                              ' written above.
                                              UiHarness.OnFileDialog(file)
                                              a.btnLoad.PerformClick()
                                              a.btnApply.PerformClick()
                                          End Sub)
                Press(f.btnAddAttachment)
                ' The change reason is filled in before OK because the saved record is expected to
                ' carry it in ChangeReason.
                f.rtbChangeReason.Text = "Реконструкция"
                f.Button1.PerformClick()
            End Sub)
        ' The card holds a single record, so Button8 edits that one.
        Run(main.Button8)

        ' No message means the edit passed the dialog's checks without any warning.
        Assert.Empty(UiHarness.Messages)
        Dim node = Communications(main).Cast(Of XmlNode).Single()
        Dim param = node.SelectSingleNode("TechParameters/TechParameter")
        Assert.Equal({"Диаметр", "100", "мм"}, {param("KindID").InnerText, param("Value").InnerText, param("UnitKind").InnerText})
        Dim cost = node.SelectSingleNode("EstateCostOnDates/EstateCostOnDate")
        Assert.Equal("1000", cost("BalanceCostValue").InnerText)
        Assert.Equal("Оперативное управление", node.SelectSingleNode("Laws/Law/LawKind").InnerText)
        Assert.Equal("схема.txt", node.SelectSingleNode("Attachments/Attachment/FileName").InnerText)
        Assert.Equal("Реконструкция", node("ChangeReason").InnerText)
    End Sub

    <Fact>
    Public Sub CopyMakesANewRecordWithoutInventoryNo()
        Dim main = Start()
        AddPlain(main, "Теплотрасса")
        Dim shownName As String = Nothing
        Answer(Of CommunicationAddEditFrom)(Sub(f)
                                                ' The copy dialog opens filled from the source
                                                ' record; OK is pressed without changing anything.
                                                shownName = f.TextBoxName.Text
                                                f.Button1.PerformClick()
                                            End Sub)
        Run(main.btnCopyCommunication)

        Assert.Equal("Теплотрасса", shownName)
        Dim nodes = Communications(main).Cast(Of XmlNode).ToList()
        Assert.Equal(2, nodes.Count)
        ' The copy gets its own OID even though every other field starts from the source.
        Assert.NotEqual(nodes(0)("OID").InnerText, nodes(1)("OID").InnerText)
        Assert.Equal("Теплотрасса", nodes(1)("Name").InnerText)
        Assert.Equal(WaterKind, nodes(1)("KindID").InnerText)
        ' The source had "ИНВ-1", but the copy saves an empty inventory number.
        Assert.Equal("", nodes(1)("InventoryNo").InnerText)
        Assert.Equal(2, main.DGV_Communication.Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRecordOnYes()
        Dim main = Start()
        AddPlain(main, "Ливневка")
        ' The Yes answer is queued before the click, so the confirmation box that Button9 shows
        ' receives it.
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        Run(main.Button9)

        ' The confirmation is the only message shown during the delete.
        Assert.Equal({"Вы действительно хотите удалить запись?"}, UiHarness.Messages.ToArray())
        Assert.Equal(0, Communications(main).Count)
        Assert.Equal(0, main.DGV_Communication.Rows.Count)
    End Sub

    <Fact>
    Public Sub EmptyNameOrKindKeepsTheDialogOpen()
        Dim main = Start()
        Dim stayedOpen As New List(Of Boolean)
        Answer(Of CommunicationAddEditFrom)(Sub(f)
                                                ' The first OK has a kind but no name, and the
                                                ' second has a name but no kind. Each refusal leaves
                                                ' the form visible.
                                                f.ComboBox10.SelectedIndex = 0
                                                f.Button1.PerformClick()
                                                stayedOpen.Add(f.Visible)
                                                f.TextBoxName.Text = "Кабель"
                                                f.ComboBox10.SelectedIndex = -1
                                                f.Button1.PerformClick()
                                                stayedOpen.Add(f.Visible)
                                                ' Button2 closes the dialog without saving, so Run
                                                ' can return.
                                                f.Button2.PerformClick()
                                            End Sub)
        Run(main.Button7)

        Dim required = "Поля, выделенные жирным, должны быть заполнены!"
        Assert.Equal({True, True}, stayedOpen.ToArray())
        Assert.Equal({required, required}, UiHarness.Messages.ToArray())
        ' Neither refused OK wrote a record.
        Assert.Equal(0, Communications(main).Count)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the test class after each test, so the main window is closed even when an
        ' assertion fails.
        UiHarness.CloseMain()
    End Sub
End Class
