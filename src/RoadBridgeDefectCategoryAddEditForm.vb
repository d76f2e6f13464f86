''' <summary>
''' Dialog that edits one BridgeDefectCategoryObject: the category is picked from the
''' SurveyDefectCategory dictionary. Callers read ResOK; it becomes True only after OK with a
''' category picked.
''' </summary>
Public Class RoadBridgeDefectCategoryAddEditForm
    Public ResOK As Boolean
    Public BridgeDefectCategoryObject As BridgeDefectCategoryStructure

    Private Function CheckText() As Boolean
        Dim res As Boolean = True
        If cbDefectCategory.SelectedIndex = -1 Then
            res = False
        End If
        Return res
    End Function

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Close()
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ResOK = True
        ' Combo items are DictionaryEntry with the OID as Key.
        BridgeDefectCategoryObject.DefectCategoryID = CStr(CType(cbDefectCategory.SelectedItem, DictionaryEntry).Key)
        Close()
    End Sub

    Private Sub RoadBridgeDefectCategoryAddEditForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        MainForm.LoadDictionary("SurveyDefectCategory", cbDefectCategory)

        ' A new record is created when the caller passes no object.
        If BridgeDefectCategoryObject Is Nothing Then
            BridgeDefectCategoryObject = New BridgeDefectCategoryStructure
        Else
            For i As Integer = 0 To cbDefectCategory.Items.Count - 1
                If CType(cbDefectCategory.Items(i), DictionaryEntry).Key = BridgeDefectCategoryObject.DefectCategoryID Then
                    cbDefectCategory.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub
End Class
