' Loads a building's housing-stock classification and address lists from XML into combo boxes,
' validates the edited card, and writes it back into MainForm.XMLOrg and the MainForm.DGV_Building
' grid. Loading and saving walk the same nested chain: kind, then sub-kind, then destination, then
' the fact and plan programs. At each level the stored ID is matched against the Key of a combo's
' DictionaryEntry items. The OK and Apply handlers run ValidateData before AcceptData. AcceptData
' fills the Building node, calls SaveHousingStockInfo and the GeneralUtils savers, then refreshes
' the grid row, statistics and history.
Imports System.IO
Imports System.Xml

Partial Public Class BuildingAddEditForm
    Inherits System.Windows.Forms.Form

#Region "Определение настроек ОСи загрузка их в форму"

    ''' <summary>
    ''' Restores the housing-stock selections from an object node, from ConstrHousingStocks down to
    ''' the program nodes. At every level only the first child is read. A missing container stops
    ''' the walk there, and the selections already made above it stay set. When a container exists,
    ''' its node must have the ID child, because InnerText is read without a null check.
    ''' </summary>
    Private Sub LoadHousingStockInfo(ByVal xmlObject As XmlNode)

        Dim xmlLaws As XmlNode
        Dim xmlLaw As XmlNode

        Dim count As Integer
        Dim i As Integer


        '################### Виды жилого фонда ###################

        '################### Получение ключа вида жил. фонда земельного участка ###################
        xmlLaws = xmlObject.SelectSingleNode("ConstrHousingStocks")
        If xmlLaws IsNot Nothing Then

            xmlLaw = xmlLaws.SelectSingleNode("ConstrHousingStock")
            If xmlLaw IsNot Nothing Then
                Dim key As String = xmlLaw.SelectSingleNode("HousingStockKindID").InnerText
                ' Linear search for the entry whose Key equals the stored ID. With an empty ID or
                ' no match, the combo keeps whatever selection it already had.
                If key <> "" Then
                    count = cbHousingStockKind.Items.Count - 1
                    For i = 0 To count
                        If CType(cbHousingStockKind.Items(i), DictionaryEntry).Key = key Then
                            cbHousingStockKind.SelectedIndex = i
                            ' The kind handler is invoked directly after the selection and before
                            ' the sub-kind lookup below. That lookup therefore runs against the
                            ' combos as the handler leaves them.
                            cbHousingStockKind_SelectedIndexChanged(cbHousingStockKind, System.EventArgs.Empty)
                            Exit For
                        End If
                    Next
                End If

                '################### Получение ключа подвида вида жил. фонда земельного участка ###################
                Dim xmlSubHousingStock As XmlNode = xmlLaw.SelectSingleNode("ConstrSubHousingStocks")
                If xmlSubHousingStock IsNot Nothing Then
                    Dim xmlsubLaw As XmlNode = xmlSubHousingStock.SelectSingleNode("ConstrSubHousingStock")
                    If xmlsubLaw IsNot Nothing Then
                        Dim subkey As String = xmlsubLaw.SelectSingleNode("SubHousingStockKindID").InnerText
                        If subkey <> "" Then
                            ' Same Key lookup as for the kind, but no handler is called here or on
                            ' any deeper level.
                            count = cbSubHousingStockKind.Items.Count - 1
                            For i = 0 To count
                                If CType(cbSubHousingStockKind.Items(i), DictionaryEntry).Key = subkey Then
                                    cbSubHousingStockKind.SelectedIndex = i
                                    Exit For
                                End If
                            Next
                        End If

                        '################### Получение ключа назначения ОС ###################
                        Dim xmlDestinations As XmlNode = xmlsubLaw.SelectSingleNode("ConstrDestinations")
                        If xmlDestinations IsNot Nothing Then
                            Dim xmlDestination As XmlNode = xmlDestinations.SelectSingleNode("ConstrDestination")
                            If xmlDestination IsNot Nothing Then
                                ' The destination is read from the first ConstrDestination under
                                ' the sub-kind node. Both program containers hang beneath it.
                                Dim destkey As String = xmlDestination.SelectSingleNode("DestinationID").InnerText
                                If destkey <> "" Then
                                    count = cbDestination.Items.Count - 1
                                    For i = 0 To count
                                        If CType(cbDestination.Items(i), DictionaryEntry).Key = destkey Then
                                            cbDestination.SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End If

                                '################### Группы участия в программах (фактическое использование) ###################
                                Dim xmlFactProgram As XmlNode = xmlDestination.SelectSingleNode("ConstrFactParticipationPrograms")
                                If xmlFactProgram IsNot Nothing Then
                                    Dim FactProgramlaw As XmlNode = xmlFactProgram.SelectSingleNode("ConstrFactParticipationProgram")
                                    If FactProgramlaw IsNot Nothing Then
                                        Dim FactProgramKey As String = FactProgramlaw.SelectSingleNode("ProgramID").InnerText
                                        ' Группы участия в программах (фактическое использование)
                                        If FactProgramKey <> "" Then
                                            count = cbFactProgram.Items.Count - 1
                                            For i = 0 To count
                                                If CType(cbFactProgram.Items(i), DictionaryEntry).Key = FactProgramKey Then
                                                    cbFactProgram.SelectedIndex = i
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                                '################### Группы участия в программах (запланированное использование) ###################
                                Dim xmlPlanProgram As XmlNode = xmlDestination.SelectSingleNode("ConstrPlanParticipationPrograms")
                                If xmlPlanProgram IsNot Nothing Then
                                    Dim PlanProgramlaw As XmlNode = xmlPlanProgram.SelectSingleNode("ConstrPlanParticipationProgram")
                                    If PlanProgramlaw IsNot Nothing Then
                                        'Год программы
                                        mtbPlanProgramYear.Text = PlanProgramlaw.SelectSingleNode("Year").InnerText
                                        Dim PlanProgramKey As String = PlanProgramlaw.SelectSingleNode("ProgramID").InnerText
                                        ' Группы участия в программах (запланированное использование)
                                        If PlanProgramKey <> "" Then
                                            count = cbPlanProgram.Items.Count - 1
                                            For i = 0 To count
                                                If CType(cbPlanProgram.Items(i), DictionaryEntry).Key = PlanProgramKey Then
                                                    cbPlanProgram.SelectedIndex = i
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                End If


                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
