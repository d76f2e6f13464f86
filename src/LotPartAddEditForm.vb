' Edits one LotPart record inside MainForm.XMLOrg. Load clears and hooks every box, creates the
' cost, law and attachment grids once, fills the lot and move lists, and then fills the form from
' Node's record (edit or copy) or blanks it (new). Any edit enables Button3 (Apply), which is the
' form's dirty flag. Apply, and OK when Button3 is enabled, run ValidateData and then AcceptData.
' AcceptData creates or finds the record, copies the controls and grids into it, updates its
' DGV_LotPart row and writes a history entry. Node and aOID are shared state: LoadData reads
' Node's parent, and AcceptData sets aOID and re-points Node at the saved record.
Imports System.Xml

''' <summary>
''' Editor for one LotPart record (часть земельного участка). aOID edits an existing record, copyOID
''' copies one, and neither creates a new record. Node is the record's OID element, or Nothing for a new one.
''' </summary>
Public Class LotPartAddEditForm

    ''' <summary>
    ''' Empty for a new record or a copy; AcceptData sets it to the generated OID, and SaveObjects
    ''' and AttachmentSet read it as the record's ID.
    ''' </summary>
    Public aOID As String
    Public copyOID As String
    Public IsRefreshStats As Boolean
    Public ParamCount As Integer = 0
    Public Node As XmlNode
    ''' <summary>
    ''' Passed to the Utils cost calls and set back to 0 by AcceptData after each save.
    ''' </summary>
    Private CostUpdate As Double = 0
    ''' <summary>
    ''' These three grids come from GeneralUtils factories, not the designer; the null checks in
    ''' Load add each one only once to a reused instance.
    ''' </summary>
    Private dgvCosts As DataGridView
    Private dgvLaws As DataGridView
    Private dgvAttachments As DataGridView

    ''' <summary>
    ''' Clears every text and combo box and hooks its change event to the Apply-enabled flag, as in
    ''' the other object dialogs. It runs before Load fills the lists.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        For i As Integer = 0 To AOwner.Controls.Count - 1
            Dim c As Control = AOwner.Controls(i)
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).Items.Clear()
                c.Text = ""
                CType(c, ComboBox).SelectedIndex = -1
                ' Combo selection and text edits share one handler, so any kind of change enables
                ' Apply.
                AddHandler CType(c, ComboBox).SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf c Is TextBoxBase Then
                c.Text = ""
                AddHandler c.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            ' Recursion reaches boxes nested in tab pages and panels, not just the form's direct
            ' children.
            If c.Controls.Count > 0 Then RecursiveSetEvent(c)
        Next i
    End Sub

    Private Sub MaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Button1 (OK) tests this flag to decide whether anything must be written.
        Button3.Enabled = True
    End Sub

    Private Sub LotPartAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)
        If dgvCosts Is Nothing Then
            dgvCosts = GeneralUtils.CreateCadCostGridView()
            TabPage2.Controls.Add(dgvCosts)
        End If
        If dgvLaws Is Nothing Then
            dgvLaws = GeneralUtils.CreateLawGridView()
            tpLaw.Controls.Add(dgvLaws)
        End If
        If dgvAttachments Is Nothing Then
            dgvAttachments = GeneralUtils.CreateAttachmentGridView()
            tpAttachments.Controls.Add(dgvAttachments)
        End If
        ' The lots of the card, shown by cadastral number; the part keeps the lot's OID.
        For Each lot As XmlNode In MainForm.XMLOrg.SelectNodes("meta/Lots/Lot")
            ' Each item holds the cadastral number as Key (shown) and the lot OID as Value (stored
            ' in ObjectID).
            cbLot.Items.Add(New DictionaryEntry(lot("CadNo").InnerText, lot("OID").InnerText))
        Next
        cbLot.DisplayMember = "Key"
        cbLot.ValueMember = "Value"

        GeneralUtils.FillComboBoxMove(CB_Move)

        ' aOID is checked first, so when both are set the record is edited, not copied.
        If aOID <> "" Then
            LoadData(False)
        ElseIf copyOID <> "" Then
            LoadData(True)
        Else
            NewData()
        End If
        ' Filling the controls fires the change handlers, so Apply is disabled only after loading;
        ' otherwise every opened record would look edited.
        Button3.Enabled = False
        ' A copy is a new record, so OK saves it even when nothing was edited.
        If copyOID <> "" Then Button3.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The default instance is reused by the caller, so the grids and dates of a previous record
    ''' are emptied here.
    ''' </summary>
    Private Sub NewData()
        ' dgvObjects is the designer grid of objects on the part; the other three were created in
        ' Load.
        dgvCosts.Rows.Clear()
        dgvLaws.Rows.Clear()
        dgvObjects.Rows.Clear()
        dgvAttachments.Rows.Clear()
        GeneralUtils.SetupComboBoxMoveAsNew(CB_Move)
        ' Calling the clear handlers blanks both date pickers; they enable Button3, which Load
        ' disables again afterwards.
        B_Petition_Click(B_Petition, EventArgs.Empty)
        btnOnBalanceDate_Click(btnOnBalanceDate, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Fills the controls from the record of Node. A copy leaves the change reason empty, since it
    ''' belongs to the source record.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        ' Edit and copy need the caller to set Node to the record's OID element; without it the
        ' controls stay as RecursiveSetEvent cleared them.
        If Node Is Nothing Then Exit Sub
        Dim aNode As XmlNode = Node.ParentNode
        Dim i As Integer
        For i = 0 To cbLot.Items.Count - 1
            ' The loop does not stop at a match, so the last matching lot wins; with no match the
            ' lot box stays unselected.
            If CType(cbLot.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("ObjectID").InnerText Then cbLot.SelectedIndex = i
        Next
        TextBoxNom.Text = aNode.SelectSingleNode("Nom").InnerText
        If Not IsCopy Then rtbChangeReason.Text = aNode.SelectSingleNode("ChangeReason").InnerText
        mtbPreciseSpace.Text = aNode.SelectSingleNode("PreciseSpace").InnerText
        mtbDeclareSpace.Text = aNode.SelectSingleNode("DeclareSpace").InnerText
        TextBoxUsingWay.Text = aNode.SelectSingleNode("UsingWay").InnerText
        For i = 0 To CB_Move.Items.Count - 1
            If CType(CB_Move.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("Move").InnerText Then CB_Move.SelectedIndex = i
        Next
        RTB_Reason.Text = aNode.SelectSingleNode("Reason").InnerText
        ' Short format means a date is set; Custom with " " means none.
        If aNode.SelectSingleNode("OnBalanceDate").InnerText <> "" Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Short
            ' CDate reads the text with the current culture, the same culture that CStr uses when
            ' AcceptData writes the date.
            dtpOnBalanceDate.Value = CDate(aNode.SelectSingleNode("OnBalanceDate").InnerText)
        Else
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
        End If
        If aNode.SelectSingleNode("PetitionDate").InnerText <> "" Then
            DTP_PetitionDate.Format = DateTimePickerFormat.Short
            DTP_PetitionDate.Value = CDate(aNode.SelectSingleNode("PetitionDate").InnerText)
        Else
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
        End If
        TextBox_RegistryGround_PetitionNo.Text = aNode.SelectSingleNode("PetitionNo").InnerText

        GeneralUtils.LoadCadCosts(dgvCosts, aNode)
        GeneralUtils.LoadLaws(dgvLaws, aNode)
        LoadObjects(aNode, IsCopy)
        Dim options As New LoadAttachmentsOptions()
        options.IsCopy = IsCopy
        ' Every load and save call for this record passes the same kind code.
        GeneralUtils.LoadAttachments(dgvAttachments, aNode.SelectSingleNode("OID").InnerText, "000000001510", options)
    End Sub

    ''' <summary>
    ''' Rows hold the kind caption, the object caption, then the hidden kind, object OID and link
    ''' OID, as ObjectOnLotForm names them. A copy drops the link OID, which belongs to the source.
    ''' </summary>
    Private Sub LoadObjects(ByVal aNode As XmlNode, ByVal IsCopy As Boolean)
        dgvObjects.Rows.Clear()
        For Each obj As XmlNode In aNode.SelectNodes("Objects/ObjectOnLot")
            Dim kind As String = obj("ObjectKind").InnerText
            Dim oid As String = obj("ObjectID").InnerText
            ' Cells 0–1 are shown; cells 2–4 hold the kind, the object OID and the link OID that
            ' EditObject and SaveObjects read by index.
            dgvObjects.Rows.Add(ObjectOnLotForm.GetObjectKind(kind), ObjectOnLotForm.GetObject(kind, oid).Value, kind, oid, If(IsCopy, "", obj("OID").InnerText))
        Next
    End Sub

    Private Sub SaveObjects(ByVal aNode As XmlNode)
        Dim objects As XmlNode = aNode.SelectSingleNode("Objects")
        ' The Objects children are rebuilt from the grid on each save, so rows removed in the grid
        ' disappear from the record.
        objects.RemoveAll()
        For i As Integer = 0 To dgvObjects.RowCount - 1
            Dim nnew As XmlNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ObjectOnLot", "")
            objects.AppendChild(nnew)
            nnew.InnerXml = MainForm.AddNodeObjectOnLot()
            ' Cell 4 is empty for rows added in this dialog and for every row of a copy.
            nnew("OID").InnerText = dgvObjects.Rows(i).Cells(4).Value
            ' AcceptData sets aOID before calling this, so a new record's links already carry its
            ' OID.
            nnew("LotID").InnerText = aOID
            nnew("LotKind").InnerText = "000000001510"
            nnew("ObjectKind").InnerText = dgvObjects.Rows(i).Cells(2).Value
            nnew("ObjectID").InnerText = dgvObjects.Rows(i).Cells(3).Value
        Next
    End Sub

    Private Shared Function SelectedValue(ByVal box As ComboBox) As String
        ' No selection is stored as "", so an unset lot or move saves as an empty element.
        If box.SelectedIndex = -1 Then Return ""
        Return CType(box.SelectedItem, DictionaryEntry).Value
    End Function

    ''' <summary>
    ''' Writes the form into the XML record and its DGV_LotPart row, refreshes the stat label and logs
    ''' the change. After the first save aOID holds the new OID, so a later Apply modifies it.
    ''' </summary>
    Private Sub AcceptData()
        Dim aNode As XmlNode
        Dim Param As String
        Dim rowIndex As Integer
        ' A new record or a copy: both reach here with aOID empty, so a copy gets its own OID and
        ' grid row.
        If aOID = "" Then
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/LotParts/LotPart"))
            aNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "LotPart", "")
            aNode.InnerXml = MainForm.AddNodeLotPart()
            aNode.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/LotParts").AppendChild(aNode)
            ' The new row has the OID in cell 0; cells 1–7 are filled from the form below.
            rowIndex = MainForm.DGV_LotPart.Rows.Add(New String() {aOID, "", "", "", "", "", "", ""})
            Param = "append"
            MainForm.SetOrgIsEdited(True)
        Else
            ' Finds the record's row by comparing cell 0 with the OID.
            For j As Integer = 0 To MainForm.DGV_LotPart.Rows.Count - 1
                If MainForm.DGV_LotPart.Rows(j).Cells(0).Value.ToString = aOID Then
                    rowIndex = j
                    Exit For
                End If
            Next j
            Param = "modify"
            MainForm.SetOrgIsEdited(False)
        End If

        ' Node is re-pointed at the saved record's OID element, so CadCostSet and a later LoadData
        ' use this record.
        Node = MainForm.XMLOrg.SelectSingleNode("meta/LotParts/LotPart/OID[. ='" & aOID & "']")
        If Node Is Nothing Then Exit Sub
        aNode = Node.ParentNode
        ' Taken before any field is assigned; for a new record it is the AddNodeLotPart template.
        Dim Value As String = aNode.InnerXml
        aNode.SelectSingleNode("ObjectID").InnerText = SelectedValue(cbLot)
        aNode.SelectSingleNode("Nom").InnerText = TextBoxNom.Text
        aNode.SelectSingleNode("PreciseSpace").InnerText = mtbPreciseSpace.Text
        aNode.SelectSingleNode("DeclareSpace").InnerText = mtbDeclareSpace.Text
        aNode.SelectSingleNode("UsingWay").InnerText = TextBoxUsingWay.Text
        aNode.SelectSingleNode("Move").InnerText = SelectedValue(CB_Move)
        aNode.SelectSingleNode("Reason").InnerText = RTB_Reason.Text
        aNode.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text
        If dtpOnBalanceDate.Format = DateTimePickerFormat.Short Then
            ' Short format means a date is set; the Custom blank format saves "".
            aNode.SelectSingleNode("OnBalanceDate").InnerText = CStr(dtpOnBalanceDate.Value.Date)
        Else
            aNode.SelectSingleNode("OnBalanceDate").InnerText = ""
        End If
        If DTP_PetitionDate.Format = DateTimePickerFormat.Short Then
            aNode.SelectSingleNode("PetitionDate").InnerText = CStr(DTP_PetitionDate.Value.Date)
        Else
            aNode.SelectSingleNode("PetitionDate").InnerText = ""
        End If
        aNode.SelectSingleNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text

        ' Costs are saved before GetCadCost and GetCadDate read them for the grid cells below.
        GeneralUtils.SaveCadCosts(dgvCosts, aNode, aOID, "000000001510")
        GeneralUtils.SaveLaws(dgvLaws, aNode, aOID, "000000001510")
        SaveObjects(aNode)
        GeneralUtils.SaveAttachments(dgvAttachments, aNode, aOID, "000000001510")

        ' Column order: OID, number, lot cadastral number, declared area, precise area, cadastral
        ' cost, cost date, reason.
        With MainForm.DGV_LotPart.Rows(rowIndex)
            .Cells(1).Value = TextBoxNom.Text
            .Cells(2).Value = MainForm.GetLotCadNo(SelectedValue(cbLot))
            .Cells(3).Value = mtbDeclareSpace.Text
            .Cells(4).Value = mtbPreciseSpace.Text
            .Cells(5).Value = MainForm.GetCadCost(aNode).ToString
            .Cells(6).Value = MainForm.GetCadDate(aNode)
            .Cells(7).Value = RTB_Reason.Text
        End With
        ' Only callers that set IsRefreshStats get the statistics label recounted.
        If IsRefreshStats Then MainForm.UpdateCadStat("meta/LotParts/LotPart", MainForm.L_LotPart_Stat)
        CostUpdate = 0
        ParamCount = 0
        ' The history entry pairs the XML taken before the fields were written with the XML after,
        ' under "append" or "modify".
        MainForm.AddToHistory(Param, "LotPart", Value, aNode.InnerXml)
    End Sub

    ''' <summary>
    ''' The lot and the part number are required, matching the bold labels.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ' Both fields are required; the message names the bold labels the user sees.
        If cbLot.SelectedIndex = -1 Or TextBoxNom.Text = "" Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Return False
        End If
        ' Only a stored 12-character OID counts as a change that needs its reason.
        If Not String.IsNullOrEmpty(aOID) AndAlso aOID.Length = 12 AndAlso rtbChangeReason.Text = "" Then
            MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Without changes (and not a copy) OK closes without writing anything.
        If Button3.Enabled Then
            If Not ValidateData() Then Exit Sub
            AcceptData()
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Not ValidateData() Then Exit Sub
        AcceptData()
        ' Apply stays off until the next edit, so a following OK does not save again.
        Button3.Enabled = False
    End Sub

    Private Function CadCostSet() As CadCostSettings
        ' For a record not yet saved Node is Nothing, so the cost helpers get no XML node.
        Return New CadCostSettings With {.BtnApply = Button3, .DGV = dgvCosts, .Node = If(Node Is Nothing, Nothing, Node.ParentNode)}
    End Function

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Utils.AddCadCost(CadCostSet(), CostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Utils.UpdateCadCost(CadCostSet(), CostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Utils.RemoveCadCost(CadCostSet(), CostUpdate, IsRefreshStats)
    End Sub

    Private Sub btnAddLaw_Click(sender As Object, e As EventArgs) Handles btnAddLaw.Click
        Utils.AddLaw(New LawSettings With {.BtnApply = Button3, .DGV = dgvLaws})
    End Sub

    Private Sub btnEditLaw_Click(sender As Object, e As EventArgs) Handles btnEditLaw.Click
        Utils.UpdateLaw(New LawSettings With {.BtnApply = Button3, .DGV = dgvLaws})
    End Sub

    Private Sub btnRemoveLaw_Click(sender As Object, e As EventArgs) Handles btnRemoveLaw.Click
        Utils.RemoveLaw(New LawSettings With {.BtnApply = Button3, .DGV = dgvLaws})
    End Sub

    ''' <summary>
    ''' Opens ObjectOnLotForm, preselected from the given row when editing, and writes the choice
    ''' into that row or a new one.
    ''' </summary>
    Private Sub EditObject(ByVal row As DataGridViewRow)
        Dim f As New ObjectOnLotForm
        With f
            .Text = If(row Is Nothing, "Добавление", "Редактирование")
            If row IsNot Nothing Then
                For i As Integer = 0 To .cbObjectKind.Items.Count - 1
                    ' Preselects the kind and the object by comparing the row's hidden cells 2 and
                    ' 3 with each combo item's Key.
                    If CType(.cbObjectKind.Items(i), DictionaryEntry).Key = row.Cells(2).Value Then .cbObjectKind.SelectedIndex = i
                Next
                For i As Integer = 0 To .cbObject.Items.Count - 1
                    If CType(.cbObject.Items(i), DictionaryEntry).Key = row.Cells(3).Value Then .cbObject.SelectedIndex = i
                Next
            End If
            .ResOK = False
            .ShowDialog()
            If .ResOK Then
                Dim kind As String = CType(.cbObjectKind.SelectedItem, DictionaryEntry).Key
                Dim obj As DictionaryEntry = CType(.cbObject.SelectedItem, DictionaryEntry)
                ' A row is added only when the user confirms, so Cancel leaves the grid unchanged.
                If row Is Nothing Then row = dgvObjects.Rows(dgvObjects.Rows.Add())
                ' The existing link OID in cell 4 is kept on edit; a new row has none yet.
                row.SetValues(.GetObjectKind(kind), obj.Value, kind, obj.Key, row.Cells(4).Value)
                Button3.Enabled = True
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            .Dispose()
        End With
    End Sub

    Private Sub btnAddObject_Click(sender As Object, e As EventArgs) Handles btnAddObject.Click
        EditObject(Nothing)
    End Sub

    Private Sub btnEditObject_Click(sender As Object, e As EventArgs) Handles btnEditObject.Click
        If dgvObjects.CurrentRow Is Nothing Then Exit Sub
        EditObject(dgvObjects.CurrentRow)
    End Sub

    Private Sub btnRemoveObject_Click(sender As Object, e As EventArgs) Handles btnRemoveObject.Click
        If dgvObjects.CurrentRow Is Nothing Then Exit Sub
        ' Only the grid changes; the record's Objects are rewritten from the grid at the next
        ' save.
        dgvObjects.Rows.Remove(dgvObjects.CurrentRow)
        Button3.Enabled = True
    End Sub

    Private Function AttachmentSet() As AttachmentSettings
        ' For a record not yet saved aOID is empty, so the attachment helpers get an empty object
        ' ID.
        Return New AttachmentSettings With {.objectID = aOID, .objectKindID = "000000001510", .BtnApply = Button3, .DGV = dgvAttachments}
    End Function

    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        Utils.AddAttachment(AttachmentSet())
    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click
        Utils.UpdateAttachment(AttachmentSet())
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click
        Utils.RemoveAttachment(AttachmentSet())
    End Sub

    ''' <summary>
    ''' Switching to the blank Custom format is how a date is cleared; AcceptData then stores "".
    ''' </summary>
    Private Sub B_Petition_Click(sender As Object, e As EventArgs) Handles B_Petition.Click
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Custom Then
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp
        ' CloseUp is handled too, so choosing the date already held still switches back to Short
        ' and the date counts as set.
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Short Then DTP_PetitionDate.Format = DateTimePickerFormat.Short
        Button3.Enabled = True
    End Sub

    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Custom Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Short Then dtpOnBalanceDate.Format = DateTimePickerFormat.Short
        Button3.Enabled = True
    End Sub

    Private Sub Space_Leave(sender As Object, e As EventArgs) Handles mtbPreciseSpace.Leave, mtbDeclareSpace.Leave
        ' An area that is not a number is cleared, as in the other object dialogs.
        If Not IsNumeric(DirectCast(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            DirectCast(sender, MaskedTextBox).Text = ""
        End If
    End Sub
End Class
