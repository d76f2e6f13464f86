Imports System.Xml
Partial Public Class BarnAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' aOID is the edited record ("" for a new one or a copy), copyOID the record a copy is made
    ''' from. The cost totals and ParamCount feed MainForm.RefreshStatLabelDop when IsRefreshStats
    ''' is set.
    ''' </summary>
    Public aOID As String
    Public copyOID As String
    Public IsRefreshStats As Boolean
    Public ParamCount As Integer = 0
    Public BCostUpdate As Decimal = 0D
    Public DCostUpdate As Decimal = 0D

    ''' <summary>
    ''' Plain fields, not WithEvents: Load creates the grids through GeneralUtils and puts them
    ''' on their tab pages.
    ''' </summary>
    Public dgvCosts As DataGridView
    Public dgvLaws As DataGridView
    Public dgvTechPassports As DataGridView
    Public dgvCadPassports As DataGridView
    Public dgvConstrElems As DataGridView
    Public dgvAttachments As DataGridView

#Region "AddressEventHandlers"
    ''' <summary>
    ''' A province change resets every lower level. Regions, localities and streets are emptied
    ''' along with their text, and the house fields are blanked, so no part of an address from the
    ''' previous province is kept.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ComboBox3.Items.Clear()
        ComboBox3.Text = ""
        ComboBox4.Items.Clear()
        ComboBox4.Text = ""
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        ' With no province selected, the lower lists stay empty after the reset. The second check
        ' keeps the cast below from getting a null item.
        If ComboBox2.SelectedIndex = -1 Then Return
        If ComboBox2.SelectedItem Is Nothing Then Return
        ' Each item is a DictionaryEntry with the name in Key and the OID in Value. Regions are
        ' chosen by matching their ProvinceID against that OID in the XPath predicate.
        Dim subnode As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrRegionRoot/AddrRegion[ProvinceID='" + DirectCast(ComboBox2.SelectedItem, DictionaryEntry).Value + "']")
        For i As Integer = 0 To subnode.Count - 1
            ComboBox3.Items.Add(New DictionaryEntry(subnode.Item(i).SelectSingleNode("Name").InnerText, subnode.Item(i).SelectSingleNode("OID").InnerText))
            ' DoEvents runs after every added item, so queued UI messages, including other control
            ' events, can be handled while the list is still being filled.
            Application.DoEvents()
        Next
        ' These are set after filling, so the list shows the names and Value gives the OID.
        ComboBox3.DisplayMember = "Key"
        ComboBox3.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' A region lists its localities in ComboBox4 and, since streets can hang directly off a
    ''' region, its own streets in ComboBox5.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' This is the same reset as for a province, one level lower. The region list itself is
        ' kept.
        ComboBox4.Items.Clear()
        ComboBox4.Text = ""
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        If ComboBox3.SelectedIndex = -1 Then Return
        If ComboBox3.SelectedItem Is Nothing Then Return
        ' A locality belongs to a region through its SubRgnID, which is matched against the
        ' region's OID.
        Dim subnode As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrLocalityRoot/AddrLocality[SubRgnID='" + DirectCast(ComboBox3.SelectedItem, DictionaryEntry).Value + "']")
        For i As Integer = 0 To subnode.Count - 1
            ComboBox4.Items.Add(New DictionaryEntry(subnode.Item(i).SelectSingleNode("Name").InnerText, subnode.Item(i).SelectSingleNode("OID").InnerText))
            Application.DoEvents()
        Next
        ComboBox4.DisplayMember = "Key"
        ComboBox4.ValueMember = "Value"

        ' ComboBox5 was cleared above, so after this call it lists only the streets attached
        ' directly to the chosen region.
        FillStreets(DirectCast(ComboBox3.SelectedItem, DictionaryEntry).Value)
    End Sub

    ''' <summary>
    ''' A chosen locality lists its streets; with none chosen the region's own streets are listed
    ''' again. The house fields are cleared only when a locality is named.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' The street list is cleared on every call because FillStreets only appends. Without this,
        ' streets of the previous locality or region would remain.
        ComboBox5.Items.Clear()
        ' With an empty locality text, the street text and the house fields are left as they are.
        If ComboBox4.Text <> "" Then
            ComboBox5.Text = ""
            TextBox_PostAddr_House.Text = ""
            TextBox_PostAddr_Building.Text = ""
            TextBox_PostAddr_Corpus.Text = ""
            TextBox_PostAddr_Flat.Text = ""
            TextBox_PostAddr_Description.Text = ""
        End If

        ' A chosen locality lists its own streets. For example, pick region R and then locality L,
        ' and ComboBox5 holds only L's streets. Erase L and the list falls back to R's streets.
        If ComboBox4.SelectedIndex <> -1 Then
            If ComboBox4.SelectedItem IsNot Nothing Then
                FillStreets(DirectCast(ComboBox4.SelectedItem, DictionaryEntry).Value)
            End If
        Else
            ' With neither a locality nor a region selected, the handler returns and leaves
            ' ComboBox5 empty.
            If ComboBox3.SelectedIndex = -1 Then Return
            If ComboBox3.SelectedItem IsNot Nothing Then
                FillStreets(DirectCast(ComboBox3.SelectedItem, DictionaryEntry).Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds every street whose MainAddrElementID equals the given region or locality OID. It does
    ''' not clear ComboBox5, so both callers clear it first.
    ''' </summary>
    Private Sub FillStreets(ByVal mainAddrElementID As String)
        Dim subnode As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + mainAddrElementID + "']")
        For i As Integer = 0 To subnode.Count - 1
            ComboBox5.Items.Add(New DictionaryEntry(subnode.Item(i).SelectSingleNode("Name").InnerText, subnode.Item(i).SelectSingleNode("OID").InnerText))
            Application.DoEvents()
        Next
        ComboBox5.DisplayMember = "Key"
        ComboBox5.ValueMember = "Value"
    End Sub
#End Region

#Region "CostEventHandlers"
    ''' <summary>
    ''' Each cost handler builds fresh settings on every click. They carry the current aOID, which
    ''' is empty for a new record, and Button3 as the Apply button.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Settings As New CostSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Barn"
        ' The two cost totals and IsRefreshStats go to Utils with every add, edit or remove of a
        ' cost row.
        Utils.AddCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Settings As New CostSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Barn"
        Utils.UpdateCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim Settings As New CostSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Barn"
        Utils.RemoveCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub
