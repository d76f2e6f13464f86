' Edits one motor road record stored in MainForm.XMLOrg under meta/MotorRoads/MotorRoad. On load
' the form clears every input control and hooks its change event, creates the cost, law,
' tech-passport and attachment grids, and then fills itself from the node whose OID matches aOID
' (edit) or copyOID (copy), or prepares a blank record. The road-section, category and
' structural-element grids hold their nested data as structure objects in an object column.
' AcceptData turns those objects back into XML by emptying each container and rebuilding it. Any
' change enables btnApply; OK and Apply validate, write the node, update the matching row in
' MainForm.dgvMotorRoad and pass the before and after XML to the history.
Imports System.Xml
Imports EstateCard.GeneralUtils
Imports EstateCard.LoadAttachmentsOptions

Public Class MotorRoadAddEditForm
    ''' <summary>
    ''' OID of the record being edited. An empty value means a new record: AcceptData stores the
    ''' generated OID here on the first save, so later Apply clicks modify the same node instead of
    ''' appending another one.
    ''' </summary>
    Public aOID As String
    ''' <summary>
    ''' OID of the record to copy from. It is read only when aOID is empty. LoadData then fills the
    ''' form from that node but skips the register number, inventory number and change reason. aOID
    ''' stays empty, so saving creates a new node.
    ''' </summary>
    Public copyOID As String
    ''' <summary>
    ''' Cost change totals. They are handed to the Utils cost helpers together with IsRefreshStats,
    ''' passed to MainForm.RefreshStatLabelDop when IsRefreshStats is True, and set back to zero
    ''' after every save so each Apply starts from zero.
    ''' </summary>
    Public BCostUpdate As Decimal = 0
    Public DCostUpdate As Decimal = 0
    Public ParamCount As Integer = 0
    ''' <summary>
    ''' When True, AcceptData refreshes the statistics label MainForm.L_MotorRoad_Stat with the cost
    ''' totals gathered since the last save.
    ''' </summary>
    Public IsRefreshStats As Boolean
    Public MotorRoadEditObject As MotorRoadStructure
    ''' <summary>
    ''' Shared grids for the cost, law, tech-passport and attachment tabs. Load creates and places
    ''' each one only if the caller left it Nothing. The Load/Save helpers and the add, edit and
    ''' remove helpers work on these same instances.
    ''' </summary>
    Public dgvCosts As DataGridView
    Public dgvLaws As DataGridView
    Public dgvTechPassports As DataGridView
    Public dgvAttachments As DataGridView

    ''' <summary>
    ''' Walks the control tree depth first. Every ComboBox, MaskedTextBox, TextBox and RichTextBox
    ''' is emptied and gets MaskedTextBox_TextChanged, so any later edit enables btnApply. Load
    ''' calls this before any data is filled in; otherwise the cleared text would wipe the loaded
    ''' values.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        Dim I As Integer
        For I = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls(I) Is ComboBox Then
                Dim LComboBox As ComboBox = CType(AOwner.Controls(I), ComboBox)
                ' Clearing the text and setting the index to -1 leaves no item selected. LoadData
                ' and FillComboBoxMove then choose the selection themselves.
                LComboBox.Text = ""
                LComboBox.SelectedIndex = -1
                AddHandler LComboBox.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If

            If TypeOf AOwner.Controls(I) Is MaskedTextBox Then
                Dim LMaskedTextBox As MaskedTextBox = CType(AOwner.Controls(I), MaskedTextBox)
                LMaskedTextBox.Text = ""
                AddHandler LMaskedTextBox.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            ' MaskedTextBox and RichTextBox do not derive from TextBox, so each control matches at
            ' most one of these four branches and gets only one handler.
            If TypeOf AOwner.Controls(I) Is TextBox Then
                Dim LTextBox As TextBox = CType(AOwner.Controls(I), TextBox)
                LTextBox.Text = ""
                AddHandler LTextBox.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            If TypeOf AOwner.Controls(I) Is RichTextBox Then
                Dim LRichTextBox As RichTextBox = CType(AOwner.Controls(I), RichTextBox)
                LRichTextBox.Text = ""
                AddHandler LRichTextBox.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            ' Recurses into any control that has children, such as tab pages and group boxes.
            ' Fields nested inside containers are therefore reached too. The grids added later in
            ' Load are not part of this walk.
            If AOwner.Controls(I).Controls.Count > 0 Then
                RecursiveSetEvent(AOwner.Controls(I))
            End If

        Next
    End Sub

    ''' <summary>
    ''' Single handler for every hooked input control. Enabling btnApply is what tells btnOk_Click
    ''' that there are unsaved changes to validate and save.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(sender As Object, e As EventArgs)
        'Устанавливаем, что значение было изменена и доступно для применения.
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Order matters here. Controls are cleared and hooked first, then the grids are created, then
    ''' the move list is filled, then the data is loaded. Finally btnApply is turned off, because
    ''' filling the fields raised the change handlers and enabled it.
    ''' </summary>
    Private Sub MotorRoadAddEditForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Устанавливаем события на изменения
        RecursiveSetEvent(Me)
        ' Each grid is created and added to its tab only when the caller has not supplied one, so
        ' a form whose grids were set beforehand keeps them.
        If dgvCosts Is Nothing Then
            dgvCosts = CreateCostGridView()
            TabPage2.Controls.Add(dgvCosts)
        End If

        If dgvLaws Is Nothing Then
            dgvLaws = CreateLawGridView()
            tpLaw.Controls.Add(dgvLaws)
        End If

        If dgvTechPassports Is Nothing Then
            dgvTechPassports = CreateTechPassportGridView()
            tpTechPassport.Controls.Add(dgvTechPassports)
        End If

        If dgvAttachments Is Nothing Then
            dgvAttachments = CreateAttachmentGridView()
            tpAttachments.Controls.Add(dgvAttachments)
        End If

        ' The move list must be populated before LoadData, which selects the item whose
        ' DictionaryEntry.Value equals the stored Move text.
        FillComboBoxMove(cbMove)

        ' aOID takes priority over copyOID. If both are empty, NewData sets up a blank record.
        If aOID <> "" Then
            LoadData(False)
        ElseIf copyOID <> "" Then
            LoadData(True)
        Else
            NewData()
        End If

        ' Resets the flag that loading raised. A copy is not yet in the XML, so for a copy Apply
        ' stays enabled and OK will save it.
        btnApply.Enabled = False
        If copyOID <> "" Then
            btnApply.Enabled = True
        End If
        ' Lets pending window messages run so the filled form is drawn before Load returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A new record only needs the move list set to its starting state; all other fields were
    ''' already emptied by RecursiveSetEvent.
    ''' </summary>
    Private Sub NewData()
        SetupComboBoxMoveAsNew(cbMove)
    End Sub

    ''' <summary>
    ''' Fills every tab from one MotorRoad node. IsCopy picks the source OID and decides whether the
    ''' register number, inventory number, change reason and attachment copy option are carried
    ''' over. If no node matches, the form is left as RecursiveSetEvent cleared it.
    ''' </summary>
    Private Sub LoadData(IsCopy As Boolean)
        Dim xNode As XmlNode
        'Выбираем необходимый узел.
        If IsCopy Then
            ' The XPath matches the OID child element, not the MotorRoad element, which is why the
            ' parent node is taken below.
            xNode = MainForm.XMLOrg.SelectSingleNode("meta/MotorRoads/MotorRoad/OID[. ='" & copyOID & "']")
        Else
            xNode = MainForm.XMLOrg.SelectSingleNode("meta/MotorRoads/MotorRoad/OID[. ='" & aOID & "']")
        End If

        'Проверяем полученный узел.
        If xNode Is Nothing Then Exit Sub
        ' From here on xNode is the MotorRoad element. Each field below is read from a direct
        ' child of this element by name.
        xNode = xNode.ParentNode

        'Заполняем вкладку "Общие сведения".
        tbName.Text = xNode("Name").InnerText

        Dim I As Integer

        'Выбираем, что берется из списка выбора и используется при перемещении объекта.
        For I = 0 To cbMove.Items.Count - 1
            ' The loop does not stop at a match, so the last item with an equal Value is selected.
            ' If no item matches, the selection stays as RecursiveSetEvent and FillComboBoxMove
            ' left it.
            If CType(cbMove.Items(I), DictionaryEntry).Value = xNode("Move").InnerText Then
                cbMove.SelectedIndex = I
            End If
        Next

        ' OnBalanceDate is the only date element checked for presence. If the element is missing,
        ' the picker keeps its current state.
        Dim LNode As XmlNode = xNode("OnBalanceDate")
        If LNode IsNot Nothing Then
            Dim xDate As String = LNode.InnerText
            If xDate <> "" Then
                ' The picker's Format doubles as an "is set" flag. Short means a real date, while
                ' Custom with a single-space format shows a blank box. AcceptData writes the date
                ' only when the Format is Short.
                dtpOnBalanceDate.Format = DateTimePickerFormat.Short
                dtpOnBalanceDate.Value = CDate(xDate)
            Else
                dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                dtpOnBalanceDate.CustomFormat = " "
            End If
        End If

        'Получаем дату ходатайства.
        Dim lPetitionDate As String = xNode("PetitionDate").InnerText
        ' Same blank-or-date convention as the balance date. An empty PetitionDate element leaves
        ' the picker blank and saves back as empty text.
        If lPetitionDate <> "" Then
            DTP_PetitionDate.Format = DateTimePickerFormat.Short
            DTP_PetitionDate.Value = CDate(lPetitionDate)
        Else
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
        End If
        'Получаем номер ходатайства.
        TextBox_RegistryGround_PetitionNo.Text = xNode("PetitionNo").InnerText
        'Получаем основание.
        RTB_Reason.Text = xNode("Reason").InnerText

        ' A copy must not inherit the register and inventory numbers. Those fields stay empty, so
        ' CheckInventoryNo does not reject the copy for reusing the source's number.
        If IsCopy = False Then
            'Получаем значение Реестрового номера.
            mtbRegisterNo.Text = xNode("RegisterNo").InnerText

            'Получаем значение Инвентарного номера.
            tbInventaryNo.Text = xNode("InventaryNo").InnerText
        End If
        'Получаем Год ввода в эксплуатацию.
        mtbBuildYear.Text = xNode("BuildYear").InnerText
        'Получаем Идентификационный номер.
        tbIdentificationNo.Text = xNode("IdentificationNo").InnerText
        'Получаем значение Общей протяженности
        tbTotalLength.Text = xNode("TotalLength").InnerText

        'Получаем кадастровый номер.
        tbCadNo.Text = xNode("CadNo").InnerText

        ' The change reason belongs to the record being edited, so a copy starts without one.
        If IsCopy = False Then
            'Получаем значение Основания изменения.
            rtbChangeReason.Text = xNode("ChangeReason").InnerText
        End If

        'Заполняем вкладку "Стоимости на дату".
        LoadCosts(dgvCosts, xNode, False)

        'Заполняем вкладку "Права/обременения".
        LoadLaws(dgvLaws, xNode)

        'Заполняем вкладку "Тех. паспорта".
        LoadTechPassports(dgvTechPassports, xNode)

        Dim MyParam As New LoadAttachmentsOptions
        MyParam.IsCopy = IsCopy

        ' Attachments are looked up by the source node's own OID under the object kind
        ' "000MotorRoad". The IsCopy option is passed to LoadAttachments in MyParam.
        LoadAttachments(dgvAttachments, xNode.SelectSingleNode("OID").InnerText, "000MotorRoad", MyParam)

        'Заполняем вкладку "Дорожные участки".
        Dim MyRoadGeneralInfoColObjects(2) As Object
        ' Clears the section grid before filling it, so calling LoadData again does not duplicate
        ' rows.
        dgvRoadGeneralInfo.Rows.Clear()
        Dim MyRoadGeneralInfoNodeList As XmlNodeList = xNode.SelectNodes("RoadGeneralInfos/RoadGeneralInfo")
        If MyRoadGeneralInfoNodeList IsNot Nothing Then
            For I = 0 To MyRoadGeneralInfoNodeList.Count - 1
                Dim RoadGeneralInfoObject As New RoadGeneralInfoStructure
                ' Each RoadGeneralInfo element becomes one grid row. Its Date text is converted
                ' with CDate, and all the length fields are copied as text into a
                ' RoadGeneralInfoStructure.
                Dim lRoadGeneralInfoDate As Nullable(Of Date) = CDate(MyRoadGeneralInfoNodeList(i)("Date").InnerText)

                If lRoadGeneralInfoDate IsNot Nothing Then
                    ' Column 0 shows the date and column 1 holds the whole structure. The array
                    ' has three slots, and the third is left Nothing.
                    MyRoadGeneralInfoColObjects(0) = lRoadGeneralInfoDate
                End If

                With RoadGeneralInfoObject
                    .RoadGeneralInfoDate = lRoadGeneralInfoDate
                    .TotalLength = MyRoadGeneralInfoNodeList.Item(i)("TotalLength").InnerText
                    .PavedSurfaceLength = MyRoadGeneralInfoNodeList.Item(i)("PavedSurfaceLength").InnerText
                    .ImpPavedSurfaceLength = MyRoadGeneralInfoNodeList.Item(i)("ImpPavedSurfaceLength").InnerText
                    .ImpPavedSurfaceLength1 = MyRoadGeneralInfoNodeList.Item(i)("ImpPavedSurfaceLength1").InnerText
                    .ImpPavedSurfaceLength2 = MyRoadGeneralInfoNodeList.Item(i)("ImpPavedSurfaceLength2").InnerText
                    .ImpPavedSurfaceLength3 = MyRoadGeneralInfoNodeList.Item(i)("ImpPavedSurfaceLength3").InnerText
                    .TransPavedSurfaceLength = MyRoadGeneralInfoNodeList.Item(i)("TransPavedSurfaceLength").InnerText
                    .TransPavedSurfaceLength1 = MyRoadGeneralInfoNodeList.Item(i)("TransPavedSurfaceLength1").InnerText
                    .TransPavedSurfaceLength2 = MyRoadGeneralInfoNodeList.Item(i)("TransPavedSurfaceLength2").InnerText
                    .DirtSurfaceLength = MyRoadGeneralInfoNodeList.Item(i)("DirtSurfaceLength").InnerText
                End With

                ' The structure object in column 1 is what AcceptData, FillTotalLength and the
                ' edit handler read back, so it must stay in this column.
                MyRoadGeneralInfoColObjects(1) = RoadGeneralInfoObject
                dgvRoadGeneralInfo.Rows.Add(MyRoadGeneralInfoColObjects)
                Application.DoEvents()
            Next
        End If

        'Заполняем вкладку "Категории".
        Dim MyRoadCategoriesInfoColObjects(1) As Object
        ' Category rows follow the same layout: date in column 0, RoadCategoriesInfoStructure in
        ' column 1.
        dgvRoadCategoriesInfos.Rows.Clear()
        Dim MyRoadCategoriesInfoNodeList As XmlNodeList = xNode.SelectNodes("RoadCategoriesInfos/RoadCategoriesInfo")
        If MyRoadCategoriesInfoNodeList IsNot Nothing Then
            For I = 0 To MyRoadCategoriesInfoNodeList.Count - 1
                Dim MyRoadCategoriesInfoNode As XmlNode = MyRoadCategoriesInfoNodeList.Item(i)
                If MyRoadCategoriesInfoNode IsNot Nothing Then
                    Dim RoadCategoriesInfoObject As New RoadCategoriesInfoStructure
                    Dim lRoadCategoriesInfoDate As Nullable(Of Date) = CDate(MyRoadCategoriesInfoNode("Date").InnerText)

                    If lRoadCategoriesInfoDate IsNot Nothing Then
                        MyRoadCategoriesInfoColObjects(0) = lRoadCategoriesInfoDate
                    End If

                    RoadCategoriesInfoObject.RoadCategoriesInfoDate = lRoadCategoriesInfoDate

                    Dim MyRoadPartCategoriesInfoNodeList As XmlNodeList = MyRoadCategoriesInfoNode.SelectNodes("RoadPartCategoriesInfos/RoadPartCategoriesInfo")
                    If MyRoadPartCategoriesInfoNodeList IsNot Nothing Then
                        If MyRoadPartCategoriesInfoNodeList.Count > 0 Then
                            ' The part list is created only when at least one
                            ' RoadPartCategoriesInfo exists; otherwise it stays Nothing.
                            ' AcceptData checks for Nothing before writing parts, so both cases
                            ' round-trip.
                            RoadCategoriesInfoObject.RoadPartCategoriesInfos = New List(Of RoadPartCategoriesInfoStructure)
                            Dim J As Integer
                            For J = 0 To MyRoadPartCategoriesInfoNodeList.Count - 1
                                Dim MyRoadPartCategoriesInfoNode As XmlNode = MyRoadPartCategoriesInfoNodeList.Item(j)
                                If MyRoadPartCategoriesInfoNode IsNot Nothing Then
                                    Dim RoadPartCategoriesInfoObject As New RoadPartCategoriesInfoStructure
                                    With RoadPartCategoriesInfoObject
                                        ' Start, Finish, Length and the two IDs are kept as text
                                        ' exactly as stored; no parsing happens here.
                                        .Start = MyRoadPartCategoriesInfoNode("Start").InnerText
                                        .Finish = MyRoadPartCategoriesInfoNode("Finish").InnerText
                                        .Length = MyRoadPartCategoriesInfoNode("Length").InnerText
                                        .RoadCategoryID = MyRoadPartCategoriesInfoNode("RoadCategoryID").InnerText
                                        .TrafficLaneCountID = MyRoadPartCategoriesInfoNode("TrafficLaneCountID").InnerText
                                    End With
                                    RoadCategoriesInfoObject.RoadPartCategoriesInfos.Add(RoadPartCategoriesInfoObject)
                                End If
                            Next
                        End If
                    End If

                    ' Column 1 carries the structure with its part list; AcceptData reads it from
                    ' this column.
                    MyRoadCategoriesInfoColObjects(1) = RoadCategoriesInfoObject
                    dgvRoadCategoriesInfos.Rows.Add(MyRoadCategoriesInfoColObjects)
                    Application.DoEvents()
                End If
            Next
        End If

        'Заполняем вкладку "Конструктивные элементы".
        Dim MyRoadConstrElementsColObjects(4) As Object
        dgvRoadConstrElements.Rows.Clear()
        ' The container element is spelled RoadConstrElementss, with a double s. AcceptData uses
        ' the same spelling, and both must agree for the data to round-trip.
        Dim MyRoadConstrElementsNodeList As XmlNodeList = xNode.SelectNodes("RoadConstrElementss/RoadConstrElements")
        If MyRoadConstrElementsNodeList IsNot Nothing Then
            For I = 0 To MyRoadConstrElementsNodeList.Count - 1
                Dim MyRoadConstrElementsNode As XmlNode = MyRoadConstrElementsNodeList.Item(i)
                If MyRoadConstrElementsNode IsNot Nothing Then
                    Dim RoadConstrElementsObject As New RoadConstrElementsStructure
                    With RoadConstrElementsObject
                        .Start = MyRoadConstrElementsNode("Start").InnerText
                        .Finish = MyRoadConstrElementsNode("Finish").InnerText
                        .Length = MyRoadConstrElementsNode("Length").InnerText

                        ' Structural elements nest four levels deep: BridgeInfo (dated), Bridge,
                        ' BridgeCharacteristic (optionally dated) and BridgeDefectCategory. At
                        ' every level a child list is created only when its XML list is non-empty,
                        ' so an empty level loads as Nothing.
                        Dim MyBridgeInfoNodeList As XmlNodeList = MyRoadConstrElementsNode.SelectNodes("BridgeInfos/BridgeInfo")
                        If MyBridgeInfoNodeList IsNot Nothing Then
                            If MyBridgeInfoNodeList.Count > 0 Then
                                .BridgeInfos = New List(Of BridgeInfoStructure)
                                Dim J As Integer
                                For J = 0 To MyBridgeInfoNodeList.Count - 1
                                    Dim MyBridgeInfonode As XmlNode = MyBridgeInfoNodeList.Item(J)
                                    If MyBridgeInfonode IsNot Nothing Then
                                        Dim BridgeInfoObject As New BridgeInfoStructure
                                        ' Every BridgeInfo date goes through CDate; it is written
                                        ' back in AcceptData as dd.MM.yyyy.
                                        BridgeInfoObject.BridgeInfoDate = CDate(MyBridgeInfonode("Date").InnerText)
                                        Dim MyBridges As XmlNodeList = MyBridgeInfonode.SelectNodes("Bridges/Bridge")
                                        If MyBridges IsNot Nothing Then
                                            If MyBridges.Count > 0 Then
                                                BridgeInfoObject.Bridges = New List(Of BridgeStructure)
                                                Dim K = 0
                                                For K = 0 To MyBridges.Count - 1
                                                    Dim MyBridge As XmlNode = MyBridges.Item(K)
                                                    If MyBridge IsNot Nothing Then
                                                        Dim BridgeObject As New BridgeStructure
                                                        With BridgeObject
                                                            .Name = MyBridge("Name").InnerText
                                                            .Binding = MyBridge("Binding").InnerText
                                                            Dim MyBridgeCharacteristics As XmlNodeList = MyBridge.SelectNodes("BridgeCharacteristics/BridgeCharacteristic")
                                                            If MyBridgeCharacteristics IsNot Nothing Then
                                                                If MyBridgeCharacteristics.Count > 0 Then
                                                                    .BridgeCharacteristics = New List(Of BridgeCharacteristicStructure)
                                                                    Dim M As Integer = 0
                                                                    For M = 0 To MyBridgeCharacteristics.Count - 1
                                                                        Dim MyBridgeCharacteristic As XmlNode = MyBridgeCharacteristics.Item(M)
                                                                        If MyBridgeCharacteristic IsNot Nothing Then
                                                                            Dim BridgeCharacteristicObject As New BridgeCharacteristicStructure
                                                                            ' A characteristic's date is optional. An empty or
                                                                            ' missing value leaves BridgeCharacteristicDate
                                                                            ' unset, and AcceptData skips writing Date for it.
                                                                            Dim lDate As String = MyBridgeCharacteristic("Date").InnerText
                                                                            If Not String.IsNullOrEmpty(lDate) Then
                                                                                BridgeCharacteristicObject.BridgeCharacteristicDate = CDate(lDate)
                                                                            End If

                                                                            BridgeCharacteristicObject.BarrierName = MyBridgeCharacteristic("BarrierName").InnerText
                                                                            BridgeCharacteristicObject.BridgeTypeID = MyBridgeCharacteristic("BridgeTypeID").InnerText
                                                                            BridgeCharacteristicObject.BuildYear = MyBridgeCharacteristic("BuildYear").InnerText
                                                                            BridgeCharacteristicObject.CarryingLimit = MyBridgeCharacteristic("CarryingLimit").InnerText
                                                                            BridgeCharacteristicObject.LastCheckYear = MyBridgeCharacteristic("LastCheckYear").InnerText
                                                                            ' LastRepairDate is kept as plain text, unlike the
                                                                            ' characteristic date, so it is never parsed here.
                                                                            BridgeCharacteristicObject.LastRepairDate = MyBridgeCharacteristic("LastRepairDate").InnerText
                                                                            BridgeCharacteristicObject.ProjectLoadID = MyBridgeCharacteristic("ProjectLoadID").InnerText
                                                                            BridgeCharacteristicObject.SchemeInfo = MyBridgeCharacteristic("SchemeInfo").InnerText
                                                                            BridgeCharacteristicObject.SizeInfo = MyBridgeCharacteristic("SizeInfo").InnerText
                                                                            BridgeCharacteristicObject.SurfaceKindID = MyBridgeCharacteristic("SurfaceKindID").InnerText
                                                                            BridgeCharacteristicObject.TechnicalConditionID = MyBridgeCharacteristic("TechnicalConditionID").InnerText
                                                                            BridgeCharacteristicObject.TotalLength = MyBridgeCharacteristic("TotalLength").InnerText
                                                                            BridgeCharacteristicObject.WorkKind = MyBridgeCharacteristic("WorkKind").InnerText
                                                                            BridgeCharacteristicObject.WorkKindDescription = MyBridgeCharacteristic("WorkKindDescription").InnerText

                                                                            ' Defect categories carry only an ID each; they are
                                                                            ' stored in the order they appear in the XML.
                                                                            Dim MyBridgeDefectCategories As XmlNodeList = MyBridgeCharacteristic.SelectNodes("BridgeDefectCategories/BridgeDefectCategory")
                                                                            If MyBridgeDefectCategories IsNot Nothing Then
                                                                                If MyBridgeDefectCategories.Count > 0 Then
                                                                                    BridgeCharacteristicObject.BridgeDefectCategories = New List(Of BridgeDefectCategoryStructure)
                                                                                    Dim N As Integer = 0
                                                                                    For N = 0 To MyBridgeDefectCategories.Count - 1
                                                                                        Dim MyBridgeDefectCategoryNode As XmlNode = MyBridgeDefectCategories.Item(N)
                                                                                        If MyBridgeDefectCategoryNode IsNot Nothing Then
                                                                                            Dim BridgeDefectCategoryObject As New BridgeDefectCategoryStructure
                                                                                            With BridgeDefectCategoryObject
                                                                                                .DefectCategoryID = MyBridgeDefectCategoryNode("DefectCategoryID").InnerText
                                                                                            End With
                                                                                            BridgeCharacteristicObject.BridgeDefectCategories.Add(BridgeDefectCategoryObject)
                                                                                        End If
                                                                                    Next
                                                                                End If
                                                                            End If
                                                                            ' A characteristic is added to its bridge only after
                                                                            ' its defect list is complete, and each bridge is
                                                                            ' added to its BridgeInfo after all its
                                                                            ' characteristics.
                                                                            .BridgeCharacteristics.Add(BridgeCharacteristicObject)
                                                                        End If
                                                                    Next
                                                                End If
                                                            End If
                                                        End With
                                                        BridgeInfoObject.Bridges.Add(BridgeObject)
                                                    End If
                                                Next
                                            End If
                                        End If
                                        .BridgeInfos.Add(BridgeInfoObject)
                                    End If
                                Next
                            End If
                        End If
                    End With
                    ' Columns 0 to 2 show Start, Finish and Length for display. Column 3 holds the
                    ' full structure with the bridge tree, which AcceptData and the edit handler
                    ' read.
                    MyRoadConstrElementsColObjects(0) = RoadConstrElementsObject.Start
                    MyRoadConstrElementsColObjects(1) = RoadConstrElementsObject.Finish
                    MyRoadConstrElementsColObjects(2) = RoadConstrElementsObject.Length
                    MyRoadConstrElementsColObjects(3) = RoadConstrElementsObject
                    'Добавляем строку в таблицу.
                    dgvRoadConstrElements.Rows.Add(MyRoadConstrElementsColObjects)
                    Application.DoEvents()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the form into the XML in a fixed order. It creates the node if the record is new,
    ''' re-selects it by OID, takes a snapshot, writes the scalar fields, then the helper-managed
    ''' tabs, then rebuilds the three nested containers. After that it updates the main grid row and
    ''' records history. Any exception is shown in a message box, and changes already written to the
    ''' node stay in place.
    ''' </summary>
    Private Sub AcceptData()
        Try
            Dim xNode As XmlNode
            ' One value per main grid column: OID, name, register number, inventory number, build
            ' year, cost, date and reason.
            Dim MotorRoadColObjects(7) As String
            Dim MyRowIndex As Integer
            Dim ModType As String
            Dim lOriginalState As String
            Dim I As Integer

            'В зависимости того является ли данный объект новым или уже существующим
            'мы создаем в XML-документе новый узел или изменяем уже существующий.
            If aOID = "" Then
                'Получаем OID вновь создаваемого объекта.
                aOID = GenerateOID(MainForm.XMLOrg.SelectNodes("meta/MotorRoads/MotorRoad"))

                'Создаем новый узел MotorRoad.
                xNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "MotorRoad", "")
                ' The new element gets its children from the MainForm.AddNodeMotorRoad template.
                ' Every child that the code below writes through xNode("...") must exist in that
                ' template.
                xNode.InnerXml = MainForm.AddNodeMotorRoad

                'Записываем значение OID объекта.
                xNode("OID").InnerText = aOID

                'Добавляем наш узел в основной документ.
                MainForm.XMLOrg.SelectSingleNode("meta/MotorRoads").AppendChild(xNode)

                'Заполняем массив для последующей передачи этих данных в таблицу MainGrid.
                MotorRoadColObjects(0) = aOID
                ' Columns 1 to 4 and 7 are written again at the end of the method, so the new row
                ' and an edited row end up with the same values.
                MotorRoadColObjects(1) = tbName.Text
                MotorRoadColObjects(2) = mtbRegisterNo.Text
                MotorRoadColObjects(3) = tbInventaryNo.Text
                MotorRoadColObjects(4) = mtbBuildYear.Text
                ' Cost and date stay blank here. They are set at the end, after SaveCosts has
                ' written the cost rows.
                MotorRoadColObjects(5) = ""
                MotorRoadColObjects(6) = ""
                MotorRoadColObjects(7) = RTB_Reason.Text

                'Передаем данные в главную таблицу.
                MyRowIndex = MainForm.dgvMotorRoad.Rows.Add(MotorRoadColObjects)
                ' ModType tells AddToHistory whether the node was appended or changed.
                ModType = "append"
                MainForm.SetOrgIsEdited(True)
            Else
                ' Finds the main grid row whose first cell holds this OID. The end of the method
                ' uses the row index to refresh that row.
                For I = 0 To MainForm.dgvMotorRoad.Rows.Count - 1
                    If CStr(MainForm.dgvMotorRoad.Rows(I).Cells(0).Value.ToString) = aOID Then
                        MyRowIndex = CInt(MainForm.dgvMotorRoad.Rows(I).Index)
                        Exit For
                    End If
                Next

                ModType = "modify"
                MainForm.SetOrgIsEdited(False)
            End If

            ' Both paths re-select the node by OID, so the code below is the same for new and
            ' existing records. For a new record this finds the element appended above.
            xNode = MainForm.XMLOrg.SelectSingleNode("meta/MotorRoads/MotorRoad/OID[. ='" & aOID & "']")

            'Проверяем полученный узел.
            If xNode Is Nothing Then Exit Sub
            xNode = xNode.ParentNode

            ' The snapshot is taken before any field is written, so the history gets the state
            ' before the edit. For a new record that is the template with only the OID filled.
            lOriginalState = xNode.InnerXml

            'Сохраняем данные вкладки "Общие сведения".
            'Сохраняем значение Наименования.
            xNode("Name").InnerText = tbName.Text

            'Сохраняем предполагаемое действие по перемещению объекта(Передача/Оприходование).
            If cbMove.SelectedIndex <> -1 Then
                ' The stored Move text is the Value of the selected DictionaryEntry. With no
                ' selection it is saved as empty text, which LoadData will not match to any item.
                xNode("Move").InnerText = CType(cbMove.SelectedItem, DictionaryEntry).Value
            Else
                xNode("Move").InnerText = ""
            End If

            xNode("Reason").InnerText = RTB_Reason.Text

            ' Short format means the user picked or loaded a date. Custom means the field was
            ' cleared, so empty text is stored.
            If dtpOnBalanceDate.Format = DateTimePickerFormat.Short Then
                xNode("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
            Else
                xNode("OnBalanceDate").InnerText = ""
            End If

            'Сохраняем значение даты ходатайства, если поле было заполнено.
            If DTP_PetitionDate.Format = DateTimePickerFormat.Short Then
                xNode("PetitionDate").InnerText = CDate(DTP_PetitionDate.Value.Date)
            Else
                xNode("PetitionDate").InnerText = ""
            End If

            'Сохраняем номер ходатайства.
            xNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text

            'Сохраняем значение Реестрового номера.
            xNode("RegisterNo").InnerText = mtbRegisterNo.Text

            'Сохраняем значение объекта(Идентификационный номер).
            xNode("IdentificationNo").InnerText = tbIdentificationNo.Text

            'Сохраняем значение Инвентарного номера.
            xNode("InventaryNo").InnerText = tbInventaryNo.Text

            'Сохраняем кадастровый номер.
            xNode("CadNo").InnerText = tbCadNo.Text

            'Сохраняем значение года ввода в эксплуатацию, если таковое было задано.
            xNode("BuildYear").InnerText = mtbBuildYear.Text

            'Сохраняем значение объекта(Общая протяженность).
            tbTotalLength.Text = FillTotalLength()
            ' The total length is recalculated from the section grid before saving, so whatever
            ' was typed into tbTotalLength is replaced by the value from the latest dated section.
            xNode("TotalLength").InnerText = tbTotalLength.Text

            'Сохраняем информацию о том, что объект не является удаленным.
            xNode("IsDelete").InnerText = "0"

            'Сохраняем значение Основания изменения.
            xNode("ChangeReason").InnerText = rtbChangeReason.Text

            'Сохраняем информацию вкладки "Стоимости на дату".
            SaveCosts(dgvCosts, xNode, aOID, "000MotorRoad")

            'Сохраняем информацию вкладки "Права/обременения".
            SaveLaws(dgvLaws, xNode, aOID, "000MotorRoad")

            ' The tech-passport and attachment helpers receive the node, the OID and the object
            ' kind "000MotorRoad", the same kind LoadData uses for attachments.
            SaveTechPassports(dgvTechPassports, xNode, aOID, "000MotorRoad")

            SaveAttachments(dgvAttachments, xNode, aOID, "000MotorRoad")

            'Сохраняем данные вкладки "Дорожные участки".
            Dim RoadGeneralInfos As XmlNode
            Dim RoadGeneralInfo As XmlNode

            ' The container is emptied and then rebuilt from every grid row, so rows removed in
            ' the grid disappear from the XML and the order follows the grid.
            RoadGeneralInfos = xNode.SelectSingleNode("RoadGeneralInfos")
            If RoadGeneralInfos IsNot Nothing Then RoadGeneralInfos.RemoveAll()

            Dim K As Integer
            For K = 0 To dgvRoadGeneralInfo.RowCount - 1
                RoadGeneralInfo = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "RoadGeneralInfo", "")
                ' Each child is appended first, then filled from the AddNodeRoadGeneralInfo
                ' template and then by name. The template must supply RoadID, Date and all the
                ' length elements.
                RoadGeneralInfos.AppendChild(RoadGeneralInfo)
                RoadGeneralInfo.InnerXml = MainForm.AddNodeRoadGeneralInfo
                RoadGeneralInfo.SelectSingleNode("RoadID").InnerText = aOID
                Dim roadGeneralObject As RoadGeneralInfoStructure
                roadGeneralObject = CType(dgvRoadGeneralInfo.Rows(K).Cells(1).Value, RoadGeneralInfoStructure)

                ' A row without a structure object stops the save here. The Catch shows the
                ' message, and the containers already rebuilt above stay as written.
                If roadGeneralObject Is Nothing Then Throw New Exception("Ошибка: не инициализирован объект общих сведений.")

                ' The date is written with CStr and read back by CDate in LoadData.
                RoadGeneralInfo.SelectSingleNode("Date").InnerText = CStr(roadGeneralObject.RoadGeneralInfoDate.Value)
                RoadGeneralInfo.SelectSingleNode("TotalLength").InnerText = roadGeneralObject.TotalLength
                RoadGeneralInfo.SelectSingleNode("PavedSurfaceLength").InnerText = roadGeneralObject.PavedSurfaceLength
                RoadGeneralInfo.SelectSingleNode("ImpPavedSurfaceLength").InnerText = roadGeneralObject.ImpPavedSurfaceLength
                RoadGeneralInfo.SelectSingleNode("ImpPavedSurfaceLength1").InnerText = roadGeneralObject.ImpPavedSurfaceLength1
                RoadGeneralInfo.SelectSingleNode("ImpPavedSurfaceLength2").InnerText = roadGeneralObject.ImpPavedSurfaceLength2
                RoadGeneralInfo.SelectSingleNode("ImpPavedSurfaceLength3").InnerText = roadGeneralObject.ImpPavedSurfaceLength3
                RoadGeneralInfo.SelectSingleNode("TransPavedSurfaceLength").InnerText = roadGeneralObject.TransPavedSurfaceLength
                RoadGeneralInfo.SelectSingleNode("TransPavedSurfaceLength1").InnerText = roadGeneralObject.TransPavedSurfaceLength1
                RoadGeneralInfo.SelectSingleNode("TransPavedSurfaceLength2").InnerText = roadGeneralObject.TransPavedSurfaceLength2
                RoadGeneralInfo.SelectSingleNode("DirtSurfaceLength").InnerText = roadGeneralObject.DirtSurfaceLength
            Next

            'Сохраняем данные вкладки "Категории".
            Dim RoadCategoriesInfos As XmlNode
            Dim RoadCategoriesInfo As XmlNode
            Dim RoadPartCategoriesInfos As XmlNode
            Dim RoadPartCategoriesInfo As XmlNode

            RoadCategoriesInfos = xNode.SelectSingleNode("RoadCategoriesInfos")
            ' Category rows are rebuilt the same way: the container is emptied and then filled
            ' from the grid.
            If RoadCategoriesInfos IsNot Nothing Then RoadCategoriesInfos.RemoveAll()

            Dim J As Integer
            For J = 0 To dgvRoadCategoriesInfos.RowCount - 1
                Dim RoadCategoriesInfoObject As RoadCategoriesInfoStructure
                ' The structure comes from column 1, the column LoadData and the add/edit handlers
                ' fill.
                RoadCategoriesInfoObject = CType(dgvRoadCategoriesInfos.Rows(J).Cells(1).Value, RoadCategoriesInfoStructure)

                RoadCategoriesInfo = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "RoadCategoriesInfo", "")
                RoadCategoriesInfos.AppendChild(RoadCategoriesInfo)
                RoadCategoriesInfo.InnerXml = MainForm.AddNodeRoadCategoriesInfo()
                RoadCategoriesInfo.SelectSingleNode("RoadID").InnerText = aOID
                ' The Date element is written only when the category has a date; otherwise the
                ' template's content stays.
                If RoadCategoriesInfoObject.RoadCategoriesInfoDate.HasValue Then
                    RoadCategoriesInfo.SelectSingleNode("Date").InnerText = CStr(RoadCategoriesInfoObject.RoadCategoriesInfoDate.Value.Date)
                End If
                RoadPartCategoriesInfos = RoadCategoriesInfo.SelectSingleNode("RoadPartCategoriesInfos")

                ' A Nothing part list writes an empty parts container, the same shape that loads
                ' back as Nothing.
                Dim lRoadPartCategoriesInfos As List(Of RoadPartCategoriesInfoStructure) = RoadCategoriesInfoObject.RoadPartCategoriesInfos
                If lRoadPartCategoriesInfos IsNot Nothing Then
                    For I = 0 To lRoadPartCategoriesInfos.Count - 1
                        Dim RoadPartCategoriesInfoObject As RoadPartCategoriesInfoStructure = lRoadPartCategoriesInfos(i)
                        RoadPartCategoriesInfo = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "RoadPartCategoriesInfo", "")
                        RoadPartCategoriesInfos.AppendChild(RoadPartCategoriesInfo)
                        RoadPartCategoriesInfo.InnerXml = MainForm.AddNodeRoadPartCategoriesInfo()
                        RoadPartCategoriesInfo.SelectSingleNode("Start").InnerText = RoadPartCategoriesInfoObject.Start
                        RoadPartCategoriesInfo.SelectSingleNode("Finish").InnerText = RoadPartCategoriesInfoObject.Finish
                        RoadPartCategoriesInfo.SelectSingleNode("Length").InnerText = RoadPartCategoriesInfoObject.Length
                        RoadPartCategoriesInfo.SelectSingleNode("RoadCategoryID").InnerText = RoadPartCategoriesInfoObject.RoadCategoryID
                        RoadPartCategoriesInfo.SelectSingleNode("TrafficLaneCountID").InnerText = RoadPartCategoriesInfoObject.TrafficLaneCountID
                    Next
                End If
            Next

            'Сохраняем данные вкладки "Конструктивные элементы".
            Dim RoadConstrElementss As XmlNode
            Dim RoadConstrElements As XmlNode

            RoadConstrElementss = xNode.SelectSingleNode("RoadConstrElementss")
            ' The structural-element container is emptied and rebuilt from column 3 of each row.
            If RoadConstrElementss IsNot Nothing Then RoadConstrElementss.RemoveAll()

            For J = 0 To dgvRoadConstrElements.RowCount - 1
                Dim RoadConstrElementsObject As RoadConstrElementsStructure
                RoadConstrElementsObject = CType(dgvRoadConstrElements.Rows(J).Cells(3).Value, RoadConstrElementsStructure)

                RoadConstrElements = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "RoadConstrElements", "")
                RoadConstrElementss.AppendChild(RoadConstrElements)
                RoadConstrElements.InnerXml = MainForm.AddNodeRoadConstrElements()
                RoadConstrElements.SelectSingleNode("RoadID").InnerText = aOID
                RoadConstrElements.SelectSingleNode("Start").InnerText = RoadConstrElementsObject.Start
                RoadConstrElements.SelectSingleNode("Finish").InnerText = RoadConstrElementsObject.Finish
                RoadConstrElements.SelectSingleNode("Length").InnerText = RoadConstrElementsObject.Length

                Dim lBridgeInfos As System.Xml.XmlNode
                lBridgeInfos = RoadConstrElements.SelectSingleNode("BridgeInfos")
                Dim lBridgeInfo As XmlNode
                ' The bridge tree is written level by level in list order. Each level appends an
                ' element, fills it from its MainForm template and then writes its fields. A
                ' Nothing list at any level leaves that container empty.
                Dim MyBridgeInfoList As List(Of BridgeInfoStructure) = RoadConstrElementsObject.BridgeInfos
                If MyBridgeInfoList IsNot Nothing Then
                    For I = 0 To MyBridgeInfoList.Count - 1
                        Dim BridgeInfoObject As BridgeInfoStructure
                        BridgeInfoObject = MyBridgeInfoList(i)

                        lBridgeInfo = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "BridgeInfo", "")
                        lBridgeInfos.AppendChild(lBridgeInfo)
                        lBridgeInfo.InnerXml = MainForm.AddNodeRoadBridgeInfo()
                        If BridgeInfoObject.BridgeInfoDate IsNot Nothing Then
                            ' Bridge info dates use a fixed day.month.year pattern, unlike the
                            ' CStr conversions used for the other dates in this method.
                            lBridgeInfo.SelectSingleNode("Date").InnerText = BridgeInfoObject.BridgeInfoDate.Value.ToString("dd.MM.yyyy")
                        End If

                        Dim lBridges As XmlNode
                        lBridges = lBridgeInfo.SelectSingleNode("Bridges")
                        Dim lBridge As XmlNode
                        Dim MyBridgeList As List(Of BridgeStructure) = BridgeInfoObject.Bridges
                        If MyBridgeList IsNot Nothing Then
                            Dim M As Integer
                            For M = 0 To MyBridgeList.Count - 1
                                Dim MyBridgeObject As BridgeStructure = MyBridgeList(M)

                                lBridge = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Bridge", "")
                                lBridges.AppendChild(lBridge)
                                lBridge.InnerXml = MainForm.AddNodeRoadBridge()
                                lBridge.SelectSingleNode("Name").InnerText = MyBridgeObject.Name
                                lBridge.SelectSingleNode("Binding").InnerText = MyBridgeObject.Binding

                                Dim lBridgeCharacteristics As Xml.XmlNode
                                lBridgeCharacteristics = lBridge.SelectSingleNode("BridgeCharacteristics")
                                Dim lBridgeCharacteristic As XmlNode
                                Dim lBridgeCharacteristicList As List(Of BridgeCharacteristicStructure) = MyBridgeObject.BridgeCharacteristics

                                If lBridgeCharacteristicList IsNot Nothing Then
                                    ' K is reused from the section loop above; that loop has
                                    ' finished, so reusing it here has no effect on it.
                                    For K = 0 To lBridgeCharacteristicList.Count - 1
                                        Dim BridgeCharacteristicObject As BridgeCharacteristicStructure
                                        BridgeCharacteristicObject = MyBridgeObject.BridgeCharacteristics(K)

                                        lBridgeCharacteristic = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "BridgeCharacteristic", "")
                                        lBridgeCharacteristics.AppendChild(lBridgeCharacteristic)
                                        lBridgeCharacteristic.InnerXml = MainForm.AddNodeRoadBridgeCharacteristics()

                                        ' An unset characteristic date leaves the template's Date
                                        ' element as it was, matching how LoadData leaves the date
                                        ' unset for an empty value.
                                        If BridgeCharacteristicObject.BridgeCharacteristicDate IsNot Nothing Then
                                            lBridgeCharacteristic.SelectSingleNode("Date").InnerText = CStr(BridgeCharacteristicObject.BridgeCharacteristicDate.Value.Date)
                                        End If

                                        lBridgeCharacteristic.SelectSingleNode("BridgeTypeID").InnerText = BridgeCharacteristicObject.BridgeTypeID
                                        lBridgeCharacteristic.SelectSingleNode("BarrierName").InnerText = BridgeCharacteristicObject.BarrierName
                                        lBridgeCharacteristic.SelectSingleNode("TotalLength").InnerText = BridgeCharacteristicObject.TotalLength
                                        lBridgeCharacteristic.SelectSingleNode("SizeInfo").InnerText = BridgeCharacteristicObject.SizeInfo
                                        lBridgeCharacteristic.SelectSingleNode("SchemeInfo").InnerText = BridgeCharacteristicObject.SchemeInfo
                                        lBridgeCharacteristic.SelectSingleNode("SurfaceKindID").InnerText = BridgeCharacteristicObject.SurfaceKindID
                                        lBridgeCharacteristic.SelectSingleNode("BuildYear").InnerText = BridgeCharacteristicObject.BuildYear
                                        lBridgeCharacteristic.SelectSingleNode("LastCheckYear").InnerText = BridgeCharacteristicObject.LastCheckYear
                                        lBridgeCharacteristic.SelectSingleNode("TechnicalConditionID").InnerText = BridgeCharacteristicObject.TechnicalConditionID
                                        lBridgeCharacteristic.SelectSingleNode("ProjectLoadID").InnerText = BridgeCharacteristicObject.ProjectLoadID
                                        lBridgeCharacteristic.SelectSingleNode("CarryingLimit").InnerText = BridgeCharacteristicObject.CarryingLimit
                                        lBridgeCharacteristic.SelectSingleNode("LastRepairDate").InnerText = BridgeCharacteristicObject.LastRepairDate
                                        lBridgeCharacteristic.SelectSingleNode("WorkKind").InnerText = BridgeCharacteristicObject.WorkKind
                                        lBridgeCharacteristic.SelectSingleNode("WorkKindDescription").InnerText = BridgeCharacteristicObject.WorkKindDescription

                                        Dim lBridgeDefectCategories As XmlNode
                                        lBridgeDefectCategories = lBridgeCharacteristic.SelectSingleNode("BridgeDefectCategories")

                                        Dim lBridgeCategory As XmlNode
                                        Dim lBridgeCategoryList As List(Of BridgeDefectCategoryStructure) = BridgeCharacteristicObject.BridgeDefectCategories

                                        ' Defect categories are written one element per entry,
                                        ' each holding only its DefectCategoryID.
                                        If lBridgeCategoryList IsNot Nothing Then
                                            For L = 0 To lBridgeCategoryList.Count - 1
                                                Dim lBridgeDefectCategoryObject As BridgeDefectCategoryStructure
                                                lBridgeDefectCategoryObject = BridgeCharacteristicObject.BridgeDefectCategories(L)

                                                lBridgeCategory = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "BridgeDefectCategory", "")
                                                lBridgeDefectCategories.AppendChild(lBridgeCategory)
                                                lBridgeCategory.InnerXml = MainForm.AddNodeBridgeDefectCategory
                                                lBridgeCategory.SelectSingleNode("DefectCategoryID").InnerText = lBridgeDefectCategoryObject.DefectCategoryID
                                            Next
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    Next
                End If
            Next

            'Если все прошло успешно, изменяем данные и в главной таблице.
            MainForm.dgvMotorRoad.Rows(MyRowIndex).Cells(1).Value = tbName.Text
            MainForm.dgvMotorRoad.Rows(MyRowIndex).Cells(2).Value = mtbRegisterNo.Text
            MainForm.dgvMotorRoad.Rows(MyRowIndex).Cells(3).Value = tbInventaryNo.Text
            MainForm.dgvMotorRoad.Rows(MyRowIndex).Cells(4).Value = mtbBuildYear.Text
            ' GetCost and GetDate are called only after SaveCosts has run above, which is why the
            ' new row got blank cells earlier.
            MainForm.dgvMotorRoad.Rows(MyRowIndex).Cells(5).Value = MainForm.GetCost("MotorRoad", aOID)
            MainForm.dgvMotorRoad.Rows(MyRowIndex).Cells(6).Value = MainForm.GetDate("MotorRoad", aOID)
            MainForm.dgvMotorRoad.Rows(MyRowIndex).Cells(7).Value = RTB_Reason.Text

            ' Statistics are refreshed only when the cost helpers have set IsRefreshStats. The
            ' refresh uses the totals gathered since the last save.
            If IsRefreshStats = True Then
                MainForm.RefreshStatLabelDop("meta/MotorRoads/MotorRoad", aOID, BCostUpdate, DCostUpdate,
                                             ParamCount, "MotorRoad", MainForm.L_MotorRoad_Stat)
            End If

            ' Resetting the totals keeps a second Apply from counting the same cost changes again.
            BCostUpdate = 0
            DCostUpdate = 0
            ParamCount = 0

            ' History gets the change kind, the object type, the snapshot taken before writing and
            ' the node's final inner XML.
            MainForm.AddToHistory(ModType, "MotorRoad", lOriginalState, xNode.InnerXml)

        Catch ex As Exception
            ' Any failure during the save, including a missing template child or the thrown
            ' section error, is shown here in full rather than passed up to the caller.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the name is required; an empty name fails the check, and ValidateData shows the
    ''' bold-fields message.
    ''' </summary>
    Private Function CheckText() As Boolean
        'Проверяем, что введены все данные, обязательные для заполнения.
        CheckText = True

        'Проверяем поле "Наименование".
        If tbName.Text = "" Then
            CheckText = False
        Else
        End If
    End Function

    ''' <summary>
    ''' Returns False when another MotorRoad node already has the same inventory number. For
    ''' example, with the text "INV-7" and a different node holding "INV-7", the first such node
    ''' ends the loop with False. An empty inventory number always passes.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim Ind As Integer
        'Загружаем все узлы.
        Dim OtherNode As XmlNodeList = MainForm.XMLOrg.SelectNodes("meta/MotorRoads/MotorRoad")

        CheckInventoryNo = True

        If Not String.IsNullOrEmpty(tbInventaryNo.Text) Then
            If OtherNode IsNot Nothing Then
                For Ind = 0 To OtherNode.Count - 1
                    ' The record's own node is skipped, so re-saving an unchanged number passes.
                    ' For new records and copies aOID is empty and no node is skipped.
                    If OtherNode.Item(Ind).SelectSingleNode("OID").InnerText = aOID Then
                        Continue For
                    End If

                    ' The comparison is an exact string match; the same number with extra spaces
                    ' or different case counts as different.
                    If OtherNode.Item(Ind).SelectSingleNode("InventaryNo").InnerText = tbInventaryNo.Text Then
                        CheckInventoryNo = False
                        Exit For
                    End If
                Next
            End If
        End If


    End Function


    ''' <summary>
    ''' The checks run in order and stop at the first failure, so only one message is shown per
    ''' attempt.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ValidateData = True

        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            ValidateData = False
        ElseIf CheckInventoryNo() = False Then
            MsgBox("Данный инвентарный номер уже используется.", MsgBoxStyle.Information)
            ValidateData = False
        ElseIf Not String.IsNullOrEmpty(aOID) AndAlso aOID.Length = "12" Then
            If rtbChangeReason.Text = "" Then
                MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".",
                            MsgBoxStyle.Information)
                ValidateData = False
            Else
            End If
        Else
        End If
    End Function

    ''' <summary>
    ''' If Apply is disabled there are no unsaved changes, so OK just closes. Otherwise a failed
    ''' validation keeps the form open, and a passing one saves before closing.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If btnApply.Enabled = True Then
            'Проверяем данные на корректность.
            If ValidateData() = False Then
                'Выходим.
                Exit Sub
            Else
                'Фиксируем изменения и закрываем форму.
                AcceptData()
            End If
        End If
        ' Reached also after AcceptData caught an exception, so the form closes even when the save
        ' reported an error.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving; unsaved edits in the form are dropped.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves without closing. Apply is disabled only after a validation that passed, so a rejected
    ''' attempt leaves it enabled for another try.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If ValidateData() = False Then
            Exit Sub
        Else
            AcceptData()
        End If
        btnApply.Enabled = False
    End Sub

    'Процедура обрабатывает нажатие кнопки удаления позиции стоимости из таблицы.
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Removes a cost row through the shared helper. The settings give it the grid, the Apply
        ' button to enable, this OID and the object name "MotorRoad", along with the form's cost
        ' totals and refresh flag.
        Utils.RemoveCost(New CostSettings With {.BtnApply = Me.btnApply, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "MotorRoad"}, _
                        Me.BCostUpdate, Me.DCostUpdate, Me.IsRefreshStats)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Adds a cost row through the shared helper with the same settings and totals as the
        ' remove button.
        Utils.AddCost(New CostSettings With {.BtnApply = Me.btnApply, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "MotorRoad"}, _
                        Me.BCostUpdate, Me.DCostUpdate, Me.IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Edits the selected cost row through the shared helper with the same settings and totals.
        Utils.UpdateCost(New CostSettings With {.BtnApply = Me.btnApply, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "MotorRoad"}, _
                        Me.BCostUpdate, Me.DCostUpdate, Me.IsRefreshStats)
    End Sub

    'Процедура сбрасывает значение поля Дата ходатайства.
    Private Sub B_Petition_Click(sender As Object, e As EventArgs) Handles B_Petition.Click
        ' Clearing switches the picker to the blank Custom format that AcceptData treats as "no
        ' date". Nothing happens if it is already blank.
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Custom Then
            DTP_PetitionDate.Text = ""
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
            btnApply.Enabled = True
        End If
    End Sub

    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp
        ' Picking a date, or just closing the drop-down, switches the picker back to Short, so the
        ' shown value counts as set and will be saved.
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Short Then DTP_PetitionDate.Format = DateTimePickerFormat.Short
        btnApply.Enabled = True
    End Sub

    Private Sub btnAddLaw_Click(sender As Object, e As EventArgs) Handles btnAddLaw.Click
        ' The law helpers get the grid and the Apply button, so a change made through them enables
        ' saving.
        AddLaw(New LawSettings With {.BtnApply = Me.btnApply, .DGV = Me.dgvLaws})
    End Sub

    Private Sub btnEditLaw_Click(sender As Object, e As EventArgs) Handles btnEditLaw.Click
        UpdateLaw(New LawSettings With {.BtnApply = Me.btnApply, .DGV = Me.dgvLaws})
    End Sub

    Private Sub btnRemoveLaw_Click(sender As Object, e As EventArgs) Handles btnRemoveLaw.Click
        RemoveLaw(New LawSettings With {.BtnApply = Me.btnApply, .DGV = Me.dgvLaws})
    End Sub

    'Процедура проверяет длину данных, которое введены в поле Год ввода в эксплуатацию.
    Private Sub mtbBuildYear_Leave(sender As Object, e As EventArgs) Handles mtbBuildYear.Leave
        ' A build year must be exactly four characters. For example, "199" is cleared on leaving
        ' the field, while "1999" is kept.
        Dim cur_mbt As MaskedTextBox = CType(sender, MaskedTextBox)

        If cur_mbt.Text.Length <> 4 Then
            cur_mbt.Text = ""
        Else
        End If
    End Sub

    Private Sub btnAddTechPassport_Click(sender As Object, e As EventArgs) Handles btnAddTechPassport.Click
        ' The tech-passport helpers work the same way as the law helpers: grid plus Apply button.
        AddTechPassport(New TechPassportSettings With {.BtnApply = Me.btnApply, .DGV = Me.dgvTechPassports})
    End Sub

    Private Sub btnEditTechPassport_Click(sender As Object, e As EventArgs) Handles btnEditTechPassport.Click
        UpdateTechPassport(New TechPassportSettings With {.BtnApply = Me.btnApply, .DGV = Me.dgvTechPassports})
    End Sub

    Private Sub btnDeleteTechPassport_Click(sender As Object, e As EventArgs) Handles btnDeleteTechPassport.Click
        RemoveTechPassport(New TechPassportSettings With {.BtnApply = Me.btnApply, .DGV = Me.dgvTechPassports})
    End Sub

    ''' <summary>
    ''' Returns the TotalLength of the latest dated section, but only if that text parses to a
    ''' number above zero. For example, rows dated 2020 with "5" and 2021 with "7.5" give "7.5".
    ''' Returns Nothing when there are no rows, which leaves the text box empty.
    ''' </summary>
    Private Function FillTotalLength() As String
        ' Starting from Date.MinValue lets the first dated row always win the first comparison.
        Dim CurrentDate As Nullable(Of Date) = Date.MinValue
        Dim TotalLength As String = Nothing
        Dim I As Integer
        For I = 0 To dgvRoadGeneralInfo.RowCount - 1
            Dim MyRoadGeneralInfoObject As RoadGeneralInfoStructure
            MyRoadGeneralInfoObject = CType(dgvRoadGeneralInfo.Rows(I).Cells(1).Value, RoadGeneralInfoStructure)

            Dim lDate As Nullable(Of Date)
            lDate = MyRoadGeneralInfoObject.RoadGeneralInfoDate

            If lDate IsNot Nothing Then
                ' Only a strictly later date replaces the current one, so among rows with the same
                ' date the first one in grid order is used.
                If lDate.Value.Date > CurrentDate.Value.Date Then
                    CurrentDate = lDate.Value.Date
                    Dim lSquare As Double = 0
                    ' The length must parse as a number under the current culture and be positive.
                    ' A later-dated row with "0" or text that does not parse still moves
                    ' CurrentDate forward but keeps the previous length.
                    If Double.TryParse(MyRoadGeneralInfoObject.TotalLength, lSquare) Then
                        If lSquare > 0 Then
                            TotalLength = MyRoadGeneralInfoObject.TotalLength
                        End If
                    End If
                End If
            End If
        Next

        Return TotalLength
    End Function

    'Процедура обрабатывает нажатие на кнопку добавления новой позиции на вкладке "Дорожные участки".
    Private Sub btnAddRoadGeneralInfo_Click(sender As Object, e As EventArgs) Handles btnAddRoadGeneralInfo.Click
        ' Opens the section dialog. On ResOK the dialog's structure is added as a new row, with
        ' its date in column 0, and the total length is recalculated.
        With New RoadGeneralInfoAddEditForm
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                Dim CurObjects(2) As Object
                ' This assumes the dialog returned a structure with a date. Only the date part is
                ' shown in the grid.
                CurObjects(0) = .RoadGeneralInfoObject.RoadGeneralInfoDate.Value.Date
                CurObjects(1) = .RoadGeneralInfoObject
                dgvRoadGeneralInfo.Rows.Add(CurObjects)
                ' Recomputing here keeps the visible total in step with the grid; AcceptData
                ' recomputes it again before saving.
                tbTotalLength.Text = FillTotalLength()

                btnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    'Процедура обрабатывает нажатие на кнопку редактирования позиции на вкладке "Дорожные участки".
    Private Sub btnEditRoadGeneralInfo_Click(sender As Object, e As EventArgs) Handles btnEditRoadGeneralInfo.Click
        ' The edit handlers do nothing when no row is selected or the row has no structure object.
        If dgvRoadGeneralInfo.CurrentRow Is Nothing Then Exit Sub

        Dim Object1 As RoadGeneralInfoStructure = CType(dgvRoadGeneralInfo.CurrentRow.Cells(1).Value, RoadGeneralInfoStructure)
        If Object1 Is Nothing Then Exit Sub

        With New RoadGeneralInfoAddEditForm
            .RoadGeneralInfoObject = Object1
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK = True Then
                ' Both the displayed date and the stored structure are replaced, because the
                ' dialog may return a different date.
                dgvRoadGeneralInfo.CurrentRow.Cells(0).Value = .RoadGeneralInfoObject.RoadGeneralInfoDate.Value.Date
                dgvRoadGeneralInfo.CurrentRow.Cells(1).Value = .RoadGeneralInfoObject
                tbTotalLength.Text = FillTotalLength()
                btnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    'Процедура обрабатывает нажатие на кнопку удаления позиции на вкладке "Дорожные участки".
    Private Sub btnDeleteRoadGeneralInfo_Click(sender As Object, e As EventArgs) Handles btnDeleteRoadGeneralInfo.Click
        If dgvRoadGeneralInfo.CurrentRow Is Nothing Then Exit Sub
        ' Removing a section can change which row is the latest, so the total length is recomputed
        ' after it.
        dgvRoadGeneralInfo.Rows.Remove(dgvRoadGeneralInfo.CurrentRow)
        tbTotalLength.Text = FillTotalLength()
        btnApply.Enabled = True
    End Sub

    'Процедура обрабатывает нажатие на кнопку добавления новой позиции на вкладке "Конструктивные элементы".
    Private Sub btnAddRoadConstrElements_Click(sender As Object, e As EventArgs) Handles btnAddRoadConstrElements.Click
        ' At most one structural-element row is allowed. The button is also disabled by the grid's
        ' Paint handler, and this check stops the add if the handler is called anyway.
        If dgvRoadConstrElements.Rows.Count > 0 Then Exit Sub

        With New RoadConstrElementsAddEditForm
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                Dim CurObjects(4) As Object

                ' The row layout here matches LoadData: Start, Finish and Length for display, and
                ' the full structure in column 3.
                CurObjects(0) = .RoadConstrElementsObject.Start
                CurObjects(1) = .RoadConstrElementsObject.Finish
                CurObjects(2) = .RoadConstrElementsObject.Length
                CurObjects(3) = .RoadConstrElementsObject

                dgvRoadConstrElements.Rows.Add(CurObjects)
                btnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    'Процедура обрабатывает нажатие на кнопку редактирования позиции на вкладке "Конструктивные элементы".
    Private Sub btnEditRoadConstrElements_Click(sender As Object, e As EventArgs) Handles btnEditRoadConstrElements.Click
        If dgvRoadConstrElements.CurrentRow Is Nothing Then Exit Sub

        ' The structure with its whole bridge tree goes to the dialog. On ResOK all four cells are
        ' refreshed from the dialog's object.
        Dim Object1 As RoadConstrElementsStructure = CType(dgvRoadConstrElements.CurrentRow.Cells(3).Value, RoadConstrElementsStructure)
        If Object1 Is Nothing Then Exit Sub

        With New RoadConstrElementsAddEditForm
            .RoadConstrElementsObject = Object1
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK = True Then
                dgvRoadConstrElements.CurrentRow.Cells(0).Value = .RoadConstrElementsObject.Start
                dgvRoadConstrElements.CurrentRow.Cells(1).Value = .RoadConstrElementsObject.Finish
                dgvRoadConstrElements.CurrentRow.Cells(2).Value = .RoadConstrElementsObject.Length
                dgvRoadConstrElements.CurrentRow.Cells(3).Value = .RoadConstrElementsObject

                btnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    'Процедура обрабатывает нажатие на кнопку удаления позиции на вкладке "Конструктивные элементы".
    Private Sub btnDeleteRoadConstrElements_Click(sender As Object, e As EventArgs) Handles btnDeleteRoadConstrElements.Click
        If dgvRoadConstrElements.CurrentRow Is Nothing Then Exit Sub
        ' Deleting the single row lets the Paint handler enable the add button again.
        dgvRoadConstrElements.Rows.Remove(dgvRoadConstrElements.CurrentRow)
        btnApply.Enabled = True
    End Sub

    'Процедура устанавливает активность кнопки добавления конструктивного элемента.
    Private Sub dgvRoadConstrElements_Paint(sender As Object, e As PaintEventArgs) Handles dgvRoadConstrElements.Paint
        ' Runs on every repaint of the structural-element grid, so the add button follows the row
        ' count: enabled at zero rows, disabled otherwise.
        btnAddRoadConstrElements.Enabled = True
        'Если таблица содержит более 0 строк, то добавление строк прекращается:
        If dgvRoadConstrElements.Rows.Count > 0 Then
            btnAddRoadConstrElements.Enabled = False
        End If
    End Sub

    'Процедура обрабатывает нажатие на кнопку добавления новой позиции на вкладке "Категории".
    Private Sub btnAddRoadCategoriesInfo_Click(sender As Object, e As EventArgs) Handles btnAddRoadCategoriesInfo.Click
        ' Categories are also limited to one row, but only by this check, since no Paint handler
        ' exists for their add button.
        If dgvRoadCategoriesInfos.Rows.Count > 0 Then Exit Sub

        With New RoadCategoriesInfoAddEditForm
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                Dim CurObjects(1) As Object

                ' The nullable date goes into column 0 as it is, without taking the date part,
                ' unlike the section handlers.
                CurObjects(0) = (.RoadCategoriesInfoObject.RoadCategoriesInfoDate)
                CurObjects(1) = .RoadCategoriesInfoObject

                dgvRoadCategoriesInfos.Rows.Add(CurObjects)
                btnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    'Процедура обрабатывает нажатие на кнопку редактирования позиции на вкладке "Категории".
    Private Sub btnEditRoadCategoriesInfo_Click(sender As Object, e As EventArgs) Handles btnEditRoadCategoriesInfo.Click
        If dgvRoadCategoriesInfos.CurrentRow Is Nothing Then Exit Sub
        ' Edits the single category row in place; the date and the structure with its parts are
        ' written back only on ResOK.
        Dim Object1 As RoadCategoriesInfoStructure = CType(dgvRoadCategoriesInfos.CurrentRow.Cells(1).Value, RoadCategoriesInfoStructure)
        If Object1 Is Nothing Then Exit Sub

        With New RoadCategoriesInfoAddEditForm
            .RoadCategoriesInfoObject = Object1
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK = True Then
                dgvRoadCategoriesInfos.CurrentRow.Cells(0).Value = .RoadCategoriesInfoObject.RoadCategoriesInfoDate
                dgvRoadCategoriesInfos.CurrentRow.Cells(1).Value = .RoadCategoriesInfoObject

                btnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    'Процедура обрабатывает нажатие на кнопку удаления позиции на вкладке "Категории".
    Private Sub btnDeleteRoadCategoriesInfo_Click(sender As Object, e As EventArgs) Handles btnDeleteRoadCategoriesInfo.Click
        If dgvRoadCategoriesInfos.CurrentRow Is Nothing Then Exit Sub
        ' Removing the row lets the add button create a new category entry.
        dgvRoadCategoriesInfos.Rows.Remove(dgvRoadCategoriesInfos.CurrentRow)

        btnApply.Enabled = True
    End Sub

    'Процедура сбрасывает значение поля "Поступление на баланс".
    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        ' Same clearing rule as the petition date: a Custom single-space format means no balance
        ' date and saves as empty text.
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Custom Then
            dtpOnBalanceDate.Text = ""
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
            btnApply.Enabled = True
        End If
    End Sub

    'Обработка изменения значения даты принятия объекта на баланс.
    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        ' Any change of the balance date, or closing its drop-down, marks it as set by switching
        ' back to Short.
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Short Then dtpOnBalanceDate.Format = DateTimePickerFormat.Short
        btnApply.Enabled = True
    End Sub

    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        ' Attachment helpers receive this OID, the kind "000MotorRoad", the grid and the Apply
        ' button. For a new record the OID is still empty at this point.
        Dim AttachmentSet As New AttachmentSettings With {.objectID = aOID, .objectKindID = "000MotorRoad", .BtnApply = Me.btnApply, .DGV = Me.dgvAttachments}

        AddAttachment(AttachmentSet)
    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click
        ' Edits the selected attachment with the same settings as the add button.
        Dim AttachmentSet As New AttachmentSettings With {.objectID = aOID, .objectKindID = "000MotorRoad", .BtnApply = Me.btnApply, .DGV = Me.dgvAttachments}

        UpdateAttachment(AttachmentSet)
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click
        ' Removes the selected attachment with the same settings as the add button.
        Dim AttachmentSet As New AttachmentSettings With {.objectID = aOID, .objectKindID = "000MotorRoad", .BtnApply = Me.btnApply, .DGV = Me.dgvAttachments}

        RemoveAttachment(AttachmentSet)
    End Sub
End Class
