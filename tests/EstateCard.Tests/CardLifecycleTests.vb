Imports System.Reflection

''' <summary>
''' Covers the card as a whole: saving from the menu and by the autosave timer, closing with unsaved
''' edits, and loading, upgrading and replacing the card from the file menu. Results are checked
''' against the XML written to Data and the .ece packs in Archive.
''' </summary>
Public Class CardLifecycleTests

    Private Shared ReadOnly Property DataDir As String
        Get
            Return Path.Combine(UiHarness.AppDir, "Data")
        End Get
    End Property

    Private Shared ReadOnly Property ArchiveDir As String
        Get
            Return Path.Combine(UiHarness.AppDir, "Archive")
        End Get
    End Property

    ''' <summary>
    ''' Loads a new copy from Data each time, so the asserts see what was written to disk, not the
    ''' in-memory XMLOrg.
    ''' </summary>
    Private Shared Function Saved(file As String) As XmlDocument
        Dim doc As New XmlDocument
        doc.Load(Path.Combine(DataDir, file))
        Return doc
    End Function

    ''' <summary>
    ''' Fills the fields the save check requires; the menu test shows the phone is one of them.
    ''' </summary>
    Private Shared Sub FillRequired(main As EstateCard.MainForm)
        main.mtbInn.Text = "4343000000"
        main.mtbExecutorName.Text = "Иванов И. И."
        main.mtbExecutorPhone.Text = "8 (8332) 00-00-00"
    End Sub

    ' Packs a copy of the current Data with Org.xml changed, as the program packs its .ece files.
    Private Shared Function MakeCardFile(name As String, change As Action(Of XmlDocument)) As String
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Dim org = Saved("Org.xml")
        change(org)
        org.Save(Path.Combine(dir, "Org.xml"))
        Dim file = Path.Combine(ArchiveDir, name)
        ' The pack is written into Archive itself, so it counts when a test counts Archive's .ece
        ' files.
        EstateCard.Utils.CompressZip(file, dir, "estatecardprotect")
        ' Only the pack is needed, so the staging folder is removed.
        Directory.Delete(dir, True)
        Return file
    End Function

    <Fact>
    Public Sub SaveFromTheMenuNeedsTheExecutorPhoneThenWritesOrgAndLocal()
        Dim main = UiHarness.StartMain()
        main.mtbInn.Text = "4343000000"
        main.mtbExecutorName.Text = "Иванов И. И."
        main.MaskedTextBox4.Text = "Школа № 1"

        ' With the phone empty the save is refused. One message names the field, the name on disk
        ' stays empty and the status label still shows the card as changed.
        main.СохранитьToolStripMenuItem.PerformClick()

        Assert.Single(UiHarness.Messages, Function(m) m.Contains("должны быть заполнены") AndAlso m.Contains("""Тел./факс составителя"""))
        Assert.Equal("", Saved("Org.xml").SelectSingleNode("meta/Org/Name").InnerText)
        Assert.Equal("Изменено", main.ToolStripStatusLabel2.Text)

        main.mtbExecutorPhone.Text = "8 (8332) 00-00-00"
        main.СохранитьToolStripMenuItem.PerformClick()

        ' Still one message, so the successful save showed nothing of its own.
        Assert.Single(UiHarness.Messages)
        Assert.Equal("Школа № 1", Saved("Org.xml").SelectSingleNode("meta/Org/Name").InnerText)
        ' The executor's name and phone go to Local.xml, not Org.xml.
        Assert.Equal("Иванов И. И.", Saved("Local.xml").SelectSingleNode("meta/Compiler/Name").InnerText)
        Assert.Equal("8 (8332) 00-00-00", Saved("Local.xml").SelectSingleNode("meta/Compiler/Phone").InnerText)
        Assert.False(main.OrgIsEdited)
        Assert.Equal("", main.ToolStripStatusLabel2.Text)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub AutosaveTickSavesACompleteCardAndOnlyWarnsAboutAnIncompleteOne()
        Dim main = UiHarness.StartMain()
        main.mtbInn.Text = "4343000000"

        ' The tick handler is private, so reflection runs one tick at once instead of waiting for
        ' the timer.
        GetType(EstateCard.MainForm).GetMethod("timerSaver_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(main, {main.timerSaver, EventArgs.Empty})

        ' On an incomplete card a tick only warns and writes nothing, so the Inn on disk stays
        ' empty.
        Assert.Single(UiHarness.Messages, Function(m) m.Contains("должны быть заполнены"))
        Assert.Equal("", Saved("Org.xml").SelectSingleNode("meta/Org/Inn").InnerText)

        FillRequired(main)
        ' A 50 ms interval and a pumped message loop let the real timer fire. It is stopped so no
        ' tick runs during the asserts.
        main.timerSaver.Interval = 50
        UiHarness.DoEventsFor(300)
        main.timerSaver.Stop()

        Assert.Single(UiHarness.Messages)
        Assert.Equal("4343000000", Saved("Org.xml").SelectSingleNode("meta/Org/Inn").InnerText)
        Assert.False(main.OrgIsEdited)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ClosingAnEditedCardAsksAndCancelOrAFailedCheckKeepsTheWindow()
        Dim main = UiHarness.StartMain()
        main.mtbInn.Text = "4343000000"

        ' Cancel in the save prompt keeps the window open.
        UiHarness.Answers.Enqueue(DialogResult.Cancel)
        main.Close()
        Assert.False(main.IsDisposed)

        UiHarness.Answers.Enqueue(DialogResult.Yes)
        ' Yes tries to save, and the failed required-field check keeps the window.
        main.Close()
        Assert.False(main.IsDisposed)
        Assert.Contains("должны быть заполнены", UiHarness.Messages.Last())

        FillRequired(main)
        ' A save that fails, here over two attachments of one object under one file name, keeps the
        ' window too.
        For i = 1 To 2
            main.Attachments.Add(New EstateCard.AttachmentInfo With {.FileName = "a.txt", .ObjectID = "1", .ObjectKindID = "1", .Data = {}})
        Next
        UiHarness.Answers.Enqueue(DialogResult.Yes)
        main.Close()
        Assert.False(main.IsDisposed)
        Assert.StartsWith("В процессе сохранения вложений произошла ошибка", UiHarness.Messages.Last())
        ' Without the clashing attachments, the last Yes saves and the form closes.
        main.Attachments.Clear()

        UiHarness.Answers.Enqueue(DialogResult.Yes)
        main.Close()
        Assert.True(main.IsDisposed)
        ' The messages are: prompt, prompt, required fields, prompt, attachment error, prompt. The
        ' four prompts therefore sit at 0, 1, 3 and 5.
        Assert.Equal(6, UiHarness.Messages.Count)
        Assert.All({0, 1, 3, 5}, Sub(i) Assert.Equal("Данные изменены! Сохранить?", UiHarness.Messages(i)))
        Assert.Equal("4343000000", Saved("Org.xml").SelectSingleNode("meta/Org/Inn").InnerText)

        ' No closes without saving.
        main = UiHarness.StartMain()
        main.mtbInn.Text = "4345000000"
        UiHarness.Answers.Enqueue(DialogResult.No)
        main.Close()
        Assert.True(main.IsDisposed)
        ' The first window saved an Inn, yet this one expects none on disk, so the restarted card
        ' starts without it and No writes nothing.
        Assert.Equal("", Saved("Org.xml").SelectSingleNode("meta/Org/Inn").InnerText)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub OpeningAFileThatIsNoCardKeepsTheCardAndLeavesABackup()
        Dim main = UiHarness.StartMain()
        Dim notACard = Path.Combine(Path.GetTempPath(), "not_a_card.ece")
        File.WriteAllText(notACard, "not a card")
        UiHarness.OnFileDialog(notACard)

        ' The chosen .ece is plain text, so the load fails with the load-error message.
        main.ИзФайлаToolStripMenuItem.PerformClick()

        Assert.Empty(UiHarness.Unexpected)
        Assert.Single(UiHarness.Messages, Function(m) m.StartsWith("Данные не загружены. При загрузке данных произошла ошибка: "))
        ' Archive holds exactly one .ece, the backup of the card that was open.
        Assert.Single(Directory.GetFiles(ArchiveDir, "*.ece"))
        ' The card on disk keeps the current version and the tabs stay enabled, so the open card
        ' is still in use.
        Assert.Equal("2.2.3.0", Saved("Org.xml").SelectSingleNode("meta/version").InnerText)
        Assert.True(main.TabControl1.Enabled)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub OpeningFromTheArchiveDropsTheEditsAndLoadsTheChosenCard()
        Dim main = UiHarness.StartMain()
        Dim card = MakeCardFile("old.ece", Sub(org) org.SelectSingleNode("meta/Org/Inn").InnerText = "4345000000")
        main.mtbInn.Text = "1111111111"
        ' No declines to save the edited Inn, so its value is lost when the chosen card loads.
        UiHarness.Answers.Enqueue(DialogResult.No)
        UiHarness.OnFileDialog(card)

        main.ИхАрхиваToolStripMenuItem.PerformClick()

        Assert.Empty(UiHarness.Unexpected)
        Assert.Equal({"Данные изменены! Сохранить?", "Загрузка файла завершена."}, UiHarness.Messages)
        ' The open dialog starts in Archive; the expected path ends with a backslash.
        Assert.Equal(UiHarness.AppDir & "\Archive\", main.OpenFileDialog.InitialDirectory)
        Assert.Equal("4345000000", main.mtbInn.Text)
        Assert.Equal("4345000000", Saved("Org.xml").SelectSingleNode("meta/Org/Inn").InnerText)
        ' The two packs are old.ece made here and one more written during the load.
        Assert.Equal(2, Directory.GetFiles(ArchiveDir, "*.ece").Length)
        Assert.False(main.OrgIsEdited)
        Assert.Equal("", main.ToolStripStatusLabel2.Text)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub OpeningAnOlderCardUpgradesItToTheCurrentVersion()
        Dim main = UiHarness.StartMain()
        Dim card = MakeCardFile("v141.ece", Sub(org)
                                               org.SelectSingleNode("meta/version").InnerText = "1.4.1"
                                               org.SelectSingleNode("meta/Org/Inn").InnerText = "4345000000"
                                               ' The older building carries only the old field set,
                                               ' which the upgrade must add to.
                                               org.SelectSingleNode("meta/Buildings").InnerXml =
                                                   "<Building><OID>000000000007</OID><Name>Школа</Name><RegisterNo /><InventaryNo /><BuildYear /><DeclareSpace /><Reason />" &
                                                   "<PostIndex /><RegionID /><LocalityID /><StreetID /><House /><Building /><Flat /><Corpus /></Building>"
                                           End Sub)
        UiHarness.OnFileDialog(card)

        main.ИзФайлаToolStripMenuItem.PerformClick()

        ' Only the completion message, so the upgrade raises no prompt of its own.
        Assert.Equal({"Загрузка файла завершена."}, UiHarness.Messages)
        Assert.Equal("2.2.3.0", main.XMLOrg.SelectSingleNode("meta/version").InnerText)
        Assert.Equal("2.2.3.0", Saved("Org.xml").SelectSingleNode("meta/version").InnerText)
        Assert.Equal("4345000000", main.mtbInn.Text)
        ' The steps add the parts that later versions keep on each object.
        Dim building = Saved("Org.xml").SelectSingleNode("meta/Buildings/Building")
        Assert.NotNull(building("Laws"))
        Assert.NotNull(building("ConstrHousingStocks"))
        Assert.NotNull(building("ChangeReason"))
        Assert.Equal("Школа", main.DGV_Building.Rows(0).Cells(1).Value)

        ' A card without a Buildings section still gets its apartments' housing stocks.
        card = MakeCardFile("v202.ece", Sub(org)
                                           org.SelectSingleNode("meta/version").InnerText = "2.0.2"
                                           org.DocumentElement.RemoveChild(org.SelectSingleNode("meta/Buildings"))
                                           org.SelectSingleNode("meta/Apartments").InnerXml =
                                               "<Apartment>" & main.AddNodeApart().Replace("<ConstrHousingStocks/>", "") & "</Apartment>"
                                       End Sub)
        UiHarness.OnFileDialog(card)
        main.ИзФайлаToolStripMenuItem.PerformClick()
        Assert.NotNull(Saved("Org.xml").SelectSingleNode("meta/Apartments/Apartment/ConstrHousingStocks"))
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub CreateOffersToSaveArchivesTheOldCardAndShowsAnEmptyOne()
        Dim main = UiHarness.StartMain()
        FillRequired(main)
        main.MaskedTextBox4.Text = "Школа № 1"
        ' Yes in the save prompt packs the edited card into Archive before the empty card is
        ' shown.
        UiHarness.Answers.Enqueue(DialogResult.Yes)

        main.СоздатьToolStripMenuItem.PerformClick()

        Assert.Equal({"Данные изменены! Сохранить?"}, UiHarness.Messages)
        Dim old = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' The single .ece in Archive is unpacked to a temp folder so its Org.xml can be read.
        EstateCard.Utils.ExtractZip(Directory.GetFiles(ArchiveDir, "*.ece").Single(), old, "estatecardprotect")
        Dim oldOrg As New XmlDocument
        oldOrg.Load(Path.Combine(old, "Org.xml"))
        Directory.Delete(old, True)
        Assert.Equal("Школа № 1", oldOrg.SelectSingleNode("meta/Org/Name").InnerText)
        Assert.Equal("", main.MaskedTextBox4.Text)
        Assert.Equal("", main.mtbInn.Text)
        ' The new card is empty both on screen and on disk, and is not marked as edited.
        Assert.Equal("", Saved("Org.xml").SelectSingleNode("meta/Org/Name").InnerText)
        Assert.False(main.OrgIsEdited)
        UiHarness.CloseMain()
    End Sub
End Class
