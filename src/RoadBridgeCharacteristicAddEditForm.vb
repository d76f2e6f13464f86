' A dialog that edits one bridge characteristic record, including its list of defect categories.
' On load it fills four combo boxes from dictionaries, then copies BridgeCharacteristicObject into
' the controls, or creates a new object if none was set. The date picker shows a blank custom
' format to mean "no date" and switches back to Long once a date is picked. OK refuses to close
' without a date; otherwise it writes every control back into the same object, rebuilds its defect
' list from the grid and sets ResOK True. Callers may set the object before showing the form, then
' read ResOK and the object after it closes.
Imports System.Windows.Forms

Public Class RoadBridgeCharacteristicAddEditForm
    ''' <summary>
    ''' Cancel sets this False and a passing OK sets it True; closing the window any other way
    ''' leaves whatever value it already had.
    ''' </summary>
    Public ResOK As Boolean
    ''' <summary>
    ''' Edited in place: OK overwrites its fields rather than building a new object.
    ''' </summary>
    Public BridgeCharacteristicObject As BridgeCharacteristicStructure

    ''' <summary>
    ''' The date is the only field checked: a Custom format means the picker is in its blank state,
    ''' so validation fails. The picker's Value always holds some date, so Format is the test for
    ''' emptiness, not Value.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim result As Boolean = True

        If dtpDate.Format = DateTimePickerFormat.Custom Then
            result = False
        Else

        End If

        Return result
    End Function

    ''' <summary>
    ''' Sets a single-space custom format so the picker displays nothing, which CheckText then
    ''' treats as "no date".
    ''' </summary>
    Private Sub BtnDataTPClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDataTPClear.Click
        If Not dtpDate.Format = DateTimePickerFormat.Custom Then
            dtpDate.CustomFormat = " "
            dtpDate.Format = DateTimePickerFormat.Custom
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Return
        End If

        ResOK = True
        With BridgeCharacteristicObject
            .BarrierName = tbBarrierName.Text
            ' Reaching this point means the picker is in Long format, so OK always stores a real
            ' date even though the property can hold no value.
            .BridgeCharacteristicDate = dtpDate.Value
            ' Combo items are DictionaryEntry pairs. The Key, converted to a string, is stored as
            ' the ID, and no selection stores Nothing.
            If cbBridgeType.SelectedIndex <> -1 Then
                .BridgeTypeID = CStr(CType(cbBridgeType.SelectedItem, Global.System.Collections.DictionaryEntry).Key)
            Else
                .BridgeTypeID = Nothing
            End If
            .BuildYear = mtbBuildYear.Text
            .CarryingLimit = tbCarryingLimit.Text
            .LastCheckYear = mtbLastCheckYear.Text
            .LastRepairDate = mtbLastRepairDate.Text
            If Not cbProjectLoad.SelectedIndex = -1 Then
                .ProjectLoadID = CStr(CType(cbProjectLoad.SelectedItem, Global.System.Collections.DictionaryEntry).Key)
            Else
                .ProjectLoadID = Nothing
            End If
            .SchemeInfo = tbSchemeInfo.Text
            .SizeInfo = tbSizeInfo.Text
            If Not cbSurfaceKind.SelectedIndex = -1 Then
                .SurfaceKindID = CStr(CType(cbSurfaceKind.SelectedItem, Global.System.Collections.DictionaryEntry).Key)
            Else
                .SurfaceKindID = Nothing
            End If
            If Not cbTechnicalCondition.SelectedIndex = -1 Then
                .TechnicalConditionID = CStr(CType(cbTechnicalCondition.SelectedItem, Global.System.Collections.DictionaryEntry).Key)
            Else
                .TechnicalConditionID = Nothing
            End If
            .TotalLength = mtbTotalLength.Text
            .WorkKind = tbWorkKind.Text
            .WorkKindDescription = rtbWorkKindDescription.Text

            ' The list is cleared and refilled from the grid, so rows deleted in the grid
            ' disappear from the object and the order follows the grid rows.
            If .BridgeDefectCategories Is Nothing Then
                .BridgeDefectCategories = New List(Of BridgeDefectCategoryStructure)
            End If
            .BridgeDefectCategories.Clear()
            ' Column 1 holds the BridgeDefectCategoryStructure itself and column 0 only its
            ' display name.
            For i As Integer = 0 To dgvRoadBridgeDefectCategories.RowCount - 1
                .BridgeDefectCategories.Add(CType(dgvRoadBridgeDefectCategories.Rows(i).Cells(1).Value, BridgeDefectCategoryStructure))
            Next

        End With

        Me.Close()
    End Sub

    ''' <summary>
    ''' CloseUp is handled as well because picking the same date the picker already holds while it
    ''' is blank raises no ValueChanged, and the display would otherwise stay empty.
    ''' </summary>
    Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged, dtpDate.CloseUp
        If Not dtpDate.Format = DateTimePickerFormat.Long Then
            dtpDate.Format = DateTimePickerFormat.Long
        End If
    End Sub

    ''' <summary>
    ''' Scans the SurveyDefectCategory nodes linearly and returns the Name of the first node whose
    ''' OID text equals id. It returns "" for an empty or null id or when nothing matches.
    ''' </summary>
    Private Function GetDefectCategoryName(id As String) As String
        If String.IsNullOrEmpty(id) Then Return ""

        Dim nodes = MainForm.XMLDictionaries.SelectNodes(String.Format("meta/Dictionaries/{0}Root/{0}", "SurveyDefectCategory"))
        Dim result As String = ""
        For i As Integer = 0 To nodes.Count - 1
            Dim element = nodes.Item(i)
            Dim value As Object = element("Name").InnerText
            If element("OID").InnerText = id Then
                result = CStr(value)
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Must run before the object is copied into the controls, because the selection loops in the
    ''' Load handler search these combo items by key.
    ''' </summary>
    Private Sub LoadDictionaries()
        MainForm.LoadDictionary("BridgeType", cbBridgeType)
        MainForm.LoadDictionary("ProjectLoad", cbProjectLoad)
        MainForm.LoadDictionary("RoadSurfaceKind", cbSurfaceKind)
        MainForm.LoadDictionary("TechnicalCondition", cbTechnicalCondition)
    End Sub

    Private Sub RoadBridgeCharacteristicAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDictionaries()

        ' A new object leaves all controls at their designer defaults.
        If BridgeCharacteristicObject Is Nothing Then
            BridgeCharacteristicObject = New BridgeCharacteristicStructure
        Else
            With BridgeCharacteristicObject
                ' A record without a date opens with a blank picker, so OK is refused until the
                ' user picks a date.
                If .BridgeCharacteristicDate.HasValue Then
                    dtpDate.Format = DateTimePickerFormat.Long
                    dtpDate.Value = .BridgeCharacteristicDate.Value
                Else
                    dtpDate.Format = DateTimePickerFormat.Custom
                    dtpDate.CustomFormat = " "
                End If
                tbBarrierName.Text = .BarrierName
                tbCarryingLimit.Text = .CarryingLimit
                tbSchemeInfo.Text = .SchemeInfo
                tbSizeInfo.Text = .SizeInfo
                tbWorkKind.Text = .WorkKind

                mtbBuildYear.Text = .BuildYear
                mtbLastCheckYear.Text = .LastCheckYear
                mtbLastRepairDate.Text = .LastRepairDate
                mtbTotalLength.Text = .TotalLength
                rtbWorkKindDescription.Text = .WorkKindDescription

                ' Selects the item whose key equals the stored ID. If nothing matches, the combo
                ' stays unselected and OK will store Nothing for this ID.
                For i As Integer = 0 To cbBridgeType.Items.Count - 1
                    If CType(cbBridgeType.Items(i), Global.System.Collections.DictionaryEntry).Key = .BridgeTypeID Then
                        cbBridgeType.SelectedIndex = i
                        Exit For
                    End If
                Next

                For i As Integer = 0 To cbProjectLoad.Items.Count - 1
                    If CType(cbProjectLoad.Items(i), Global.System.Collections.DictionaryEntry).Key = .ProjectLoadID Then
                        cbProjectLoad.SelectedIndex = i
                        Exit For
                    End If
                Next

                For i As Integer = 0 To cbSurfaceKind.Items.Count - 1
                    If CType(cbSurfaceKind.Items(i), Global.System.Collections.DictionaryEntry).Key = .SurfaceKindID Then
                        cbSurfaceKind.SelectedIndex = i
                        Exit For
                    End If
                Next

                For i As Integer = 0 To cbTechnicalCondition.Items.Count - 1
                    If CType(cbTechnicalCondition.Items(i), Global.System.Collections.DictionaryEntry).Key = .TechnicalConditionID Then
                        cbTechnicalCondition.SelectedIndex = i
                        Exit For
                    End If
                Next

                If .BridgeDefectCategories IsNot Nothing Then
                    ' One array is reused for every row; Rows.Add copies its values into the new
                    ' row's cells, so later overwrites don't affect rows already added.
                    Dim arr As Object() = New Object(1) {}
                    For i As Integer = 0 To .BridgeDefectCategories.Count - 1
                        arr(0) = GetDefectCategoryName(.BridgeDefectCategories(i).DefectCategoryID)
                        arr(1) = .BridgeDefectCategories(i)
                        Me.dgvRoadBridgeDefectCategories.Rows.Add(arr)
                    Next
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The new defect object is read only if the dialog reports ResOK; otherwise nothing is added.
    ''' </summary>
    Private Sub btnAddBridgeDefectCategory_Click(sender As Object, e As EventArgs) Handles btnAddBridgeDefectCategory.Click
        Dim frm As New RoadBridgeDefectCategoryAddEditForm
        With frm
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()

            If .ResOK Then
                Dim arr As Object() = New Object(1) {}
                arr(0) = GetDefectCategoryName(.BridgeDefectCategoryObject.DefectCategoryID)
                arr(1) = .BridgeDefectCategoryObject
                Me.dgvRoadBridgeDefectCategories.Rows.Add(arr)
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            .Dispose()
        End With
    End Sub

    Private Sub btnEditBridgeDefectCategory_Click(sender As Object, e As EventArgs) Handles btnEditBridgeDefectCategory.Click
        If Me.dgvRoadBridgeDefectCategories.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Dim obj As BridgeDefectCategoryStructure
        obj = CType(dgvRoadBridgeDefectCategories.CurrentRow.Cells(1).Value, BridgeDefectCategoryStructure)
        If obj Is Nothing Then
            Exit Sub
        End If

        Dim frm As New RoadBridgeDefectCategoryAddEditForm
        With frm
            ' The grid's own object is handed over, so the dialog may change it in place. Both
            ' cells are still refreshed so the display name follows a changed DefectCategoryID.
            .BridgeDefectCategoryObject = obj

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK Then
                Me.dgvRoadBridgeDefectCategories.CurrentRow.Cells(0).Value = GetDefectCategoryName(.BridgeDefectCategoryObject.DefectCategoryID)
                Me.dgvRoadBridgeDefectCategories.CurrentRow.Cells(1).Value = .BridgeDefectCategoryObject
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnDeleteBridgeDefectCategory_Click(sender As Object, e As EventArgs) Handles btnDeleteBridgeDefectCategory.Click
        If Me.dgvRoadBridgeDefectCategories.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Only the grid changes here; the record's list is rebuilt from the grid when OK is
        ' pressed.
        Me.dgvRoadBridgeDefectCategories.Rows.Remove(dgvRoadBridgeDefectCategories.CurrentRow)
    End Sub
End Class