#End Region

#Region "ConstrElemEventHandlers"
    ''' <summary>
    ''' Construction-element settings carry only the Apply button and the grid. Unlike costs and
    ''' attachments, they get no object OID or name.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim Settings As New ConstrElemSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvConstrElems
        Utils.AddConstrElem(Settings)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim Settings As New ConstrElemSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvConstrElems
        Utils.UpdateConstrElem(Settings)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim Settings As New ConstrElemSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvConstrElems
        Utils.RemoveConstrElem(Settings)
    End Sub
#End Region

#Region "LawEventHandlers"
    ''' <summary>
    ''' Law handlers follow the same pattern and pass only the law grid and Button3.
    ''' </summary>
    Private Sub btnAddLaw_Click(sender As Object, e As EventArgs) Handles btnAddLaw.Click
        Dim Settings As New LawSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvLaws
        Utils.AddLaw(Settings)
    End Sub

    Private Sub btnEditLaw_Click(sender As Object, e As EventArgs) Handles btnEditLaw.Click
        Dim Settings As New LawSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvLaws
        Utils.UpdateLaw(Settings)
    End Sub

    Private Sub btnRemoveLaw_Click(sender As Object, e As EventArgs) Handles btnRemoveLaw.Click
        Dim Settings As New LawSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvLaws
        Utils.RemoveLaw(Settings)
    End Sub
#End Region

