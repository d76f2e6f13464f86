' Gives the dialog for adding, copying or editing one EstateCharacteristic record in
' MainForm.XMLOrg and keeps the DGV_EstateCharacteristic grid row in step with it. On load the
' inputs are cleared and wired to a handler, then filled from the record named by aOID, or from
' the one named by copyOID when aOID is empty. Any later edit enables Button3, which acts as the
' unsaved-changes flag. AcceptData writes the fields into the XML node, creating node and grid row
' first when aOID is empty, and passes the before and after InnerXml to MainForm.AddToHistory.
' Button1 saves only while that flag is set, then closes.
Imports System.Xml

Public Class EstateCharacteristicAddEditForm

    ''' <summary>
    ''' OID of the record being edited; empty means a new record, which AcceptData creates and then
    ''' stores here.
    ''' </summary>
    Public aOID As String
    ''' <summary>
    ''' OID of a record whose values prefill a new record; read only when aOID is empty.
    ''' </summary>
    Public copyOID As String

    ''' <summary>
    ''' Each combo box and masked text box is cleared before its handler is attached, so the
    ''' clearing itself does not enable Button3.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As System.Windows.Forms.Control)
        Dim i As Integer = 0
        'Обходим рекурентно все контролы
        For i = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls.Item(i) Is System.Windows.Forms.ComboBox Then
                Dim CB As ComboBox = AOwner.Controls.Item(i)
                CB.Text = ""
                AddHandler CB.SelectedIndexChanged, AddressOf Me.MaskedTextBox_TextChanged

            End If
            If TypeOf AOwner.Controls.Item(i) Is System.Windows.Forms.MaskedTextBox Then
                Dim MTB As MaskedTextBox = AOwner.Controls.Item(i)
                MTB.Text = ""
                AddHandler MTB.TextChanged, AddressOf Me.MaskedTextBox_TextChanged
            End If
            If AOwner.Controls.Item(i).Controls.Count > 0 Then
                RecursiveSetEvent(AOwner.Controls.Item(i))
            End If
        Next
        ' These statements are inside the recursive method, so they run once for each container
        ' the walk enters, not once per form.
        AddHandler DateTimePicker1.ValueChanged, AddressOf Me.MaskedTextBox_TextChanged
        DateTimePicker1.Value = Now()
        MTB_Comment.Text = ""
        CB_IsFinancing.Checked = False
    End Sub

    ''' <summary>
    ''' Shared change handler: enabling Button3 marks the form as having unsaved edits.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button3.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves only when there are unsaved edits, so pressing OK after Apply writes no second history
    ''' entry.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button3.Enabled Then
            AcceptData()
        End If
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        AcceptData()
        Button3.Enabled = False
    End Sub

    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)
        If aOID <> "" Then
            LoadData(False)
        Else
            If copyOID <> "" Then
                LoadData(True)
            End If
        End If
        Button3.Enabled = False
        ' A copy has no node yet, so Apply or OK must stay possible even with no edits; AcceptData
        ' then takes the append path because aOID is still empty.
        If copyOID <> "" Then
            Button3.Enabled = True
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Typing a comma gives a dot, so each amount field keeps one decimal mark whichever key is
    ''' used.
    ''' </summary>
    Private Sub MTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MTB_Capital.KeyPress, MTB_ClearBalanceCostValue.KeyPress, MTB_NonMaterialBalanceCostValue.KeyPress, MTB_OtDepreciatedCostValue.KeyPress, MTB_OtBalanceCostValue.KeyPress, MTB_MROTDepreciatedCostValue.KeyPress, MTB_MROTBalanceCostValue.KeyPress, MTB_OtherDepreciatedCostValue.KeyPress, MTB_OtherBalanceCostValue.KeyPress, MTB_EstateNZPBalanceCostValue.KeyPress, MTB_EstateDepreciatedCostValue.KeyPress, MTB_EstateBalanceCostValue.KeyPress, MTB_DepreciatedCostValue.KeyPress, MTB_BalanceCostValue.KeyPress
        If e.KeyChar = "," Then
            e.KeyChar = "."
        End If

        If e.KeyChar = " " Then
            e.KeyChar = ""
        End If
    End Sub

    Public Sub MTB_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MTB_Capital.Leave, MTB_ClearBalanceCostValue.Leave, MTB_NonMaterialBalanceCostValue.Leave, MTB_OtDepreciatedCostValue.Leave, MTB_OtBalanceCostValue.Leave, MTB_MROTDepreciatedCostValue.Leave, MTB_MROTBalanceCostValue.Leave, MTB_OtherDepreciatedCostValue.Leave, MTB_OtherBalanceCostValue.Leave, MTB_EstateNZPBalanceCostValue.Leave, MTB_EstateDepreciatedCostValue.Leave, MTB_EstateBalanceCostValue.Leave, MTB_DepreciatedCostValue.Leave, MTB_BalanceCostValue.Leave
        Dim MTB As MaskedTextBox = DirectCast(sender, MaskedTextBox)

        ' The text is tested with dots turned into commas, so "12.5" is checked as "12,5";
        ' anything that fails the test is wiped rather than kept.
        If Not IsNumeric(MTB.Text.Replace(".", ",")) Then
            MTB.Text = ""
        Else

        End If

    End Sub

    Private Sub AcceptData()
        Dim CurNode As XmlNode
        Dim resultData(1) As String
        Dim ResultString As String
        Dim oldValue As String
        Dim Index As Integer

        If aOID = "" Then
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/EstateCharacteristics/EstateCharacteristic"))
            CurNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "EstateCharacteristic", "")
            CurNode.InnerXml = MainForm.AddNodeEstateCharacteristic()
            CurNode.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/EstateCharacteristics").AppendChild(CurNode)
            resultData(0) = aOID
            resultData(1) = DateTimePicker1.Text
            Index = MainForm.DGV_EstateCharacteristic.Rows.Add(resultData)
            ResultString = "append"
            MainForm.SetOrgIsEdited(True)
        Else
            ' The row is found by the OID in cell 0, so an Apply after an append updates the new row.
            Index = MainForm.DGV_EstateCharacteristic.Rows.Cast(Of DataGridViewRow).First(Function(row) CStr(row.Cells(0).Value) = aOID).Index
            ResultString = "modify"
            MainForm.SetOrgIsEdited(False)
        End If
        ' The node is looked up again by its OID, which covers the node just appended as well as
        ' an existing one.
        CurNode = MainForm.XMLOrg.SelectSingleNode("meta/EstateCharacteristics/EstateCharacteristic/OID[. ='" & aOID & "']")
        If CurNode IsNot Nothing Then
            CurNode = CurNode.ParentNode
            ' Taken before any field is written, so the history entry holds the state before this
            ' save; for an append it is the template content.
            oldValue = CurNode.InnerXml


            If CB_IsFinancing.Checked Then
                CurNode("IsFinancing").InnerText = "1"
            Else
                CurNode("IsFinancing").InnerText = "0"
            End If

            ' The date is written to the XML and the grid only while the picker shows the Long
            ' format; otherwise the stored date is kept.
            If DateTimePicker1.Format = DateTimePickerFormat.Long Then
                ' The Date value is converted to text by Visual Basic's implicit conversion, so
                ' LoadData must be able to read it back with CDate.
                CurNode("Date").InnerText = DateTimePicker1.Value.Date
            End If

            CurNode("Capital").InnerText = MTB_Capital.Text
            CurNode("StaffCount").InnerText = MTB_StaffCount.Text

            CurNode("BalanceCostValue").InnerText = MTB_BalanceCostValue.Text
            CurNode("DepreciatedCostValue").InnerText = MTB_DepreciatedCostValue.Text
            CurNode("ClearBalanceCostValue").InnerText = MTB_ClearBalanceCostValue.Text
            CurNode("EstateBalanceCostValue").InnerText = MTB_EstateBalanceCostValue.Text
            CurNode("EstateDepreciatedCostValue").InnerText = MTB_EstateDepreciatedCostValue.Text
            CurNode("EstateNZPBalanceCostValue").InnerText = MTB_EstateNZPBalanceCostValue.Text
            CurNode("OtherBalanceCostValue").InnerText = MTB_OtherBalanceCostValue.Text
            CurNode("OtherDepreciatedCostValue").InnerText = MTB_OtherDepreciatedCostValue.Text
            CurNode("NonMaterialBalanceCostValue").InnerText = MTB_NonMaterialBalanceCostValue.Text
            CurNode("MROTBalanceCostValue").InnerText = MTB_MROTBalanceCostValue.Text
            CurNode("MROTDepreciatedCostValue").InnerText = MTB_MROTDepreciatedCostValue.Text
            CurNode("OtBalanceCostValue").InnerText = MTB_OtBalanceCostValue.Text
            CurNode("OtDepreciatedCostValue").InnerText = MTB_OtDepreciatedCostValue.Text
            CurNode("Comment").InnerText = MTB_Comment.Text
            If DateTimePicker1.Format = DateTimePickerFormat.Long Then
                MainForm.DGV_EstateCharacteristic.Rows(Index).Cells(1).Value = DateTimePicker1.Value.Date
            End If

            MainForm.AddToHistory(ResultString, "EstateCharacteristic", oldValue, CurNode.InnerXml)
        End If
    End Sub

    ''' <summary>
    ''' IsCopy selects which OID to read from; either way only the form's controls are filled, and
    ''' the XML is left unchanged.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)

        Dim CurNode As XmlNode
        If IsCopy Then
            CurNode = MainForm.XMLOrg.SelectSingleNode("meta/EstateCharacteristics/EstateCharacteristic/OID[. ='" & copyOID & "']")
        Else
            CurNode = MainForm.XMLOrg.SelectSingleNode("meta/EstateCharacteristics/EstateCharacteristic/OID[. ='" & aOID & "']")
        End If
        If CurNode IsNot Nothing Then
            CurNode = CurNode.ParentNode
            ' Each CurNode("Name") lookup needs that child element to exist, because a missing one
            ' gives Nothing and then fails on InnerText.
            If CurNode("IsFinancing").InnerText = "1" Then
                CB_IsFinancing.Checked = True
            Else
                CB_IsFinancing.Checked = False
            End If
            ' CDate throws if the stored text is not a date it can parse.
            DateTimePicker1.Value = CDate(CurNode("Date").InnerText)

            MTB_Capital.Text = CurNode("Capital").InnerText
            MTB_StaffCount.Text = CurNode("StaffCount").InnerText

            MTB_BalanceCostValue.Text = CurNode("BalanceCostValue").InnerText
            MTB_DepreciatedCostValue.Text = CurNode("DepreciatedCostValue").InnerText
            MTB_ClearBalanceCostValue.Text = CurNode("ClearBalanceCostValue").InnerText
            MTB_EstateBalanceCostValue.Text = CurNode("EstateBalanceCostValue").InnerText
            MTB_EstateDepreciatedCostValue.Text = CurNode("EstateDepreciatedCostValue").InnerText
            MTB_EstateNZPBalanceCostValue.Text = CurNode("EstateNZPBalanceCostValue").InnerText
            MTB_OtherBalanceCostValue.Text = CurNode("OtherBalanceCostValue").InnerText
            MTB_OtherDepreciatedCostValue.Text = CurNode("OtherDepreciatedCostValue").InnerText
            MTB_NonMaterialBalanceCostValue.Text = CurNode("NonMaterialBalanceCostValue").InnerText
            MTB_MROTBalanceCostValue.Text = CurNode("MROTBalanceCostValue").InnerText
            MTB_MROTDepreciatedCostValue.Text = CurNode("MROTDepreciatedCostValue").InnerText
            MTB_OtBalanceCostValue.Text = CurNode("OtBalanceCostValue").InnerText
            MTB_OtDepreciatedCostValue.Text = CurNode("OtDepreciatedCostValue").InnerText

            MTB_Comment.Text = CurNode("Comment").InnerText

        End If

    End Sub

    ''' <summary>
    ''' These two are wired through Handles rather than RecursiveSetEvent, because that method
    ''' attaches handlers only to combo boxes and masked text boxes.
    ''' </summary>
    Private Sub MTB_Comment_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MTB_Comment.TextChanged
        Button3.Enabled = True
    End Sub

    Private Sub CB_IsFinancing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_IsFinancing.CheckedChanged
        Button3.Enabled = True
    End Sub
End Class
