''' <summary>
''' Lets the user pick an object kind, then one object of that kind read from MainForm.XMLOrg, and
''' sets ResOK True only when OK is clicked with both chosen. The constructor fills the kind list
''' with key and label pairs. Changing the kind maps its key to an XML path under meta and reloads
''' the object list. Objects are entries keyed by OID and shown as name plus register number.
''' GetObjectKind and GetObject use the same key mapping to turn stored kind keys and OIDs back into
''' labels and entries.
''' </summary>
Public Class ObjectOnLotForm

    Public ResOK As Boolean

    Private Function CheckText() As Boolean
        Dim bRes As Boolean = True

        ' Valid only when both combo boxes have a selection.
        If cbObjectKind.SelectedIndex < 0 Then
            bRes = False
        Else
            If cbObject.SelectedIndex < 0 Then
                bRes = False
            Else
            End If
        End If
        Return bRes
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            Return
        End If
        ResOK = True
        Me.Close()
    End Sub

    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        cbObjectKind.Items.Clear()
        cbObjectKind.Items.Add(New DictionaryEntry("Constr/Building", "Здание"))
        cbObjectKind.Items.Add(New DictionaryEntry("Constr/Barn", "Сооружение"))
        cbObjectKind.Items.Add(New DictionaryEntry("Constr/Commn", "Коммуникация"))
        cbObjectKind.Items.Add(New DictionaryEntry("000000001864", "Объект незавершенного строительства"))
        ' Items are DictionaryEntry, so the label is shown and the key serves as the value.
        cbObjectKind.DisplayMember = "Value"
        cbObjectKind.ValueMember = "Key"

        cbObject.DisplayMember = "Value"
        cbObject.ValueMember = "Key"
    End Sub

    Private Sub cbObjectKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbObjectKind.SelectedIndexChanged
        ' Clearing first means that removing the kind selection also leaves the object list empty.
        cbObject.Items.Clear()
        If cbObjectKind.SelectedIndex < 0 Then Return
        Dim objKind As String = DirectCast(cbObjectKind.SelectedItem, DictionaryEntry).Key
        LoadObjects(GetPath(objKind))
    End Sub

    Private Function GetPath(objectKind As String) As String
        Select Case objectKind
            Case "Constr/Building" : Return "Buildings/Building"
            Case "Constr/Barn" : Return "Barns/Barn"
            Case "Constr/Commn" : Return "Communications/Communication"
            Case "000000001864" : Return "UnderConstructions/UnderConstruction"
        End Select
        Return ""
    End Function

    Private Sub LoadObjects(path As String)
        Dim objList = MainForm.XMLOrg.SelectNodes("meta/" & path)
        If objList Is Nothing Then Return
        For i = 0 To objList.Count - 1
            ' Each matched node needs OID, Name and RegisterNo children, so Name "Shed" and
            ' RegisterNo "12" show as "Shed (12)".
            Dim oid = objList(i)("OID").InnerText
            Dim objOID = $"{objList(i)("Name").InnerText} ({objList(i)("RegisterNo").InnerText})"
            cbObject.Items.Add(New DictionaryEntry(oid, objOID))
        Next
    End Sub

    Public Function GetObjectKind(kind As String) As String
        Select Case kind
            Case "Constr/Building" : Return "Здание"
            Case "Constr/Barn" : Return "Сооружение"
            Case "Constr/Commn" : Return "Коммуникация"
            Case "000000001864" : Return "Объект незавершенного строительства"
        End Select
        Return ""
    End Function

    Public Function GetObject(kind As String, oid As String) As DictionaryEntry
        Dim objDict As New DictionaryEntry
        ' An empty kind or OID returns a default entry whose key and value are Nothing.
        If String.IsNullOrEmpty(kind) Or String.IsNullOrEmpty(oid) Then Return objDict
        Dim path = GetPath(kind)

        ' Matches the OID child whose text equals oid, and ParentNode then steps up to the object
        ' element that owns it.
        Dim objXml = MainForm.XMLOrg.SelectSingleNode("meta/" & path & "/OID[.='" & oid & "']")
        If objXml Is Nothing Then Return objDict
        objXml = objXml.ParentNode
        objDict.Key = objXml("OID").InnerText
        objDict.Value = $"{objXml("Name").InnerText} ({objXml("RegisterNo").InnerText})"
        Return objDict
    End Function
End Class
