''' <summary>
''' Edits one EstateFunds record in MainForm.XMLOrg and mirrors its date and name into a row of
''' MainForm.DGV_Funds. Callers set aOID to edit an existing record. They can instead leave aOID
''' empty and set copyOID so the form opens prefilled from another record. On load, LoadData fills
''' the controls from the matching node. Button2 checks that every required field is filled, creates
''' a node and grid row when aOID is empty, writes the fields into the node and passes the before
''' and after XML to MainForm.AddToHistory. Button1 closes without saving.
''' </summary>
Public Class FormEstateFunds
    Public aOID As String
    Public copyOID As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Returns False if any of the nine text fields is empty. The date picker is not checked.
    ''' </summary>
    Private Function CheckText() As Boolean
        CheckText = True
        If MTB_Name.Text = "" Then
            CheckText = False
        Else
            If MTB_BeginP.Text = "" Then
                CheckText = False
            Else
                If MTB_BeginF.Text = "" Then
                    CheckText = False
                Else

                    If MTB_addP.Text = "" Then
                        CheckText = False
                    Else

                        If MTB_addF.Text = "" Then
                            CheckText = False
                        Else

                            If MTB_minusP.Text = "" Then
                                CheckText = False
                            Else

                                If MTB_minusF.Text = "" Then
                                    CheckText = False
                                Else

                                    If MTB_itogoP.Text = "" Then
                                        CheckText = False
                                    Else

                                        If MTB_itogoF.Text = "" Then
                                            CheckText = False
                                        Else


                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim nodestr As String
        Dim mode As String
        Dim Index As Integer

        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

        Else

            ' An empty aOID means a new record. aOID then receives the generated OID, so the
            ' shared update block below finds the node by it.
            If aOID = "" Then


                aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/EstateFundss/EstateFunds"))

                Dim node As Xml.XmlNode
                node = MainForm.XMLOrg.CreateNode(Xml.XmlNodeType.Element, "EstateFunds", "")
                ' The new node's body comes from MainForm.AddNodeEstateFunds, which must contain
                ' an OID element for the next line to set.
                node.InnerXml = MainForm.AddNodeEstateFunds()
                node.SelectSingleNode("OID").InnerText = aOID
                MainForm.XMLOrg.SelectSingleNode("meta/EstateFundss").AppendChild(node)

                ' The grid row holds the OID, the date and the name in cells 0 to 2. The date cell
                ' stays empty unless the picker is in Long format, which serves as the "date
                ' entered" flag.
                Dim markerArray(2) As Object
                markerArray(0) = aOID
                If DateTimePicker2.Format = DateTimePickerFormat.Long Then
                    markerArray(1) = DateTimePicker2.Value.Date
                End If
                markerArray(2) = MTB_Name.Text


                Index = MainForm.DGV_Funds.Rows.Add(markerArray)

                mode = "append"

                MainForm.SetOrgIsEdited(True)

            Else
                ' In modify mode, the grid's current row is taken to be the row of the record
                ' being edited.
                Index = MainForm.DGV_Funds.CurrentRow.Index
                mode = "modify"

                MainForm.SetOrgIsEdited(False)

            End If

            Dim nod1 As Xml.XmlNode

            ' Looks up the OID element by its text, then uses its parent EstateFunds element. This
            ' serves both modes, because a new node was already appended above.
            nod1 = MainForm.XMLOrg.SelectSingleNode("meta/EstateFundss/EstateFunds/OID[. ='" & aOID & "']")
            If Not nod1 Is Nothing Then
                nod1 = nod1.ParentNode
                ' Captures the XML before any edits so history receives both states. For an
                ' appended node, this is the template content with the new OID.
                nodestr = nod1.InnerXml

                nod1.SelectSingleNode("Name").InnerText = MTB_Name.Text
                ' The Date element is only overwritten when the picker shows a date. Otherwise the
                ' stored value is kept.
                If DateTimePicker2.Format = DateTimePickerFormat.Long Then
                    nod1.SelectSingleNode("Date").InnerText = DateTimePicker2.Value.Date
                End If
                nod1.SelectSingleNode("Fund01P").InnerText = MTB_BeginP.Text
                nod1.SelectSingleNode("Fund02P").InnerText = MTB_addP.Text
                nod1.SelectSingleNode("Fund03P").InnerText = MTB_minusP.Text
                nod1.SelectSingleNode("Fund04P").InnerText = MTB_itogoP.Text

                nod1.SelectSingleNode("Fund01F").InnerText = MTB_BeginF.Text
                nod1.SelectSingleNode("Fund02F").InnerText = MTB_addF.Text
                nod1.SelectSingleNode("Fund03F").InnerText = MTB_minusF.Text
                nod1.SelectSingleNode("Fund04F").InnerText = MTB_itogoF.Text

                If DateTimePicker2.Format = DateTimePickerFormat.Long Then
                    MainForm.DGV_Funds.Rows(Index).Cells(1).Value = DateTimePicker2.Value.Date
                End If
                MainForm.DGV_Funds.Rows(Index).Cells(2).Value = MTB_Name.Text


                MainForm.AddToHistory(mode, "EstateFunds", nodestr, nod1.InnerXml)
            End If
            Close()
        End If

    End Sub

    Private Sub FormEstateFunds_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub LoadData()

        Dim nod1 As Xml.XmlNode
        nod1 = Nothing
        ' aOID takes precedence over copyOID. When copying, aOID stays empty, so saving creates a
        ' new record filled with the copied values.
        If aOID <> "" Then
            nod1 = MainForm.XMLOrg.SelectSingleNode("meta/EstateFundss/EstateFunds/OID[. ='" & aOID & "']")
        Else
            If copyOID <> "" Then
                nod1 = MainForm.XMLOrg.SelectSingleNode("meta/EstateFundss/EstateFunds/OID[. ='" & copyOID & "']")
            End If
        End If


        If Not nod1 Is Nothing Then
            nod1 = nod1.ParentNode
            MTB_Name.Text = nod1.Item("Name").InnerText

            ' An empty stored date leaves the picker format unchanged, and its value is set to
            ' today. That keeps the date from being saved unless the format is changed elsewhere.
            If nod1.Item("Date").InnerText <> "" Then
                DateTimePicker2.Format = DateTimePickerFormat.Long
                ' The stored text is converted to a Date implicitly, so it must be parseable in
                ' the current culture.
                DateTimePicker2.Value = nod1.Item("Date").InnerText
            Else
                DateTimePicker2.Value = Now.Date
            End If


            MTB_BeginP.Text = nod1.Item("Fund01P").InnerText
            MTB_addP.Text = nod1.Item("Fund02P").InnerText
            MTB_minusP.Text = nod1.Item("Fund03P").InnerText
            MTB_itogoP.Text = nod1.Item("Fund04P").InnerText

            MTB_BeginF.Text = nod1.Item("Fund01F").InnerText
            MTB_addF.Text = nod1.Item("Fund02F").InnerText
            MTB_minusF.Text = nod1.Item("Fund03F").InnerText
            MTB_itogoF.Text = nod1.Item("Fund04F").InnerText

        End If
    End Sub
End Class