#Region "PassportEventHandlers"
    ''' <summary>
    ''' Technical and cadastral passports each use their own settings type and grid, and both pass
    ''' Button3 as the Apply button.
    ''' </summary>
    Private Sub btnAddTechPassport_Click(sender As Object, e As EventArgs) Handles btnAddTechPassport.Click
        Dim Settings As New TechPassportSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvTechPassports
        Utils.AddTechPassport(Settings)
    End Sub

    Private Sub btnEditTechPassport_Click(sender As Object, e As EventArgs) Handles btnEditTechPassport.Click
        Dim Settings As New TechPassportSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvTechPassports
        Utils.UpdateTechPassport(Settings)
    End Sub

    Private Sub btnDeleteTechPassport_Click(sender As Object, e As EventArgs) Handles btnDeleteTechPassport.Click
        Dim Settings As New TechPassportSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvTechPassports
        Utils.RemoveTechPassport(Settings)
    End Sub

    Private Sub btnAddCadPassport_Click(sender As Object, e As EventArgs) Handles btnAddCadPassport.Click
        Dim Settings As New CadPassportSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvCadPassports
        Utils.AddCadPassport(Settings)
    End Sub

    Private Sub btnEditCadPassport_Click(sender As Object, e As EventArgs) Handles btnEditCadPassport.Click
        Dim Settings As New CadPassportSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvCadPassports
        Utils.UpdateCadPassport(Settings)
    End Sub

    Private Sub btnDeleteCadPassport_Click(sender As Object, e As EventArgs) Handles btnDeleteCadPassport.Click
        Dim Settings As New CadPassportSettings
        Settings.BtnApply = Button3
        Settings.DGV = dgvCadPassports
        Utils.RemoveCadPassport(Settings)
    End Sub
#End Region

#Region "DateEventHandlers"
    ''' <summary>
    ''' A blank date is a Custom format of a single space; AcceptData stores a date only while the
    ''' format is Long. Picking a date switches back to Long.
    ''' </summary>
    Private Sub B_Petition_Click(sender As Object, e As EventArgs) Handles B_Petition.Click
        ' The picker is blanked only once. A second click on an already blank date changes nothing
        ' and leaves Button3 as it was.
        If Not DTP_PetitionDate.Format = DateTimePickerFormat.Custom Then
            DTP_PetitionDate.Text = ""
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
            ' Apply is enabled because the next save will store an empty petition date instead of
            ' the one that was shown.
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' CloseUp is handled as well as ValueChanged. Picking the same date again raises no
    ''' ValueChanged, but closing the drop-down still restores the Long format, so the date counts
    ''' as set again.
    ''' </summary>
    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp
        If Not DTP_PetitionDate.Format = DateTimePickerFormat.Long Then
            DTP_PetitionDate.Format = DateTimePickerFormat.Long
        End If
        ' Apply is enabled on every value change or close, even when the format was already Long.
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' This uses the same blanking scheme as the petition date, applied to the on-balance date.
    ''' </summary>
    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        If Not dtpOnBalanceDate.Format = DateTimePickerFormat.Custom Then
            dtpOnBalanceDate.Text = ""
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the petition-date handler, including CloseUp for re-picking an unchanged date.
    ''' </summary>
    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If Not dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True
    End Sub
#End Region

#Region "AttachmentsEventHandlers"
    ''' <summary>
    ''' All three attachment handlers pass the same object kind ID together with aOID, which is
    ''' empty for a new record.
    ''' </summary>
    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        Dim Settings As New AttachmentSettings
        Settings.objectID = aOID
        Settings.objectKindID = "000000001880"
        Settings.BtnApply = Button3
        Settings.DGV = dgvAttachments
        Utils.AddAttachment(Settings)
    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click
        Dim Settings As New AttachmentSettings
        Settings.objectID = aOID
        Settings.objectKindID = "000000001880"
        Settings.BtnApply = Button3
        Settings.DGV = dgvAttachments
        Utils.UpdateAttachment(Settings)
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click
        Dim Settings As New AttachmentSettings
        Settings.objectID = aOID
        Settings.objectKindID = "000000001880"
        Settings.BtnApply = Button3
        Settings.DGV = dgvAttachments
        Utils.RemoveAttachment(Settings)
    End Sub
#End Region

End Class
