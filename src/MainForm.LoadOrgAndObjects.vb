' Loads the organisation card from an XML file into the main form, then fills the form's controls
' and estate grids from it. LoadOrg reads the card into the shared XMLOrg document, upgrading it
' when CheckVersion rejects its version. It then copies organisation details, staff and postal
' address into controls and calls LoadEstate. Combo boxes are set by finding the item whose
' DictionaryEntry value matches a stored code and then calling that combo's handler directly. The
' per-kind loaders walk their XMLOrg node lists, load attachments, apply filterSettings, add grid
' rows, total the costs and append a StatObject to ListStatsObjects. RefreshStatLabel recounts one
' kind against the search box text.
Option Explicit On

Imports System.Linq
Imports System.Xml
Imports System.IO
Imports EstateCard.Домен
Imports EstateCard.Домен.DTO
Imports EstateCard.Импорт
Imports Microsoft.Reporting.WinForms
Imports ImapX
Imports NLog
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ClearAll and XMLOrg.RemoveAll run first, so a second load replaces the previous card instead
    ''' of merging into it. If nothing can be loaded, the method shows an error and returns before
    ''' any control is filled and before LoadEstate runs.
    ''' </summary>
    Private Sub LoadOrg()
        ClearAll()
        XMLOrg.RemoveAll()
        ' DoEvents lets the form process pending messages after clearing, before the file is read.
        Application.DoEvents()

        ' The working card lives at aPath\Data\Org.xml. The FileStream is closed by Using as soon
        ' as Load returns.
        Dim xfi = New FileInfo(aPath + "\Data\Org.xml")
        If xfi.Exists Then
            Using fs As FileStream = xfi.OpenRead()
                XMLOrg.Load(fs)
            End Using
        Else
            ' With no working copy, the template in Data\default is copied to the working path and
            ' loaded from there. The save after an upgrade therefore writes to the copy, and the
            ' template stays unchanged. If the template is missing too, XMLOrg stays empty and the
            ' check below stops the load.
            Dim ifi = New FileInfo(aPath + "\Data\default\Org.xml")
            If ifi.Exists Then
                ifi.CopyTo(xfi.FullName)
                Using fs As FileStream = xfi.OpenRead()
                    XMLOrg.Load(fs)
                End Using
            End If
        End If

        ' A document with no child nodes means neither file was found, so the error box is shown
        ' and loading ends here.
        If (Not XMLOrg.HasChildNodes) Then
            MsgBox("Ошибка открытия файла!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim xnode As XmlNode = Nothing
        Dim i As Integer

        ' CheckRegion runs only when a MainOrg element exists, and it receives that element's
        ' text.
        If XMLOrg.SelectSingleNode("meta/MainOrg") IsNot Nothing Then
            CheckRegion(XMLOrg.SelectSingleNode("meta/MainOrg").InnerText)
        End If

        ' The root must have a version child. New Version throws unless its text is a dotted
        ' number such as 1.2.3.
        Dim newVersion As New Version(XMLOrg.DocumentElement("version").InnerText)
        If Not CheckVersion(newVersion) Then
            ' CardUpgrader changes XMLOrg in memory, and the file is saved only when Upgrade
            ' returns True. The version is then read again. If it is still rejected, a message
            ' shows both versions, but loading carries on with the card as it is.
            Dim upgrader = New CardUpgrader(XMLOrg)
            If upgrader.Upgrade() Then
                XMLOrg.Save(aPath + "\Data\Org.xml")
            End If
            newVersion = New Version(XMLOrg.DocumentElement("version").InnerText)
            If Not CheckVersion(newVersion) Then
                MsgBox("Версия файла " & newVersion.ToString & ", требуется версия " & My.Application.Info.Version.ToString, MsgBoxStyle.Critical)
            End If
        End If
        ' Organisation fields are filled only when meta/Org exists and has an OID child.
        ' SmallName, Name, Inn, KPP, RegNo, OkpoValue, SoatoValue, OkfsValue, OkopfValue, Date and
        ' CardUnloadDate are then read with no null check, so each must be present.
        xnode = XMLOrg.SelectSingleNode("meta/Org")
        If ((xnode IsNot Nothing) AndAlso (xnode("OID") IsNot Nothing)) Then
            MaskedTextBox1.Text = xnode("SmallName").InnerText
            MaskedTextBox4.Text = xnode("Name").InnerText
            mtbInn.Text = xnode("Inn").InnerText
            mtbKpp.Text = xnode("KPP").InnerText
            mtbOgrn.Text = xnode("RegNo").InnerText
            MaskedTextBox5.Text = xnode("OkpoValue").InnerText
            ' A non-empty OktmoCode takes priority and is matched directly against the cbOktmo
            ' values. OktmoValue drives the search only when the code is missing or empty. When
            ' OktmoValue is non-empty, it is also shown in mtbOktmoValue.
            Dim octmoCode As Object = xnode("OktmoCode")
            Dim useCode = (octmoCode IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(octmoCode.InnerText))
            Dim octmoValue As Object = xnode("OktmoValue")
            Dim useValue = (octmoValue IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(octmoValue.InnerText))
            If useValue Then mtbOktmoValue.Text = octmoValue.InnerText
            If useCode Then
                ' The first item whose value equals the code is selected, its handler is invoked,
                ' and the search stops. With no match, the combo keeps its current selection.
                For i = 0 To cbOktmo.Items.Count - 1
                    If DirectCast(cbOktmo.Items(i), DictionaryEntry).Value = octmoCode.InnerText Then
                        cbOktmo.SelectedIndex = i
                        cbOktmo_SelectedIndexChanged(cbOktmo, Nothing)
                        Exit For
                    End If
                Next
            ElseIf useValue Then
                ' In the fallback, each combo value is looked up through FindStatInfo in
                ' OrgStat/Oktmo, and the item is chosen when the record's Code equals OktmoValue.
                ' For example, if item 3's value maps to a record whose Code equals the stored
                ' value, index 3 is selected and the loop ends. Items with no record are skipped.
                For i = 0 To cbOktmo.Items.Count - 1
                    Dim sOKTMO = CStr(DirectCast(cbOktmo.Items(i), DictionaryEntry).Value)
                    Dim rStatInf = FindStatInfo("OrgStat", "Oktmo", sOKTMO)
                    If rStatInf IsNot Nothing Then
                        If rStatInf.Code = octmoValue.InnerText Then
                            cbOktmo.SelectedIndex = i
                            cbOktmo_SelectedIndexChanged(cbOktmo, Nothing)
                            Exit For
                        End If
                    End If
                Next
            End If


            ' The SOATO value is both shown in mtbOkatoValue and used as the key for selecting a
            ' cbOkato item.
            Dim soatovalue As Object = xnode("SoatoValue").InnerText
            mtbOkatoValue.Text = soatovalue
            For i = 0 To cbOkato.Items.Count - 1
                If DirectCast(cbOkato.Items(i), DictionaryEntry).Value = soatovalue Then
                    cbOkato.SelectedIndex = i
                    cbOkato_SelectedIndexChanged(cbOkato, Nothing)
                    Exit For
                End If
            Next

            ' LoadActivity receives the same meta/Org node.
            LoadActivity(xnode)

            ' The OKFS text box is filled first, and its text then serves as the key for matching
            ' cbOkfs items.
            mtbOkfsValue.Text = xnode("OkfsValue").InnerText

            For i = 0 To cbOkfs.Items.Count - 1
                If DirectCast(cbOkfs.Items(i), DictionaryEntry).Value = mtbOkfsValue.Text Then
                    cbOkfs.SelectedIndex = i
                    cbOkfs_SelectedIndexChanged(cbOkfs, Nothing)
                    Exit For
                End If
            Next

            mtbOkopf.Text = xnode("OkopfValue").InnerText
            For i = 0 To cbOkopf.Items.Count - 1
                If DirectCast(cbOkopf.Items(i), DictionaryEntry).Value = mtbOkopf.Text Then
                    cbOkopf.SelectedIndex = i
                    ' For cbOkopf, the Leave handler is called after selection rather than a
                    ' SelectedIndexChanged handler.
                    cbOkopf_Leave(cbOkopf, Nothing)
                    Exit For
                End If
            Next
            ' Date is used when it is non-empty, and CardUnloadDate only when Date is empty. The
            ' text is converted implicitly on assignment to DateTimePicker.Value, so it must parse
            ' as a date.
            If xnode("Date").InnerText <> "" Then
                DateTimePicker1.Value = xnode("Date").InnerText
            Else
                If xnode("CardUnloadDate").InnerText <> "" Then
                    DateTimePicker1.Value = xnode("CardUnloadDate").InnerText
                End If
            End If
        End If
        ' Each OrgStaff row is compared with two fixed JobRole codes: the first fills the director
        ' controls and the second the sub-director controls. If several rows share a code, later
        ' rows overwrite earlier ones, so the last row wins. Rows with other codes are ignored.
        Dim onode = XMLOrg.SelectNodes("meta/OrgStaffs/OrgStaff")

        If onode IsNot Nothing Then
            For i = 0 To onode.Count - 1
                If onode(i).SelectSingleNode("JobRole").InnerText = "0000JobRol00" Then
                    ComboBox11.Text = onode(i).SelectSingleNode("Job").InnerText
                    TextBoxEmployeeDirector.Text = onode(i).SelectSingleNode("Employee").InnerText
                    TextBoxContactAddrValueDirector.Text = onode(i).SelectSingleNode("ContactAddrValue").InnerText
                End If
                If onode(i).SelectSingleNode("JobRole").InnerText = "0000JobRol02" Then
                    TextBoxEmloyeeSubDirector.Text = onode(i).SelectSingleNode("Employee").InnerText
                    TextBoxContactAddrValueSubDirector.Text = onode(i).SelectSingleNode("ContactAddrValue").InnerText
                End If
            Next
        End If

        ' The address is filled only when PostAddr has a PostIndex child. Country, province,
        ' region, locality and street are selected in that order, and an empty ID skips that
        ' combo. The handler call after each of the first four runs before the next combo's items
        ' are searched. Street gets no handler call.
        xnode = XMLOrg.SelectSingleNode("meta/PostAddr")
        If xnode IsNot Nothing AndAlso (xnode("PostIndex") IsNot Nothing) Then
            MaskedTextBox6.Text = xnode("PostIndex").InnerText
            Dim countryId = xnode("CountryID").InnerText
            If Not String.IsNullOrEmpty(countryId) Then
                For i = 0 To ComboBox1.Items.Count - 1
                    If DirectCast(ComboBox1.Items(i), DictionaryEntry).Value = countryId Then
                        ComboBox1.SelectedIndex = i
                        ComboBox1_SelectedIndexChanged(ComboBox1, Nothing)
                        Exit For
                    End If
                Next
            End If
            Dim provinceId = xnode("ProvinceID").InnerText
            If Not String.IsNullOrEmpty(provinceId) Then
                For i = 0 To ComboBox2.Items.Count - 1
                    If DirectCast(ComboBox2.Items(i), DictionaryEntry).Value = provinceId Then
                        ComboBox2.SelectedIndex = i
                        ComboBox2_SelectedIndexChanged(ComboBox2, Nothing)
                        Exit For
                    End If
                Next
            End If
            Dim regionId = xnode("RegionID").InnerText
            If Not String.IsNullOrEmpty(regionId) Then
                For i = 0 To ComboBox3.Items.Count - 1
                    If DirectCast(ComboBox3.Items(i), DictionaryEntry).Value = regionId Then
                        ComboBox3.SelectedIndex = i
                        ComboBox3_SelectedIndexChanged(ComboBox3, Nothing)
                        Exit For
                    End If
                Next
            End If

            Dim localityId = xnode("LocalityID").InnerText
            If Not String.IsNullOrEmpty(localityId) Then
                For i = 0 To ComboBox4.Items.Count - 1
                    If DirectCast(ComboBox4.Items(i), DictionaryEntry).Value = localityId Then
                        ComboBox4.SelectedIndex = i
                        ComboBox4_SelectedIndexChanged(ComboBox4, Nothing)
                        Exit For
                    End If
                Next
            End If


            Dim streetId = xnode("StreetID").InnerText
            If Not String.IsNullOrEmpty(streetId) Then
                For i = 0 To ComboBox5.Items.Count - 1
                    If DirectCast(ComboBox5.Items(i), DictionaryEntry).Value = streetId Then
                        ComboBox5.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If

            ' House, Building, Corpus, Flat and Description are read with no null check, so the
            ' PostAddr node must contain all of them.
            TextBox_PostAddr_House.Text = xnode("House").InnerText
            TextBox_PostAddr_Building.Text = xnode("Building").InnerText
            TextBox_PostAddr_Corpus.Text = xnode("Corpus").InnerText
            TextBox_PostAddr_Flat.Text = xnode("Flat").InnerText
            TextBox_PostAddr_Description.Text = xnode("Description").InnerText
        End If

        xnode = XMLOrg.SelectSingleNode("meta/EstateCharacteristic/BalanceCostValue")
        If (xnode IsNot Nothing) Then

        End If
        ' LoadEstate is reached only after a successful load, because the earlier Exit Sub skips
        ' it.
        LoadEstate()
    End Sub

    ''' <summary>
    ''' Rebuilds one kind's statistics label from the search box. The name argument picks the
    ''' compared element: Model for Transport, ApartmentName for Apartment, Name for the other
    ''' listed kinds. Any other name returns without touching the label. A node counts when the
    ''' uppercased element text contains the uppercased search text, and only counted nodes add to
    ''' the costs.
    ''' </summary>
    Public Sub RefreshStatLabel(path As String, name As String, label As Label)
        Dim count As Integer = 0
        Dim i As Integer
        Dim BCostEx As Double = 0
        Dim DCostEx As Double = 0
        Dim list As XmlNodeList
        Dim findedString As String = FindEdit.Text.ToUpper
        ' When the box holds exactly this fixed text, the filter becomes empty. Every string
        ' contains the empty string, so every node then counts.
        If findedString = "ПОИСК ИМУЩЕСТВА ПО ВСЕМ РЕЕСТРАМ" Then findedString = ""

        Dim parameter As String

        Select Case name
            Case "Building"
                parameter = "Name"
            Case "Transport"
                parameter = "Model"
            Case "Barn"
                parameter = "Name"
            Case "Communication"
                parameter = "Name"
            Case "Stuff"
                parameter = "Name"
            Case "Apartment"
                parameter = "ApartmentName"
            Case "UnderConstruction"
                parameter = "Name"
            Case "IntellectualPropertyItem"
                parameter = "Name"
            Case Else
                Exit Sub
        End Select
        ' The caller supplies the XPath. The label is rewritten only when SelectNodes returns a
        ' list.
        list = XMLOrg.SelectNodes(path)
        If list IsNot Nothing Then
            For i = 0 To list.Count - 1
                If (list.Item(i).SelectSingleNode(parameter).InnerText.ToUpper.Contains(findedString)) Then
                    count += 1
                    ' The running totals are rounded to two decimals after each addition, so a
                    ' small part is dropped at every step. For example, 10.00 plus 0.004 stays 10.
                    BCostEx = Math.Round(BCostEx + GetCostEx(name, list.Item(i).SelectSingleNode("OID").InnerText), 2)
                    DCostEx = Math.Round(DCostEx + GetCostDEx(name, list.Item(i).SelectSingleNode("OID").InnerText), 2)
                End If
            Next
            ' For example, 10 nodes at the path with 3 matches gives "Объектов 3 из 10" followed
            ' by the two cost totals.
            label.Text = "Объектов " + count.ToString() + " из " _
                            + list.Count.ToString() + ".  Стоимость (действ./ост.): " _
                            + BCostEx.ToString + " / " + DCostEx.ToString + "р."
        End If
    End Sub

    ''' <summary>
    ''' This only forwards to UpdateStats. Note that the argument order changes, with name moved
    ''' ahead of aOID, and 0 is passed in the seventh position.
    ''' </summary>
    Public Sub RefreshStatLabelDop(path As String, aOID As String, bCost As Decimal, dCost As Decimal, pCount As Integer, name As String, label As Label)
        UpdateStats(path, name, aOID, bCost, dCost, pCount, 0, label)
    End Sub

    ''' <summary>
    ''' Each Attachments/Attachment child becomes an AttachmentInfo appended to the shared
    ''' Attachments list. Nothing is cleared here, so each call adds to what earlier calls loaded.
    ''' When OrgIsEdited is True, the method returns without reading anything. Name, ObjectID,
    ''' FileName and ObjectKindID are required elements, while OID, Description and Unloaded are
    ''' optional.
    ''' </summary>
    Private Sub LoadAttachments(xmlObject As XmlNode)
        If OrgIsEdited Then Exit Sub
        Dim subcount As Object = xmlObject.SelectNodes("Attachments/Attachment")
        If (subcount Is Nothing) Then Return
        For i As Integer = 0 To subcount.Count - 1
            Dim xAttachment As XmlNode = subcount.Item(i)
            Dim rAttachment As New AttachmentInfo With {
                .Name = xAttachment("Name").InnerText,
                .ObjectID = xAttachment("ObjectID").InnerText,
                .FileName = xAttachment("FileName").InnerText,
                .ObjectKindID = xAttachment("ObjectKindID").InnerText
            }
            Dim node As XmlElement = xAttachment("OID")
            If node IsNot Nothing Then
                rAttachment.OID = node.InnerText
            End If
            node = xAttachment("Description")
            If node IsNot Nothing Then
                rAttachment.Description = node.InnerText
            End If
            node = xAttachment("Unloaded")
            If node IsNot Nothing Then
                ' CBool accepts "True", "False" or numeric text and throws on anything else.
                rAttachment.Unloaded = CBool(node.InnerText)
            End If
            ' When not marked unloaded, the file bytes are read from
            ' root\ObjectKindID\ObjectID\FileName. For example, kind K, object 7 and file a.pdf
            ' give root\K\7\a.pdf. File.ReadAllBytes throws if that file is missing.
            If Not rAttachment.Unloaded Then
                Dim dirRoot = GetRootAttachments()
                Dim dirKind = Path.Combine(dirRoot, rAttachment.ObjectKindID)
                Dim dirObject = Path.Combine(dirKind, rAttachment.ObjectID)
                Dim filePath = Path.Combine(dirObject, rAttachment.FileName)
                rAttachment.Data = File.ReadAllBytes(filePath)
            End If
            Attachments.Add(rAttachment)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds DGV_Building from meta/Buildings/Building. Attachments are loaded for every node
    ''' before filtering, so objects hidden by the filter still have their attachments in the list.
    ''' Counts and totals cover only the rows shown, while the label's second number is the full
    ''' node count.
    ''' </summary>
    Private Sub LoadBuildings()
        Dim subcount As XmlNodeList
        Dim i As Integer
        Dim Arr(9) As String
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка зданий"
        DGV_Building.Rows.Clear()
        Dim globalCounter As Integer = 0
        Dim globalBCost = 0.0
        Dim globalDCost = 0.0
        subcount = XMLOrg.SelectNodes("meta/Buildings/Building")
        If subcount Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = subcount.Count
        For i = 0 To subcount.Count - 1
            ' The bar's Value is set to the index before the node is processed, so it peaks at
            ' Maximum minus one.
            tspbEstateLoading.Value = i
            Dim loadXmlObject As XmlNode = subcount.Item(i)
            Dim aOID As String = loadXmlObject("OID").InnerText
            LoadAttachments(loadXmlObject)
            Dim bName = filterSettings.ByName
            Dim bShowObjectsWithInvalidCosts = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(bName) Then
                ' Both the element text and ByName (in GetFilterSettings) are uppercased, so case
                ' does not matter. An object is hidden only when neither Name nor InventaryNo
                ' contains the filter.
                Dim b1 = Not loadXmlObject("Name").InnerText.ToUpper.Contains(bName)
                Dim b2 = Not loadXmlObject("InventaryNo").InnerText.ToUpper.Contains(bName)
                If b1 And b2 Then
                    Continue For
                End If
            End If

            ' In invalid-costs mode, only objects that GeneralUtils flags are kept. Combined with
            ' the name filter, an object must pass both checks to appear.
            If bShowObjectsWithInvalidCosts Then
                If Not GeneralUtils.IsObjectWithInvalidCosts(loadXmlObject) Then
                    Continue For
                End If
            End If

            ' Arr's ten slots match the grid's columns in order. The same array is refilled on
            ' each pass, and Rows.Add copies its values into a new row.
            Arr(0) = aOID
            Arr(1) = loadXmlObject("Name").InnerText
            Arr(2) = GetAddress("Building", aOID)
            Arr(3) = loadXmlObject("RegisterNo").InnerText
            Arr(4) = loadXmlObject("InventaryNo").InnerText
            Arr(5) = loadXmlObject("BuildYear").InnerText
            Arr(6) = loadXmlObject("DeclareSpace").InnerText
            Arr(7) = GetCost("Building", aOID)
            Arr(8) = GetDate("Building", aOID)
            Arr(9) = loadXmlObject("Reason").InnerText
            DGV_Building.Rows.Add(Arr)
            globalCounter += 1
            globalBCost = Math.Round(globalBCost + GetCostEx("Building", aOID), 2)
            globalDCost = Math.Round(globalDCost + GetCostDEx("Building", aOID), 2)
            ' DoEvents after each row lets the grid and progress bar repaint during a long load.
            Application.DoEvents()
        Next
        DGV_Building.AutoResizeRows()
        DGV_Building.Select()
        ' For example, 12 buildings with 4 passing the filters gives "Объектов 4 из 12", followed
        ' by the totals of those 4.
        L_Building_Stat.Text = "Объектов " + globalCounter.ToString() + " из " _
                        + subcount.Count.ToString() + ".  Стоимость (действ./ост.): " _
                        + globalBCost.ToString + " / " + globalDCost.ToString + "р."
        ' A new StatObject is appended on every call, so loading twice leaves two Building entries
        ' in ListStatsObjects.
        Dim statObj As New StatObject
        statObj.Name = "Building"
        statObj.Count = globalCounter
        statObj.BCost = CDec(globalBCost)
        statObj.DCost = CDec(globalDCost)
        ListStatsObjects.Add(statObj)
    End Sub

    ''' <summary>
    ''' Follows the same steps as LoadBuildings for DGV_UnderConstruction, but the columns show
    ''' StartConstructionDate and Power instead of BuildYear and DeclareSpace.
    ''' </summary>
    Private Sub LoadUnderConstructions()
        Dim subcount As XmlNodeList
        Dim i As Integer
        Dim Arr(9) As String
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка объектов незаверщенного строительства"
        DGV_UnderConstruction.Rows.Clear()
        Dim globalCounter As Integer = 0
        Dim globalBCost = 0.0
        Dim globalDCost = 0.0
        subcount = XMLOrg.SelectNodes("meta/UnderConstructions/UnderConstruction")
        If subcount Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = subcount.Count
        For i = 0 To subcount.Count - 1
            tspbEstateLoading.Value = i
            Dim loadXmlObject As XmlNode = subcount.Item(i)
            Dim aOID As String = loadXmlObject("OID").InnerText
            LoadAttachments(loadXmlObject)
            Dim bName = filterSettings.ByName
            Dim bShowObjectsWithInvalidCosts = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(bName) Then
                Dim b1 = Not loadXmlObject("Name").InnerText.ToUpper.Contains(bName)
                Dim b2 = Not loadXmlObject("InventaryNo").InnerText.ToUpper.Contains(bName)
                If b1 And b2 Then
                    Continue For
                End If
            End If

            If bShowObjectsWithInvalidCosts Then
                ' A node is skipped only when none of the three checks flags it. For example, an
                ' object flagged only by the project-cost check is still shown.
                If (Not GeneralUtils.IsObjectWithInvalidCosts(loadXmlObject)) And (Not GeneralUtils.IsUnderConstructionWithInvalidBudgetOrRealCosts(loadXmlObject)) And (Not GeneralUtils.IsUnderConstructionWithInvalidProjectCosts(loadXmlObject)) Then
                    Continue For
                End If
            End If
            Arr(0) = aOID
            Arr(1) = loadXmlObject("Name").InnerText
            Arr(2) = GetAddress("UnderConstruction", aOID)
            Arr(3) = loadXmlObject("RegisterNo").InnerText
            Arr(4) = loadXmlObject("InventaryNo").InnerText
            Arr(5) = loadXmlObject("StartConstructionDate").InnerText
            Arr(6) = loadXmlObject("Power").InnerText
            Arr(7) = GetCost("UnderConstruction", aOID)
            Arr(8) = GetDate("UnderConstruction", aOID)
            Arr(9) = loadXmlObject("Reason").InnerText
            DGV_UnderConstruction.Rows.Add(Arr)
            globalCounter += 1
            globalBCost = Math.Round(globalBCost + GetCostEx("UnderConstruction", aOID), 2)
            globalDCost = Math.Round(globalDCost + GetCostDEx("UnderConstruction", aOID), 2)
            Application.DoEvents()
        Next
        DGV_UnderConstruction.AutoResizeRows()
        DGV_UnderConstruction.Select()
        L_UnderConstruction_Stat.Text = "Объектов " + globalCounter.ToString() + " из " _
                        + subcount.Count.ToString() + ".  Стоимость (действ./ост.): " _
                        + globalBCost.ToString + " / " + globalDCost.ToString + "р."
        Dim statObj As New StatObject
        statObj.Name = "UnderConstruction"
        statObj.Count = globalCounter
        statObj.BCost = CDec(globalBCost)
        statObj.DCost = CDec(globalDCost)
        ListStatsObjects.Add(statObj)
    End Sub

    ''' <summary>
    ''' Follows the same steps as LoadBuildings for dgvMotorRoad, with eight columns and no address
    ''' or declared-space column.
    ''' </summary>
    Private Sub LoadMotorRoad()
        Dim subcount As XmlNodeList
        Dim i As Integer
        Dim Arr(7) As String
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка автомобильных дорог"
        dgvMotorRoad.Rows.Clear()
        Dim globalCounter As Integer = 0
        Dim globalBCost = 0.0
        Dim globalDCost = 0.0
        subcount = XMLOrg.SelectNodes("meta/MotorRoads/MotorRoad")
        If subcount Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = subcount.Count
        For i = 0 To subcount.Count - 1
            tspbEstateLoading.Value = i
            Dim loadXmlObject As XmlNode = subcount.Item(i)
            Dim aOID As String = loadXmlObject("OID").InnerText

            LoadAttachments(loadXmlObject)
            Dim bName = filterSettings.ByName
            Dim bShowObjectsWithInvalidCosts = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(bName) Then
                Dim b1 = Not loadXmlObject("Name").InnerText.ToUpper.Contains(bName)
                Dim b2 = Not loadXmlObject("InventaryNo").InnerText.ToUpper.Contains(bName)
                If b1 And b2 Then
                    Continue For
                End If
            End If

            If bShowObjectsWithInvalidCosts Then
                If Not GeneralUtils.IsObjectWithInvalidCosts(loadXmlObject) Then
                    Continue For
                End If
            End If
            ' Arr here has eight slots, matching dgvMotorRoad's column count.
            Arr(0) = aOID
            Arr(1) = loadXmlObject("Name").InnerText
            Arr(2) = loadXmlObject("RegisterNo").InnerText
            Arr(3) = loadXmlObject("InventaryNo").InnerText
            Arr(4) = loadXmlObject("BuildYear").InnerText
            Arr(5) = GetCost("MotorRoad", aOID)
            Arr(6) = GetDate("MotorRoad", aOID)
            Arr(7) = loadXmlObject("Reason").InnerText
            dgvMotorRoad.Rows.Add(Arr)
            globalCounter += 1
            globalBCost = Math.Round(globalBCost + GetCostEx("MotorRoad", aOID), 2)
            globalDCost = Math.Round(globalDCost + GetCostDEx("MotorRoad", aOID), 2)
            Application.DoEvents()
        Next
        dgvMotorRoad.AutoResizeRows()
        dgvMotorRoad.Select()
        L_MotorRoad_Stat.Text = "Объектов " + globalCounter.ToString() + " из " _
                        + subcount.Count.ToString() + ".  Стоимость (действ./ост.): " _
                        + globalBCost.ToString + " / " + globalDCost.ToString + "р."
        Dim statObj As New StatObject
        statObj.Name = "MotorRoad"
        statObj.Count = globalCounter
        statObj.BCost = CDec(globalBCost)
        statObj.DCost = CDec(globalDCost)
        ListStatsObjects.Add(statObj)
    End Sub

    ''' <summary>
    ''' Follows the same steps as LoadBuildings for DGV_Barn, with the same ten columns and the Barn
    ''' key for address, cost and date lookups.
    ''' </summary>
    Private Sub LoadBarns()
        Dim subcount As XmlNodeList
        Dim i As Integer
        Dim Arr(9) As String
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка сооружений"
        DGV_Barn.Rows.Clear()
        Dim globalCounter As Integer = 0
        Dim globalBCost = 0.0
        Dim globalDCost = 0.0
        subcount = XMLOrg.SelectNodes("meta/Barns/Barn")
        If subcount Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = subcount.Count
        For i = 0 To subcount.Count - 1
            tspbEstateLoading.Value = i
            Dim loadXmlObject As XmlNode = subcount.Item(i)
            Dim aOID As String = loadXmlObject("OID").InnerText
            LoadAttachments(loadXmlObject)
            Dim bName = filterSettings.ByName
            Dim bShowObjectsWithInvalidCosts = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(bName) Then
                Dim b1 = Not loadXmlObject("Name").InnerText.ToUpper.Contains(bName)
                Dim b2 = Not loadXmlObject("InventaryNo").InnerText.ToUpper.Contains(bName)
                If b1 And b2 Then
                    Continue For
                End If
            End If

            If bShowObjectsWithInvalidCosts Then
                If Not GeneralUtils.IsObjectWithInvalidCosts(loadXmlObject) Then
                    Continue For
                End If
            End If
            Arr(0) = aOID
            Arr(1) = loadXmlObject("Name").InnerText
            Arr(2) = GetAddress("Barn", aOID)
            Arr(3) = loadXmlObject("RegisterNo").InnerText
            Arr(4) = loadXmlObject("InventaryNo").InnerText
            Arr(5) = loadXmlObject("BuildYear").InnerText
            Arr(6) = loadXmlObject("DeclareSpace").InnerText
            Arr(7) = GetCost("Barn", aOID)
            Arr(8) = GetDate("Barn", aOID)
            Arr(9) = loadXmlObject("Reason").InnerText
            DGV_Barn.Rows.Add(Arr)
            globalCounter += 1
            globalBCost = Math.Round(globalBCost + GetCostEx("Barn", aOID), 2)
            globalDCost = Math.Round(globalDCost + GetCostDEx("Barn", aOID), 2)
            Application.DoEvents()
        Next
        DGV_Barn.AutoResizeRows()
        DGV_Barn.Select()
        L_Barn_Stat.Text = "Объектов " + globalCounter.ToString() + " из " _
                        + subcount.Count.ToString() + ".  Стоимость (действ./ост.): " _
                        + globalBCost.ToString + " / " + globalDCost.ToString + "р."
        ' As with the other kinds, each call appends a fresh Barn entry to ListStatsObjects rather
        ' than replacing an earlier one.
        Dim statObj As New StatObject
        statObj.Name = "Barn"
        statObj.Count = globalCounter
        statObj.BCost = CDec(globalBCost)
        statObj.DCost = CDec(globalDCost)
        ListStatsObjects.Add(statObj)
    End Sub

End Class
