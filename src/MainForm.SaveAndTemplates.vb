' Saves the organisation card: SaveOrg copies form fields into the in-memory XML documents, writes
' those documents into the Data folder, then rewrites attachment files from memory and verifies
' them. The Save command and the form-closing prompt both run CheckText first and call SaveOrg
' only when it passes. SaveOrg shares OrgIsEdited with the closing handler: a successful save
' clears it and a failed attachment stage sets it again. The remaining functions return
' child-element markup with no wrapping element, meant to be assigned to the InnerXml of a newly
' created element, as SaveOrg does with AddNodeOrgStaff.
Imports System.IO
Imports System.Xml

Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Returns True only when the attachment stage finishes without an exception. The XML documents
  ''' are already on disk by then, so a False result can still leave Org.xml, History.xml and
  ''' Local.xml updated. Controls disabled at the start are re-enabled at the end in both outcomes,
  ''' because the Catch does not rethrow.
  ''' </summary>
  Public Function SaveOrg() As Boolean
    ' Disabling the tabs keeps the user from editing fields while their values are being copied
    ' into XML.
    TabControl1.Enabled = False
    ProgressBar1.Visible = True
    lblStatus.Text = "Сохранение"

    ' The Data folder is archived at most once per time NeedArchive is set, before any file in it
    ' is overwritten, so the archive holds the state from before this save.
    If NeedArchive Then
      System.Windows.Forms.Application.DoEvents()
      ' Hour, Minute and Second are joined without zero padding, so a save at 14:05:09 gives a
      ' suffix of "_14-5-9" after the date, whose text follows the current culture.
      Dim dtArch As String = Date.Today & "_" & Hour(Now()) & "-" & Minute(Now()) & "-" & Second(Now())
      ' Packs the whole aPath\Data folder into an .ece file under aPath\Archive, named from the
      ' timestamp above.
      Utils.CompressZip(aPath & "\Archive\" & dtArch & ".ece", aPath & "\Data", "estatecardprotect")
      System.Windows.Forms.Application.DoEvents()
      ' Clearing the flag stops later saves from archiving again until something sets NeedArchive
      ' once more.
      NeedArchive = False
    End If

    '---------данные об ОГВ--------
    XMLOrg.SelectSingleNode("meta/Org/SmallName").InnerText = MaskedTextBox1.Text
    ' These Org child elements are required to exist: SelectSingleNode returns Nothing for a
    ' missing path, and setting InnerText on it raises an exception before anything is saved.
    XMLOrg.SelectSingleNode("meta/Org/Name").InnerText = MaskedTextBox4.Text
    XMLOrg.SelectSingleNode("meta/Org/Inn").InnerText = mtbInn.Text
    XMLOrg.SelectSingleNode("meta/Org/KPP").InnerText = mtbKpp.Text
    XMLOrg.SelectSingleNode("meta/Org/RegNo").InnerText = mtbOgrn.Text
    XMLOrg.SelectSingleNode("meta/Org/OkpoValue").InnerText = MaskedTextBox5.Text
    XMLOrg.SelectSingleNode("meta/Org/SoatoValue").InnerText = mtbOkatoValue.Text
    SaveActivity()
    XMLOrg.SelectSingleNode("meta/Org/OkfsValue").InnerText = mtbOkfsValue.Text
    XMLOrg.SelectSingleNode("meta/Org/OkopfValue").InnerText = mtbOkopf.Text

    ' The Date value is turned into text implicitly, so the stored format follows the current
    ' culture.
    XMLOrg.SelectSingleNode("meta/Org/Date").InnerText = DateTimePicker1.Value

    Dim _Node As XmlNode
    ' OktmoValue is only updated when it already exists, whereas OktmoCode and OktmoName below are
    ' created under meta/Org when missing, so older files gain those two elements on their first
    ' save.
    _Node = XMLOrg.SelectSingleNode("meta/Org/OktmoValue")
    If _Node IsNot Nothing Then
      _Node.InnerText = mtbOktmoValue.Text
    End If
    ' OktmoCode is appended to meta/Org when missing, so the write below always has a node to
    ' fill.
    _Node = XMLOrg.SelectSingleNode("meta/Org/OktmoCode")
    If _Node Is Nothing Then
      _Node = XMLOrg.CreateNode(XmlNodeType.Element, "OktmoCode", "")
      XMLOrg.SelectSingleNode("meta/Org").AppendChild(_Node)
    End If
    If _Node IsNot Nothing Then
      ' Clearing first means that no selection, or a selection with no matching record, leaves an
      ' empty value rather than a stale code.
      _Node.InnerText = ""
      If Not cbOktmo.SelectedIndex = -1 Then
        ' The format call yields an XPath such as meta/OrgStat/OktmoRoot/Oktmo[OID='X'], where X
        ' is the Value of the selected DictionaryEntry; the stored code is that record's OID,
        ' equal to X whenever a match is found.
        Dim node2 As XmlNode = XMLStats.SelectSingleNode(String.Format("meta/{0}/{1}Root/{1}[OID='" + DirectCast(cbOktmo.Items(cbOktmo.SelectedIndex), DictionaryEntry).Value + "']", "OrgStat", "Oktmo"))
        If node2 IsNot Nothing Then
          _Node.InnerText = node2("OID").InnerText
        End If
      End If
    End If
    _Node = XMLOrg.SelectSingleNode("meta/Org/OktmoName")
    If _Node Is Nothing Then
      _Node = XMLOrg.CreateNode(XmlNodeType.Element, "OktmoName", "")
      XMLOrg.SelectSingleNode("meta/Org").AppendChild(_Node)
    End If
    If _Node IsNot Nothing Then
      _Node.InnerText = ""
      If Not cbOktmo.SelectedIndex = -1 Then
        ' Repeats the same lookup to fetch the matching record's Name for OktmoName; if nothing
        ' matches, OktmoName stays empty.
        Dim node2 As XmlNode = XMLStats.SelectSingleNode(String.Format("meta/{0}/{1}Root/{1}[OID='" + DirectCast(cbOktmo.Items(cbOktmo.SelectedIndex), DictionaryEntry).Value + "']", "OrgStat", "Oktmo"))
        If node2 IsNot Nothing Then
          _Node.InnerText = node2("Name").InnerText
        End If
      End If
    End If

    '---------Руководство---------
    XMLOrg.SelectSingleNode("meta/OrgStaffs").RemoveAll()

    ' OrgStaffs has just been emptied (RemoveAll also drops its attributes), so after this save it
    ' holds exactly two entries: the director first, then the chief accountant.
    Dim XMLNodeTmp As XmlNode = XMLOrg.CreateNode(XmlNodeType.Element, "OrgStaff", "")

    ' AddNodeOrgStaff must supply Job, JobRole, Employee, CommKindID, ContactAddrValue and Name
    ' children, or the writes below fail on Nothing.
    XMLNodeTmp.InnerXml = AddNodeOrgStaff()

    XMLOrg.SelectSingleNode("meta/OrgStaffs").AppendChild(XMLNodeTmp)

    XMLNodeTmp.SelectSingleNode("Job").InnerText = ComboBox11.Text
    ' JobRole and CommKindID are fixed codes; JobRole is the only field here that differs in kind
    ' between the two staff entries, while the director's job title comes from ComboBox11.
    XMLNodeTmp.SelectSingleNode("JobRole").InnerText = "0000JobRol00"
    XMLNodeTmp.SelectSingleNode("Employee").InnerText = TextBoxEmployeeDirector.Text
    XMLNodeTmp.SelectSingleNode("CommKindID").InnerText = "000000019708"
    XMLNodeTmp.SelectSingleNode("ContactAddrValue").InnerText = TextBoxContactAddrValueDirector.Text
    XMLNodeTmp.SelectSingleNode("Name").InnerText = "телефон"

    XMLNodeTmp = XMLOrg.CreateNode(XmlNodeType.Element, "OrgStaff", "")

    XMLNodeTmp.InnerXml = AddNodeOrgStaff()

    XMLOrg.SelectSingleNode("meta/OrgStaffs").AppendChild(XMLNodeTmp)

    ' The chief accountant entry gets a fixed job title and its own JobRole code, with the same
    ' contact kind and label as the director's entry.
    XMLNodeTmp.SelectSingleNode("Job").InnerText = "Главный бухгалтер"
    XMLNodeTmp.SelectSingleNode("JobRole").InnerText = "0000JobRol02"
    XMLNodeTmp.SelectSingleNode("Employee").InnerText = TextBoxEmloyeeSubDirector.Text
    XMLNodeTmp.SelectSingleNode("CommKindID").InnerText = "000000019708"
    XMLNodeTmp.SelectSingleNode("ContactAddrValue").InnerText = TextBoxContactAddrValueSubDirector.Text
    XMLNodeTmp.SelectSingleNode("Name").InnerText = "телефон"

    ' ----------------------Исполнитель-----------------
    XMLLocal.SelectSingleNode("meta/Compiler/Name").InnerText = mtbExecutorName.Text
    ' Executor details go into XMLLocal rather than XMLOrg, so they end up in Local.xml.
    XMLLocal.SelectSingleNode("meta/Compiler/Phone").InnerText = mtbExecutorPhone.Text
    XMLLocal.SelectSingleNode("meta/Compiler/Email").InnerText = MaskedTextBox32.Text

    '----------------адреса---почтовый адрес--------------------

    XMLOrg.SelectSingleNode("meta/PostAddr/PostIndex").InnerText = MaskedTextBox6.Text
    XMLOrg.SelectSingleNode("meta/PostAddr/House").InnerText = TextBox_PostAddr_House.Text
    XMLOrg.SelectSingleNode("meta/PostAddr/Building").InnerText = TextBox_PostAddr_Building.Text
    XMLOrg.SelectSingleNode("meta/PostAddr/Corpus").InnerText = TextBox_PostAddr_Corpus.Text
    XMLOrg.SelectSingleNode("meta/PostAddr/Flat").InnerText = TextBox_PostAddr_Flat.Text
    XMLOrg.SelectSingleNode("meta/PostAddr/Description").InnerText = TextBox_PostAddr_Description.Text

    If ComboBox1.SelectedIndex <> -1 Then
      ' Each address combo stores the Value of its selected DictionaryEntry, the ID rather than
      ' the display text; with no selection the ID becomes empty, so clearing a combo removes the
      ' previously saved ID.
      XMLOrg.SelectSingleNode("meta/PostAddr/CountryID").InnerText = DirectCast(ComboBox1.SelectedItem, DictionaryEntry).Value
    Else
      XMLOrg.SelectSingleNode("meta/PostAddr/CountryID").InnerText = ""
    End If
    If ComboBox2.SelectedIndex <> -1 Then
      XMLOrg.SelectSingleNode("meta/PostAddr/ProvinceID").InnerText = DirectCast(ComboBox2.SelectedItem, DictionaryEntry).Value
    Else
      XMLOrg.SelectSingleNode("meta/PostAddr/ProvinceID").InnerText = ""
    End If
    If ComboBox3.SelectedIndex <> -1 Then
      XMLOrg.SelectSingleNode("meta/PostAddr/RegionID").InnerText = DirectCast(ComboBox3.SelectedItem, DictionaryEntry).Value
    Else
      XMLOrg.SelectSingleNode("meta/PostAddr/RegionID").InnerText = ""
    End If
    If ComboBox4.SelectedIndex <> -1 Then
      XMLOrg.SelectSingleNode("meta/PostAddr/LocalityID").InnerText = DirectCast(ComboBox4.SelectedItem, DictionaryEntry).Value
    Else
      XMLOrg.SelectSingleNode("meta/PostAddr/LocalityID").InnerText = ""
    End If
    If ComboBox5.SelectedIndex <> -1 Then
      XMLOrg.SelectSingleNode("meta/PostAddr/StreetID").InnerText = DirectCast(ComboBox5.SelectedItem, DictionaryEntry).Value
    Else
      XMLOrg.SelectSingleNode("meta/PostAddr/StreetID").InnerText = ""
    End If

    ' Org, History and Local are always written; the three reference documents below are written
    ' only when they hold a root element, since XmlDocument cannot save a document that has none.
    XMLOrg.Save(aPath & "\Data\Org.xml")
    XMLHistory.Save(aPath & "\Data\History.xml")
    XMLLocal.Save(aPath & "\Data\Local.xml")
    ' A document that was never loaded has no DocumentElement, so its existing file on disk is
    ' left untouched.
    If XMLAddress.DocumentElement IsNot Nothing Then
      XMLAddress.Save(aPath & "\Data\Address.xml")
    End If
    If XMLDictionaries.DocumentElement IsNot Nothing Then
      XMLDictionaries.Save(aPath & "\Data\dictionaries.xml")
    End If
    If XMLStats.DocumentElement IsNot Nothing Then
      XMLStats.Save(aPath & "\Data\StatCodes.xml")
    End If

    ' Every failure in the attachment stage lands in the Catch, which marks the card as still
    ' edited and makes SaveOrg return False.
    Try
      Dim tmpAtt As AttachmentInfo
      lblStatus.Text = "Удаление вложений"
      Application.DoEvents()

      ' SavedAllAttachments later counts every file under the attachment root, so any file left
      ' there besides those written below makes that check fail.
      ClearRootAttachments()

      lblStatus.Text = "Сохранение вложений"
      Application.DoEvents()

      'сохраняем вложения
      For Each tmpAtt In Attachments.Where(Function(x) x.Unloaded = False)
        ' Files are laid out as root\ObjectKindID\ObjectID\FileName; for kind K, object O and file
        ' a.pdf that is root\K\O\a.pdf. Two attachments with the same kind, object and file name
        ' land on one file, and the count check then fails.
        Dim rootFolder As String = Path.Combine(GetRootAttachments(), tmpAtt.ObjectKindID)
        Dim objFolder As String = Path.Combine(rootFolder, tmpAtt.ObjectID)
        Dim attFile As String = Path.Combine(objFolder, tmpAtt.FileName)

        ' CreateDirectory also creates the kind folder when it is missing, so one call covers both
        ' levels.
        If Not Directory.Exists(objFolder) Then
          Directory.CreateDirectory(objFolder)
        End If
        ' WriteAllBytes replaces any existing file at that path.
        File.WriteAllBytes(attFile, tmpAtt.Data)
      Next

      Dim checkResult As Boolean
      Dim checkAttachmentsMessage As String = ""
      ' Two checks run in order, the file count and then Utils.CheckAttachments; a failure in
      ' either is raised as an exception so it reaches the same Catch and message box.
      checkResult = SavedAllAttachments(checkAttachmentsMessage)
      If Not checkResult Then
        Throw New InvalidOperationException(checkAttachmentsMessage)
      End If

      ' The same message variable is reused, so this call's text is what gets reported when this
      ' check fails.
      checkResult = Utils.CheckAttachments(checkAttachmentsMessage)
      If Not checkResult Then
        Throw New InvalidOperationException(checkAttachmentsMessage)
      End If

      ' Clearing OrgIsEdited stops the closing handler from asking about unsaved changes.
      OrgIsEdited = False
      lblStatus.Text = "Вложения сохранены"
      SaveOrg = True
    Catch ex As Exception
      ' Setting the flag back to True makes sure that closing the form still asks to save after a
      ' failed attachment stage.
      OrgIsEdited = True
      MessageBox.Show("В процессе сохранения вложений произошла ошибка: " + ex.Message, "Внимание", MessageBoxButtons.OK, MessageBoxIcon.Error)
      SaveOrg = False
    Finally
    End Try


    ' Runs after both the success path and the Catch, restoring the status text, the progress bar
    ' and the tabs.
    lblStatus.Text = ""
    ToolStripStatusLabel2.Text = ""
    ProgressBar1.Visible = False
    TabControl1.Enabled = True
  End Function

  ''' <summary>
  ''' Compares only counts: every file found recursively under the attachment root against the
  ''' attachments in memory whose Unloaded is False. For example, three attachments in memory and
  ''' four files on disk give False. File names and contents are not compared.
  ''' </summary>
  Private Function SavedAllAttachments(ByRef errorMessage As String) As Boolean
    errorMessage = ""

    ' If the root folder does not exist, GetFiles throws DirectoryNotFoundException, which
    ' propagates to the Catch in SaveOrg.
    Dim attachmentsCount As Integer = Directory.GetFiles(GetRootAttachments(), "*.*", SearchOption.AllDirectories).Length
    Dim savedAttachmentsCount As Integer = Attachments.Where(Function(x) x.Unloaded = False).Count()
    ' Only exact equality passes; fewer files and more files both fail with the same message.
    Dim checkOkResult = (savedAttachmentsCount = attachmentsCount)
    If Not checkOkResult Then
      errorMessage = "Вложения не полностью сохранены на диск. Пересохраните карту учета."
    End If
    Return checkOkResult
  End Function

  ''' <summary>
  ''' Prompts only when OrgIsEdited is set. Cancel keeps the form open. Yes closes only after both
  ''' validation and save succeed. No closes without saving.
  ''' </summary>
  Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If OrgIsEdited Then
      Dim px As MsgBoxResult
      ' MsgBox returns a MsgBoxResult, compared below with the vbCancel, vbYes and vbNo constants;
      ' exactly one of the three branches applies.
      px = MsgBox("Данные изменены! Сохранить?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing)

      If px = vbCancel Then
        e.Cancel = True
      End If

      If px = vbYes Then
        ' When validation fails the close is cancelled before any save is attempted, so an invalid
        ' card is never written from here.
        If Not CheckText() Then
          GetCheckFieldsMessage()
          e.Cancel = True
          Exit Sub
        Else
          e.Cancel = False
          ' A failed save keeps the form open, and OrgIsEdited stays True, so the next close
          ' attempt prompts again.
          If Not SaveOrg() Then
            e.Cancel = True
            Exit Sub
          End If
        End If
      End If

      ' Choosing No discards the in-memory changes; nothing is written.
      If px = vbNo Then
        e.Cancel = False
      End If

    End If
  End Sub

  ''' <summary>
  ''' Shared by the menu item and the toolbar button; the card is validated before SaveOrg is
  ''' called, and the result of SaveOrg is not used beyond exiting.
  ''' </summary>
  Private Sub СохранитьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СохранитьToolStripMenuItem.Click, ToolStripButton1.Click
    If Not CheckText() Then
      GetCheckFieldsMessage()
      Exit Sub
    Else
      If Not SaveOrg() Then Exit Sub
    End If
  End Sub

  ''' <summary>
  ''' Does nothing without a current row; otherwise it edits the record whose OID is taken from the
  ''' first cell of that row.
  ''' </summary>
  Private Sub btnBuildingEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuildingEdit.Click
    If DGV_Building.CurrentRow Is Nothing Then Exit Sub
    Dim Frm As New BuildingAddEditForm
    With Frm
      .IsRefreshStats = False
      ' The OID comes from column 0 of the grid, so that column has to keep holding the object's
      ' OID.
      .aOID = DGV_Building.CurrentRow.Cells(0).Value
      .copyOID = ""
      .Text = "Редактирование объекта"
      .ShowDialog()
      ' A form shown with ShowDialog is not disposed when it closes, so it is disposed explicitly
      ' here.
      .Dispose()
    End With
  End Sub

  ''' <summary>
  ''' Adding passes an empty OID and sets IsRefreshStats to True and ParamCount to 1, whereas
  ''' editing passes the row's OID and sets IsRefreshStats to False.
  ''' </summary>
  Private Sub btnBuildingAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuildingAdd.Click
    Dim Frm As New BuildingAddEditForm
    With Frm
      .aOID = ""
      .copyOID = ""
      .IsRefreshStats = True
      .Text = "Добавление объекта"
      .ParamCount = 1
      .ShowDialog()
      .Dispose()
    End With
  End Sub

  ''' <summary>
  ''' Cost entry template. Empty pairs like &lt;OID&gt;&lt;/OID&gt; and self-closing tags like
  ''' &lt;IsCopy/&gt; both produce empty elements whose InnerText is an empty string.
  ''' </summary>
  Public Overloads Function AddNodeCost() As String
    Return "" +
    "<OID></OID>" +
    "<IsCopy/>" +
    "<IsModified/>" +
    "<ObjectID></ObjectID>" +
    "<ObjectKindID></ObjectKindID>" +
    "<CostKindID></CostKindID>" +
    "<BalanceCostValue></BalanceCostValue>" +
    "<ExhValue></ExhValue>" +
    "<ExhPercent></ExhPercent>" +
    "<DepreciatedCostValue></DepreciatedCostValue>" +
    "<AmortCostValue></AmortCostValue>" +
    "<CostDate></CostDate>" +
    "<BalanceCostValuePerUnit></BalanceCostValuePerUnit>" +
    "<DepreciatedCostValuePerUnit></DepreciatedCostValuePerUnit>" +
    "<CadastreCostValue></CadastreCostValue>"
  End Function

  ''' <summary>
  ''' Cadastre cost keeps IsCopy and IsModified like the cost template but has a single CostValue in
  ''' place of the balance and depreciation fields.
  ''' </summary>
  Public Overloads Function AddNodeCadCost() As String
    Return "" +
   "<OID></OID>" +
   "<IsCopy/>" +
   "<IsModified/>" +
   "<ObjectID></ObjectID>" +
   "<ObjectKindID></ObjectKindID>" +
   "<CostValue/>" +
   "<CostDate/>"
  End Function

  ''' <summary>
  ''' Project cost has the same value fields as the cadastre cost but without IsCopy and IsModified.
  ''' </summary>
  Public Overloads Function AddNodeProjectCost() As String
    Return "" +
   "<OID></OID>" +
 "<ObjectID></ObjectID>" +
   "<ObjectKindID></ObjectKindID>" +
   "<CostValue/>" +
   "<CostDate/>"
  End Function

  ''' <summary>
  ''' Produces the same seven children as AddNodeConstrElem, differing only in using paired tags
  ''' instead of self-closing ones.
  ''' </summary>
  Public Overloads Function AddNodeConstr() As String
    Return "" +
    "<OID></OID>" +
    "<ObjectID></ObjectID>" +
    "<ObjectKind></ObjectKind>" +
    "<MaterialID></MaterialID>" +
    "<ConstrElemKindID></ConstrElemKindID>" +
    "<TechnicalState></TechnicalState>" +
    "<ExhPercent></ExhPercent>"
  End Function

  Public Overloads Function AddNodeTechParam() As String
    Return "" +
    "<OID></OID>" +
    "<ObjectID></ObjectID>" +
    "<ObjectKindID></ObjectKindID>" +
    "<KindID></KindID>" +
    "<Value></Value>" +
    "<UnitKind></UnitKind>"
  End Function


  ''' <summary>
  ''' LawSubjects starts as an empty container; AddNodeLawSubject supplies subject markup with a
  ''' LawID field, and its Person element in turn matches AddNodeLawSubjectPerson, whose JobInfo
  ''' matches AddNodeLawSubjectPersonJobInfo.
  ''' </summary>
  Public Overloads Function AddNodeLaw() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKind/>" +
    "<LawKind/>" +
    "<RegistrationDate/>" +
    "<RegistrationNo/>" +
    "<StartDate/>" +
    "<FinishDate/>" +
    "<UnRegistrationDate/>" +
    "<UnRegistrationNo/>" +
    "<LawKindID/>" +
    "<ContractProcessID/>" +
    "<ContractProcessKindID/>" +
    "<ContractNo/>" +
    "<ContractDate/>" +
    "<LawSubjects/>"
  End Function

  ''' <summary>
  ''' Person is left empty here and filled separately from the person template.
  ''' </summary>
  Public Overloads Function AddNodeLawSubject() As String
    Return "" +
    "<OID/>" +
    "<LawID/>" +
    "<SubjectID/>" +
    "<SubjectKind/>" +
    "<UseFamilyMemberCount/>" +
    "<Person/>"
  End Function

  Public Overloads Function AddNodeLawSubjectPerson() As String
    Return "" +
    "<OID/>" +
    "<LastName/>" +
    "<FirstName/>" +
    "<PatrName/>" +
    "<SocialNo/>" +
    "<BirthDate/>" +
    "<IsDelete/>" +
    "<JobInfo/>"
  End Function

  Public Overloads Function AddNodeLawSubjectPersonJobInfo() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<EmployeeKindID/>" +
    "<Job/>" +
    "<JobTitle/>" +
    "<OrgDepartmentText/>"
  End Function

  ''' <summary>
  ''' Housing stock forms a chain of empty containers: ConstrHousingStocks appears in the building
  ''' template, ConstrSubHousingStocks here, ConstrDestinations in the sub-stock template, and the
  ''' two participation-program containers in the destination template.
  ''' </summary>
  Public Overloads Function AddNodeConstrHousingStock() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKind/>" +
    "<HousingStockKindID/>" +
    "<StartDate/>" +
    "<FinishDate/>" +
    "<ConstrSubHousingStocks/>"
  End Function

  Public Overloads Function AddNodeConstrSubHousingStock() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKind/>" +
    "<SubHousingStockKindID/>" +
    "<StateID/>" +
    "<ConstrDestinations/>"
  End Function

  ''' <summary>
  ''' Fact and plan program containers are kept apart; plan entries carry a Year, while fact entries
  ''' do not.
  ''' </summary>
  Public Overloads Function AddNodeConstrDestination() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKind/>" +
    "<DestinationID/>" +
    "<StateID/>" +
    "<ConstrFactParticipationPrograms/>" +
    "<ConstrPlanParticipationPrograms/>"
  End Function

  Public Overloads Function AddNodeConstrFactParticipationProgram() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKind/>" +
    "<ProgramID/>" +
    "<StateID/>"
  End Function

  Public Overloads Function AddNodeConstrPlanParticipationProgram() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKind/>" +
    "<ProgramID/>" +
    "<Year/>" +
    "<StateID/>"
  End Function

  Public Overloads Function AddNodeTechPassport() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKindID/>" +
    "<TPPassportNo/>" +
    "<TPDate/>" +
    "<TPInventaryNo/>"
  End Function

  Public Overloads Function AddNodeCadPassport() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKindID/>" +
    "<PassportNo/>" +
    "<PassportDate/>"
  End Function

  ''' <summary>
  ''' Used where self-closing markup is wanted for the same structure that AddNodeConstr builds.
  ''' </summary>
  Public Overloads Function AddNodeConstrElem() As String
    Return "" +
    "<OID/>" +
    "<ObjectID/>" +
    "<ObjectKind/>" +
    "<MaterialID/>" +
    "<ConstrElemKindID/>" +
    "<TechnicalState/>" +
    "<ExhPercent/>"
  End Function

  Public Overloads Function AddNodeObjectOnLot() As String
    Return "" +
    "<OID/>" +
    "<LotID/>" +
    "<ObjectID/>" +
    "<LotKind/>" +
    "<ObjectKind/>"
  End Function

  ''' <summary>
  ''' Built in several concatenation steps whose order is the child order. IsDelete starts as Ложь,
  ''' the text a Boolean False takes under a Russian culture. The address block repeats the same ten
  ''' fields used by the other estate templates.
  ''' </summary>
  Public Overloads Function AddNodeBuilding() As String
    Dim _strXml As String
    _strXml = "" +
    "<Attachments/>" +
    "<OID></OID>" +
    "<PetitionNo></PetitionNo>" +
    "<OnBalanceDate/>" +
    "<PetitionDate></PetitionDate>" +
    "<OKOF></OKOF>" +
    "<Move></Move>" +
    "<Reason></Reason>" +
    "<Name></Name>" +
    "<BuildingDestID></BuildingDestID>" +
    "<RegisterNo></RegisterNo>"
    _strXml = _strXml +
    "<UnderConstructionID></UnderConstructionID>" +
    "<PlaceCount></PlaceCount>" +
    "<BuildYear></BuildYear>"

    _strXml = _strXml +
    "<FloorCount></FloorCount>" +
    "<MapImageURL></MapImageURL>" +
    "<Litera></Litera>" +
    "<MainBuildingID></MainBuildingID>"

    _strXml = _strXml +
    "<MunicipalPlaceCount></MunicipalPlaceCount>" +
    "<CadNo></CadNo>" +
    "<InventaryNo></InventaryNo>" +
    "<MapImage></MapImage>"

    _strXml = _strXml +
    "<HeatingKindID></HeatingKindID>" +
    "<TranspAccesKindID></TranspAccesKindID>" +
    "<CeilingHeightKindID></CeilingHeightKindID>"

    ' IsDelete is the only child here that starts with a value rather than empty.
    _strXml = _strXml +
    "<IsDelete>Ложь</IsDelete>" +
    "<CapitalGroupID></CapitalGroupID>" +
    "<DeclareSpace></DeclareSpace>" +
    "<LivingSpace></LivingSpace>" +
    "<Volume></Volume>" +
    "<Exh></Exh>" +
    "<AmortNorma></AmortNorma>"

    _strXml = _strXml +
       "<PostIndex></PostIndex>" +
       "<CountryID></CountryID>" +
       "<ProvinceID></ProvinceID>" +
       "<RegionID></RegionID>" +
       "<LocalityID></LocalityID>" +
       "<StreetID></StreetID>" +
       "<House></House>" +
       "<Building></Building>" +
       "<Flat></Flat>" +
       "<Corpus></Corpus>"

    _strXml = _strXml +
    "<Description></Description>" +
    "<ChangeReason></ChangeReason>" +
    "<EstateCostOnDates></EstateCostOnDates>" +
    "<ConstrElems></ConstrElems>" +
    "<Laws/>" +
    "<TechPassports/>" +
    "<CadPassports/>" +
    "<ConstrHousingStocks/>"

    Return _strXml
  End Function

  ''' <summary>
  ''' Same layout as the building template but with MainBarnID and CommonLength, and without the
  ''' building-specific fields and the ConstrHousingStocks container.
  ''' </summary>
  Public Overloads Function AddNodeBarn() As String
    Dim _strXml As String
    _strXml = "" +
      "<Attachments/>" +
      "<OID></OID>" +
      "<PetitionNo></PetitionNo>" +
      "<OnBalanceDate/>" +
      "<PetitionDate></PetitionDate>" +
      "<OKOF></OKOF>" +
      "<Move></Move>" +
      "<Reason></Reason>" +
      "<Name></Name>" +
      "<RegisterNo></RegisterNo>" +
      "<BuildYear></BuildYear>" +
      "<UnderConstructionID></UnderConstructionID>" +
      "<FloorCount></FloorCount>" +
      "<MainBarnID></MainBarnID>" +
      "<CadNo></CadNo>" +
      "<InventaryNo></InventaryNo>" +
      "<IsDelete>Ложь</IsDelete>" +
      "<CommonLength></CommonLength>"

    _strXml = _strXml +
      "<DeclareSpace></DeclareSpace>" +
       "<LivingSpace></LivingSpace>" +
       "<Volume></Volume>" +
       "<Exh></Exh>" +
       "<AmortNorma></AmortNorma>"

    _strXml = _strXml +
       "<PostIndex></PostIndex>" +
       "<CountryID></CountryID>" +
       "<ProvinceID></ProvinceID>" +
       "<RegionID></RegionID>" +
       "<LocalityID></LocalityID>" +
       "<StreetID></StreetID>" +
       "<House></House>" +
       "<Building></Building>" +
       "<Flat></Flat>" +
       "<Corpus></Corpus>"

    _strXml = _strXml +
    "<Description></Description>" +
    "<ChangeReason></ChangeReason>" +
    "<EstateCostOnDates></EstateCostOnDates>" +
    "<ConstrElems></ConstrElems>" +
    "<Laws/>" +
    "<TechPassports/>" +
    "<CadPassports/>"

    Return _strXml
  End Function

  ''' <summary>
  ''' Adds ObjectKind, StartConstructionDate, Power and Length, and two extra cost containers,
  ''' ProjectCostOnDates and BudgetOrRealCostOnDates, next to the usual EstateCostOnDates.
  ''' </summary>
  Public Overloads Function AddNodeUnderConstruction() As String
    Return "" +
    "<Attachments/>" +
        "<OID></OID>" +
        "<PetitionNo></PetitionNo>" +
        "<OnBalanceDate/>" +
        "<PetitionDate></PetitionDate>" +
        "<ObjectKind></ObjectKind>" +
        "<OKOF></OKOF>" +
        "<Move></Move>" +
        "<Reason></Reason>" +
        "<Name></Name>" +
        "<RegisterNo></RegisterNo>" +
        "<BuildYear></BuildYear>" +
        "<CadNo></CadNo>" +
        "<InventaryNo></InventaryNo>" +
        "<StartConstructionDate></StartConstructionDate>" +
        "<Power></Power>" +
        "<IsDelete>Ложь</IsDelete>" +
       "<Length></Length>" +
       "<DeclareSpace></DeclareSpace>" +
       "<LivingSpace></LivingSpace>" +
       "<Volume></Volume>" +
       "<Exh></Exh>" +
       "<AmortNorma></AmortNorma>" +
       "<PostIndex></PostIndex>" +
       "<CountryID></CountryID>" +
       "<ProvinceID></ProvinceID>" +
       "<RegionID></RegionID>" +
       "<LocalityID></LocalityID>" +
       "<StreetID></StreetID>" +
       "<House></House>" +
       "<Building></Building>" +
       "<Flat></Flat>" +
       "<Corpus></Corpus>" +
    "<Description></Description>" +
    "<ChangeReason></ChangeReason>" +
    "<EstateCostOnDates></EstateCostOnDates>" +
    "<ProjectCostOnDates></ProjectCostOnDates>" +
    "<BudgetOrRealCostOnDates></BudgetOrRealCostOnDates>" +
    "<ConstrElems></ConstrElems>" +
    "<Laws/>" +
    "<TechPassports/>" +
    "<CadPassports/>"
  End Function

  ''' <summary>
  ''' Holds separate empty containers for budget and real cost entries under one record.
  ''' </summary>
  Public Overloads Function AddNodeBudgetOrRealCostOnDate() As String
    Return "" +
         "<OID></OID>" +
         "<ObjectID></ObjectID>" +
         "<ObjectKindID></ObjectKindID>" +
         "<Comment></Comment>" +
         "<BudgetCostOnDates></BudgetCostOnDates>" +
         "<RealCostOnDates></RealCostOnDates>"
  End Function

  ''' <summary>
  ''' RoadPartCategoriesInfos starts empty; the part template below carries a RoadCategoriesInfoID
  ''' field alongside Start, Finish and Length.
  ''' </summary>
  Public Overloads Function AddNodeRoadCategoriesInfo() As String
    Return "" +
         "<OID/>" +
         "<RoadID/>" +
           "<Date/>" +
           "<RoadPartCategoriesInfos/>"
  End Function

  ''' <summary>
  ''' Attachment metadata only: there is no element for the file bytes, and Unloaded starts empty.
  ''' </summary>
  Public Overloads Function AddNodeAttachment() As String
    Return "" +
           "<OID/>" +
           "<Name/>" +
           "<FileName/>" +
           "<Description/>" +
           "<ObjectID/>" +
           "<ObjectKindID/>" +
           "<Unloaded/>"
  End Function

  Public Overloads Function AddNodeRoadPartCategoriesInfo() As String
    Return "" +
         "<OID/>" +
           "<RoadCategoriesInfoID/>" +
           "<RoadCategoryID/>" +
           "<Start/>" +
           "<Finish/>" +
           "<Length/>" +
           "<TrafficLaneCountID/>"
  End Function

  ''' <summary>
  ''' Besides the shared estate fields, it carries a maintaining organisation, parent and
  ''' source/destination element IDs, and an empty TechParameters container next to the
  ''' AddNodeTechParam template.
  ''' </summary>
  Public Overloads Function AddNodeComm() As String
    Dim _strXml As String
    _strXml = "" +
        "<Attachments/>" +
     "<OID></OID>" +
    "<PetitionNo></PetitionNo>" +
    "<OnBalanceDate/>" +
    "<PetitionDate></PetitionDate>" +
    "<OKOF></OKOF>" +
    "<Move></Move>" +
    "<Reason></Reason>" +
    "<KindID></KindID>" +
    "<Name></Name>" +
    "<ShortName></ShortName>" +
    "<RegisterNo></RegisterNo>" +
    "<CadastreNo></CadastreNo>"

    _strXml = _strXml +
    "<InventoryNo></InventoryNo>" +
    "<ConditionalNo></ConditionalNo>" +
    "<Code></Code>" +
    "<StartMaintananceDate></StartMaintananceDate>"

    _strXml = _strXml +
  "<CommonLength></CommonLength>" +
  "<MaintainOrgID></MaintainOrgID>" +
  "<MaintainOrgKind></MaintainOrgKind>" +
  "<Comment></Comment>"
    ' IsDelete starts as Ложь here as well.
    _strXml = _strXml +
          "<OrgDepartmentID></OrgDepartmentID>" +
          "<ParentID></ParentID>" +
          "<IsPeredatoch></IsPeredatoch>" +
          "<SourceElementID></SourceElementID>" +
          "<DestinationElementID></DestinationElementID>" +
          "<IsDelete>Ложь</IsDelete>"
    _strXml = _strXml +
    "<PostIndex></PostIndex>" +
    "<CountryID></CountryID>" +
    "<ProvinceID></ProvinceID>" +
    "<RegionID></RegionID>" +
    "<LocalityID></LocalityID>" +
    "<StreetID></StreetID>" +
    "<House></House>" +
    "<Building></Building>" +
    "<Flat></Flat>" +
    "<Corpus></Corpus>" +
    "<Laws/>" +
    "<TechPassports/>" +
    "<CadPassports/>"

    _strXml = _strXml +
    "<Description></Description>" +
    "<ChangeReason></ChangeReason>" +
    "<EstateCostOnDates></EstateCostOnDates>" +
    "<TechParameters></TechParameters>"

    Return _strXml
  End Function

  ''' <summary>
  ''' Has no OKOF or address block, and keeps road-specific containers for general info,
  ''' construction elements and category history.
  ''' </summary>
  Public Overloads Function AddNodeMotorRoad() As String
    Dim _strXml As String
    _strXml = "" +
        "<Attachments/>" +
     "<OID></OID>" +
    "<PetitionNo></PetitionNo>" +
    "<OnBalanceDate/>" +
    "<PetitionDate></PetitionDate>" +
    "<Move></Move>" +
    "<Reason></Reason>"

    _strXml = _strXml +
        "<RegisterNo></RegisterNo>" +
        "<IdentificationNo></IdentificationNo>" +
        "<InventaryNo></InventaryNo>" +
        "<Name></Name>" +
        "<TotalLength></TotalLength>"

    ' IsDelete starts empty in this template, not as Ложь.
    _strXml = _strXml +
        "<CadNo></CadNo>" +
        "<BuildYear></BuildYear>" +
        "<IsDelete></IsDelete>"

    _strXml = _strXml +
        "<RoadCategoryID></RoadCategoryID>" +
        "<ChangeReason></ChangeReason>" +
        "<Laws/>" +
        "<TechPassports/>" +
        "<EstateCostOnDates></EstateCostOnDates>" +
        "<RoadGeneralInfos/>" +
        "<RoadConstrElementss/>" +
        "<RoadCategoriesInfos/>"

    Return _strXml
  End Function

  ''' <summary>
  ''' Vehicle template: uses IsArchive, starting as Ложь, instead of IsDelete, and HighLowCost
  ''' starts as Истина, the text a Boolean True takes under a Russian culture.
  ''' </summary>
  Public Overloads Function AddNodeTransport() As String
    Dim _strXml As String
    _strXml = "" +
        "<Attachments/>" +
     "<OID></OID>" +
    "<PetitionNo></PetitionNo>" +
    "<OnBalanceDate/>" +
    "<PetitionDate></PetitionDate>" +
    "<OKOF></OKOF>" +
    "<Move></Move>" +
    "<Reason></Reason>" +
    "<RegistrationSign></RegistrationSign>" +
    "<Model></Model>" +
    "<TransportTypeID></TransportTypeID>" +
    "<CadPassportDate></CadPassportDate>"

    _strXml = _strXml +
    "<TransportCategoryID></TransportCategoryID>" +
    "<ReleaseYear></ReleaseYear>" +
    "<EngineNo></EngineNo>" +
    "<ChassisNo></ChassisNo>"
    _strXml = _strXml +
    "<CarbodyNo></CarbodyNo>" +
    "<ColorID></ColorID>" +
    "<EngineCapacity></EngineCapacity>" +
    "<RegistrationCertificateSeries></RegistrationCertificateSeries>"
    _strXml = _strXml +
    "<RegistrationCertificateNo></RegistrationCertificateNo>" +
    "<AllowedMaxWeight></AllowedMaxWeight>" +
    "<Weight></Weight>"
    ' Only HighLowCost and IsArchive start with values; every other child is empty.
    _strXml = _strXml +
    "<RegisterNo></RegisterNo>" +
    "<RegistrationCertificateDate></RegistrationCertificateDate>" +
    "<HighLowCost>Истина</HighLowCost>" +
    "<InventaryNo></InventaryNo>" +
    "<VIN></VIN>" +
    "<RegistrationDate></RegistrationDate>" +
    "<IsArchive>Ложь</IsArchive>" +
    "<Comment></Comment>" +
    "<Description></Description>" +
    "<ChangeReason></ChangeReason>" +
    "<EstateCostOnDates></EstateCostOnDates>"
    Return _strXml
  End Function

  ''' <summary>
  ''' Written with self-closing tags throughout; IsArchive starts as Ложь and there is no address
  ''' block.
  ''' </summary>
  Public Overloads Function AddNodeIntellectualPropertyItem() As String
    Dim _strXml As String
    _strXml = "<Attachments/>" +
          "<OID/>" +
          "<PetitionNo/>" +
          "<OnBalanceDate/>" +
          "<PetitionDate/>" +
          "<OKOF/>" +
          "<Move/>" +
          "<Reason/>" +
          "<Name/>" +
          "<NIOKRType/>" +
          "<NIOKRCode/>" +
          "<DevelopDocName/>" +
          "<DevelopDocNo/>" +
          "<DevelopDocDate/>" +
          "<Customer/>" +
          "<Developer/>" +
          "<DevelopmentStartDate/>" +
          "<DevelopmentFinishDate/>" +
          "<DevelopmentAuthors/>" +
          "<SecurityDocName/>" +
          "<SecurityDocNo/>" +
          "<SecurityDocDate/>" +
          "<TechnicalDocName/>" +
          "<TechnicalDocNo/>" +
          "<TechnicalDocDate/>" +
          "<BuildYear/>" +
          "<FinancingSource/>" +
          "<EvaluationMethod/>" +
          "<DepreciationPeriod/>"

    _strXml = _strXml +
      "<RegisterNo/>" +
       "<InventaryNo/>" +
       "<IsArchive>Ложь</IsArchive>" +
       "<ChangeReason></ChangeReason>" +
         "<EstateCostOnDates/>"
    Return _strXml
  End Function

  ''' <summary>
  ''' Has Count and ValuableProperty; HighLowCost starts as Истина and IsArchive as Ложь, matching
  ''' the transport template's defaults.
  ''' </summary>
  Public Overloads Function AddNodeStuff() As String
    Dim _strXml As String

    _strXml = "" +
      "<Attachments/>" +
        "<OID></OID>" +
      "<Count></Count>" +
      "<PetitionNo></PetitionNo>" +
    "<OnBalanceDate/>" +
      "<PetitionDate></PetitionDate>" +
      "<OKOF></OKOF>" +
      "<Move></Move>" +
    "<Reason></Reason>" +
      "<ValuableProperty></ValuableProperty>" +
      "<StuffKindID></StuffKindID>" +
    "<Name></Name>" +
    "<StuffSubKindID></StuffSubKindID>" +
    "<ExplDate></ExplDate>"
    _strXml = _strXml +
      "<Comment></Comment>"

    _strXml = _strXml +
         "<CadPassportDate></CadPassportDate>"
    _strXml = _strXml +
     "<RegisterNo></RegisterNo>" +
     "<InventoryNo></InventoryNo>"
    _strXml = _strXml +
     "<HighLowCost>Истина</HighLowCost>" +
       "<IsArchive>Ложь</IsArchive>" +
       "<ChangeReason></ChangeReason>" +
       "<EstateCostOnDates></EstateCostOnDates>"
    Return _strXml
  End Function
End Class
