' Lets the user edit one road-category record: a date plus a list of road-part category entries
' shown in a grid. On load, the record's date goes into the picker, or a blank display if there is
' none, and each part becomes one grid row, with category and lane-count IDs turned into names
' through the shared XML dictionaries. The add and edit buttons open a child dialog and write its
' result into a row, keeping the part object itself in column 5. On OK, a date is required, then
' the record's list is rebuilt from column 5 of every row, and ResOK tells the caller whether to
' keep the result.
Imports System.Xml

Public Class RoadCategoriesInfoAddEditForm

    Public ResOK As Boolean
    Public RoadCategoriesInfoObject As RoadCategoriesInfoStructure

    ''' <summary>
    ''' The Custom format is used only to show the blank display that means no date, so a picker in
    ''' Custom format fails the check.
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
    ''' Looks under meta/Dictionaries/{dictType}Root/{dictType}, so "RoadCategory" gives
    ''' meta/Dictionaries/RoadCategoryRoot/RoadCategory. It returns the Name text of the first node
    ''' whose OID text equals id, or "" when id is empty or nothing matches.
    ''' </summary>
    Private Function GetDictName(ByVal dictType As String, ByVal id As String) As String
        If String.IsNullOrEmpty(id) Then Return ""

        Dim DictionaryNodeList As XmlNodeList = MainForm.XMLDictionaries.SelectNodes(String.Format("meta/Dictionaries/{0}Root/{0}", dictType))
        Dim nodeText As Object
        Dim curNode As XmlNode

        GetDictName = ""

        For i As Integer = 0 To DictionaryNodeList.Count - 1
            curNode = DictionaryNodeList.Item(i)
            nodeText = curNode("Name").InnerText
            If curNode("OID").InnerText = id Then
                GetDictName = nodeText
                Exit For
            End If
        Next
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ResOK = True
        With RoadCategoriesInfoObject
            .RoadCategoriesInfoDate = dtpDate.Value

            If .RoadPartCategoriesInfos Is Nothing Then
                .RoadPartCategoriesInfos = New List(Of RoadPartCategoriesInfoStructure)
            End If

            ' Clearing and re-adding makes the list hold exactly one entry per grid row, in grid
            ' order, so rows deleted or added in the dialog are reflected.
            .RoadPartCategoriesInfos.Clear()

            For i As Integer = 0 To dgvRoadPartCategoriesInfo.RowCount - 1
                ' Only column 5 carries data back; the other columns are display text.
                .RoadPartCategoriesInfos.Add(dgvRoadPartCategoriesInfo.Rows(i).Cells(5).Value)
            Next
        End With

        Me.Close()
    End Sub

    Private Sub RoadBridgeInfoAddEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With no record passed in, a fresh one is created and the picker keeps its designer
        ' format.
        If RoadCategoriesInfoObject Is Nothing Then
            RoadCategoriesInfoObject = New RoadCategoriesInfoStructure
        Else
            With RoadCategoriesInfoObject
                If (.RoadCategoriesInfoDate.HasValue) Then
                    dtpDate.Format = DateTimePickerFormat.Long
                    dtpDate.Value = .RoadCategoriesInfoDate.Value
                Else
                    dtpDate.Format = DateTimePickerFormat.Custom
                    ' A single-space custom format shows an empty box, which CheckText treats as
                    ' no date.
                    dtpDate.CustomFormat = " "
                End If

                If .RoadPartCategoriesInfos IsNot Nothing Then
                    ' The six slots follow the grid's column order: category name, start, finish,
                    ' length, lane-count name, part object.
                    Dim RoadPartCategoriesInfosArray(5) As Object

                    For i As Integer = 0 To .RoadPartCategoriesInfos.Count - 1
                        'название
                        RoadPartCategoriesInfosArray(0) = GetDictName("RoadCategory", .RoadPartCategoriesInfos.Item(i).RoadCategoryID)
                        'начало
                        RoadPartCategoriesInfosArray(1) = .RoadPartCategoriesInfos.Item(i).Start
                        'конец
                        RoadPartCategoriesInfosArray(2) = .RoadPartCategoriesInfos.Item(i).Finish
                        'длина
                        RoadPartCategoriesInfosArray(3) = .RoadPartCategoriesInfos.Item(i).Length
                        'число полос:
                        RoadPartCategoriesInfosArray(4) = GetDictName("RoadTrafficLaneCount", .RoadPartCategoriesInfos.Item(i).TrafficLaneCountID)
                        RoadPartCategoriesInfosArray(5) = .RoadPartCategoriesInfos.Item(i)

                        dgvRoadPartCategoriesInfo.Rows.Add(RoadPartCategoriesInfosArray)
                    Next
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Handling CloseUp as well as ValueChanged restores the Long format even when the user
    ''' re-picks the date already held, which raises no value change.
    ''' </summary>
    Private Sub dtpDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged, dtpDate.CloseUp
        If dtpDate.Format <> DateTimePickerFormat.Long Then
            dtpDate.Format = DateTimePickerFormat.Long
        End If
    End Sub

    ''' <summary>
    ''' Clears the date only visually: Value is untouched, but CheckText then refuses OK until a
    ''' date is picked again.
    ''' </summary>
    Private Sub btnDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDate.Click
        If dtpDate.Format <> DateTimePickerFormat.Custom Then
            dtpDate.CustomFormat = " "
            dtpDate.Format = DateTimePickerFormat.Custom
        End If
    End Sub

    Private Sub btnAddRoadPartCategoriesInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRoadPartCategoriesInfo.Click
        Dim form As New RoadPartCategoriesInfoAddEditForm

        With form
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()

            If .ResOK Then
                Dim str(5) As Object
                ' The child's combo items are read as DictionaryEntry, with Key used as the
                ' dictionary OID.
                Dim RoadCategoryRow As DictionaryEntry = .cbRoadCategory.SelectedItem
                Dim TrafficLaneCountRow As DictionaryEntry = .cbTrafficLaneCount.SelectedItem

                str(0) = GetDictName("RoadCategory", RoadCategoryRow.Key)
                ' Start, finish and length are copied as the child's raw text here, while the edit
                ' path copies the object's properties.
                str(1) = .tbStart.Text
                str(2) = .tbFinish.Text
                str(3) = .mtbLength.Text
                str(4) = GetDictName("RoadTrafficLaneCount", TrafficLaneCountRow.Key)
                str(5) = .RoadPartCategoriesInfoObject

                Me.dgvRoadPartCategoriesInfo.Rows.Add(str)
            End If
            ' The child is disposed only after all its controls and object have been read.
            .Dispose()
        End With
    End Sub

    Private Sub btnEditRoadPartCategoriesInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditRoadPartCategoriesInfo.Click
        If dgvRoadPartCategoriesInfo.CurrentRow Is Nothing Then Exit Sub

        ' A row without a part object in column 5 cannot be edited, so the handler stops.
        Dim RoadPartCategoriesInfoObject As RoadPartCategoriesInfoStructure = dgvRoadPartCategoriesInfo.CurrentRow.Cells(5).Value
        If RoadPartCategoriesInfoObject Is Nothing Then Exit Sub

        Dim form As New RoadPartCategoriesInfoAddEditForm

        With form
            .RoadPartCategoriesInfoObject = RoadPartCategoriesInfoObject

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK Then
                dgvRoadPartCategoriesInfo.CurrentRow.Cells(0).Value = GetDictName("RoadCategory", .RoadPartCategoriesInfoObject.RoadCategoryID)
                dgvRoadPartCategoriesInfo.CurrentRow.Cells(1).Value = .RoadPartCategoriesInfoObject.Start
                dgvRoadPartCategoriesInfo.CurrentRow.Cells(2).Value = .RoadPartCategoriesInfoObject.Finish
                dgvRoadPartCategoriesInfo.CurrentRow.Cells(3).Value = .RoadPartCategoriesInfoObject.Length
                dgvRoadPartCategoriesInfo.CurrentRow.Cells(4).Value = GetDictName("RoadTrafficLaneCount", .RoadPartCategoriesInfoObject.TrafficLaneCountID)
                ' Column 5 takes the child's object, which need not be the same instance passed
                ' in, so OK later saves whatever the child returned.
                dgvRoadPartCategoriesInfo.CurrentRow.Cells(5).Value = .RoadPartCategoriesInfoObject
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnDeleteRoadPartCategoriesInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRoadPartCategoriesInfo.Click
        If dgvRoadPartCategoriesInfo.CurrentRow Is Nothing Then Exit Sub
        ' The part leaves the record only when OK rebuilds the list; Cancel keeps it.
        dgvRoadPartCategoriesInfo.Rows.Remove(dgvRoadPartCategoriesInfo.CurrentRow)
    End Sub
End Class
