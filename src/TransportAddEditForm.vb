''' <summary>
''' Edits one Transport record held in MainForm.XMLOrg and mirrors its main columns into a row of
''' MainForm.DGV_Transport. On Load, every input in the control tree is cleared and wired to enable
''' Button3, so Button3.Enabled works as the unsaved-changes flag. The lookup lists and grids are
''' prepared next, and then the fields are filled from an existing record (aOID), filled from a
''' source record (copyOID), or given defaults. Saving runs ValidateData and then AcceptData, which
''' creates the node when needed, writes every field, saves costs and attachments, updates the grid
''' row, optionally refreshes statistics and records history. A date picker in Custom format with a
''' blank CustomFormat means "no date", and Long format means a date is set.
''' </summary>
Public Class TransportAddEditForm
    ''' <summary>
    ''' OID of the record being edited; an empty value means a new record. AcceptData assigns the
    ''' generated OID here, so later applies in the same session modify that record instead of
    ''' appending again.
    ''' </summary>
    Public aOID As String
    ''' <summary>
    ''' OID of a source record, used only when aOID is empty; the copy leaves RegisterNo,
    ''' InventaryNo and ChangeReason empty and opens with Button3 already enabled.
    ''' </summary>
    Public copyOID As String
    ''' <summary>
    ''' Cost deltas handed to the Utils cost routines and to RefreshStatLabelDop; AcceptData resets
    ''' both to 0 after each save, so each apply reports only what changed since the previous one.
    ''' </summary>
    Public BCostUpdate As Decimal = 0D
    Public DCostUpdate As Decimal = 0D
    ''' <summary>
    ''' Read only by the statistics refresh in AcceptData and reset to 0 after every save.
    ''' </summary>
    Public ParamCount As Integer = 0
    ''' <summary>
    ''' When True, AcceptData refreshes MainForm.L_Transport_Stat; the value is also passed to the
    ''' cost routines.
    ''' </summary>
    Public IsRefreshStats As Boolean

    ''' <summary>
    ''' Either grid may be assigned before the form loads; Load creates and places only the ones
    ''' still Nothing.
    ''' </summary>
    Public dgvCosts As DataGridView
    Public dgvAttachments As DataGridView

    ''' <summary>
    ''' Walks the control tree depth-first. It clears each ComboBox, MaskedTextBox, TextBox and
    ''' RichTextBox and attaches the shared change handler. Text is cleared before the handler is
    ''' attached, so the clearing itself does not enable Button3. It must run before LoadData,
    ''' because the handlers it attaches fire while LoadData fills the fields, and Load resets
    ''' Button3 afterwards.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        For Z As Integer = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls(Z) Is ComboBox Then
                Dim CmbT As ComboBox = CType(AOwner.Controls(Z), ComboBox)
                CmbT.Text = ""
                CmbT.SelectedIndex = -1
                AddHandler CmbT.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(Z) Is MaskedTextBox Then
                Dim MTBt As MaskedTextBox = CType(AOwner.Controls(Z), MaskedTextBox)
                MTBt.Text = ""
                AddHandler MTBt.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(Z) Is TextBox Then
                Dim TBt As TextBox = CType(AOwner.Controls(Z), TextBox)
                TBt.Text = ""
                AddHandler TBt.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            If TypeOf AOwner.Controls(Z) Is RichTextBox Then
                Dim TBt As RichTextBox = CType(AOwner.Controls(Z), RichTextBox)
                TBt.Text = ""
                AddHandler TBt.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            ' Recurses into any control that has children, such as tab pages and group boxes, so
            ' nested inputs are reached too.
            If AOwner.Controls(Z).Controls.Count > 0 Then RecursiveSetEvent(AOwner.Controls(Z))
        Next
        ' These two lines run at the end of every call, nested calls included, so the handler is
        ' attached once per container visited; the picker also gets the current time as its
        ' starting value.
        AddHandler DateTimePicker1.ValueChanged, AddressOf MaskedTextBox_TextChanged
        DateTimePicker1.Value = Now
    End Sub

    ''' <summary>
    ''' Shared handler for every wired input: any edit enables Button3, which both Button1 and the
    ''' apply button treat as "there are changes to save".
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists are cleared before filling so items do not pile up. LoadData and AcceptData treat each
    ''' item as a DictionaryEntry whose Key is the stored ID.
    ''' </summary>
    Private Sub LoadDictionaries()
        cbTransportType.Items.Clear()
        cbTransportCategory.Items.Clear()
        cbTransportColor.Items.Clear()
        MainForm.LoadDictionary("EstateTransportCategory", cbTransportCategory)
        MainForm.LoadDictionary("EstateTransportColor", cbTransportColor)
        MainForm.LoadDictionary("EstateTransportType", cbTransportType)
    End Sub
    ''' <summary>
    ''' The order matters: inputs are cleared and wired, lists are filled, and grids are created,
    ''' all before LoadData. LoadData selects combo items by matching stored values against items
    ''' that must already exist, and it writes into the grids.
    ''' </summary>
    Private Sub BuildAddEditForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)
        LoadDictionaries()
        If dgvCosts Is Nothing Then
            dgvCosts = GeneralUtils.CreateCostGridView()
            TabPage2.Controls.Add(dgvCosts)
        End If
        If dgvAttachments Is Nothing Then
            dgvAttachments = GeneralUtils.CreateAttachmentGridView()
            tpAttachments.Controls.Add(dgvAttachments)
        End If

        GeneralUtils.FillComboBoxMove(CB_Move)

        ' OKOF items come from MainForm.RangeStatsOkofList as DictionaryEntry pairs; LoadData and
        ' AcceptData both use their Value as the stored code.
        CB_OKOF.Items.Clear()
        CB_OKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray())
        CB_OKOF.DisplayMember = "Key"
        CB_OKOF.ValueMember = "Value"

        ' A single-space custom format shows an empty picker. Because AcceptData saves a date only
        ' when Format is Long, both registration dates start as "no date" unless LoadData finds a
        ' value.
        DateTimePicker1.CustomFormat = " "
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = " "
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        ' aOID takes precedence: copyOID is considered only when no record is being edited.
        If aOID <> "" Then
            LoadData(False)
        Else
            If copyOID <> "" Then
                LoadData(True)
            Else
                NewData()
            End If
        End If
        ' Loading fired the change handlers, so the flag is cleared here. A copy stays enabled so
        ' it can be saved without further edits.
        Button3.Enabled = False
        If copyOID <> "" Then Button3.Enabled = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A new record only needs CB_Move set to its default; all other inputs were already cleared by
    ''' RecursiveSetEvent.
    ''' </summary>
    Private Sub NewData()
        GeneralUtils.SetupComboBoxMoveAsNew(CB_Move)
    End Sub

    ''' <summary>
    ''' Finds the OID element whose text equals the requested OID and works on its parent Transport
    ''' node; if no node matches, nothing is filled. Most children are read through
    ''' SelectSingleNode(...).InnerText, so the node is expected to contain each of those elements.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        Dim NBuf As Xml.XmlNode
        If IsCopy Then
            NBuf = MainForm.XMLOrg.SelectSingleNode("meta/Transports/Transport/OID[. ='" + copyOID + "']")
        Else
            NBuf = MainForm.XMLOrg.SelectSingleNode("meta/Transports/Transport/OID[. ='" + aOID + "']")
        End If

        If NBuf IsNot Nothing Then
            NBuf = NBuf.ParentNode
            TextBoxModel.Text = NBuf.SelectSingleNode("Model").InnerText
            ' OKOF is matched on Value without Exit For, so if several items match, the last one
            ' stays selected.
            For XX As Integer = 0 To CB_OKOF.Items.Count - 1
                If CType(CB_OKOF.Items.Item(XX), DictionaryEntry).Value = NBuf.SelectSingleNode("OKOF").InnerText Then
                    CB_OKOF.SelectedIndex = XX
                End If
            Next

            ' OnBalanceDate is read through the indexer and null-checked, so a node without this
            ' element loads and the picker keeps whatever format it already had.
            Dim XBNode As Xml.XmlNode = NBuf("OnBalanceDate")
            If XBNode IsNot Nothing Then
                Dim XBt As String = XBNode.InnerText
                If XBt <> "" Then
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Long
                    dtpOnBalanceDate.Value = CDate(XBt)
                Else
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                    dtpOnBalanceDate.CustomFormat = " "
                End If
            End If

            If NBuf.SelectSingleNode("PetitionDate").InnerText <> "" Then
                DTP_PetitionDate.Format = DateTimePickerFormat.Long
                DTP_PetitionDate.Value = CDate(NBuf.SelectSingleNode("PetitionDate").InnerText)
            Else
                DTP_PetitionDate.Format = DateTimePickerFormat.Custom
                DTP_PetitionDate.CustomFormat = " "
            End If
            TextBox_RegistryGround_PetitionNo.Text = NBuf.SelectSingleNode("PetitionNo").InnerText

            ' Type, category and color are matched on Key, and the first matching item wins; if
            ' nothing matches, the combo stays unselected.
            For XX As Integer = 0 To cbTransportType.Items.Count - 1
                If CType(cbTransportType.Items.Item(XX), DictionaryEntry).Key = NBuf.SelectSingleNode("TransportTypeID").InnerText Then
                    cbTransportType.SelectedIndex = XX
                    Exit For
                End If
            Next
            For XX As Integer = 0 To cbTransportCategory.Items.Count - 1
                If CType(cbTransportCategory.Items.Item(XX), DictionaryEntry).Key = NBuf.SelectSingleNode("TransportCategoryID").InnerText Then
                    cbTransportCategory.SelectedIndex = XX
                    Exit For
                End If
            Next
            For XX As Integer = 0 To cbTransportColor.Items.Count - 1
                If CType(cbTransportColor.Items.Item(XX), DictionaryEntry).Key = NBuf.SelectSingleNode("ColorID").InnerText Then
                    cbTransportColor.SelectedIndex = XX
                    Exit For
                End If
            Next
            TextBoxVIN.Text = NBuf.SelectSingleNode("VIN").InnerText
            ' A copy leaves these empty. With aOID still empty, CheckInventoryNo compares against
            ' every record, including the source, so a copied inventory number would fail
            ' validation.
            If IsCopy = False Then
                MaskedTextBox3.Text = NBuf.SelectSingleNode("RegisterNo").InnerText
                TextBoxInventaryNo.Text = NBuf.SelectSingleNode("InventaryNo").InnerText
            End If
            TextBoxRegistrationSign.Text = NBuf.SelectSingleNode("RegistrationSign").InnerText
            MaskedTextBox6.Text = NBuf.SelectSingleNode("ReleaseYear").InnerText
            TextBoxEngineNo.Text = NBuf.SelectSingleNode("EngineNo").InnerText
            mtbDescription.Text = NBuf.SelectSingleNode("Description").InnerText
            TextBoxChassisNo.Text = NBuf.SelectSingleNode("ChassisNo").InnerText
            TextBoxCarbodyNo.Text = NBuf.SelectSingleNode("CarbodyNo").InnerText
            MaskedTextBox16.Text = NBuf.SelectSingleNode("EngineCapacity").InnerText
            If Not IsCopy Then
                rtbChangeReason.Text = NBuf.SelectSingleNode("ChangeReason").InnerText
            End If

            TextBoxRegistrationCertificateSeries.Text = NBuf.SelectSingleNode("RegistrationCertificateSeries").InnerText
            TextBoxRegistrationCertificateNo.Text = NBuf.SelectSingleNode("RegistrationCertificateNo").InnerText

            ' Registration dates are applied only when present; an empty value leaves the blank
            ' Custom format set in Load.
            If NBuf.SelectSingleNode("RegistrationDate").InnerText <> "" Then
                DateTimePicker2.Format = DateTimePickerFormat.Long
                DateTimePicker2.Value = CDate(NBuf.SelectSingleNode("RegistrationDate").InnerText)
            End If
            If NBuf.SelectSingleNode("RegistrationCertificateDate").InnerText <> "" Then
                DateTimePicker1.Format = DateTimePickerFormat.Long
                DateTimePicker1.Value = CDate(NBuf.SelectSingleNode("RegistrationCertificateDate").InnerText)
            End If
            MaskedTextBox11.Text = NBuf.SelectSingleNode("AllowedMaxWeight").InnerText
            MaskedTextBox10.Text = NBuf.SelectSingleNode("Weight").InnerText
            MaskedTextBox9.Text = NBuf.SelectSingleNode("Comment").InnerText

            ' Move is matched on Value, and the last match wins, as with OKOF.
            For XX As Integer = 0 To CB_Move.Items.Count - 1
                If CType(CB_Move.Items.Item(XX), DictionaryEntry).Value = NBuf.SelectSingleNode("Move").InnerText Then
                    CB_Move.SelectedIndex = XX
                End If
            Next
            RTB_Reason.Text = NBuf.SelectSingleNode("Reason").InnerText

            GeneralUtils.LoadCosts(dgvCosts, NBuf, False)

            ' Attachments are looked up by the OID read from the node, which for a copy is the
            ' source record's OID; IsCopy goes along in the options.
            Dim _copyOptions As New LoadAttachmentsOptions With {
                .IsCopy = IsCopy
            }
            Call GeneralUtils.LoadAttachments(dgvAttachments, NBuf.SelectSingleNode("OID").InnerText,
                                              "000000001877", _copyOptions)
        End If
    End Sub

    ''' <summary>
    ''' Writes the form back to XML. A new record (aOID empty, which includes copies) first gets a
    ''' generated OID, a node built from the MainForm.AddNodeTransport template, and a new grid row.
    ''' An existing record only looks up its row. Both paths then look up the node by OID again and
    ''' write every field.
    ''' </summary>
    Private Sub AcceptData()
        Dim NBuf As Xml.XmlNode
        Dim HData(7) As String
        Dim HI As String
        Dim HOID As String
        Dim IIndex As Integer
        If aOID = "" Then
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/Transports/Transport"))
            NBuf = MainForm.XMLOrg.CreateNode(Xml.XmlNodeType.Element, "Transport", "")
            NBuf.InnerXml = MainForm.AddNodeTransport()
            NBuf.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/Transports").AppendChild(NBuf)
            ' HData fills grid columns 0 to 7 in order; columns 5 and 6 start empty and are filled
            ' with cost and date after the costs are saved below.
            HData(0) = aOID
            HData(1) = TextBoxModel.Text
            HData(2) = MaskedTextBox3.Text
            HData(3) = TextBoxInventaryNo.Text
            HData(4) = MaskedTextBox6.Text
            HData(5) = ""
            HData(6) = ""
            HData(7) = RTB_Reason.Text

            IIndex = MainForm.DGV_Transport.Rows.Add(HData)
            HI = "append"
            MainForm.SetOrgIsEdited(True)
        Else
            ' The row is located by matching column 0 to aOID; if no row matches, IIndex keeps its
            ' default of 0.
            For XX As Integer = 0 To MainForm.DGV_Transport.Rows.Count - 1
                If MainForm.DGV_Transport.Rows(XX).Cells(0).Value.ToString = aOID Then
                    IIndex = MainForm.DGV_Transport.Rows(XX).Index
                    Exit For
                End If
            Next
            HI = "modify"
            MainForm.SetOrgIsEdited(False)
        End If
        NBuf = MainForm.XMLOrg.SelectSingleNode("meta/Transports/Transport/OID[. ='" + aOID + "']")
        If NBuf IsNot Nothing Then
            NBuf = NBuf.ParentNode
            ' The node's InnerXml is captured before any field changes, so AddToHistory receives
            ' both the previous and the new content.
            HOID = NBuf.InnerXml
            NBuf.SelectSingleNode("Model").InnerText = TextBoxModel.Text
            ' An unselected combo (SelectedIndex -1) writes an empty ID instead of keeping the old
            ' one.
            If cbTransportType.SelectedIndex <> -1 Then
                NBuf.SelectSingleNode("TransportTypeID").InnerText = CType(cbTransportType.SelectedItem, DictionaryEntry).Key
            Else
                NBuf.SelectSingleNode("TransportTypeID").InnerText = ""
            End If
            If cbTransportCategory.SelectedIndex <> -1 Then
                NBuf.SelectSingleNode("TransportCategoryID").InnerText = CType(cbTransportCategory.SelectedItem, DictionaryEntry).Key
            Else
                NBuf.SelectSingleNode("TransportCategoryID").InnerText = ""
            End If
            If cbTransportColor.SelectedIndex <> -1 Then
                NBuf.SelectSingleNode("ColorID").InnerText = CType(cbTransportColor.SelectedItem, DictionaryEntry).Key
            Else
                NBuf.SelectSingleNode("ColorID").InnerText = ""
            End If
            NBuf.SelectSingleNode("RegisterNo").InnerText = MaskedTextBox3.Text
            NBuf.SelectSingleNode("VIN").InnerText = TextBoxVIN.Text
            NBuf.SelectSingleNode("InventaryNo").InnerText = TextBoxInventaryNo.Text
            NBuf.SelectSingleNode("RegistrationSign").InnerText = TextBoxRegistrationSign.Text
            NBuf.SelectSingleNode("ReleaseYear").InnerText = MaskedTextBox6.Text
            NBuf.SelectSingleNode("EngineNo").InnerText = TextBoxEngineNo.Text
            NBuf.SelectSingleNode("ChassisNo").InnerText = TextBoxChassisNo.Text
            NBuf.SelectSingleNode("Description").InnerText = mtbDescription.Text
            NBuf.SelectSingleNode("CarbodyNo").InnerText = TextBoxCarbodyNo.Text
            NBuf.SelectSingleNode("EngineCapacity").InnerText = MaskedTextBox16.Text

            NBuf.SelectSingleNode("RegistrationCertificateSeries").InnerText = TextBoxRegistrationCertificateSeries.Text
            NBuf.SelectSingleNode("RegistrationCertificateNo").InnerText = TextBoxRegistrationCertificateNo.Text

            NBuf.SelectSingleNode("AllowedMaxWeight").InnerText = MaskedTextBox11.Text
            NBuf.SelectSingleNode("Weight").InnerText = MaskedTextBox10.Text
            NBuf.SelectSingleNode("Comment").InnerText = MaskedTextBox9.Text

            NBuf.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text

            If CB_Move.SelectedIndex <> -1 Then
                NBuf.SelectSingleNode("Move").InnerText = CType(CB_Move.SelectedItem, DictionaryEntry).Value
            Else
                NBuf.SelectSingleNode("Move").InnerText = ""
            End If
            NBuf.SelectSingleNode("Reason").InnerText = RTB_Reason.Text

            If CB_OKOF.SelectedIndex <> -1 Then
                NBuf.SelectSingleNode("OKOF").InnerText = CType(CB_OKOF.SelectedItem, DictionaryEntry).Value
            Else
                NBuf.SelectSingleNode("OKOF").InnerText = ""
            End If
            ' The Long format marks a date as set. Value.Date is converted to text implicitly, and
            ' LoadData reads it back with CDate.
            If (dtpOnBalanceDate.Format = DateTimePickerFormat.Long) Then
                NBuf("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
            Else
                NBuf("OnBalanceDate").InnerText = ""
            End If

            If DTP_PetitionDate.Format = DateTimePickerFormat.Long Then
                NBuf.SelectSingleNode("PetitionDate").InnerText = DTP_PetitionDate.Value.Date
            Else
                NBuf.SelectSingleNode("PetitionDate").InnerText = ""
            End If
            NBuf.SelectSingleNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text
            If DateTimePicker2.Format = DateTimePickerFormat.Long Then
                NBuf.SelectSingleNode("RegistrationDate").InnerText = DateTimePicker2.Value.Date
            Else
                NBuf.SelectSingleNode("RegistrationDate").InnerText = ""
            End If
            If DateTimePicker1.Format = DateTimePickerFormat.Long Then
                NBuf.SelectSingleNode("RegistrationCertificateDate").InnerText = DateTimePicker1.Value.Date
            Else
                NBuf.SelectSingleNode("RegistrationCertificateDate").InnerText = ""
            End If

            ' Costs and attachments are saved with the same kind identifier used when loading. The
            ' grid's cost and date cells are filled only after SaveCosts has written the node.
            GeneralUtils.SaveCosts(dgvCosts, NBuf, aOID, "000000001877")
            Call GeneralUtils.SaveAttachments(dgvAttachments, NBuf, aOID, "000000001877")
            MainForm.DGV_Transport.Rows(IIndex).Cells(1).Value = TextBoxModel.Text
            MainForm.DGV_Transport.Rows(IIndex).Cells(2).Value = MaskedTextBox3.Text
            MainForm.DGV_Transport.Rows(IIndex).Cells(3).Value = TextBoxInventaryNo.Text
            MainForm.DGV_Transport.Rows(IIndex).Cells(4).Value = MaskedTextBox6.Text
            MainForm.DGV_Transport.Rows(IIndex).Cells(5).Value = MainForm.GetCost("Transport", aOID)
            MainForm.DGV_Transport.Rows(IIndex).Cells(6).Value = MainForm.GetDate("Transport", aOID)
            MainForm.DGV_Transport.Rows(IIndex).Cells(7).Value = RTB_Reason.Text

            ' The accumulated deltas are used only when IsRefreshStats is set, but they are reset
            ' either way so the next apply starts from zero.
            If IsRefreshStats Then
                MainForm.RefreshStatLabelDop("meta/Transports/Transport", aOID, BCostUpdate, DCostUpdate, ParamCount,
                                             "Transport", MainForm.L_Transport_Stat)
            End If
            BCostUpdate = 0D
            DCostUpdate = 0D
            ParamCount = 0
            ' HI is "append" for a new record and "modify" for an existing one.
            MainForm.AddToHistory(HI, "Transport", HOID, NBuf.InnerXml)
        End If
    End Sub

    ''' <summary>
    ''' Required-field check; returns False at the first empty field. Combos are checked by Text, so
    ''' a combo with no selection counts as empty because RecursiveSetEvent cleared it.
    ''' </summary>
    Private Function CheckText() As Boolean
        CheckText = True
        If TextBoxModel.Text = "" Then
            Return False
        End If
        If mtbDescription.Text = "" Then
            Return False
        End If
        If cbTransportType.Text = "" Then
            Return False
        End If
        If cbTransportCategory.Text = "" Then
            Return False
        End If
        If TextBoxVIN.Text = "" Then
            Return False
        End If

        ' The release year is cleared on Leave unless it is exactly 4 characters, so a short year
        ' also fails here.
        If MaskedTextBox6.Text = "" Then
            Return False
        End If
    End Function

    ''' <summary>
    ''' An empty inventory number always passes. Otherwise the number is compared with every
    ''' Transport node except the one whose OID equals aOID. For example, editing a record that
    ''' already has number 12 passes, while a new record entering 12 fails because aOID is empty and
    ''' nothing is skipped.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim XX As Integer
        Dim VNode As Xml.XmlNodeList = MainForm.XMLOrg.SelectNodes("meta/Transports/Transport")
        CheckInventoryNo = True
        If String.IsNullOrEmpty(TextBoxInventaryNo.Text) Then Return True
        If VNode IsNot Nothing Then
            For XX = 0 To VNode.Count - 1
                If VNode.Item(XX).SelectSingleNode("OID").InnerText = aOID Then Continue For
                If VNode.Item(XX).SelectSingleNode("InventaryNo").InnerText = TextBoxInventaryNo.Text Then
                    Return False
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Checks run in order (required fields, duplicate inventory number, change reason), and each
    ''' failure shows a message and stops. The change reason is required only when aOID is a
    ''' 12-character OID, so new records and copies skip it.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ValidateData = True
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Return False
        End If
        If Not CheckInventoryNo() Then
            MsgBox("Данный инвентарный номер уже используется.", MsgBoxStyle.Information)
            Return False
        End If
        If Not String.IsNullOrEmpty(aOID) AndAlso aOID.Length = "12" Then
            If String.IsNullOrEmpty(rtbChangeReason.Text) Then
                MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.Information)
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' OK button: it validates and saves only when Button3 shows pending changes, then closes. A
    ''' failed validation returns early and keeps the form open.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Button3.Enabled Then
            If Not ValidateData() Then Exit Sub
            AcceptData()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving; changes not yet applied are discarded.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply button: after a successful save, Button3 is disabled until the next edit re-enables
    ''' it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Not ValidateData() Then Exit Sub
        AcceptData()
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' The cost buttons share one settings shape: Button3 as the apply button, the cost grid, aOID
    ''' and the "Transport" kind. For a new record, aOID is still empty until the first apply.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim S As New CostSettings() With {.BtnApply = Button3, .DGV = dgvCosts,
            .ObjectOID = aOID, .ObjectName = "Transport"}
        Call Utils.RemoveCost(S, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim S As New CostSettings() With {.BtnApply = Button3, .DGV = dgvCosts,
            .ObjectOID = aOID, .ObjectName = "Transport"}
        Call Utils.AddCost(S, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim S As New CostSettings() With {.BtnApply = Button3, .DGV = dgvCosts,
            .ObjectOID = aOID, .ObjectName = "Transport"}
        Call Utils.UpdateCost(S, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    ''' <summary>
    ''' Clears the field on Leave when the text, after replacing "." with ",", is not numeric, so
    ''' only numeric text reaches AcceptData.
    ''' </summary>
    Private Sub MaskedTextBox16_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox16.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub

    ''' <summary>
    ''' Same check as above, but replacing "," with "."; an empty or non-numeric entry is cleared.
    ''' </summary>
    Private Sub MaskedTextBox11_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox11.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(",", ".")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub

    Private Sub MaskedTextBox10_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox10.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(",", ".")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub

    ''' <summary>
    ''' Both ValueChanged and CloseUp switch the picker to Long. Picking a date therefore marks it
    ''' as set even when the picked value equals the current one and ValueChanged does not fire.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged, DateTimePicker2.CloseUp
        If DateTimePicker2.Format <> DateTimePickerFormat.Long Then
            DateTimePicker2.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Clear button: it returns the picker to the blank Custom format, which AcceptData saves as an
    ''' empty date. It acts only if a date is currently shown.
    ''' </summary>
    Private Sub BtnCalendarClear_Click(sender As Object, e As EventArgs) Handles BtnCalendarClear.Click
        If DateTimePicker2.Format <> DateTimePickerFormat.Custom Then
            DateTimePicker2.Text = ""
            DateTimePicker2.Format = DateTimePickerFormat.Custom
            DateTimePicker2.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub


    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker1.CloseUp
        If DateTimePicker1.Format <> DateTimePickerFormat.Long Then
            DateTimePicker1.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True
    End Sub

    Private Sub BtnDataTPClear_Click(sender As Object, e As EventArgs) Handles BtnDataTPClear.Click
        If DateTimePicker1.Format <> DateTimePickerFormat.Custom Then
            DateTimePicker1.Text = ""
            DateTimePicker1.Format = DateTimePickerFormat.Custom
            DateTimePicker1.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    Private Sub B_Petition_Click(sender As Object, e As EventArgs) Handles B_Petition.Click
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Custom Then
            DTP_PetitionDate.Text = ""
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Long Then
            DTP_PetitionDate.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Any entry that is not exactly 4 characters is cleared, and CheckText then rejects the empty
    ''' release year.
    ''' </summary>
    Private Sub MaskedTextBox6_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox6.Leave
        Dim tb As MaskedTextBox = CType(sender, MaskedTextBox)
        If tb.Text.Length <> 4 Then
            tb.Text = ""
            Exit Sub
        End If
    End Sub

    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Custom Then
            dtpOnBalanceDate.Text = ""
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Long Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' The attachment buttons pass aOID, the same kind identifier used by LoadAttachments and
    ''' SaveAttachments, Button3 as the apply button and the attachment grid.
    ''' </summary>
    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        Dim S As New AttachmentSettings() With {
            .objectID = aOID,
            .objectKindID = "000000001877",
            .BtnApply = Button3,
            .DGV = dgvAttachments}

        Call Utils.AddAttachment(S)
    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click
        Dim S As New AttachmentSettings() With {
            .objectID = aOID,
            .objectKindID = "000000001877",
            .BtnApply = Button3,
            .DGV = dgvAttachments}

        Call Utils.UpdateAttachment(S)
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click
        Dim S As New AttachmentSettings() With {
            .objectID = aOID,
            .objectKindID = "000000001877",
            .BtnApply = Button3,
            .DGV = dgvAttachments}

        Call Utils.RemoveAttachment(S)
    End Sub
End Class
