' Reads and writes an apartment record held in the shared organisation XML document
' (MainForm.XMLOrg), checks the form's input, and keeps the apartment grid on the main form in
' step. LoadHousingStockInfo copies the nested housing-stock chain from XML into cascading combo
' boxes, and SaveHousingStockInfo rebuilds the same chain from those combos. AcceptData writes
' every field into the Apartment node, then calls the section savers, and only after that
' refreshes the grid row, because several grid cells are read back from the saved XML. The button
' handlers call ValidateData before AcceptData, and each failed check stops the save after showing
' a message.
Imports System.Xml

Partial Public Class ApartmentAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the chain housing stock → sub-kind → destination → fact and plan programs, taking the
    ''' first element at each level. A missing container or element at any level ends the load,
    ''' except the fact-program branch: if it is missing, the plan program is still read. Each ID is
    ''' matched against the DictionaryEntry.Key of the combo items. An empty ID or an ID with no
    ''' match leaves that combo as it was.
    ''' </summary>
    Private Sub LoadHousingStockInfo(ByVal xmlObject As XmlNode)
        Dim i As Integer
        Dim xmlHousingStocks As XmlNode = xmlObject.SelectSingleNode("ConstrHousingStocks")
        If xmlHousingStocks Is Nothing Then Exit Sub
        Dim xmlHousingStock As XmlNode = xmlHousingStocks.SelectSingleNode("ConstrHousingStock")
        If xmlHousingStock Is Nothing Then Exit Sub
        ' SelectSingleNode returns Nothing if the element is absent, so reading InnerText assumes
        ' that every ConstrHousingStock element has a HousingStockKindID child.
        Dim housingStockKind = xmlHousingStock.SelectSingleNode("HousingStockKindID").InnerText
        If housingStockKind <> "" Then
            For i = 0 To cbHousingStockKind.Items.Count - 1 Step 1
                If CType(cbHousingStockKind.Items(i), DictionaryEntry).Key = housingStockKind Then
                    cbHousingStockKind.SelectedIndex = i
                    ' The handler is called directly right after the selection and before the
                    ' sub-kind combo is searched, so whatever it sets up for the chosen kind is
                    ' already in place for that lookup.
                    cbHousingStockKind_SelectedIndexChanged(cbHousingStockKind, EventArgs.Empty)
                    Exit For
                End If
            Next
        End If

        ' The sub-kind level is looked for only inside the first ConstrHousingStock, so any
        ' further housing-stock elements are ignored.
        Dim xmlSubHousingStocks As XmlNode = xmlHousingStock.SelectSingleNode("ConstrSubHousingStocks")
        If xmlSubHousingStocks Is Nothing Then Exit Sub
        Dim xmlSubHousingStock As XmlNode = xmlSubHousingStocks.SelectSingleNode("ConstrSubHousingStock")
        If xmlSubHousingStock Is Nothing Then Exit Sub
        Dim subHousingStockKind = xmlSubHousingStock.SelectSingleNode("SubHousingStockKindID").InnerText
        If subHousingStockKind <> "" Then
            For i = 0 To cbSubHousingStockKind.Items.Count - 1 Step 1
                If CType(cbSubHousingStockKind.Items(i), DictionaryEntry).Key = subHousingStockKind Then
                    cbSubHousingStockKind.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        Dim xmlConstrDestinations As XmlNode = xmlSubHousingStock.SelectSingleNode("ConstrDestinations")
        If xmlConstrDestinations Is Nothing Then Exit Sub
        Dim xmlConstrDestination As XmlNode = xmlConstrDestinations.SelectSingleNode("ConstrDestination")
        If xmlConstrDestination Is Nothing Then Exit Sub
        Dim destinationID = xmlConstrDestination.SelectSingleNode("DestinationID").InnerText
        If destinationID <> "" Then
            For i = 0 To cbDestination.Items.Count - 1 Step 1
                If CType(cbDestination.Items(i), DictionaryEntry).Key = destinationID Then
                    cbDestination.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        ' Unlike the other levels, a missing fact-program container does not end the method, so
        ' the plan program below can still load.
        Dim xmlConstrFactParticipationPrograms As XmlNode = xmlConstrDestination.SelectSingleNode("ConstrFactParticipationPrograms")
        If xmlConstrFactParticipationPrograms IsNot Nothing Then
            Dim xmlConstrFactParticipationProgram As XmlNode = xmlConstrFactParticipationPrograms.SelectSingleNode("ConstrFactParticipationProgram")
            If xmlConstrFactParticipationProgram IsNot Nothing Then
                Dim constrFactParticipationProgramId = xmlConstrFactParticipationProgram.SelectSingleNode("ProgramID").InnerText
                If constrFactParticipationProgramId <> "" Then
                    For i = 0 To cbFactProgram.Items.Count - 1 Step 1
                        If CType(cbFactProgram.Items(i), DictionaryEntry).Key = constrFactParticipationProgramId Then
                            cbFactProgram.SelectedIndex = i
                            Exit For
                        End If
                    Next
                End If
            End If
        End If

        Dim xmlConstrPlanParticipationPrograms As XmlNode = xmlConstrDestination.SelectSingleNode("ConstrPlanParticipationPrograms")
        If xmlConstrPlanParticipationPrograms Is Nothing Then Exit Sub
        Dim xmlConstrPlanParticipationProgram As XmlNode = xmlConstrPlanParticipationPrograms.SelectSingleNode("ConstrPlanParticipationProgram")
        If xmlConstrPlanParticipationProgram Is Nothing Then Exit Sub
        ' The year is copied as raw text before the program ID is checked, so it is filled even
        ' when the plan program ID is empty or matches no item.
        mtbPlanProgramYear.Text = xmlConstrPlanParticipationProgram.SelectSingleNode("Year").InnerText
        Dim constrPlanParticipationProgramId = xmlConstrPlanParticipationProgram.SelectSingleNode("ProgramID").InnerText
        If constrPlanParticipationProgramId <> "" Then
            For i = 0 To cbPlanProgram.Items.Count - 1 Step 1
                If CType(cbPlanProgram.Items(i), DictionaryEntry).Key = constrPlanParticipationProgramId Then
                    cbPlanProgram.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The ObjectID and ObjectKind passed in are written only on the top ConstrHousingStock
    ''' element. Lower levels get the constant StateID instead.
    ''' </summary>
    Private Sub SaveHousingStockInfo(ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)
        ' With no housing-stock kind chosen, the stored classification is cleared. Each lower level
        ' is written only if its parent level was written. Each level's RemoveAll drops the old
        ' children and attributes before one fresh node is built from its template.
        Dim xmlConstrHousingStocks As XmlNode = xmlObject.SelectSingleNode("ConstrHousingStocks")
        ' This container must already exist in the Apartment node. AcceptData only calls this
        ' method on a node built from the apartment template or loaded from the file.
        xmlConstrHousingStocks.RemoveAll()
        If cbHousingStockKind.SelectedIndex = -1 Then Exit Sub

        ' The node is created by the shared document and appended before its InnerXml is filled
        ' from the template string. Child elements parsed from that string therefore belong to
        ' XMLOrg, and the SelectSingleNode calls below find them.
        Dim xmlConstrHousingStock As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrHousingStock", "")
        xmlConstrHousingStocks.AppendChild(xmlConstrHousingStock)
        xmlConstrHousingStock.InnerXml = MainForm.AddNodeConstrHousingStock
        xmlConstrHousingStock.SelectSingleNode("ObjectID").InnerText = objectId
        xmlConstrHousingStock.SelectSingleNode("ObjectKind").InnerText = objectKind
        ' DictionaryEntry.Key holds the stored ID in these housing-stock combos. The same
        ' convention is used when LoadHousingStockInfo matches IDs.
        xmlConstrHousingStock.SelectSingleNode("HousingStockKindID").InnerText = CType(cbHousingStockKind.SelectedItem, DictionaryEntry).Key
        
        ' The sub-kind is checked before its container is touched. With no sub-kind chosen, the
        ' templated housing stock keeps whatever empty ConstrSubHousingStocks element the template
        ' defines.
        If cbSubHousingStockKind.SelectedIndex = -1 Then Exit Sub
        ' This relies on AddNodeConstrHousingStock containing a ConstrSubHousingStocks element.
        ' Without it, SelectSingleNode returns Nothing and RemoveAll fails.
        Dim xmlSubHousingStocks As XmlNode = xmlConstrHousingStock.SelectSingleNode("ConstrSubHousingStocks")
        xmlSubHousingStocks.RemoveAll()
        Dim xmlSubHousingStock As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrSubHousingStock", "")
        xmlSubHousingStocks.AppendChild(xmlSubHousingStock)
        xmlSubHousingStock.InnerXml = MainForm.AddNodeConstrSubHousingStock
        xmlSubHousingStock.SelectSingleNode("SubHousingStockKindID").InnerText = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Key
        xmlSubHousingStock.SelectSingleNode("StateID").InnerText = "000000Actual"

        If cbDestination.SelectedIndex = -1 Then Exit Sub
        Dim xmlConstrDestinations As XmlNode = xmlSubHousingStock.SelectSingleNode("ConstrDestinations")
        xmlConstrDestinations.RemoveAll()
        Dim xmlConstrDestination As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrDestination", "")
        xmlConstrDestinations.AppendChild(xmlConstrDestination)
        xmlConstrDestination.InnerXml = MainForm.AddNodeConstrDestination
        xmlConstrDestination.SelectSingleNode("DestinationID").InnerText = CType(cbDestination.SelectedItem, DictionaryEntry).Key
        xmlConstrDestination.SelectSingleNode("StateID").InnerText = "000000Actual"

        ' The fact program is optional and does not gate the plan program. A destination with only
        ' a plan program chosen still gets its plan-program node.
        If cbFactProgram.SelectedIndex <> -1 Then
            Dim xmlConstrFactParticipationPrograms As XmlNode = xmlConstrDestination.SelectSingleNode("ConstrFactParticipationPrograms")
            xmlConstrFactParticipationPrograms.RemoveAll()
            Dim xmlConstrFactParticipationProgram As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrFactParticipationProgram", "")
            xmlConstrFactParticipationPrograms.AppendChild(xmlConstrFactParticipationProgram)
            xmlConstrFactParticipationProgram.InnerXml = MainForm.AddNodeConstrFactParticipationProgram
            xmlConstrFactParticipationProgram.SelectSingleNode("ProgramID").InnerText = CType(cbFactProgram.SelectedItem, DictionaryEntry).Key
            xmlConstrFactParticipationProgram.SelectSingleNode("StateID").InnerText = "000000Actual"
        End If

        ' The plan-program node is written whenever a program is selected, even if the year box is
        ' empty. ValidateData only requires the year while gbDestination is visible.
        If cbPlanProgram.SelectedIndex = -1 Then Exit Sub
        Dim xmlConstrPlanParticipationPrograms As XmlNode = xmlConstrDestination.SelectSingleNode("ConstrPlanParticipationPrograms")
        xmlConstrPlanParticipationPrograms.RemoveAll()
        Dim xmlConstrPlanParticipationProgram As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrPlanParticipationProgram", "")
        xmlConstrPlanParticipationPrograms.AppendChild(xmlConstrPlanParticipationProgram)
        xmlConstrPlanParticipationProgram.InnerXml = MainForm.AddNodeConstrPlanParticipationProgram
        xmlConstrPlanParticipationProgram.SelectSingleNode("ProgramID").InnerText = CType(cbPlanProgram.SelectedItem, DictionaryEntry).Key
        xmlConstrPlanParticipationProgram.SelectSingleNode("StateID").InnerText = "000000Actual"
        ' The masked box's Text is stored as it is, so any formatting the mask leaves in the text
        ' ends up in the XML.
        xmlConstrPlanParticipationProgram.SelectSingleNode("Year").InnerText = mtbPlanProgramYear.Text
    End Sub

    ''' <summary>
    ''' Fills the shared address document once and then lists its countries in cbCountry. The user
    ''' file Data\Address.xml comes first and Data\default\Address.xml is the fallback. Either file
    ''' is read only while the document element has no children, so an address document that is
    ''' already loaded is reused instead of being read again.
    ''' </summary>
    Private Sub LoadAddress()
        Dim XMLAddressFi As System.IO.FileInfo = New System.IO.FileInfo(MainForm.aPath & "\Data\Address.xml")
        ' The Else branch runs both when the user file is missing and when the document is already
        ' filled. The same emptiness check inside it stops a second load in the second case.
        If XMLAddressFi.Exists And (Not MainForm.XMLAddress.DocumentElement.HasChildNodes()) Then
            Using XMLAddressFs As System.IO.FileStream = XMLAddressFi.OpenRead()
                MainForm.XMLAddress.Load(XMLAddressFs)
            End Using
        Else
            XMLAddressFi = New System.IO.FileInfo(MainForm.aPath & "\Data\default\Address.xml")
            If XMLAddressFi.Exists And (Not MainForm.XMLAddress.DocumentElement.HasChildNodes()) Then
                Using XMLAddressFs As System.IO.FileStream = XMLAddressFi.OpenRead()
                    MainForm.XMLAddress.Load(XMLAddressFs)
                End Using
            End If
        End If
        ' Reached after both attempts. If neither file existed, the user sees a critical message
        ' and the country list is left as it was.
        If MainForm.XMLAddress.DocumentElement.HasChildNodes = False Then MsgBox("Ошибка открытия справочника адресов!", MsgBoxStyle.Critical) : Exit Sub

        Me.cbCountry.Items.Clear()
        Dim XMLCountryNodes As XmlNodeList = CType(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrCountryRoot/AddrCountry")
        Dim i As Integer
        For i = 0 To XMLCountryNodes.Count - 1
            ' Here the display name is the Key and the country OID is the Value, the reverse of
            ' the housing-stock combos. AcceptData therefore stores .Value for the address combos.
            cbCountry.Items.Add(New System.Collections.DictionaryEntry(XMLCountryNodes.Item(i).Item("Name").InnerText, XMLCountryNodes.Item(i).Item("OID").InnerText))
            ' Events are pumped on items 0, 50, 100 and so on, which keeps the form responsive
            ' while a long list fills. A final pump follows the loop.
            If i Mod 50 = 0 Then Windows.Forms.Application.DoEvents()
        Next i
        Windows.Forms.Application.DoEvents()
        cbCountry.DisplayMember = "Key"
        cbCountry.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Commits the form to XMLOrg. An empty aOID means a new apartment: an OID is generated, a
    ''' templated Apartment node is appended, and a grid row is added. Otherwise the existing grid
    ''' row is located by its OID. Both paths then fill the same node, write the nested sections,
    ''' refresh the grid row, and record the before and after XML in the history.
    ''' </summary>
    Private Sub AcceptData()
        Dim NewXMLObjectNode, XMLObjectNode As Xml.XmlNode
        ' The ten entries match the grid's ten columns. Columns 2, 7 and 8 are left empty here and
        ' filled later from MainForm.GetAddress, GetCost and GetDate once the XML has been saved.
        Dim NewXMLCadNodeStr(9) As String
        Dim OldXMLObjectNodeStr As String = ""
        Dim aState As String
        Dim ind As Integer

        If aOID = "" Then
            ' The OID is generated from the list of existing Apartment nodes, so it has to be
            ' produced before the new node is appended.
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/Apartments/Apartment"))

            NewXMLObjectNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Apartment", "")
            NewXMLObjectNode.InnerXml = MainForm.AddNodeApart
            NewXMLObjectNode.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/Apartments").AppendChild(NewXMLObjectNode)

            NewXMLCadNodeStr(0) = aOID
            NewXMLCadNodeStr(1) = TextBoxApartmentName.Text
            NewXMLCadNodeStr(2) = ""
            NewXMLCadNodeStr(3) = TextBoxSubNumber.Text
            NewXMLCadNodeStr(4) = MaskedTextBox3.Text
            NewXMLCadNodeStr(5) = TextBoxInventaryNo.Text
            NewXMLCadNodeStr(6) = MaskedTextBox17.Text
            NewXMLCadNodeStr(7) = ""
            NewXMLCadNodeStr(8) = ""
            NewXMLCadNodeStr(9) = RTB_Reason.Text
            ' Rows.Add returns the new row's index, which the refresh code at the end of this
            ' method writes into.
            ind = MainForm.DGV_Apartment.Rows.Add(NewXMLCadNodeStr)

            aState = "append"
            MainForm.SetOrgIsEdited(True)
        Else
            For i2 As Integer = 0 To MainForm.DGV_Apartment.Rows.Count - 1
                ' The row is found by matching column 0 against aOID. The loop stops at the first
                ' match.
                If MainForm.DGV_Apartment.Rows(i2).Cells(0).Value.ToString = aOID Then ind = MainForm.DGV_Apartment.Rows(i2).Index : Exit For
            Next
            aState = "modify"
            MainForm.SetOrgIsEdited(False)
        End If

        ' The XPath picks the OID element whose text equals aOID, and the record is that element's
        ' parent. For a new apartment this is the node appended above.
        XMLObjectNode = MainForm.XMLOrg.SelectSingleNode("meta/Apartments/Apartment/OID[. ='" & aOID & "']")
        If XMLObjectNode Is Nothing = False Then
            XMLObjectNode = XMLObjectNode.ParentNode
            ' The old InnerXml is taken before any field changes so that AddToHistory receives the
            ' true before state. For a new record, this is the template with only the OID filled
            ' in.
            OldXMLObjectNodeStr = XMLObjectNode.InnerXml
            XMLObjectNode.SelectSingleNode("ApartmentName").InnerText = TextBoxApartmentName.Text
            ' For these dictionary combos the stored ID is the entry's Value. FloorPosID below
            ' uses Key instead, so each combo has to keep the convention it was filled with.
            XMLObjectNode.SelectSingleNode("ApartmentDestID").InnerText = CType(ComboBox10.SelectedItem, DictionaryEntry).Value
            XMLObjectNode.SelectSingleNode("SubNumber").InnerText = TextBoxSubNumber.Text
            XMLObjectNode.SelectSingleNode("RegisterNo").InnerText = MaskedTextBox3.Text
            XMLObjectNode.SelectSingleNode("CadNo").InnerText = TextBoxCadNo.Text
            XMLObjectNode.SelectSingleNode("InventaryNo").InnerText = TextBoxInventaryNo.Text
            XMLObjectNode.SelectSingleNode("ObjectNo").InnerText = MaskedTextBox6.Text
            XMLObjectNode.SelectSingleNode("NumberFloor").InnerText = mtbNumberFloor.Text
            XMLObjectNode.SelectSingleNode("CapitalGroupID").InnerText = ComboBox11.Text
            XMLObjectNode.SelectSingleNode("IsDelete").InnerText = "0"
            XMLObjectNode.SelectSingleNode("CapitalGroupID").InnerText = ComboBox11.Text
            XMLObjectNode.SelectSingleNode("DeclareSpace").InnerText = MaskedTextBox17.Text
            XMLObjectNode.SelectSingleNode("LivingSpace").InnerText = MaskedTextBox16.Text
            XMLObjectNode.SelectSingleNode("Exh").InnerText = MaskedTextBox15.Text
            XMLObjectNode.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text
            XMLObjectNode.SelectSingleNode("AmortNorma").InnerText = MaskedTextBox22.Text
            If CB_Move.SelectedIndex <> -1 Then XMLObjectNode.SelectSingleNode("Move").InnerText = CType(CB_Move.SelectedItem, DictionaryEntry).Value Else XMLObjectNode.SelectSingleNode("Move").InnerText = ""
            XMLObjectNode.SelectSingleNode("Reason").InnerText = RTB_Reason.Text

            If CB_OKOF.SelectedIndex <> -1 Then XMLObjectNode.SelectSingleNode("OKOF").InnerText = CType(CB_OKOF.SelectedItem, DictionaryEntry).Value Else XMLObjectNode.SelectSingleNode("OKOF").InnerText = ""

            If cbFloorPos.SelectedIndex <> -1 Then
                XMLObjectNode.SelectSingleNode("FloorPosID").InnerText = CType(cbFloorPos.SelectedItem, DictionaryEntry).Key
            Else
                XMLObjectNode.SelectSingleNode("FloorPosID").InnerText = ""
            End If

            ' The date pickers mark "no date" by a format other than Long. That case stores an
            ' empty string. Otherwise the date part is turned into text by Visual Basic's implicit
            ' Date-to-String conversion.
            If dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
                XMLObjectNode("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
            Else
                XMLObjectNode("OnBalanceDate").InnerText = ""
            End If

            If DTP_PetitionDate.Format = DateTimePickerFormat.Long Then
                XMLObjectNode.SelectSingleNode("PetitionDate").InnerText = DTP_PetitionDate.Value.Date
            Else
                XMLObjectNode.SelectSingleNode("PetitionDate").InnerText = ""
            End If

            XMLObjectNode.SelectSingleNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text

            XMLObjectNode.SelectSingleNode("PostIndex").InnerText = mtbIndex.Text
            XMLObjectNode.SelectSingleNode("House").InnerText = tbHouse.Text
            XMLObjectNode.SelectSingleNode("Building").InnerText = tbBuilding.Text
            XMLObjectNode.SelectSingleNode("Corpus").InnerText = tbCorpus.Text
            XMLObjectNode.SelectSingleNode("Flat").InnerText = tbFlat.Text
            XMLObjectNode.SelectSingleNode("Description").InnerText = tbAddrDescription.Text
            ' Each address level stores its selected OID, or an empty string when nothing is
            ' selected, so a level that was cleared also clears the saved value.
            If cbCountry.SelectedIndex <> -1 Then XMLObjectNode.SelectSingleNode("CountryID").InnerText = CType(cbCountry.SelectedItem, DictionaryEntry).Value Else XMLObjectNode.SelectSingleNode("CountryID").InnerText = ""
            If cbProvince.SelectedIndex <> -1 Then XMLObjectNode.SelectSingleNode("ProvinceID").InnerText = CType(cbProvince.SelectedItem, DictionaryEntry).Value Else XMLObjectNode.SelectSingleNode("ProvinceID").InnerText = ""
            If cbRegion.SelectedIndex <> -1 Then XMLObjectNode.SelectSingleNode("RegionID").InnerText = CType(cbRegion.SelectedItem, DictionaryEntry).Value Else XMLObjectNode.SelectSingleNode("RegionID").InnerText = ""
            If cbLocality.SelectedIndex <> -1 Then XMLObjectNode.SelectSingleNode("LocalityID").InnerText = CType(cbLocality.SelectedItem, DictionaryEntry).Value Else XMLObjectNode.SelectSingleNode("LocalityID").InnerText = ""
            If cbStreet.SelectedIndex <> -1 Then XMLObjectNode.SelectSingleNode("StreetID").InnerText = CType(cbStreet.SelectedItem, DictionaryEntry).Value Else XMLObjectNode.SelectSingleNode("StreetID").InnerText = ""

            ' The section savers run only after the scalar fields are written. They all receive
            ' the same Apartment node, the OID and the same object-kind constant.
            SaveHousingStockInfo(XMLObjectNode, aOID, "000000001856")
            GeneralUtils.SaveCosts(dgvCosts, XMLObjectNode, aOID, "000000001856")
            GeneralUtils.SaveLaws(dgvLaws, XMLObjectNode, aOID, "000000001856")
            GeneralUtils.SaveTechPassports(dgvTechPassports, XMLObjectNode, aOID, "000000001856")
            GeneralUtils.SaveCadPassports(dgvCadPassports, XMLObjectNode, aOID, "000000001856")
            GeneralUtils.SaveConstrElems(dgvConstrElems, XMLObjectNode, aOID, "000000001856")
            GeneralUtils.SaveAttachments(dgvAttachments, XMLObjectNode, aOID, "000000001856")

            MainForm.DGV_Apartment.Rows(ind).Cells(1).Value = TextBoxApartmentName.Text
            ' Address, cost and date are read back from the XML that was just saved. For that
            ' reason these cells are set only after the section savers have run.
            MainForm.DGV_Apartment.Rows(ind).Cells(2).Value = MainForm.GetAddress("Apartment", aOID)
            MainForm.DGV_Apartment.Rows(ind).Cells(3).Value = TextBoxSubNumber.Text
            MainForm.DGV_Apartment.Rows(ind).Cells(4).Value = MaskedTextBox3.Text
            MainForm.DGV_Apartment.Rows(ind).Cells(5).Value = TextBoxInventaryNo.Text
            MainForm.DGV_Apartment.Rows(ind).Cells(6).Value = MaskedTextBox17.Text
            MainForm.DGV_Apartment.Rows(ind).Cells(7).Value = MainForm.GetCost("Apartment", aOID)
            MainForm.DGV_Apartment.Rows(ind).Cells(8).Value = MainForm.GetDate("Apartment", aOID)
            MainForm.DGV_Apartment.Rows(ind).Cells(9).Value = RTB_Reason.Text

            If IsRefreshStats Then
                ' Called only when IsRefreshStats is set, with the pending cost updates and
                ' parameter count. Those three values are reset afterwards whether the refresh ran
                ' or not, so they never carry over to the next save.
                MainForm.RefreshStatLabelDop("meta/Apartments/Apartment", aOID, BCostUpdate, DCostUpdate, ParamCount, "Apartment", MainForm.L_Apartment_Stat)
            End If
            BCostUpdate = Nothing
            DCostUpdate = Nothing
            ParamCount = 0
            MainForm.AddToHistory(aState, "Apartment", OldXMLObjectNodeStr, XMLObjectNode.InnerXml)
        End If
    End Sub

    ''' <summary>
    ''' Checks the fields that are always required, returning False at the first one that is empty:
    ''' the name, the ComboBox10 selection, and the destination text when the destination group is
    ''' shown.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim tbres As Boolean = True
        If TextBoxApartmentName.Text = "" Then tbres = False : Return tbres
        If ComboBox10.SelectedIndex = -1 Then tbres = False : Return tbres
        If gbDestination.Visible Then
            If cbDestination.Text = "" Then tbres = False : Return tbres
        End If
        Return tbres
    End Function

    ''' <summary>
    ''' Returns False when another Apartment node already has the same non-empty inventory number.
    ''' The record being edited is skipped by its OID. An empty number always passes. For example,
    ''' with "INV-5" already stored on the record with OID X, editing X passes, but entering "INV-5"
    ''' on any other record fails.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim XMLObjectNodes As XmlNodeList
        XMLObjectNodes = MainForm.XMLOrg.SelectNodes("meta/Apartments/Apartment")
        CheckInventoryNo = True
        If Not String.IsNullOrEmpty(TextBoxInventaryNo.Text) Then
            If XMLObjectNodes Is Nothing = False Then
                Dim i As Integer
                For i = 0 To XMLObjectNodes.Count - 1 Step 1
                    ' For a new apartment aOID is still empty, so no node is skipped and every
                    ' stored number is compared.
                    If XMLObjectNodes.Item(i).SelectSingleNode("OID").InnerText = aOID Then Continue For
                    If XMLObjectNodes.Item(i).SelectSingleNode("InventaryNo").InnerText = TextBoxInventaryNo.Text Then
                        CheckInventoryNo = False
                        Exit For
                    End If
                Next
            End If
        End If
    End Function

    ''' <summary>
    ''' Used when Button1 is pressed with nothing left to apply. The result defaults to True through
    ''' the function name. Only a "Специализированный" kind with no sub-kind returns False.
    ''' </summary>
    Private Function ValidateNotChangedData() As Boolean
        ValidateNotChangedData = True

        If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "" Then
            MsgBox("Поле ""Подвид жилищного фонда"" не заполнено.", MsgBoxStyle.Information)
            Return False
        End If

        ' The special-laws check only shows a warning. It does not change the result, so the form
        ' still closes.
        If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "Служебные жилые помещения" Then
            Dim error_text = GeneralUtils.ValidateSpecificLaws(dgvLaws)
            If Not String.IsNullOrEmpty(error_text) Then
                MsgBox(error_text, MsgBoxStyle.Exclamation)
            End If
        End If
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order and returns False at the first failure after showing its
    ''' message. In order: required fields, a unique inventory number, a change reason for a stored
    ''' record, no housing-stock fields unless the purpose is "Жилое", a sub-kind for the
    ''' specialised kind, a plan year when a plan program is chosen, and floor data when an address
    ''' is entered.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim valid As Boolean = True

        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            valid = False
            Return valid
        End If

        If Not CheckInventoryNo() Then
            MsgBox("Данный инвентарный номер уже используется.", MsgBoxStyle.Information)
            valid = False
            Return valid
        End If

        ' A twelve-character aOID counts as an existing record, and then the change-reason field
        ' must be filled. A new record still has an empty aOID when this runs.
        If Not String.IsNullOrEmpty(aOID) And aOID.Length = "12" Then
            If rtbChangeReason.Text = "" Then MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.Information) : valid = False : Return valid
        End If

        If ComboBox10.Text <> "Жилое" Then
            If cbHousingStockKind.Text <> "" Or cbSubHousingStockKind.Text <> "" Then
                MsgBox("Для вида назначения объекта не ""Жилое"" запрещается заполнение полей ""Вид жилищного фонда"", ""Подвид жилищного фонда"".", MsgBoxStyle.Information) : valid = False : Return valid
            End If
        End If

        If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "" Then
            MsgBox("Поле ""Подвид жилищного фонда"" не заполнено.", MsgBoxStyle.Information) : valid = False : Return valid
        End If

        If gbDestination.Visible Then
            If cbPlanProgram.Text <> "" And mtbPlanProgramYear.Text = "" Then
                MsgBox("Поле ""Год"" не заполнено.", MsgBoxStyle.Information) : valid = False : Return valid
            End If
        End If

        ' As in ValidateNotChangedData, a laws problem only shows a warning and leaves valid True.
        If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "Служебные жилые помещения" Then
            Dim error_text = GeneralUtils.ValidateSpecificLaws(dgvLaws)
            If Not String.IsNullOrEmpty(error_text) Then
                MsgBox(error_text, MsgBoxStyle.Exclamation)
            End If
        End If

        ' This check applies only while cbFloorPos is enabled. Filling any single address field
        ' then makes both the floor number and the floor position required, and the same message
        ' is shown for either one missing.
        If cbFloorPos.Enabled Then
            If mtbIndex.Text <> "" Or cbCountry.Text <> "" Or cbProvince.Text <> "" Or
               cbRegion.Text <> "" Or cbLocality.Text <> "" Or cbStreet.Text <> "" Or
               tbHouse.Text <> "" Or tbBuilding.Text <> "" Or tbCorpus.Text <> "" Or
               tbFlat.Text <> "" Or tbAddrDescription.Text <> "" Then
                If mtbNumberFloor.Text = "" Then
                    MsgBox("Необходимо заполнить поля ""Тип этажа"" и ""Этаж"".", MsgBoxStyle.Information) : valid = False : Return valid
                Else
                    If cbFloorPos.Text = "" Then
                        MsgBox("Необходимо заполнить поля ""Тип этажа"" и ""Этаж"".", MsgBoxStyle.Information) : valid = False : Return valid
                    End If
                End If
            End If
        End If

        Return valid
    End Function

    ''' <summary>
    ''' Button3 being enabled means there are changes not yet applied. In that case the full
    ''' validation and save run before closing. Otherwise only the light checks run. A failed check
    ''' keeps the form open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button3.Enabled Then
            If Not ValidateData() Then Exit Sub
            AcceptData()
        Else
            If Not ValidateNotChangedData() Then Exit Sub
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without validating or writing anything, so changes not yet applied are lost.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the changes and keeps the form open. Disabling Button3 afterwards makes a following
    ''' Button1 skip AcceptData, so the same changes are not saved twice.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        If Not ValidateData() Then Exit Sub
        AcceptData()
        Button3.Enabled = False
    End Sub
End Class
