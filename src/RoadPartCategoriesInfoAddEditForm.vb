''' <summary>
''' A dialog that edits one road-part category record through the public
''' RoadPartCategoriesInfoObject field and reports the outcome in ResOK. On load it fills the road
''' category list and, for an existing record, copies its fields into the controls and selects the
''' matching list entries. Lane-count choices depend on the selected category and are rebuilt from
''' the XML dictionaries whenever the category changes. OK copies the control values back into the
''' record, while Cancel only clears ResOK.
''' </summary>
Public Class RoadPartCategoriesInfoAddEditForm
    Public ResOK As Boolean
    Public RoadPartCategoriesInfoObject As RoadPartCategoriesInfoStructure

    ''' <summary>
    ''' Only the road category is required; start, finish, length and lane count are not checked
    ''' here.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim res As Boolean = True
        If cbRoadCategory.SelectedIndex = -1 Then
            res = False
        End If
        Return res
    End Function

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Close()
    End Sub

    Private Sub LoadDictinaries()
        MainForm.LoadDictionary("RoadCategory", cbRoadCategory)
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ResOK = True

        With RoadPartCategoriesInfoObject
            .Finish = tbFinish.Text
            .Start = tbStart.Text
            .Length = mtbLength.Text
            ' List items are DictionaryEntry pairs with the ID as Key and the display name as
            ' Value, and only the Key is stored in the record.
            Dim s1 As DictionaryEntry = CType(cbRoadCategory.SelectedItem, DictionaryEntry)
            Dim s2 As DictionaryEntry = CType(cbTrafficLaneCount.SelectedItem, DictionaryEntry)

            .RoadCategoryID = CType(s1.Key, String)
            .TrafficLaneCountID = CType(s2.Key, String)

        End With
        Close()
    End Sub

    Private Sub RoadConstrElementsAddEditForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LoadDictinaries()

        ' A new record is created when none was passed in, so OK has an object to fill.
        If RoadPartCategoriesInfoObject Is Nothing Then
            RoadPartCategoriesInfoObject = New RoadPartCategoriesInfoStructure
        Else
            With RoadPartCategoriesInfoObject
                tbStart.Text = .Start
                tbFinish.Text = .Finish
                mtbLength.Text = .Length

                Dim i As Integer
                For i = 0 To cbRoadCategory.Items.Count - 1
                    If CType(cbRoadCategory.Items(i), DictionaryEntry).Key = .RoadCategoryID Then
                        ' Setting SelectedIndex raises SelectedIndexChanged, which already
                        ' rebuilds the lane-count list for this category.
                        cbRoadCategory.SelectedIndex = i
                        Exit For
                    End If
                Next i

                ' Rebuilds the lane options so the saved lane count can be matched below; if no
                ' category matched, the list is left empty.
                LoadTrafficLaneCountItems()

                For i = 0 To cbTrafficLaneCount.Items.Count - 1
                    If CType(cbTrafficLaneCount.Items(i), DictionaryEntry).Key = .TrafficLaneCountID Then
                        cbTrafficLaneCount.SelectedIndex = i
                        Exit For
                    End If
                Next i
            End With
        End If
    End Sub

    Private Sub LoadTrafficLaneCountItems()
        cbTrafficLaneCount.Items.Clear()

        If cbRoadCategory.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim de As DictionaryEntry = CType(cbRoadCategory.SelectedItem, DictionaryEntry)

        ' The category node is found by OID, and each of its lane-count links supplies a
        ' LaneCountID that is resolved to a display name; a link whose ID has no lane-count node
        ' is skipped. For example, a category linking two IDs yields two entries.
        Dim xnode As Xml.XmlNode = MainForm.XMLDictionaries.SelectSingleNode(String.Format("meta/Dictionaries/RoadCategoryRoot/RoadCategory[OID='{0}']", de.Key))
        If xnode IsNot Nothing Then
            Dim xNodeList As Xml.XmlNodeList = xnode.SelectNodes("RoadCategoryAndLaneCountLinks/RoadCategoryAndLaneCountLink")
            If xNodeList IsNot Nothing Then
                Dim ii As Integer
                For ii = 0 To xNodeList.Count - 1
                    Dim xn2 As Xml.XmlNode = CType(xNodeList.Item(ii), Xml.XmlNode)
                    If xn2 IsNot Nothing Then
                        Dim id As String = xn2("LaneCountID").InnerText
                        Dim xn As Xml.XmlNode = MainForm.XMLDictionaries.SelectSingleNode(String.Format("meta/Dictionaries/RoadTrafficLaneCountRoot/RoadTrafficLaneCount[OID='{0}']", id))
                        If xn IsNot Nothing Then
                            Dim Name As String = xn("Name").InnerText
                            cbTrafficLaneCount.Items.Add(New DictionaryEntry(id, Name))
                        End If
                    End If
                Next ii
            End If
        End If
        ' Entries display their Value and use their Key as the value.
        cbTrafficLaneCount.DisplayMember = "Value"
        cbTrafficLaneCount.ValueMember = "Key"
    End Sub

    Private Sub cbRoadCategory_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbRoadCategory.SelectedIndexChanged
        ' The lane selection is cleared first so a choice made under the previous category does
        ' not carry over.
        cbTrafficLaneCount.SelectedIndex = -1
        LoadTrafficLaneCountItems()
    End Sub
End Class
