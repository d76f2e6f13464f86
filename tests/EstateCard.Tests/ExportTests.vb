''' <summary>
''' Файл → Выгрузить карту учета: to a folder, by FTP with e-mail notes, and the export's own checks.
''' The FTP test needs the local servers of stubs/servers/start.sh (.ci/run starts them).
''' </summary>
Public Class ExportTests
    Private Const Inn As String = "7701234567"
    Friend Shared ReadOnly Servers As String = If(Environment.GetEnvironmentVariable("ESTATECARD_SERVERS"), "/tmp/estatecard-servers")

    ' The default card with the fields the export requires and the settings stubs/servers serves for member "local".
    Private Shared Function StartCard() As EstateCard.MainForm
        Dim main = UiHarness.StartMain()
        main.mtbInn.Text = Inn
        main.mtbExecutorName.Text = "Иванов И.И."
        main.mtbExecutorPhone.Text = "4951234567"
        Dim settings = main.XMLOrg.SelectSingleNode("meta/CardSettings")
        settings("MemberID").InnerText = "local"
        settings("MemberName").InnerText = "Реестродержатель"
        settings("EncryptionKey").InnerText = "local-key"
        Return main
    End Function

    ' Appends a record built from the program's own template, as its add dialogs do.
    Private Shared Sub AddRecord(main As EstateCard.MainForm, container As String, name As String, template As String)
        Dim node = main.XMLOrg.CreateElement(name)
        node.InnerXml = template
        node("OID").InnerText = "newid1"
        main.XMLOrg.SelectSingleNode("meta/" & container).AppendChild(node)
    End Sub

    ' Answers the transfer settings dialog: picks a method by its place in the list, sets the two boxes, and presses OK.
    Private Shared Sub ChooseMethod(index As Integer, Optional objects As Boolean = True, Optional rates As Boolean = True)
        UiHarness.OnDialog(Of EstateCard.UploadSettingsForm)(
            Sub(f)
                DirectCast(UiHarness.Find(f, "cbUploadType"), ComboBox).SelectedIndex = index
                If index = 2 Then
                    DirectCast(UiHarness.Find(f, "cbUnloadObjects"), CheckBox).Checked = objects
                    DirectCast(UiHarness.Find(f, "cbUnloadRates"), CheckBox).Checked = rates
                End If
                UiHarness.Click(f, "btnApply")
            End Sub)
    End Sub

    ' Runs the export from the menu, answering its "Данные изменены! Сохранить?" first; returns its last message.
    Private Shared Function Export(main As EstateCard.MainForm, Optional save As DialogResult = DialogResult.No) As String
        UiHarness.Messages.Clear()
        UiHarness.Answers.Enqueue(save)
        main.ВыгрузитьКартуУчетаToolStripMenuItem.PerformClick()
        Return UiHarness.Messages.Last()
    End Function

    Private Shared Function NewFiles(dir As String, before As String()) As String()
        Return Directory.GetFiles(dir).Except(before).ToArray()
    End Function

    <Fact>
    Public Sub FolderExportWritesTheCardArchiveNamedByInnAndTime()
        Dim main = StartCard()
        Dim dir = Path.Combine(Path.GetTempPath(), "export-folder")
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        ChooseMethod(1)
        UiHarness.OnFileDialog(dir)

        Assert.Equal("Карта выгружена.", Export(main, DialogResult.Yes))

        Dim archive = Assert.Single(Directory.GetFiles(dir))
        Assert.Matches("^" & Inn & "_" & Text.RegularExpressions.Regex.Escape(CStr(Date.Today)) & "_\d+-\d+-\d+\.ece$", Path.GetFileName(archive))
        ' The saved card itself, zipped with the export's password.
        Dim unpacked = Path.Combine(dir, "unpacked")
        EstateCard.Utils.ExtractZip(archive, unpacked, "ZIP_PASSWORD_PLACEHOLDER")
        Dim card As New XmlDocument()
        card.Load(Path.Combine(unpacked, "Org.xml"))
        Assert.Equal(Inn, card.SelectSingleNode("meta/Org/Inn").InnerText)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub FtpExportUploadsBothPartsAndSendsTheNoteWithItsSentCopy()
        Dim main = StartCard()
        AddRecord(main, "EstateCharacteristics", "EstateCharacteristic", main.AddNodeEstateCharacteristic())
        main.XMLOrg.SelectSingleNode("meta/EstateCharacteristics/EstateCharacteristic/Date").InnerText = "01.01.2026"
        Dim ftpDir = Path.Combine(Servers, "ftp", "cards")
        If Directory.Exists(ftpDir) Then Directory.Delete(ftpDir, True)
        Dim received = Path.Combine(Servers, "smtp", "new")
        Dim sent = Path.Combine(Servers, "imap", "card", ".Sent", "cur")
        Dim receivedBefore = Directory.GetFiles(received)
        Dim sentBefore = If(Directory.Exists(sent), Directory.GetFiles(sent), {})
        ChooseMethod(2)
        UiHarness.OnDialog(Sub(f)
                           End Sub) ' the upload window works and closes by itself

        Assert.Equal("Карта выгружена. Уведомления отправлены.", Export(main, DialogResult.Yes))

        ' Into root_dir/<INN>, one archive of each part; the temporary copies are gone.
        Dim uploaded = Directory.GetFiles(Path.Combine(ftpDir, Inn)).Select(Function(f) Path.GetExtension(f)).OrderBy(Function(e) e)
        Assert.Equal({".eceo", ".ecer"}, uploaded)
        Assert.Empty(Directory.GetFiles(Path.GetTempPath(), Inn & "_*.ece*"))
        Dim note = File.ReadAllText(Assert.Single(NewFiles(received, receivedBefore)))
        Assert.Contains("To: registry@localhost", note)
        Assert.Contains("From: card@localhost", note)
        Dim copy = File.ReadAllText(Assert.Single(NewFiles(sent, sentBefore)))
        Assert.Contains("To: registry@localhost", copy)
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub ExportStopsWithItsMessageOnEachCheck()
        Dim main = StartCard()

        ' OK with no method is refused in the dialog; Cancel then ends the export. The clicks run
        ' after the harness's handler returns, so that it can answer the refusal's message box.
        UiHarness.OnDialog(Of EstateCard.UploadSettingsForm)(
            Sub(f) f.BeginInvoke(Sub()
                                     UiHarness.Click(f, "btnApply")
                                     UiHarness.Click(f, "btnCancel")
                                 End Sub))
        Assert.Equal("Карта не выгружена. Ошибка: Не заданы параметры передачи карты.", Export(main))
        Assert.Contains("Не заполнено поле ""Способ передачи"".", UiHarness.Messages)

        ChooseMethod(0)
        Assert.Equal("Карта не выгружена. Ошибка: Не задан способ передачи карты.", Export(main))

        ChooseMethod(2, objects:=False, rates:=False)
        Assert.Equal("Карта не выгружена.", Export(main))

        ' An object without costs blocks the export before the dialog opens.
        AddRecord(main, "Buildings", "Building", main.AddNodeBuilding())
        Assert.Equal("В следующих реестрах: ""Здания"" есть объекты с некорректыми стоимостями.", Export(main))
        Assert.Empty(UiHarness.Unexpected)
        UiHarness.CloseMain()
    End Sub
End Class
