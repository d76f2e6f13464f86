' Startup and shared state of the main form. On load it rejects .ece file arguments and, unless
' told to skip, runs three update checks in turn, any of which can start an external updater and
' end the program. It then creates the empty XML documents and hooks change handlers onto every
' combo box, masked text box and the date picker, so that any edit reaches SetOrgIsEdited. The
' open-file path asks to save pending edits, archives the current Data folder, unpacks the chosen
' archive over it and calls ReloadData. UpdateStats and UpdateCadStat rebuild summary labels from
' XMLOrg and the running totals in ListStatsObjects.
Imports System.IO
Imports System.Xml
Imports EstateCard.Utils

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Several names end in a doubled s, so any code matching them against XML element names must
    ''' use them exactly as written.
    ''' </summary>
    Friend RatesNodeNames() As String = {
        "EstateCharacteristics", "EstateBalances", "EstateControlledBusinesss", "EstateFundss"}

    ''' <summary>
    ''' There are eleven names here and eleven f_ lists below, but the order differs, so don't pair
    ''' a name with a list by index.
    ''' </summary>
    Friend ObjectsNodeNames() As String = {
        "Buildings", "Apartments", "Barns", "Transports", "Communications", "Stuffs",
        "Lots", "LotParts", "UnderConstructions", "IntellectualPropertyItems", "MotorRoads"
    }

    ''' <summary>
    ''' Read by the open-file menu handler to decide whether to offer saving before a file is
    ''' loaded.
    ''' </summary>
    Public OrgIsEdited As Boolean = False
    Public NeedArchive As Boolean = False
    ''' <summary>
    ''' Replaced by a new empty list in MainForm_Load.
    ''' </summary>
    Friend Attachments As New List(Of AttachmentInfo)
    Public StatInfoList As New List(Of StatInfo)


    Public f_Building As New List(Of DataBuilding)
    Public f_Apartment As New List(Of DataApartment)
    Public f_Barn As New List(Of DataBarn)
    Public f_Communication As New List(Of DataCommunication)
    Public f_Transport As New List(Of DataTransport)
    Public f_Stuff As New List(Of DataStuff)
    Public f_UnderConstruction As New List(Of DataUnderConstruction)
    Public f_Lot As New List(Of DataLot)
    Public f_LotPart As New List(Of DataLotPart)
    Public f_IntellectualPropertyItem As New List(Of DataIntellectualPropertyItem)
    Public f_MotorRoad As New List(Of DataMotorRoad)


    Public RangeStatsOkofList As New List(Of Object)

    ''' <summary>
    ''' UpdateStats finds an entry here by Name and changes its totals in place, so these totals
    ''' carry over between calls.
    ''' </summary>
    Public ListStatsObjects As New List(Of StatObject)

    Friend MaxFileSizeOnObject As Long = 5242880

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Updates one kind's totals incrementally rather than recounting: it removes the given old
    ''' costs, adds pCount, and then adds the object's current costs when an OID is given. For
    ''' example, BCost 1000 with bCost 200.456 gives 1000 − 200.46 = 799.54, and a new cost of 250
    ''' gives 1049.54.
    ''' </summary>
    Public Sub UpdateStats(ByVal aPath As String, ByVal aType As String,
                           aOID As String, bCost As Decimal, dCost As Decimal,
                           pCount As Integer, allCount As Integer, label As Label)
        Dim type = aType

        ' The node count is taken before the lookup, but it is only used if a matching stat object
        ' exists.
        Dim Objects As XmlNodeList = XMLOrg.SelectNodes(aPath)
        Dim statObj = ListStatsObjects.Find(Function(o) o.Name = type)

        ' An unknown kind leaves both the totals and the label unchanged.
        If statObj Is Nothing Then
            Exit Sub
        End If

        statObj.BCost -= Math.Round(bCost, 2)
        statObj.DCost -= Math.Round(dCost, 2)
        statObj.Count += pCount

        ' The denominator is the number of nodes under aPath plus allCount. It is not taken from
        ' statObj.
        Dim count As Integer = Objects.Count + allCount

        ' With an empty OID nothing is added back, so the call only subtracts the given costs and
        ' applies pCount.
        If Not String.IsNullOrEmpty(aOID) Then
            statObj.BCost += Math.Round(GetCostEx(type, aOID), 2)
            statObj.DCost += Math.Round(GetCostDEx(type, aOID), 2)
        End If

        label.Text = "Объектов " & statObj.Count.ToString & " из " & count.ToString & ".  Стоимость (действ./ост.): " & statObj.BCost.ToString & " / " & statObj.DCost.ToString & "р."
    End Sub

    ''' <summary>
    ''' Sums GetCadCost over each node matching path. The node count is shown as both the shown
    ''' count and the total.
    ''' </summary>
    Public Sub UpdateCadStat(path As String, label As Label)
        Dim costs As XmlNodeList = XMLOrg.SelectNodes(path)

        ' summ starts as a Double, so the label shows Double formatting rather than Decimal
        ' rounding.
        Dim summ = 0.0

        For i As Integer = 0 To costs.Count - 1
            summ += GetCadCost(costs.Item(i))
        Next

        label.Text = $"Объектов {costs.Count} из {costs.Count}. Стоимость: {summ} р."
    End Sub

    ''' <summary>
    ''' Builds the XPath from the name, so "Okved" reads meta/Dictionaries/OkvedRoot/Okved. Each
    ''' item is a DictionaryEntry with the OID as Key and the Name as Value, and each node needs
    ''' both children or InnerText throws.
    ''' </summary>
    Sub LoadDictionary(dictName As String, box As ComboBox)
        Dim Dict As XmlNodeList = XMLDictionaries.SelectNodes(String.Format("meta/Dictionaries/{0}Root/{0}", dictName))
        If Dict Is Nothing Then Exit Sub
        ' The box is cleared only when at least one entry is found, so an empty dictionary keeps
        ' the previous items.
        If Dict.Count > 0 Then box.Items.Clear()
        For i As Integer = 0 To Dict.Count - 1
            Dim Node As XmlNode = Dict(i)
            Dim nodeName, nodeOID As Object
            nodeName = Node.Item("Name").InnerText
            nodeOID = Node.Item("OID").InnerText
            box.Items.Add(New DictionaryEntry(nodeOID, nodeName))
        Next

        ' The box displays the Name and uses the OID as its value.
        box.DisplayMember = "Value"
        box.ValueMember = "Key"
    End Sub

    ''' <summary>
    ''' Appends one change record under the root meta element of XMLHistory, which LoadHistory must
    ''' have loaded. Equal before and after texts are not recorded.
    ''' </summary>
    Sub AddToHistory(ByVal aType As String, ByVal aClass As String, ByVal aBefore As String, aAfter As String)
        If aBefore = aAfter Then Exit Sub
        Dim Node As XmlNode = XMLHistory.CreateNode(XmlNodeType.Element, aClass, "")
        Node.InnerXml = AddNodeHistory()
        ' DateTime.Now is turned into text by implicit conversion, so the stored format follows
        ' the current culture.
        Node.Item("datetime").InnerText = DateTime.Now
        Node.Item("type").InnerText = aType
        Node.Item("before").InnerText = aBefore
        Node.Item("after").InnerText = aAfter
        XMLHistory("meta").AppendChild(Node)
    End Sub

    ''' <summary>
    ''' AddToHistory fills these four children by name, so renaming one here breaks that method.
    ''' </summary>
    Function AddNodeHistory() As String
        AddNodeHistory = "<datetime></datetime><type></type><before></before><after></after>"
    End Function


    ''' <summary>
    ''' Returns True only when INN, executor name and executor phone are all non-empty. These are
    ''' the fields GetCheckFieldsMessage asks for.
    ''' </summary>
    Private Function CheckText() As Boolean
        CheckText = True
        If mtbInn.Text = "" Then
            CheckText = False
        Else
            If mtbExecutorName.Text = "" Then
                CheckText = False
            Else
                If mtbExecutorPhone.Text = "" Then
                    CheckText = False
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Walks the control tree depth-first and sends combo box selection changes and masked text box
    ''' text changes to MaskedTextBox_TextChanged. Calling it again would add duplicate handlers.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        For i As Integer = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls(i) Is ComboBox Then
                Dim cb As ComboBox = AOwner.Controls(i)
                AddHandler cb.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If

            If TypeOf AOwner.Controls(i) Is MaskedTextBox Then
                Dim mtb As MaskedTextBox = AOwner.Controls(i)
                AddHandler mtb.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            If AOwner.Controls(i).Controls.Count > 0 Then RecursiveSetEvent(AOwner.Controls(i))
        Next

        ' This line runs on every recursive call, once for each container visited, not once per
        ' walk.
        AddHandler DateTimePicker1.ValueChanged, AddressOf MaskedTextBox_TextChanged
    End Sub

    ''' <summary>
    ''' Copies toolbar state into filterSettings and creates it on first use. Only index 0 of the
    ''' combo turns on showing objects with invalid costs; -1 and any other index leave it off.
    ''' </summary>
    Private Sub GetFilterSettings()
        If filterSettings Is Nothing Then
            filterSettings = New FilterSettings
        End If

        filterSettings.ShowObjectsWithInvalidCosts = False
        If tscbShowInvalidCostsObjects.SelectedIndex = 0 Then
            filterSettings.ShowObjectsWithInvalidCosts = True
        End If

        filterSettings.ByName = ""
        ' Gray text is treated as holding no search term. Otherwise the term is stored in upper
        ' case.
        If FindEdit.ForeColor <> Color.Gray Then
            filterSettings.ByName = FindEdit.Text.ToUpper()
        End If
    End Sub

    Private Sub SetFilterSettingsShowObjectsWithInvalidCostsDefault()
        tscbShowInvalidCostsObjects.SelectedIndex = -1
        GetFilterSettings()
    End Sub

    Private Sub SetFilterSettingsDefault()
        tscbShowInvalidCostsObjects.SelectedIndex = -1
        FindEdit.Text = ""
        ' Calls the Leave handler with FindButton as the sender so the search box reaches its idle
        ' state before GetFilterSettings reads it.
        FindEdit_Leave(FindButton, EventArgs.Empty)
        GetFilterSettings()
    End Sub

    ''' <summary>
    ''' Any argument that contains ".ece" anywhere, not just at the end, shows the message and ends
    ''' the process with exit code 0.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Application.CommandLineArgs.Count > 0 Then
            For Each arg In My.Application.CommandLineArgs
                If arg.Contains(".ece") Then
                    MsgBox("Откройте файл, используя функционал компоненты ""Карта учета имущества"".", vbCritical + vbOK, "Ошибка")
                    Environment.Exit(0)
                End If
            Next
        End If

        ' Only an exact "--skip-update-check" argument skips the checks. DoEvents lets the status
        ' text appear before the blocking checks.
        If Not My.Application.CommandLineArgs.Contains("--skip-update-check") Then
            lblStatus.Text = "Проверка наличия обновлений..."
            Application.DoEvents()

            Dim needRestart As Boolean = False

            CheckEstateCardUpdate(needRestart)

            ' Application.Exit returns to the caller, so each Exit Sub is what keeps setup from
            ' running after an updater has been started.
            If needRestart Then
                Exit Sub
            End If

            CheckBaseDictionariesUpdate(needRestart)

            If needRestart Then
                Exit Sub
            End If

            CheckClassifiersUpdate(needRestart)

            If needRestart Then
                Exit Sub
            End If
        End If

        ' Archive, Data and the updater executables are all found relative to this startup folder.
        aPath = Application.StartupPath
        XMLOrg = New XmlDocument
        XMLStats = New XmlDocument
        XMLDictionaries = New XmlDocument
        XMLAddress = New XmlDocument
        XMLHistory = New XmlDocument
        XMLLocal = New XmlDocument
        Attachments = New List(Of AttachmentInfo)

        ' Must run after InitializeComponent so the whole control tree exists.
        RecursiveSetEvent(Me)
        SetFilterSettingsDefault()
    End Sub

    ''' <summary>
    ''' If the user agrees, starts the updater with the link and every base directory quoted and
    ''' separated by spaces, then asks the application to exit. For link L and dirs A and B the
    ''' arguments are "L" "A" "B"; with no dirs they are "L" "".
    ''' </summary>
    Private Sub CheckBaseDictionariesUpdate(ByRef runUpdated As Boolean)
        runUpdated = False
        Dim uChecker As UpdateChecker = New BaseDictionariesUpdateChecker()
        If uChecker.IsUpdateAvaliable() Then
            Dim res As DialogResult = MessageBox.Show($"Доступно обновление справочников (новая версия {uChecker.NewVersion}). Установить обновление?", "Обновление", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.Yes Then
                Dim args As String = $"""{uChecker.UpdateLink}"" ""{String.Join("""" & " """, uChecker.BaseDirs.ToArray())}"""
                runUpdated = True
                Process.Start("EstateCardUpd.exe", args)
                Application.[Exit]()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the dictionaries check, but uses the classifiers checker and its
    ''' wording.
    ''' </summary>
    Private Sub CheckClassifiersUpdate(ByRef runUpdated As Boolean)
        runUpdated = False
        Dim uChecker As UpdateChecker = New ClassifiersUpdateChecker()
        If uChecker.IsUpdateAvaliable() Then
            Dim res As DialogResult = MessageBox.Show($"Доступно обновление классификаторов (новая версия {uChecker.NewVersion}). Установить обновление?", "Обновление", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.Yes Then
                Dim args As String = $"""{uChecker.UpdateLink}"" ""{String.Join("""" & " """, uChecker.BaseDirs.ToArray())}"""
                runUpdated = True
                Process.Start("EstateCardUpd.exe", args)
                Application.[Exit]()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the launcher with its own link, then polls every 500 ms on the UI thread until no
    ''' EstateCardUpd process and then no EstateCard.Launcher process is running. Only after that
    ''' does it start the updater with the program link and exit.
    ''' </summary>
    Private Sub CheckEstateCardUpdate(ByRef runUpdated As Boolean)
        runUpdated = False
        Dim uChecker As UpdateChecker = New EstateCardUpdateChecker()
        If uChecker.IsUpdateAvaliable() Then
            Dim res As DialogResult = MessageBox.Show($"Доступно обновление программы (новая версия {uChecker.NewVersion}). Установить обновление?", "Обновление", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.Yes Then
                Dim checker As New EstateCardLauncherChecker()
                Process.Start("EstateCard.Launcher.exe", $"""{checker.UpdateLink}""")

                Dim processes() As Process

                ' The loop sleeps at least once, even when no such process exists.
                Do
                    processes = Process.GetProcessesByName("EstateCardUpd")
                    Threading.Thread.Sleep(500)
                Loop While processes.Length > 0

                Do
                    processes = Process.GetProcessesByName("EstateCard.Launcher")
                    Threading.Thread.Sleep(500)
                Loop While processes.Length > 0

                runUpdated = True
                Process.Start("EstateCardUpd.exe", $"""{uChecker.UpdateLink}""")
                Application.[Exit]()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every hooked change in a control goes through SetOrgIsEdited.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetOrgIsEdited(False)
    End Sub

    Private Sub ВыходToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВыходToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing if the dialog is cancelled. Otherwise it zips the current Data folder into
    ''' Archive before overwriting it, so the previous data can be recovered.
    ''' </summary>
    Private Sub LoadFile()
        If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            IsLoading = True
            TabControl1.Enabled = False
            ProgressBar1.Visible = True
            lblStatus.Text = "Архивация"
            Application.DoEvents()
            ' The name is the culture-formatted date plus unpadded hour, minute and second, so
            ' 9:05:07 gives "_9-5-7".
            Dim afilename As String = CStr(Date.Today) & "_" & CStr(Hour(Now())) & "-" & CStr(Minute(Now)) & "-" & CStr(Second(Now))
            CompressZip(aPath & "\Archive\" & afilename & ".ece", aPath & "\Data", "estatecardprotect")

            lblStatus.Text = "Подготовка"
            Dim UnzippedDir As String = ""
            Try
                UnzippedDir = FileUtils.GetTemporaryDirectory()

                ExtractZip(OpenFileDialog.FileName, UnzippedDir, "estatecardprotect")

                ' Runs before the copy, so any failure in extraction or clearing leaves Data
                ' unchanged apart from work already done.
                ClearRootAttachments()

                ' Overwrite is True, so files from the archive replace same-named ones and other
                ' files in Data stay.
                My.Computer.FileSystem.CopyDirectory(UnzippedDir, aPath & "\Data\", True)
            Catch ex As Exception
                ' Restores the UI state set at the start of the method. The Finally block still
                ' deletes the temporary folder on this early exit.
                MsgBox("Данные не загружены. При загрузке данных произошла ошибка: " & ex.ToString, vbCritical)
                lblStatus.Text = ""

                ProgressBar1.Visible = False
                TabControl1.Enabled = True
                IsLoading = False
                Application.DoEvents()
                Exit Sub
            Finally
                If Not String.IsNullOrEmpty(UnzippedDir) Then
                    If IO.Directory.Exists(UnzippedDir) Then
                        IO.Directory.Delete(UnzippedDir, True)
                    End If
                End If
            End Try


            Application.DoEvents()
            ReloadData()

            MsgBox("Загрузка файла завершена.", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Loads Data\History.xml if it exists and otherwise Data\default\History.xml. If neither
    ''' exists, XMLHistory keeps whatever it already held.
    ''' </summary>
    Private Sub LoadHistory()
        Dim aFile As New FileInfo(aPath & "\Data\History.xml")
        If aFile.Exists Then
            Using FStream As FileStream = aFile.OpenRead
                XMLHistory.Load(FStream)
            End Using
        Else
            Dim aFileInDefault As New FileInfo(aPath & "\Data\default\History.xml")
            If aFileInDefault.Exists Then
                Using FStream As FileStream = aFileInDefault.OpenRead
                    XMLHistory.Load(FStream)
                End Using
            End If
        End If
        ' The error appears only when nothing has ever been loaded into XMLHistory.
        If Not XMLHistory.HasChildNodes Then
            MsgBox("Ошибка открытия истории изменений!", vbCritical)
        End If
    End Sub

    Private Sub GetCheckFieldsMessage()
        MsgBox("Поля, выделенные жирным на вкладке ""Данные юридического лица"", должны быть заполнены: ""ФИО составителя"", ""Тел./факс составителя"", ""ИНН""", vbInformation)
    End Sub

    ''' <summary>
    ''' Cancel aborts. Yes needs the required fields filled and a successful SaveOrg before loading.
    ''' No loads without saving.
    ''' </summary>
    Private Sub ИзФайлаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ИзФайлаToolStripMenuItem.Click
        If OrgIsEdited Then
            Select Case MsgBox("Данные изменены! Сохранить?", vbQuestion + vbYesNoCancel)
                Case vbCancel : Exit Sub
                Case vbYes
                    If CheckText() Then
                        If SaveOrg() = False Then
                            Exit Sub
                        Else
                            OpenFileDialog.InitialDirectory = "C:\"
                            LoadFile()
                        End If
                    Else
                        GetCheckFieldsMessage()
                        Exit Sub
                    End If
                Case vbNo
                    OpenFileDialog.InitialDirectory = "C:\"
                    LoadFile()
            End Select
        Else
            OpenFileDialog.InitialDirectory = "C:\"
            LoadFile()
        End If
    End Sub

    ''' <summary>
    ''' Clears every combo box and masked text box in the tree. Once RecursiveSetEvent has run, each
    ''' of these changes also fires the change handler.
    ''' </summary>
    Private Sub RecursiveLookComps(ByVal AOwner As Control)
        For i As Integer = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls(i) Is ComboBox Then
                Dim cb As ComboBox = AOwner.Controls(i)
                cb.Text = ""
                cb.SelectedIndex = -1
                cb.SelectedValue = ""
            End If

            If TypeOf AOwner.Controls(i) Is MaskedTextBox Then
                Dim mtb As MaskedTextBox = AOwner.Controls(i)
                mtb.Text = ""
            End If

            If AOwner.Controls(i).Controls.Count > 0 Then RecursiveLookComps(AOwner.Controls(i))
        Next
    End Sub

    Private Sub ClearAll()
        RecursiveLookComps(Me)
    End Sub

    ''' <summary>
    ''' Only these two codes change the edit forms; any other value leaves them as they are.
    ''' </summary>
    Private Sub CheckRegion(MainOrg As String)
        If MainOrg = "43KA" Then
            BuildingAddEditForm.Label4.Enabled = False
            BuildingAddEditForm.Label34.Enabled = False
            BuildingAddEditForm.ComboBox11.Enabled = False
            BuildingAddEditForm.tpCadPassport.Hide()
            ApartmentAddEditForm.Label4.Enabled = False
            ApartmentAddEditForm.Label34.Enabled = False
            ApartmentAddEditForm.ComboBox11.Enabled = False
            ApartmentAddEditForm.tpCadPassport.Hide()
            BarnAddEditForm.tpCadPassport.Hide()
        End If

        If MainOrg = "11SA" Then
            BuildingAddEditForm.Label4.Enabled = True
            BuildingAddEditForm.Label34.Enabled = True
            BuildingAddEditForm.ComboBox11.Enabled = True
            BuildingAddEditForm.tpCadPassport.Show()
            ApartmentAddEditForm.Label4.Enabled = True
            ApartmentAddEditForm.Label34.Enabled = True
            ApartmentAddEditForm.ComboBox11.Enabled = True
            ApartmentAddEditForm.tpCadPassport.Show()
            BarnAddEditForm.tpCadPassport.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the stored code text for each classifier. If that text is empty but an OID is stored,
    ''' it looks up Code in XMLStats under meta/Activity/OkvedRoot/Okved (or the Okonh equivalent),
    ''' matching on OID. orgNode must contain all four child elements.
    ''' </summary>
    Private Sub LoadActivity(ByVal orgNode As XmlNode)
        Dim Okved As Object = orgNode.Item("OkvedValue").InnerText
        Dim OkvedOid As Object = orgNode.Item("OkvedCode").InnerText
        Dim Okonh As Object = orgNode.Item("OkonhCodeValue").InnerText
        Dim OkonhOid As Object = orgNode.Item("OkonhCode").InnerText

        If String.IsNullOrEmpty(Okved) And Not String.IsNullOrEmpty(OkvedOid) Then
            Dim OkvedNode As Object = XMLStats.SelectSingleNode(String.Format("meta/{0}/{1}Root/{1}[OID='" & OkvedOid & "']", "Activity", "Okved"))
            If Not OkvedNode Is Nothing Then Okved = OkvedNode.Item("Code").InnerText
        End If

        If String.IsNullOrEmpty(Okonh) And Not String.IsNullOrEmpty(OkonhOid) Then
            Dim OkonhNode As Object = XMLStats.SelectSingleNode(String.Format("meta/{0}/{1}Root/{1}[OID='" & OkonhOid & "']", "Activity", "Okonh"))
            If Not OkonhNode Is Nothing Then Okonh = OkonhNode.Item("Code").InnerText
        End If

        ' Selects the first combo item whose Value text equals the code, then calls the change
        ' handler directly so dependent fields update the same way as on a user selection.
        If Not String.IsNullOrEmpty(Okved) Then
            mtbOkvedValue.Text = Okved
            Dim i As Object
            For i = 0 To cbOkved.Items.Count - 1
                If CType(cbOkved.Items(i), DictionaryEntry).Value = Okved Then
                    cbOkved.SelectedIndex = i
                    cbOkved_SelectedIndexChanged(cbOkved, Nothing)
                    Exit For
                End If
            Next
        End If

        ' Follows the same matching as for Okved. If no item matches, the code still appears in
        ' the text box and the selection is left unchanged.
        If Not String.IsNullOrEmpty(Okonh) Then
            mtbOkonhValue.Text = Okonh
            Dim i As Object
            For i = 0 To cbOkonh.Items.Count - 1
                If CType(cbOkonh.Items(i), DictionaryEntry).Value = Okonh Then
                    cbOkonh.SelectedIndex = i
                    cbOkonh_SelectedIndexChanged(cbOkonh, Nothing)
                    Exit For
                End If
            Next
        End If
    End Sub

End Class