#End Region

#Region "Сохранение настроек в xml организации"

    ''' <summary>
    ''' Writes the nested chain kind &gt; sub-kind &gt; destination &gt; fact/plan program. Each
    ''' level is written only when its combo has a selection and its parent level was written. With
    ''' no kind selected, the stored chain is cleared.
    ''' </summary>
    Private Sub SaveHousingStockInfo(ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)

        ' Сохраняем вид ЖФ для ОС
        If cbHousingStockKind.SelectedIndex <> -1 Then
            ' ConstrHousingStocks must already exist in the object node, since it is used without
            ' a null check.
            Dim xmlLaws As XmlNode = xmlObject.SelectSingleNode("ConstrHousingStocks")

            ' RemoveAll drops every existing child and attribute, so only the single entry built
            ' below remains. The same clear-and-rebuild is repeated at each deeper level.
            xmlLaws.RemoveAll()
            Dim xmlLaw As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrHousingStock", "")
            xmlLaws.AppendChild(xmlLaw)
            ' InnerXml fills the new element from MainForm's template. The template must contain
            ' ObjectID, ObjectKind, HousingStockKindID and ConstrSubHousingStocks, because those
            ' are looked up next without null checks.
            xmlLaw.InnerXml = MainForm.AddNodeConstrHousingStock()

            xmlLaw.SelectSingleNode("ObjectID").InnerText = objectId
            xmlLaw.SelectSingleNode("ObjectKind").InnerText = objectKind
            ' The selected entry's Key is stored here, which is the same member
            ' LoadHousingStockInfo compares against when restoring.
            xmlLaw.SelectSingleNode("HousingStockKindID").InnerText = CType(cbHousingStockKind.SelectedItem, DictionaryEntry).Key

            ' Сохраняем подвид ЖФ для ОС
            If cbSubHousingStockKind.SelectedIndex <> -1 Then
                Dim xmlSubHousingStock As XmlNode = xmlLaw.SelectSingleNode("ConstrSubHousingStocks")

                xmlSubHousingStock.RemoveAll()
                Dim xmlsubLaw As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrSubHousingStock", "")
                xmlSubHousingStock.AppendChild(xmlsubLaw)
                ' This template must supply SubHousingStockKindID, StateID and ConstrDestinations
                ' for the lookups that follow.
                xmlsubLaw.InnerXml = MainForm.AddNodeConstrSubHousingStock()

                xmlsubLaw.SelectSingleNode("SubHousingStockKindID").InnerText = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Key
                ' Every level below the kind receives this same fixed StateID literal.
                xmlsubLaw.SelectSingleNode("StateID").InnerText = "000000Actual"

                ' Сохраняем разрешенное использование ОС
                If cbDestination.SelectedIndex <> -1 Then
                    Dim xmlDestinations As XmlNode = xmlsubLaw.SelectSingleNode("ConstrDestinations")

                    xmlDestinations.RemoveAll()
                    Dim xmlDestination As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrDestination", "")
                    xmlDestinations.AppendChild(xmlDestination)
                    ' This template must supply DestinationID, StateID and both program
                    ' containers.
                    xmlDestination.InnerXml = MainForm.AddNodeConstrDestination()

                    xmlDestination.SelectSingleNode("DestinationID").InnerText = CType(cbDestination.SelectedItem, DictionaryEntry).Key
                    xmlDestination.SelectSingleNode("StateID").InnerText = "000000Actual"

                    ' Сохраняем Группы участия в программах (фактическое использование)
                    If cbFactProgram.SelectedIndex <> -1 Then
                        Dim xmlFactProgram As XmlNode = xmlDestination.SelectSingleNode("ConstrFactParticipationPrograms")

                        xmlFactProgram.RemoveAll()
                        Dim xmlFactProgramlaw As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrFactParticipationProgram", "")
                        xmlFactProgram.AppendChild(xmlFactProgramlaw)
                        xmlFactProgramlaw.InnerXml = MainForm.AddNodeConstrFactParticipationProgram()

                        xmlFactProgramlaw.SelectSingleNode("ProgramID").InnerText = CType(cbFactProgram.SelectedItem, DictionaryEntry).Key
                        xmlFactProgramlaw.SelectSingleNode("StateID").InnerText = "000000Actual"
                    End If

                    ' Сохраняем Группы участия в программах (запланированное использование)
                    If cbPlanProgram.SelectedIndex <> -1 Then
                        Dim xmlPlanProgram As XmlNode = xmlDestination.SelectSingleNode("ConstrPlanParticipationPrograms")

                        xmlPlanProgram.RemoveAll()
                        Dim xmlPlanProgramlaw As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrPlanParticipationProgram", "")
                        xmlPlanProgram.AppendChild(xmlPlanProgramlaw)
                        xmlPlanProgramlaw.InnerXml = MainForm.AddNodeConstrPlanParticipationProgram()

                        xmlPlanProgramlaw.SelectSingleNode("ProgramID").InnerText = CType(cbPlanProgram.SelectedItem, DictionaryEntry).Key
                        xmlPlanProgramlaw.SelectSingleNode("StateID").InnerText = "000000Actual"
                        ' The year text is stored exactly as typed; no format check happens here.
                        xmlPlanProgramlaw.SelectSingleNode("Year").InnerText = mtbPlanProgramYear.Text
                    End If
                End If
            End If
        Else
            ' With no kind selected, the whole stored chain is emptied, since the deeper levels
            ' are written only beneath a kind.
            xmlObject.SelectSingleNode("ConstrHousingStocks").RemoveAll()
        End If
    End Sub

#End Region

#Region "Адрес"

    ''' <summary>
    ''' Fills MainForm.XMLAddress only while its root element has no children, then loads the
    ''' country combo from it. MainForm.XMLAddress is shared, so the files are read at most once
    ''' while it holds content.
    ''' </summary>
    Private Sub LoadAddress()

        Dim addressDocPath As New FileInfo(MainForm.aPath & "\Data\Address.xml")

        ' If the data file exists and nothing is loaded, that file is read. Otherwise the default
        ' copy is tried, again only while the document is empty. A document that already has
        ' content skips both reads.
        If addressDocPath.Exists And Not MainForm.XMLAddress.DocumentElement.HasChildNodes Then
            Using fs As FileStream = addressDocPath.OpenRead()
                MainForm.XMLAddress.Load(fs)
            End Using
        Else
            Dim addressDefaultDocPath As New FileInfo(MainForm.aPath & "\Data\default\Address.xml")

            If addressDefaultDocPath.Exists And Not MainForm.XMLAddress.DocumentElement.HasChildNodes Then
                Using fs As FileStream = addressDefaultDocPath.OpenRead()
                    MainForm.XMLAddress.Load(fs)
                End Using
            End If
        End If

        ' Neither file produced content, so the user is told and the country combo is left
        ' unfilled.
        If MainForm.XMLAddress.DocumentElement.HasChildNodes = False Then
            MsgBox("Ошибка открытия справочника адресов!", MsgBoxStyle.Critical)
            Return
        End If

        cbCountry.Items.Clear()
        Dim dataList As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrCountryRoot/AddrCountry")
        Dim i As Integer
        For i = 0 To dataList.Count - 1
            ' Each entry has Name as Key and OID as Value. With DisplayMember Key and ValueMember
            ' Value, the combo shows names, while AcceptData reads the OID from Value for
            ' CountryID.
            cbCountry.Items.Add(New DictionaryEntry(dataList.Item(i)("Name").InnerText, dataList.Item(i)("OID").InnerText))
            ' DoEvents runs when i is 0, 50, 100 and so on. This lets the window process messages
            ' during a long list without paying that cost on every item.
            If i Mod 50 = 0 Then Application.DoEvents()
        Next
        cbCountry.DisplayMember = "Key"
        cbCountry.ValueMember = "Value"
    End Sub

#End Region

#Region "Прием и сохранение изменений сделанных в карточке ОС"

    ''' <summary>
    ''' Copies the form into the Building node for aOID, creating the node and a grid row when aOID
    ''' is empty. Then it refreshes the row, statistics and history. Any exception is shown with its
    ''' full text, and changes already written to the XML before the failure stay in place.
    ''' </summary>
    Private Sub AcceptData()
        Try
            Dim xmlBuildingNode As XmlNode
            ' Ten values, one per grid column. Index 0 is the OID, which the modify branch uses to
            ' find this row again.
            Dim fieldValues(0 To 9) As String
            Dim before As String
            ' Заполняем общие поля

            Dim rowNum As Integer
            Dim aType As String
            ' An empty aOID means a new building. An OID is generated from the existing Building
            ' nodes, and a template node is appended under meta/Buildings. Because aOID is set
            ' here, a later save from the same form takes the modify branch.
            If aOID = "" Then
                aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/Buildings/Building"))

                'Добавляем корневой элемент - Building
                xmlBuildingNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Building", "")
                xmlBuildingNode.InnerXml = MainForm.AddNodeBuilding()
                xmlBuildingNode("OID").InnerText = aOID

                MainForm.XMLOrg.SelectSingleNode("meta/Buildings").AppendChild(xmlBuildingNode)

                'Готовим строку для DGV 
                fieldValues(0) = aOID
                fieldValues(1) = TextBoxName.Text
                ' Columns 2, 7 and 8 start empty. They are filled after the saves below from
                ' MainForm.GetAddress, GetCost and GetDate.
                fieldValues(2) = ""

                fieldValues(3) = MaskedTextBox3.Text
                fieldValues(4) = TextBoxInventaryNo.Text
                fieldValues(5) = MaskedTextBox6.Text 'Год постройки
                fieldValues(6) = MaskedTextBox17.Text
                fieldValues(7) = ""
                fieldValues(8) = ""
                fieldValues(9) = RTB_Reason.Text

                ' Rows.Add returns the new row's index, which is used to update that same row
                ' after saving.
                rowNum = MainForm.DGV_Building.Rows.Add(CType(fieldValues, Object()))
                aType = "append"
                MainForm.SetOrgIsEdited(True)
            Else
                ' Finds the grid row whose first cell holds this OID.
                For i As Integer = 0 To MainForm.DGV_Building.Rows.Count - 1
                    If MainForm.DGV_Building.Rows(i).Cells(0).Value.ToString = aOID Then
                        rowNum = MainForm.DGV_Building.Rows(i).Index
                        Exit For
                    End If
                Next
                aType = "modify"
                MainForm.SetOrgIsEdited(False)

            End If
            ' The XPath selects the OID element whose text equals aOID, and its parent is the
            ' Building node. With no match, the method returns before anything is written.
            xmlBuildingNode = MainForm.XMLOrg.SelectSingleNode("meta/Buildings/Building/OID[. ='" & aOID & "']")

            If xmlBuildingNode Is Nothing Then Return
            xmlBuildingNode = xmlBuildingNode.ParentNode

            ' Snapshot of the node before any edit. It is paired with the edited content in
            ' AddToHistory, so it has to be taken before the first field is set.
            before = xmlBuildingNode.InnerXml

            xmlBuildingNode("Name").InnerText = TextBoxName.Text
            ' cbBuildingDest has no unselected branch; CheckText requires a selection, so
            ' ValidateData must run first.
            xmlBuildingNode("BuildingDestID").InnerText = CType(cbBuildingDest.SelectedItem, DictionaryEntry).Value
            ' Optional combos write an empty string when unselected, so clearing a selection also
            ' clears the stored value.
            If CB_Move.SelectedIndex <> -1 Then
                xmlBuildingNode("Move").InnerText = CType(CB_Move.SelectedItem, DictionaryEntry).Value
            Else
                xmlBuildingNode("Move").InnerText = ""
            End If

            xmlBuildingNode("Reason").InnerText = RTB_Reason.Text
            If CB_OKOF.SelectedIndex <> -1 Then
                xmlBuildingNode("OKOF").InnerText = CType(CB_OKOF.SelectedItem, DictionaryEntry).Value
            Else
                xmlBuildingNode("OKOF").InnerText = ""
            End If

            ' A DateTimePicker cannot be empty, so a format other than Long means no date, and an
            ' empty string is stored. The Date value is turned into a string by implicit
            ' conversion under the current culture.
            If dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
                xmlBuildingNode("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
            Else
                xmlBuildingNode("OnBalanceDate").InnerText = ""
            End If

            If DTP_PetitionDate.Format = DateTimePickerFormat.Long Then
                xmlBuildingNode("PetitionDate").InnerText = DTP_PetitionDate.Value.Date
            Else
                xmlBuildingNode("PetitionDate").InnerText = ""
            End If
            xmlBuildingNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text

            xmlBuildingNode("RegisterNo").InnerText = MaskedTextBox3.Text
            ' These elements are reset to empty on every save, whatever they held before.
            xmlBuildingNode("UnderConstructionID").InnerText = ""
            xmlBuildingNode("PlaceCount").InnerText = MaskedTextBox7.Text
            xmlBuildingNode("BuildYear").InnerText = MaskedTextBox6.Text
            xmlBuildingNode("FloorCount").InnerText = MaskedTextBox18.Text
            xmlBuildingNode("MapImageURL").InnerText = ""
            xmlBuildingNode("Litera").InnerText = TextBoxLitera.Text
            xmlBuildingNode("MainBuildingID").InnerText = ""
            xmlBuildingNode("MunicipalPlaceCount").InnerText = MaskedTextBox8.Text
            xmlBuildingNode("CadNo").InnerText = TextBoxCadNo.Text
            xmlBuildingNode("InventaryNo").InnerText = TextBoxInventaryNo.Text
            xmlBuildingNode("MapImage").InnerText = ""
            xmlBuildingNode("HeatingKindID").InnerText = ""
            xmlBuildingNode("TranspAccesKindID").InnerText = ""
            xmlBuildingNode("CeilingHeightKindID").InnerText = ""

            ' IsDelete is set to "0" on every save.
            xmlBuildingNode("IsDelete").InnerText = "0"

            ' The combo's display text is stored here, not a DictionaryEntry value.
            xmlBuildingNode("CapitalGroupID").InnerText = ComboBox11.Text
            xmlBuildingNode("DeclareSpace").InnerText = MaskedTextBox17.Text
            xmlBuildingNode("LivingSpace").InnerText = MaskedTextBox16.Text
            xmlBuildingNode("Exh").InnerText = MaskedTextBox15.Text
            xmlBuildingNode("Volume").InnerText = MaskedTextBox19.Text
            xmlBuildingNode("AmortNorma").InnerText = MaskedTextBox22.Text

            xmlBuildingNode("ChangeReason").InnerText = rtbChangeReason.Text
            ' Почтовый адрес
            xmlBuildingNode("PostIndex").InnerText = mtbIndex.Text
            xmlBuildingNode("House").InnerText = TextBox_PostAddr_House.Text
            xmlBuildingNode("Building").InnerText = TextBox_PostAddr_Building.Text
            xmlBuildingNode("Corpus").InnerText = TextBox_PostAddr_Corpus.Text
            xmlBuildingNode("Flat").InnerText = TextBox_PostAddr_Flat.Text
            xmlBuildingNode("Description").InnerText = TextBox_PostAddr_Description.Text

            ' Each address level stores the selected entry's Value, which is the OID placed there
            ' by LoadAddress and cbCountry_SelectedIndexChanged, or an empty string when nothing
            ' is chosen.
            If cbCountry.SelectedIndex <> -1 Then
                xmlBuildingNode.SelectSingleNode("CountryID").InnerText = CType(cbCountry.SelectedItem, DictionaryEntry).Value
            Else
                xmlBuildingNode.SelectSingleNode("CountryID").InnerText = ""
            End If
            If cbProvince.SelectedIndex <> -1 Then
                xmlBuildingNode.SelectSingleNode("ProvinceID").InnerText = CType(cbProvince.SelectedItem, DictionaryEntry).Value
            Else
                xmlBuildingNode.SelectSingleNode("ProvinceID").InnerText = ""
            End If
            If cbRegion.SelectedIndex <> -1 Then
                xmlBuildingNode.SelectSingleNode("RegionID").InnerText = CType(cbRegion.SelectedItem, DictionaryEntry).Value
            Else
                xmlBuildingNode.SelectSingleNode("RegionID").InnerText = ""
            End If
            If cbLocality.SelectedIndex <> -1 Then
                xmlBuildingNode.SelectSingleNode("LocalityID").InnerText = CType(cbLocality.SelectedItem, DictionaryEntry).Value
            Else
                xmlBuildingNode.SelectSingleNode("LocalityID").InnerText = ""
            End If
            If cbStreet.SelectedIndex <> -1 Then
                xmlBuildingNode.SelectSingleNode("StreetID").InnerText = CType(cbStreet.SelectedItem, DictionaryEntry).Value
            Else
                xmlBuildingNode.SelectSingleNode("StreetID").InnerText = ""
            End If

            ' The same aOID and object-kind literal are passed to SaveHousingStockInfo and every
            ' GeneralUtils saver below.
            SaveHousingStockInfo(xmlBuildingNode, aOID, "000000001854")

            ' Сохраняем состав элементов ОС
            GeneralUtils.SaveCosts(dgvCosts, xmlBuildingNode, aOID, "000000001854")
            ' Сохраняем правоустанавливающие документы
            GeneralUtils.SaveLaws(dgvLaws, xmlBuildingNode, aOID, "000000001854")
            ' Сохраняем технический паспорт
            GeneralUtils.SaveTechPassports(dgvTechPassports, xmlBuildingNode, aOID, "000000001854")
            ' Сохраняем кадастровый паспорт
            GeneralUtils.SaveCadPassports(dgvCadPassports, xmlBuildingNode, aOID, "000000001854")
            ' Сохраняем хар-ки конструктивных элементов
            GeneralUtils.SaveConstrElems(dgvConstrElems, xmlBuildingNode, aOID, "000000001854")
            ' Сохраняем вложения
            GeneralUtils.SaveAttachments(dgvAttachments, xmlBuildingNode, aOID, "000000001854")

            ' The cells are refreshed only after all saves, so GetAddress, GetCost and GetDate
            ' work from the node as just written. For a new row, this replaces the empty
            ' placeholders set earlier.
            MainForm.DGV_Building.Rows(rowNum).Cells(1).Value = TextBoxName.Text
            MainForm.DGV_Building.Rows(rowNum).Cells(2).Value = MainForm.GetAddress("Building", aOID)
            MainForm.DGV_Building.Rows(rowNum).Cells(3).Value = MaskedTextBox3.Text
            MainForm.DGV_Building.Rows(rowNum).Cells(4).Value = TextBoxInventaryNo.Text
            MainForm.DGV_Building.Rows(rowNum).Cells(5).Value = MaskedTextBox6.Text
            MainForm.DGV_Building.Rows(rowNum).Cells(6).Value = MaskedTextBox17.Text
            MainForm.DGV_Building.Rows(rowNum).Cells(7).Value = MainForm.GetCost("Building", aOID)
            MainForm.DGV_Building.Rows(rowNum).Cells(8).Value = MainForm.GetDate("Building", aOID)
            MainForm.DGV_Building.Rows(rowNum).Cells(9).Value = RTB_Reason.Text

            ' Обновляем общую стоимость и количество объектов в статистике

            If IsRefreshStats Then
                ' Statistics are refreshed only when IsRefreshStats is set. The three inputs are
                ' cleared below in either case, so the next save starts without them.
                MainForm.RefreshStatLabelDop("meta/Buildings/Building", aOID, BCostUpdate, DCostUpdate, ParamCount, "Building", MainForm.L_Building_Stat)
            End If

            BCostUpdate = Nothing
            DCostUpdate = Nothing
            ParamCount = Nothing

            ' aType is "append" or "modify", as chosen at the top, and the history gets the before
            ' and after InnerXml.
            MainForm.AddToHistory(aType, "Building", before, xmlBuildingNode.InnerXml)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Проверка обязательности данных"

    ''' <summary>
    ''' Returns False when the name is empty or no building destination is chosen. The destination
    ''' text is required only while gbDestination is visible. For example, a name and destination
    ''' set with gbDestination hidden gives True even with cbDestination empty.
    ''' </summary>
    Private Function CheckText() As Boolean
        CheckText = True
        If TextBoxName.Text = "" Then
            CheckText = False
        Else
            If cbBuildingDest.SelectedIndex = -1 Then
                CheckText = False
            Else
                If gbDestination.Visible Then
                    If cbDestination.Text = "" Then
                        CheckText = False
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' An empty inventory number always passes. Otherwise the result is False when a Building node
    ''' with a different OID has exactly the same InventaryNo text. The building's own node is
    ''' skipped, so re-saving an unchanged number passes. Every Building node must have OID and
    ''' InventaryNo children.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim checker As Integer
        Dim xmlBuildingCheck As XmlNodeList = MainForm.XMLOrg.SelectNodes("meta/Buildings/Building")

        CheckInventoryNo = True
        If Not String.IsNullOrEmpty(TextBoxInventaryNo.Text) Then
            If xmlBuildingCheck IsNot Nothing Then
                For checker = 0 To xmlBuildingCheck.Count - 1
                    If xmlBuildingCheck.Item(checker).SelectSingleNode("OID").InnerText = aOID Then
                        Continue For
                    End If
                    If xmlBuildingCheck.Item(checker).SelectSingleNode("InventaryNo").InnerText = TextBoxInventaryNo.Text Then
                        CheckInventoryNo = False
                        Exit For
                    End If
                Next
            End If
        End If
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: required fields, inventory uniqueness, change reason, housing
    ''' fields on non-residential use, missing sub-kind, plan year, then the laws check. Each
    ''' failure shows its message and returns False. The final laws check only warns.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ValidateData = True
        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            ValidateData = False
        Else
            ' Проверка на соответствие инвентарных номеров
            If CheckInventoryNo() = False Then
                MsgBox("Данный инвентарный номер уже используется.", MsgBoxStyle.Information)
                ValidateData = False
            Else
                ' Проверка на наличие основания изменения
                If (Not String.IsNullOrEmpty(aOID)) And aOID.Length = "12" Then
                    If rtbChangeReason.Text = "" Then
                        MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.Information)
                        ValidateData = False
                        Exit Function
                    End If
                End If

                ' Если вид назначения не "Жилое", то поля "Вид жилищного фонда" и "Подвид жилищного фонда" должны быть пустыми.
                If cbBuildingDest.Text <> "Жилое" Then
                    If cbHousingStockKind.Text <> "" Or cbSubHousingStockKind.Text <> "" Then
                        MsgBox("Для вида назначения объекта не ""Жилое"" запрещается заполнение полей ""Вид жилищного фонда"", ""Подвид жилищного фонда"".", MsgBoxStyle.Information)
                        ValidateData = False
                        Exit Function
                    End If
                End If
                ' Если Вид жилищного фонда объекта = "Специализированный", то поле "Подвид жилищного фонда" должно быть заполнено.
                If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "" Then
                    MsgBox("Поле ""Подвид жилищного фонда"" не заполнено.", MsgBoxStyle.Information)
                    ValidateData = False
                Else
                    ' Группы участия в программах (запланированное использование). Если, одно из полей: "Группы участия в программах (запланированное использование)" - заполнено, а - поле "Год" не заполнено, то выводить.
                    If gbDestination.Visible Then
                        If cbPlanProgram.Text <> "" And mtbPlanProgramYear.Text = "" Then
                            MsgBox("Поле ""Год"" не заполнено.", MsgBoxStyle.Information)
                            ValidateData = False
                            Exit Function
                        End If
                    End If
                    ' Если Вид жилищного фонда объекта = "Специализированный", подвид жилищного фонда объекта "Служебные жилые помещения", то в разделе "Правоустанавливающий документ" должно присутствовать значение "Постановление" вида документа. При отсутствии указанного вида выдается сообщение пользователю: 
                    If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "Служебные жилые помещения" Then
                        ' ValidateSpecificLaws returns a message string. A non-empty message is
                        ' shown as a warning, but ValidateData stays True, so saving goes ahead.
                        Dim gridValidation As String = GeneralUtils.ValidateSpecificLaws(dgvLaws)
                        If Not String.IsNullOrEmpty(gridValidation) Then
                            MsgBox(gridValidation, MsgBoxStyle.Exclamation)
                        End If
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' The lighter check used by OK when no unsaved edits are pending. Only a missing sub-kind for
    ''' "Специализированный" blocks closing, and the laws check only warns.
    ''' </summary>
    Private Function ValidateNotChangedData() As Boolean
        ValidateNotChangedData = True
        ' Специализированность. Если Вид жилищного фонда объекта = "Специализированный", то поле "Подвид жилищного фонда" должно быть заполнено.
        If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "" Then
            MsgBox("Поле ""Подвид жилищного фонда"" не заполнено.", MsgBoxStyle.Information)
            ValidateNotChangedData = False
            Exit Function
        End If
        ' Если Вид жилищного фонда объекта = "Специализированный", подвид жилищного фонда объекта "Служебные жилые помещения", то в разделе "Правоустанавливающий документ" должно присутствовать значение "Постановление" вида документа. При отсутствии указанного вида выдается сообщение пользователю: 
        If cbHousingStockKind.Text = "Специализированный" And cbSubHousingStockKind.Text = "Служебные жилые помещения" Then
            Dim gridValidation As String = GeneralUtils.ValidateSpecificLaws(dgvLaws)
            If Not String.IsNullOrEmpty(gridValidation) Then
                MsgBox(gridValidation, MsgBoxStyle.Exclamation)
            End If
        End If
    End Function

#End Region

#Region "Обработка основных событий кнопки"

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' btnApply.Enabled acts as the marker of unsaved edits. Apply clears it after saving, so a
        ' later OK runs only the lighter check and closes without saving again.
        If btnApply.Enabled = True Then
            If Not ValidateData() Then Return
            AcceptData()
        Else
            If Not ValidateNotChangedData() Then Return
        End If
        ' AcceptData handles its own exceptions and returns nothing, so the form closes once it
        ' returns.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If Not ValidateData() Then Return
        AcceptData()
        ' Disabling Apply after the save is what lets OK skip the full validation and AcceptData.
        btnApply.Enabled = False
    End Sub

#End Region

#Region "Обработка основных событийкомбобоксов"

    ''' <summary>
    ''' Every lower address level and the house-level text boxes are cleared first. A previous
    ''' province, street or house therefore cannot remain paired with a new country.
    ''' </summary>
    Private Sub cbCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCountry.SelectedIndexChanged
        cbProvince.Items.Clear() : cbProvince.Text = ""
        cbRegion.Items.Clear() : cbRegion.Text = ""
        cbLocality.Items.Clear() : cbLocality.Text = ""
        cbStreet.Items.Clear() : cbStreet.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""
        TextBox_PostAddr_Building.Text = ""

        ' With no country selected, the dependent combos are left empty after the clearing above.
        If cbCountry.SelectedIndex = -1 Then Exit Sub
        If cbCountry.SelectedItem Is Nothing Then Exit Sub

        ' Provinces are filtered on CountryID equal to the selected country's OID. Only the
        ' province combo is filled here; region, locality and street stay empty.
        Dim dataList As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrProvinceRoot/AddrProvince[CountryID='" + CType(cbCountry.SelectedItem, DictionaryEntry).Value + "']")
        Dim i As Integer
        For i = 0 To dataList.Count - 1
            cbProvince.Items.Add(New DictionaryEntry(dataList.Item(i).SelectSingleNode("Name").InnerText, dataList.Item(i).SelectSingleNode("OID").InnerText))
            ' DoEvents runs after every province, unlike the country loop, which runs it every
            ' 50th item.
            Application.DoEvents()
        Next
        cbProvince.DisplayMember = "Key"
        cbProvince.ValueMember = "Value"

    End Sub
#End Region
End Class
