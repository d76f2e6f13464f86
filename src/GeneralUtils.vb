' Moves an estate object's sub-records between its XML element and read-only WinForms grids. The
' Create...GridView methods fix each grid's column order, and that order is the cell index the
' matching Fill..., Load... and Save... methods use. Load methods clear a grid and refill it. Save
' methods rebuild the XML container from the rows through element templates and MainForm.XMLOrg,
' so a save replaces what the XML held. Attachment rows also keep the shared MainForm.Attachments
' list in step. Validation helpers check cost lists and hiring-contract laws, resolving law kinds
' through the dictionary hierarchy in MainForm.XMLDictionaries.
Imports System.Xml

Public Class GeneralUtils
    Friend Const ObjectsFileExtension As String = ".eceo"
    Friend Const RatesFileExtension As String = ".ecer"

    ''' <summary>
    ''' Returns "newid" plus the smallest positive number not yet used by an OID of the form
    ''' "newid&lt;n&gt;" among the nodes' OID children. Example: OIDs "newid1", "newid3" and "abc"
    ''' give IDList {1, 3}. The loop tries 1, which is taken, then 2, so the result is "newid2". A
    ''' Nothing list gives an empty string and an empty list gives "newid1". Every node must have an
    ''' OID child, and a "newid" suffix that is not an integer makes Integer.Parse throw.
    ''' </summary>
    Public Shared Function GenerateOID(ByVal List As XmlNodeList) As String
        Dim newID As Integer
        Dim temp As String
        Dim IDList As New List(Of Integer)
        Dim oid As String
        oid = String.Empty
        If List IsNot Nothing Then
            For i As Integer = 0 To (List.Count - 1)
                temp = List.Item(i).SelectSingleNode("OID").InnerText
                ' Only OIDs that follow this method's own "newid" scheme are counted; all other
                ' OID texts are left out of the search.
                If Not String.IsNullOrEmpty(temp) And temp.StartsWith("newid") Then
                    IDList.Add(Integer.Parse(temp.Replace("newid", "")))
                End If
            Next
            newID = 1
            ' Trying 1 through Count+1 is enough. Count entries can hold at most Count distinct
            ' numbers, so one of the Count+1 candidates is always free and the loop always sets
            ' newID, even when IDList holds repeats.
            For i As Integer = 1 To (IDList.Count + 1)
                If Not IDList.Contains(i) Then
                    newID = i
                    Exit For
                End If
            Next
            oid = CStr("newid" & newID)
        End If
        Return oid
    End Function

    Public Shared Function LoadAddress() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Builds the read-only law grid. The AddRange order sets the cell indexes that FillLaws fills
    ''' and that SaveLaws and ValidateSpecificLaws read. Cell 0 is the OID, 1 the kind text and 2
    ''' the registration date. Cell 3 is the registration number, 4 the start, 5 the finish and 6
    ''' the deregistration date. Cell 7 holds the LawStructure object and cell 8 the
    ''' process-document flag. The OID and the last two cells are hidden.
    ''' </summary>
    Public Shared Function CreateLawGridView() As DataGridView
        Dim DGV_Law As New DataGridView
        Dim clOID As New DataGridViewTextBoxColumn         'ИД
        Dim clLawKind As New DataGridViewTextBoxColumn     'Вид права
        Dim clRegistrationDate As New DataGridViewTextBoxColumn    'Дата регистрации
        Dim clRegistrationNo As New DataGridViewTextBoxColumn 'Номер регистрации
        Dim clStartDate As New DataGridViewTextBoxColumn   'Дата начала
        Dim clFinishDate As New DataGridViewTextBoxColumn  'Дата окончания
        Dim clUnRegistrationDate As New DataGridViewTextBoxColumn    'Дата прекращения-регистрации
        Dim clLawID As New DataGridViewTextBoxColumn       'Объект
        Dim clEditable As New DataGridViewTextBoxColumn    'Редактируемый

        CType(DGV_Law, System.ComponentModel.ISupportInitialize).BeginInit()

        clOID.HeaderText = "ИД"
        clOID.ReadOnly = True
        clOID.Visible = False

        clLawKind.HeaderText = "Вид права"
        clLawKind.ReadOnly = True
        clLawKind.Width = 110

        clRegistrationDate.HeaderText = "Дата регистрации"
        ' The format only affects display and applies when the cell holds a Date, which FillLaws
        ' stores only for text that IsDate accepts.
        clRegistrationDate.DefaultCellStyle.Format = "dd.MM.yyyy"
        clRegistrationDate.ReadOnly = True

        clRegistrationNo.HeaderText = "Номер регистрации"
        clRegistrationNo.ReadOnly = True

        clStartDate.HeaderText = "Дата начала"
        clStartDate.DefaultCellStyle.Format = "dd.MM.yyyy"
        clStartDate.ReadOnly = True

        clFinishDate.HeaderText = "Дата окончания"
        clFinishDate.DefaultCellStyle.Format = "dd.MM.yyyy"
        clFinishDate.ReadOnly = True

        clUnRegistrationDate.HeaderText = "Прекращение права - дата регистрации"
        clUnRegistrationDate.DefaultCellStyle.Format = "dd.MM.yyyy"
        clUnRegistrationDate.ReadOnly = True

        ' This hidden column at index 7 carries the whole LawStructure built by FillLaws, which
        ' SaveLaws and ValidateSpecificLaws read back.
        clLawID.HeaderText = "Объект"
        clLawID.ReadOnly = True
        clLawID.Visible = False

        ' Index 8 receives FillLaws' hasProcDoc flag. LoadLaws reads that flag from the row array,
        ' not from this cell, when colouring rows.
        clEditable.HeaderText = "Редактируемый"
        clEditable.ReadOnly = True
        clEditable.Visible = False

        ' AllowNewRow
        DGV_Law.AllowUserToAddRows = False

        ' AllowDeleteRow
        DGV_Law.AllowUserToDeleteRows = False

        ' AllowChangeColumnPosition
        DGV_Law.AllowUserToOrderColumns = True

        ' AllowChangeRowsHeight
        DGV_Law.AllowUserToResizeRows = False

        DGV_Law.BackgroundColor = System.Drawing.SystemColors.Window
        DGV_Law.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        ' AllowUserToOrderColumns only changes DisplayIndex, so Cells(n) keeps pointing at the
        ' position given here. Reordering this array, however, shifts every index the Fill and
        ' Save methods use.
        DGV_Law.Columns.AddRange(New DataGridViewColumn() {clOID, clLawKind, clRegistrationDate, clRegistrationNo, clStartDate, clFinishDate, clUnRegistrationDate, clLawID, clEditable})
        DGV_Law.Location = New System.Drawing.Point(4, 2)
        DGV_Law.ReadOnly = True
        DGV_Law.Size = New System.Drawing.Size(426, 150)
        DGV_Law.TabIndex = 1
        ' Anchoring on all four sides makes the grid stretch with its container. The fixed
        ' Location and Size are only its starting bounds.
        DGV_Law.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Return DGV_Law
    End Function

    ''' <summary>
    ''' Builds the technical-passport grid. Cell 0 is the OID (hidden), 1 the passport number, 2 the
    ''' date and 3 the inventory number. FillTechPassports fills this layout and SaveTechPassports
    ''' reads it.
    ''' </summary>
    Public Shared Function CreateTechPassportGridView() As DataGridView
        Dim DGV_TechPassport As New DataGridView
        Dim clOID As New DataGridViewTextBoxColumn            'ИД
        Dim clTPPassportNo As New DataGridViewTextBoxColumn   'Номер
        Dim clTPDate As New DataGridViewTextBoxColumn         'Дата
        Dim clTPInventaryNo As New DataGridViewTextBoxColumn  'Инвентарный номер

        CType(DGV_TechPassport, System.ComponentModel.ISupportInitialize).BeginInit()

        clOID.HeaderText = "ИД"
        clOID.Visible = False
        clOID.ReadOnly = True

        clTPPassportNo.HeaderText = "Номер"
        clTPPassportNo.ReadOnly = True

        clTPDate.HeaderText = "Дата"
        clTPDate.DefaultCellStyle.Format = "dd.MM.yyyy"
        clTPDate.ReadOnly = True

        clTPInventaryNo.HeaderText = "Инвентарный номер"
        clTPInventaryNo.ReadOnly = True

        ' AllowNewRow
        DGV_TechPassport.AllowUserToAddRows = False

        ' AllowDeleteRow
        DGV_TechPassport.AllowUserToDeleteRows = False

        ' AllowChangeColumnPosition
        DGV_TechPassport.AllowUserToOrderColumns = True

        ' AllowChangeRowsHeight
        DGV_TechPassport.AllowUserToResizeRows = False

        DGV_TechPassport.BackgroundColor = System.Drawing.SystemColors.Window
        DGV_TechPassport.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        DGV_TechPassport.Columns.AddRange(New DataGridViewColumn() {clOID, clTPPassportNo, clTPDate, clTPInventaryNo})
        DGV_TechPassport.Location = New System.Drawing.Point(4, 2)
        DGV_TechPassport.ReadOnly = True
        DGV_TechPassport.Size = New System.Drawing.Size(426, 150)
        DGV_TechPassport.TabIndex = 1
        DGV_TechPassport.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Return DGV_TechPassport
    End Function

    ''' <summary>
    ''' Turns one TechPassport element into a four-cell row in grid order. Date text that IsDate
    ''' rejects leaves cell 2 as Nothing. The OID, TPPassportNo, TPDate and TPInventaryNo children
    ''' must all exist; otherwise SelectSingleNode returns Nothing and reading InnerText throws.
    ''' </summary>
    Public Shared Function FillTechPassports(ByVal node As XmlNode) As Object()
        Dim Value(3) As Object

        Value(0) = node.SelectSingleNode("OID").InnerText
        Value(1) = node.SelectSingleNode("TPPassportNo").InnerText

        If IsDate(node.SelectSingleNode("TPDate").InnerText) Then
            Value(2) = CDate(node.SelectSingleNode("TPDate").InnerText)
        End If

        Value(3) = node.SelectSingleNode("TPInventaryNo").InnerText

        Return Value
    End Function

    ''' <summary>
    ''' Replaces the grid rows with one row per TechPassports/TechPassport child of xmlObject.
    ''' Clearing comes first, so an object without passports ends with an empty grid. When nothing
    ''' matches, SelectNodes gives an empty list and the loop adds no rows.
    ''' </summary>
    Public Shared Sub LoadTechPassports(ByVal dgv As DataGridView, ByVal xmlObject As XmlNode)
        Dim TempArr() As Object
        Dim TechPassportList As XmlNodeList
        dgv.Rows.Clear()

        TechPassportList = xmlObject.SelectNodes("TechPassports/TechPassport")

        If TechPassportList Is Nothing Then
            Return
        End If

        For i As Integer = 0 To (TechPassportList.Count - 1)
            TempArr = FillTechPassports(TechPassportList.Item(i))
            dgv.Rows.Add(TempArr)
        Next

        ' DoEvents lets the form repaint and handle pending messages after the bulk add. Any event
        ' handlers queued meanwhile run before this method returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rewrites the TechPassports child of xmlObject from the grid. An existing container is
    ''' emptied with RemoveAll, which drops children and attributes; a missing one is created in
    ''' MainForm.XMLOrg. Then every grid row becomes a TechPassport element. objectId and objectKind
    ''' are written into every row, so all rows end up belonging to the object passed in.
    ''' </summary>
    Public Shared Sub SaveTechPassports(ByVal dgv As DataGridView, ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)
        Dim Node As XmlNode
        Dim NodeTechPassports As XmlNode

        Node = xmlObject.SelectSingleNode("TechPassports")

        If Node IsNot Nothing Then
            Node.RemoveAll()
        Else
            ' The node is created through MainForm.XMLOrg, so xmlObject must belong to that
            ' document or AppendChild throws.
            NodeTechPassports = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "TechPassports", "")
            xmlObject.AppendChild(NodeTechPassports)

            ' Re-selecting returns the first TechPassports child, which is the element just
            ' appended, so Node now points at the new container.
            Node = xmlObject.SelectSingleNode("TechPassports")
        End If

        For i As Integer = 0 To dgv.RowCount - 1
            Dim NewNode As XmlNode
            NewNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "TechPassport", "")

            Node.AppendChild(NewNode)

            ' The MainForm.AddNodeTechPassport template supplies the child elements. It must
            ' contain ObjectID, ObjectKindID, OID, TPPassportNo, TPDate and TPInventaryNo, because
            ' each is looked up and written without a null check.
            NewNode.InnerXml = MainForm.AddNodeTechPassport

            NewNode.SelectSingleNode("ObjectID").InnerText = objectId
            NewNode.SelectSingleNode("ObjectKindID").InnerText = objectKind
            NewNode.SelectSingleNode("OID").InnerText = dgv.Rows.Item(i).Cells(0).Value
            NewNode.SelectSingleNode("TPPassportNo").InnerText = dgv.Rows.Item(i).Cells(1).Value

            ' An empty date cell leaves TPDate as the template wrote it. Otherwise the Date
            ' becomes text through VB's implicit conversion, and FillTechPassports parses it back
            ' with IsDate/CDate.
            If dgv.Rows.Item(i).Cells(2).Value IsNot Nothing Then
                NewNode.SelectSingleNode("TPDate").InnerText = dgv.Rows.Item(i).Cells(2).Value
            End If

            NewNode.SelectSingleNode("TPInventaryNo").InnerText = dgv.Rows.Item(i).Cells(3).Value
        Next
    End Sub

    ''' <summary>
    ''' Проверка наличия специфических прав/обременений для объекта
    ''' </summary>
    ''' <param name="dgvLaw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ValidateSpecificLaws(ByVal dgvLaw As DataGridView) As String
        ' Temp names the law kind whose rows are checked; rows of that kind, or of any kind below
        ' it in the dictionary hierarchy, count. The loop returns the first non-empty message from
        ' ValidateSpecificLaw. It returns an empty string when every matching row passes, and the
        ' reminder text when no row matches at all.
        Dim Temp = "Наем жилого помещения"
        Dim Result As String = ""
        Dim isExist As Boolean = False

        For i As Integer = 0 To dgvLaw.RowCount - 1
            ' Cell 7 holds the LawStructure placed there by FillLaws. Rows without one are not
            ' considered.
            If Not dgvLaw.Rows(i).Cells(7).Value Is Nothing Then
                Dim law As LawStructure = dgvLaw.Rows(i).Cells(7).Value
                ' A row with neither a kind ID nor kind text cannot be classified and is passed
                ' over.
                If String.IsNullOrEmpty(law.LawKindID) And String.IsNullOrEmpty(law.LawKind) Then
                    Continue For
                ElseIf Not String.IsNullOrEmpty(law.ContractProcessID) And Not String.IsNullOrEmpty(law.ContractProcessKindID) Then
                    Continue For
                ElseIf Not String.IsNullOrEmpty(law.LawKindID) Then
                    ' The subtree is rebuilt from MainForm.XMLDictionaries for each candidate row.
                    ' Example: the kind named Temp has OID 10 and kind 11 lists MainLawKindID 10.
                    ' A row with LawKindID "11" passes this test, while a kind outside that
                    ' subtree is skipped.
                    Dim lawList = GetSubLaws(Temp)
                    If Not lawList.Contains(law.LawKindID) Then
                        Continue For
                    End If
                ElseIf law.LawKind <> Temp Then
                    Continue For
                End If

                ' isExist is set before validation, so the reminder branch after the loop applies
                ' only when no row matched at all.
                isExist = True
                Result = ValidateSpecificLaw(law)
                If Not String.IsNullOrEmpty(Result) Then
                    Exit For
                End If
            End If
        Next

        ' The reminder is a plain non-empty string. Callers therefore get a non-empty result both
        ' when no hiring law exists and when one is incomplete.
        If Not isExist Then
            Result = "Не забудьте добавить данные по договору найма в подкласс ""Права/обременения"" при его наличии."
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Валидация конкретного права/обременения
    ''' </summary>
    ''' <param name="law"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function ValidateSpecificLaw(ByVal law As LawStructure) As String
        ' Collects the names of missing fields in lacks. Only whether the list is empty decides
        ' the result: any gap yields the same reminder text ValidateSpecificLaws uses, and a
        ' complete law yields an empty string. Contract number and date are excused when a
        ' ContractProcessID is set. Only the first law subject is inspected.
        Dim Result As String = ""
        Dim lacks As New List(Of String)

        If String.IsNullOrEmpty(law.LawKindID) And String.IsNullOrEmpty(law.LawKind) Then
            lacks.Add("Вид Права/Обременения")
        End If

        ' Contract fields are required only when no process is linked. ValidateSpecificLaws
        ' already skips rows with both process IDs, so this excuse matters for rows that have just
        ' ContractProcessID.
        If String.IsNullOrEmpty(law.ContractNo) And String.IsNullOrEmpty(law.ContractProcessID) Then
            lacks.Add("Номер договора")
        End If

        If Not law.ContractDate.HasValue And String.IsNullOrEmpty(law.ContractProcessID) Then
            lacks.Add("Дата договора")
        End If

        Dim subjects = law.LawSubjects
        If subjects Is Nothing Then
            lacks.Add("Субъекты права")
        ElseIf subjects.Count = 0 Then
            lacks.Add("Субъекты права")
        Else
            ' Subjects after index 0 are not checked. This one needs a Person with last and first
            ' name, a birth date or INN, and job info.
            Dim person = subjects(0).Person
            If person Is Nothing Then
                lacks.Add("Физическое лицо")
            Else
                If String.IsNullOrEmpty(person.LastName) Then
                    lacks.Add("Фамилия")
                End If
                If String.IsNullOrEmpty(person.FirstName) Then
                    lacks.Add("Имя")
                End If
                ' Either a birth date or an INN satisfies this check. Only when both are missing
                ' is one entry added.
                If Not person.BirthDate.HasValue And String.IsNullOrEmpty(person.Inn) Then
                    lacks.Add("Дата рождения' или 'ИНН")
                End If

                Dim jobInfo = person.JobInfo
                ' A missing JobInfo adds only "Место работы" and skips the four field checks
                ' below.
                If jobInfo Is Nothing Then
                    lacks.Add("Место работы")
                Else
                    If String.IsNullOrEmpty(jobInfo.JobTitle) Then
                        lacks.Add("Должность")
                    End If
                    If String.IsNullOrEmpty(jobInfo.OrgDepartmentText) Then
                        lacks.Add("Структурное подразделение")
                    End If
                    If String.IsNullOrEmpty(jobInfo.Job) Then
                        lacks.Add("Место работы")
                    End If
                    If String.IsNullOrEmpty(jobInfo.EmployeeKindID) Then
                        lacks.Add("Тип работника")
                    End If
                End If
            End If
        End If

        If lacks.Count > 0 Then
            Result = "Не забудьте добавить данные по договору найма в подкласс ""Права/обременения"" при его наличии."
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Looks up the contract process record in MainForm.XMLDictionaries that matches both IDs. If
    ''' either ID is empty, it returns Nothing without querying. Both values are placed into the
    ''' XPath as single-quoted literals and compared with the ContractProcessID and
    ''' ContractProcessKind children of rcp elements.
    ''' </summary>
    Public Shared Function FindProc(ByVal procID As String, ByVal procKindID As String) As XmlNode
        If String.IsNullOrEmpty(procID) Then
            Return Nothing
        End If

        If String.IsNullOrEmpty(procKindID) Then
            Return Nothing
        End If

        Dim xpath = "meta/Dictionaries/ProcessRoot/rcp[ContractProcessID='" & procID & "' and ContractProcessKind='" & procKindID & "']"
        Dim Nodes As XmlNodeList = MainForm.XMLDictionaries.SelectNodes(xpath)

        ' SelectNodes gives an empty list when nothing matches, and item 0 of an empty XmlNodeList
        ' is Nothing, so no match yields Nothing. Several matches yield the first in document
        ' order.
        If Nodes Is Nothing Then
            Return Nothing
        End If

        Return Nodes(0)
    End Function

    ''' <summary>
    ''' Returns every LawKind entry of the dictionary as one flat list. GetSubLaws follows parent
    ''' links within that list.
    ''' </summary>
    Private Shared Function GetAllLaws() As XmlNodeList
        Dim Nodes As XmlNodeList = MainForm.XMLDictionaries.SelectNodes("meta/Dictionaries/LawKindRoot/LawKind")
        Return Nodes
    End Function

    ''' <summary>
    ''' Получение дочерних прав по идентификатору вид права
    ''' </summary>
    ''' <param name="kindName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSubLaws(ByVal kindName As String) As List(Of String)
        ' Finds every dictionary LawKind whose Name equals kindName and gathers its OID plus the
        ' OIDs of all kinds below it. An empty kindName, or a dictionary without LawKind entries,
        ' gives an empty list. If several kinds share the name, each subtree is appended, so the
        ' list can hold repeats. Callers here only test membership with Contains.
        Dim result As List(Of String) = New List(Of String)
        Dim Nodes As XmlNodeList = GetAllLaws()

        If String.IsNullOrEmpty(kindName) Then
            Return result
        End If

        If Nodes Is Nothing Then
            Return result
        End If

        For i As Integer = 0 To (Nodes.Count - 1)
            Dim node = Nodes.Item(i)
            ' node.Item(name) returns the first child element with that name or Nothing, hence the
            ' checks before reading InnerText.
            If node.Item("Name") IsNot Nothing Then
                If node.Item("Name").InnerText = kindName Then
                    If node.Item("OID") IsNot Nothing Then
                        GetSubLaws(Nodes, result, node.Item("OID").InnerText)
                    End If
                End If
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Получение дочерних прав по идентификатору вид права
    ''' </summary>
    ''' <param name="allLawList"></param>
    ''' <param name="result"></param>
    ''' <param name="kindID"></param>
    ''' <remarks></remarks>
    Private Shared Sub GetSubLaws(ByVal allLawList As XmlNodeList, ByVal result As List(Of String), ByVal kindID As String)
        ' Works depth-first: it adds kindID, then recurses into every kind whose MainLawKindID
        ' equals it. Example: 11 and 13 are under 10 and 12 is under 11. Starting at 10 gives 10,
        ' 11, 12, 13 when 11 comes before 13 in the list. Each call scans the whole list. Parent
        ' links must not form a cycle, because nothing stops the recursion from revisiting a kind.
        Dim Nodes As XmlNodeList = allLawList

        ' An empty ID ends the branch without adding anything, so kinds whose OID text is empty
        ' are never collected.
        If String.IsNullOrEmpty(kindID) Then
            Return
        End If

        result.Add(kindID)

        For i As Integer = 0 To (Nodes.Count - 1)
            Dim node = Nodes.Item(i)
            If node.Item("MainLawKindID") IsNot Nothing Then
                If node.Item("MainLawKindID").InnerText = kindID Then
                    If node.Item("OID") IsNot Nothing Then
                        GetSubLaws(allLawList, result, node.Item("OID").InnerText)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the nine-cell law row. Cells 0–6 mirror the visible grid columns and come from the
    ''' Law element's own children. Cell 7 holds a LawStructure with all fields, including subjects,
    ''' persons and job info. Cell 8 holds whether both contract process IDs are set. The XML is
    ''' read twice, once for the display cells and once for the structure. Every child read without
    ''' a check must exist, or the read throws.
    ''' </summary>
    Public Shared Function FillLaws(ByVal xmlLaw As XmlNode) As Object()
        Dim Value(8) As Object
        Dim counter As Integer

        Value(0) = xmlLaw.SelectSingleNode("OID").InnerText
        Value(1) = xmlLaw.SelectSingleNode("LawKind").InnerText

        ' IsDate and CDate parse with the current culture. Text that fails leaves the cell
        ' Nothing, and the grid shows it blank.
        If IsDate(xmlLaw.SelectSingleNode("RegistrationDate").InnerText) Then
            Value(2) = CDate(xmlLaw.SelectSingleNode("RegistrationDate").InnerText)
        End If

        Value(3) = xmlLaw.SelectSingleNode("RegistrationNo").InnerText

        If IsDate(xmlLaw.SelectSingleNode("StartDate").InnerText) Then
            Value(4) = CDate(xmlLaw.SelectSingleNode("StartDate").InnerText)
        End If

        If IsDate(xmlLaw.SelectSingleNode("FinishDate").InnerText) Then
            Value(5) = CDate(xmlLaw.SelectSingleNode("FinishDate").InnerText)
        End If

        If IsDate(xmlLaw.SelectSingleNode("UnRegistrationDate").InnerText) Then
            Value(6) = CDate(xmlLaw.SelectSingleNode("UnRegistrationDate").InnerText)
        End If

        Dim xmlLaws As XmlNodeList
        Dim hasProcDoc As Boolean = False
        If Not xmlLaw Is Nothing Then
            Dim law As New LawStructure
            With law
                .OID = xmlLaw.SelectSingleNode("OID").InnerText
                .ObjectID = xmlLaw.SelectSingleNode("ObjectID").InnerText
                .ObjectKind = xmlLaw.SelectSingleNode("ObjectKind").InnerText
                .RegistrationNo = xmlLaw.SelectSingleNode("RegistrationNo").InnerText
                .LawKindID = xmlLaw.SelectSingleNode("LawKindID").InnerText
                .LawKind = xmlLaw.SelectSingleNode("LawKind").InnerText

                If IsDate(xmlLaw.SelectSingleNode("RegistrationDate").InnerText) Then
                    .RegistrationDate = CDate(xmlLaw.SelectSingleNode("RegistrationDate").InnerText)
                End If

                If IsDate(xmlLaw.SelectSingleNode("StartDate").InnerText) Then
                    .StartDate = CDate(xmlLaw.SelectSingleNode("StartDate").InnerText)
                End If

                If IsDate(xmlLaw.SelectSingleNode("FinishDate").InnerText) Then
                    .FinishDate = CDate(xmlLaw.SelectSingleNode("FinishDate").InnerText)
                End If

                If IsDate(xmlLaw.SelectSingleNode("UnRegistrationDate").InnerText) Then
                    .UnRegistrationDate = CDate(xmlLaw.SelectSingleNode("UnRegistrationDate").InnerText)
                End If

                .UnRegistrationNo = xmlLaw.SelectSingleNode("UnRegistrationNo").InnerText

                .ContractProcessID = xmlLaw.SelectSingleNode("ContractProcessID").InnerText
                .ContractProcessKindID = xmlLaw.SelectSingleNode("ContractProcessKindID").InnerText
                ' hasProcDoc drives the silver row colour in LoadLaws. It matches the process test
                ' that ValidateSpecificLaws uses to skip rows.
                If Not String.IsNullOrEmpty(.ContractProcessID) And Not String.IsNullOrEmpty(.ContractProcessKindID) Then
                    hasProcDoc = True
                End If

                .ContractNo = xmlLaw.SelectSingleNode("ContractNo").InnerText
                If IsDate(xmlLaw.SelectSingleNode("ContractDate").InnerText) Then
                    .ContractDate = CDate(xmlLaw.SelectSingleNode("ContractDate").InnerText)
                End If

                ' The contract number and date are taken from the linked process only when the law
                ' has neither of its own. Example: with an empty ContractNo, no ContractDate and
                ' process IDs "7" and "2", FindProc selects rcp[ContractProcessID='7' and
                ' ContractProcessKind='2']. Its ContractNo is copied, and so is its ContractDate
                ' if it parses. If either ID is empty, FindProc returns Nothing and both stay
                ' empty.
                If String.IsNullOrEmpty(.ContractNo) And Not .ContractDate.HasValue Then
                    Dim nd = FindProc(.ContractProcessID, .ContractProcessKindID)
                    If Not nd Is Nothing Then
                        ' The process record must have both a ContractNo and a ContractDate child;
                        ' a missing one makes these reads throw.
                        .ContractNo = nd("ContractNo").InnerText
                        If IsDate(nd("ContractDate").InnerText) Then
                            .ContractDate = CDate(nd("ContractDate").InnerText)
                        End If
                    End If
                End If


                xmlLaws = xmlLaw.SelectNodes("LawSubjects/LawSubject")

                ' SelectNodes gives an empty list rather than Nothing when there are no subjects.
                ' LawSubjects is then an empty list, which ValidateSpecificLaw reports the same
                ' way as Nothing.
                If xmlLaws IsNot Nothing Then
                    .LawSubjects = New List(Of LawSubjectStructure)

                    For counter = 0 To xmlLaws.Count - 1
                        Dim nd = xmlLaws.Item(counter)
                        Dim subject As New LawSubjectStructure
                        With subject
                            ' Subject elements without children are skipped. Continue For inside
                            ' the With block moves to the next subject without adding this one.
                            If Not nd.HasChildNodes Then Continue For
                            .OID = nd.Item("OID").InnerText
                            .LawID = nd.Item("LawID").InnerText
                            .SubjectID = nd.Item("SubjectID").InnerText
                            .SubjectKind = nd.Item("SubjectKind").InnerText

                            ' IsNumeric accepts fractional text that CInt then rounds half to
                            ' even; for example, "2.5" becomes 2. Non-numeric text leaves
                            ' UseFamilyMemberCount without a value.
                            If IsNumeric(nd.Item("UseFamilyMemberCount").InnerText) Then
                                .UseFamilyMemberCount = CInt(nd.Item("UseFamilyMemberCount").InnerText)
                            End If

                            Dim nodPerson As XmlNode
                            nodPerson = nd.SelectSingleNode("Person")
                            ' A Person element without children is treated like a missing person.
                            ' subject.Person stays Nothing, which ValidateSpecificLaw reports.
                            If nodPerson IsNot Nothing AndAlso nodPerson.HasChildNodes Then
                                Dim person As New PersonStructure
                                With person
                                    .OID = nodPerson.Item("OID").InnerText
                                    .LastName = nodPerson.Item("LastName").InnerText
                                    .FirstName = nodPerson.Item("FirstName").InnerText
                                    .PatrName = nodPerson.Item("PatrName").InnerText
                                    ' The INN is stored in the SocialNo element, and SaveLaws
                                    ' writes it back to the same element.
                                    .Inn = nodPerson.Item("SocialNo").InnerText

                                    If IsDate(nodPerson.Item("BirthDate").InnerText) Then
                                        .BirthDate = CDate(nodPerson.Item("BirthDate").InnerText)
                                    End If

                                    ' Only the exact text "1" means deleted. Any other text,
                                    ' including "true", reads as False.
                                    .IsDelete = (nodPerson.Item("IsDelete").InnerText = "1")
                                    Dim nodJobInfo As XmlNode = nodPerson.SelectSingleNode("JobInfo")
                                    If nodJobInfo IsNot Nothing AndAlso nodJobInfo.HasChildNodes Then
                                        Dim jobInfo As New JobInfoStructure
                                        With jobInfo
                                            .OID = nodJobInfo.Item("OID").InnerText
                                            .ObjectID = nodJobInfo.Item("ObjectID").InnerText
                                            .EmployeeKindID = nodJobInfo.Item("EmployeeKindID").InnerText
                                            .Job = nodJobInfo.Item("Job").InnerText
                                            .JobTitle = nodJobInfo.Item("JobTitle").InnerText
                                            .OrgDepartmentText = nodJobInfo.Item("OrgDepartmentText").InnerText
                                        End With
                                        .JobInfo = jobInfo
                                    End If
                                End With
                                .Person = person
                            End If
                        End With
                        .LawSubjects.Add(subject)
                    Next
                End If

            End With
            ' The LawStructure rides in hidden cell 7. Its values are what SaveLaws writes back
            ' for every field not shown in the visible cells.
            Value(7) = law
        End If

        Value(8) = hasProcDoc

        Return Value
    End Function

    ''' <summary>
    ''' Builds the cadastral cost grid. Cell 0 is the cost value, 1 the date, 2 the copied flag and
    ''' 3 the modified flag; the two flags are hidden. FillCadCosts and GetCadEmptyCost build rows
    ''' in this order, and SaveCadCosts reads it. The grid gets the same Name as the one built by
    ''' CreateCostGridView.
    ''' </summary>
    Friend Shared Function CreateCadCostGridView() As DataGridView
        Dim dgvCadCosts As New DataGridView

        Dim clCostValue As New DataGridViewTextBoxColumn    'Стоимость
        Dim clCostDate As New DataGridViewTextBoxColumn     'Дата
        Dim clIsCopy As New DataGridViewTextBoxColumn       'Признак того, что значение скопировано из другой организации
        Dim clIsModified As New DataGridViewTextBoxColumn   'Признак того, что значение изменено

        CType(dgvCadCosts, System.ComponentModel.ISupportInitialize).BeginInit()

        clCostValue.HeaderText = "Стоимость"
        clCostValue.Name = "Column1"
        clCostValue.ReadOnly = True
        clCostValue.Width = 110

        clCostDate.HeaderText = "Дата"
        clCostDate.DefaultCellStyle.Format = "dd.MM.yyyy"
        clCostDate.Name = "Column2"
        clCostDate.ReadOnly = True

        clIsCopy.HeaderText = "Скопировано"
        clIsCopy.Name = "IsCopyColumn"
        clIsCopy.ReadOnly = True
        clIsCopy.Visible = False

        clIsModified.HeaderText = "Изменено"
        clIsModified.Name = "IsModifiedColumn"
        clIsModified.ReadOnly = True
        clIsModified.Visible = False

        ' AllowNewRow
        dgvCadCosts.AllowUserToAddRows = False

        ' AllowDeleteRow
        dgvCadCosts.AllowUserToDeleteRows = False

        ' AllowChangeColumnPosition
        dgvCadCosts.AllowUserToOrderColumns = True

        ' AllowChangeRowsHeight
        dgvCadCosts.AllowUserToResizeRows = False

        dgvCadCosts.BackgroundColor = System.Drawing.SystemColors.Window
        dgvCadCosts.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        dgvCadCosts.Columns.AddRange(New DataGridViewColumn() {clCostValue, clCostDate, clIsCopy, clIsModified})
        dgvCadCosts.Location = New System.Drawing.Point(4, 2)
        dgvCadCosts.Name = "DGV_CostOnDate"
        dgvCadCosts.ReadOnly = True
        dgvCadCosts.Size = New System.Drawing.Size(426, 150)
        dgvCadCosts.TabIndex = 1
        dgvCadCosts.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Return dgvCadCosts
    End Function

    ''' <summary>
    ''' Заполнение строки кадастровой стоимости
    ''' </summary>
    ''' <param name="node"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function FillCadCosts(ByVal node As XmlNode) As Object()
        ' Reads CostValue and CostDate, which must exist, and the optional IsCopy and IsModified
        ' flags into a four-cell row. An absent flag element leaves its cell Nothing, and date
        ' text that IsDate rejects does the same for cell 1.
        Dim Value(3) As Object
        Dim nodeTmp As XmlNode

        Value(0) = node.SelectSingleNode("CostValue").InnerText

        If IsDate(node.SelectSingleNode("CostDate").InnerText) Then
            Value(1) = CDate(node.SelectSingleNode("CostDate").InnerText)
        End If

        nodeTmp = node.SelectSingleNode("IsCopy")
        If Not nodeTmp Is Nothing Then
            Value(2) = nodeTmp.InnerText
        End If

        nodeTmp = node.SelectSingleNode("IsModified")
        If Not nodeTmp Is Nothing Then
            Value(3) = nodeTmp.InnerText
        End If

        Return Value
    End Function

    ''' <summary>
    ''' Фиксированный вид стоимости - КАДАСТРОВАЯ СТОИМОСТЬ
    ''' </summary>
    ''' <param name="node"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetCadEmptyCost(ByVal node As XmlNode) As Object()
        ' Builds a blank cadastral row: value "0", the date chosen in MainForm.DateTimePicker1
        ' with its time part cut off, and both flags "0".
        Dim Value(3) As Object

        Value(0) = "0"
        Value(1) = MainForm.DateTimePicker1.Value.Date
        Value(2) = "0"
        Value(3) = "0"

        Return Value
    End Function

    ''' <summary>
    ''' Загрузка кадастровой стоимости
    ''' </summary>
    ''' <param name="dgvCosts"></param>
    ''' <param name="xmlObject"></param>
    ''' <remarks></remarks>
    Friend Shared Sub LoadCadCosts(ByVal dgvCosts As DataGridView, ByVal xmlObject As XmlNode)
        ' Clears the grid and adds one row per CadastreCostOnDates/CadastreCostOnDate child
        ' through FillCadCosts. With no such children the grid stays empty.
        Dim TempArr() As Object
        Dim CostList As XmlNodeList

        dgvCosts.Rows.Clear()

        CostList = xmlObject.SelectNodes("CadastreCostOnDates/CadastreCostOnDate")
        If CostList Is Nothing Then
            Return
        End If

        For i As Integer = 0 To (CostList.Count - 1)
            TempArr = FillCadCosts(CostList.Item(i))
            dgvCosts.Rows.Add(TempArr)
        Next

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Сохранение кадастровой стоимости в XML
    ''' </summary>
    ''' <param name="dgvCosts"></param>
    ''' <param name="xmlObject"></param>
    ''' <param name="objectId"></param>
    ''' <param name="objectKind"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SaveCadCosts(ByVal dgvCosts As DataGridView, ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)
        ' Requires xmlObject to already contain a CadastreCostOnDates element. Unlike
        ' SaveTechPassports, it does not create one, and a missing container makes RemoveAll
        ' throw. Each row becomes a CadastreCostOnDate built from MainForm.AddNodeCadCost. All
        ' four cells are written unconditionally, so the template must include ObjectID,
        ' ObjectKindID, CostValue, CostDate, IsCopy and IsModified.
        Dim nodeTmp As XmlNode

        'Находим узел, в который будем добавлять стоимости
        nodeTmp = xmlObject.SelectSingleNode("CadastreCostOnDates")
        nodeTmp.RemoveAll()

        'В цикле проходим по всем строкам таблиц
        For i As Integer = 0 To dgvCosts.RowCount - 1
            Dim nnew As XmlNode

            'Создаем ноду
            nnew = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "CadastreCostOnDate", "")
            'Добаляем ноду в XML-объект
            nodeTmp.AppendChild(nnew)
            'Добаляем к созданнойноде ниже лежащие ноды
            nnew.InnerXml = MainForm.AddNodeCadCost

            nnew.SelectSingleNode("ObjectID").InnerText = objectId
            nnew.SelectSingleNode("ObjectKindID").InnerText = objectKind

            nnew.SelectSingleNode("CostValue").InnerText = dgvCosts.Rows.Item(i).Cells(0).Value
            ' The Date in cell 1 becomes text through VB's implicit conversion. FillCadCosts later
            ' parses that text with IsDate/CDate.
            nnew.SelectSingleNode("CostDate").InnerText = dgvCosts.Rows.Item(i).Cells(1).Value
            nnew.SelectSingleNode("IsCopy").InnerText = dgvCosts.Rows.Item(i).Cells(2).Value
            nnew.SelectSingleNode("IsModified").InnerText = dgvCosts.Rows.Item(i).Cells(3).Value
        Next
    End Sub

    ''' <summary>
    ''' Builds the estate cost grid with twelve cells in the order FillCosts and GetEmptyCost fill
    ''' and SaveCosts reads. Cells 0–6 are cost kind, balance cost, wear amount, wear percent,
    ''' residual cost, amortisation and date. Cells 7 and 8 are per-unit balance and residual cost,
    ''' 9 the cadastral cost, 10 the copied flag and 11 the modified flag. The two flags are hidden.
    ''' </summary>
    Public Shared Function CreateCostGridView() As DataGridView
        Dim DGV_CostOnDate As New DataGridView

        Dim ColC1 As New DataGridViewTextBoxColumn    'Вид стоимости
        Dim ColC2 As New DataGridViewTextBoxColumn    'Баланс.ст.
        Dim ColC3 As New DataGridViewTextBoxColumn    'Износ(руб.)
        Dim ColC4 As New DataGridViewTextBoxColumn    'Износ(%)
        Dim ColC5 As New DataGridViewTextBoxColumn    'Остат.ст.
        Dim ColC6 As New DataGridViewTextBoxColumn    'Сумма аморт.
        Dim ColC7 As New DataGridViewTextBoxColumn    'Дата
        Dim ColC8 As New DataGridViewTextBoxColumn    'Балансовая стоимость за единицу
        Dim ColC9 As New DataGridViewTextBoxColumn    'Остаточная стоимость за единицу
        Dim ColC10 As New DataGridViewTextBoxColumn   'Кадастровая стоимость
        Dim clIsCopy As New DataGridViewTextBoxColumn 'Признак того, что значение скопировано из другой организации
        Dim clIsModified As New DataGridViewTextBoxColumn   'Признак того, что значение изменено

        CType(DGV_CostOnDate, System.ComponentModel.ISupportInitialize).BeginInit()

        ColC1.HeaderText = "Вид стоимости"
        ColC1.Name = "Column1"
        ColC1.ReadOnly = True
        ColC1.Width = 110

        ColC2.HeaderText = "Баланс. ст."
        ColC2.Name = "Column2"
        ColC2.ReadOnly = True

        ColC3.HeaderText = "Износ (руб.)"
        ColC3.Name = "Column3"
        ColC3.ReadOnly = True

        ColC4.HeaderText = "Износ (%)"
        ColC4.Name = "Column4"
        ColC4.ReadOnly = True

        ColC5.HeaderText = "Остат. ст."
        ColC5.Name = "Column5"
        ColC5.ReadOnly = True

        ColC6.HeaderText = "Сумма аморт."
        ColC6.Name = "Column6"
        ColC6.ReadOnly = True
        ColC6.Width = 110

        ColC7.HeaderText = "Дата"
        ColC7.DefaultCellStyle.Format = "dd.MM.yyyy"
        ColC7.Name = "Column7"
        ColC7.ReadOnly = True

        ColC8.HeaderText = "Балансовая стоимость за единицу (руб.)"
        ColC8.Name = "Column8"
        ColC8.ReadOnly = True

        ColC9.HeaderText = "Остаточная стоимость за единицу (руб.)"
        ColC9.Name = "Column9"
        ColC9.ReadOnly = True

        ColC10.HeaderText = "Кадастровая стоимость (руб.)"
        ColC10.Name = "Column10"
        ColC10.ReadOnly = True

        clIsCopy.HeaderText = "Скопировано"
        clIsCopy.Name = "IsCopyColumn"
        clIsCopy.ReadOnly = True
        clIsCopy.Visible = False

        clIsModified.HeaderText = "Изменено"
        clIsModified.Name = "IsModifiedColumn"
        clIsModified.ReadOnly = True
        clIsModified.Visible = False

        ' AllowNewRow
        DGV_CostOnDate.AllowUserToAddRows = False

        ' AllowDeleteRow
        DGV_CostOnDate.AllowUserToDeleteRows = False

        ' AllowChangeColumnPosition
        DGV_CostOnDate.AllowUserToOrderColumns = True

        ' AllowChangeRowsHeight
        DGV_CostOnDate.AllowUserToResizeRows = False

        DGV_CostOnDate.BackgroundColor = System.Drawing.SystemColors.Window
        DGV_CostOnDate.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        DGV_CostOnDate.Columns.AddRange(New DataGridViewColumn() {ColC1, ColC2, ColC3, ColC4, ColC5, ColC6, ColC7, ColC8, ColC9, ColC10, clIsCopy, clIsModified})
        DGV_CostOnDate.Location = New System.Drawing.Point(4, 2)
        DGV_CostOnDate.Name = "DGV_CostOnDate"
        DGV_CostOnDate.ReadOnly = True
        DGV_CostOnDate.Size = New System.Drawing.Size(426, 150)
        DGV_CostOnDate.TabIndex = 1
        DGV_CostOnDate.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Return DGV_CostOnDate
    End Function

    ''' <summary>
    ''' Converts one EstateCostOnDate into a twelve-cell row. The first six children and CostDate
    ''' must exist. The per-unit, cadastral and flag elements are optional and leave their cells
    ''' Nothing when absent.
    ''' </summary>
    Public Shared Function FillCosts(ByVal node As XmlNode) As Object()
        Dim Value(11) As Object

        Dim nodeTmp As XmlNode
        ' Cell 0 holds the raw CostKindID text, not a display name.
        Value(0) = node.SelectSingleNode("CostKindID").InnerText
        Value(1) = node.SelectSingleNode("BalanceCostValue").InnerText
        Value(2) = node.SelectSingleNode("ExhValue").InnerText
        Value(3) = node.SelectSingleNode("ExhPercent").InnerText
        Value(4) = node.SelectSingleNode("DepreciatedCostValue").InnerText
        Value(5) = node.SelectSingleNode("AmortCostValue").InnerText

        If IsDate(node.SelectSingleNode("CostDate").InnerText) Then
            Value(6) = CDate(node.SelectSingleNode("CostDate").InnerText)
        End If

        nodeTmp = node.SelectSingleNode("BalanceCostValuePerUnit")
        If Not nodeTmp Is Nothing Then
            Value(7) = nodeTmp.InnerText
        End If

        nodeTmp = node.SelectSingleNode("DepreciatedCostValuePerUnit")
        If Not nodeTmp Is Nothing Then
            Value(8) = nodeTmp.InnerText
        End If

        nodeTmp = node.SelectSingleNode("CadastreCostValue")
        If Not nodeTmp Is Nothing Then
            Value(9) = nodeTmp.InnerText
        End If

        nodeTmp = node.SelectSingleNode("IsCopy")
        If Not nodeTmp Is Nothing Then
            Value(10) = nodeTmp.InnerText
        End If

        nodeTmp = node.SelectSingleNode("IsModified")
        If Not nodeTmp Is Nothing Then
            Value(11) = nodeTmp.InnerText
        End If

        Return Value
    End Function

    ''' <summary>
    ''' Builds a starter row for a new cost entry. The cost kind is copied from node when one is
    ''' given. Balance, wear percent, residual, per-unit, cadastral and both flags are "0", and the
    ''' date is the day picked in MainForm.DateTimePicker1. Wear amount (cell 2) and amortisation
    ''' (cell 5) stay Nothing. With node Nothing, the cost kind cell is Nothing too.
    ''' </summary>
    Public Shared Function GetEmptyCost(ByVal node As XmlNode) As Object()
        Dim Value(11) As Object

        If node IsNot Nothing Then
            Value(0) = node.SelectSingleNode("CostKindID").InnerText
        End If

        Value(1) = "0"
        Value(3) = "0"
        Value(4) = "0"

        Value(6) = MainForm.DateTimePicker1.Value.Date

        Value(7) = "0"
        Value(8) = "0"
        Value(9) = "0"
        Value(10) = "0"
        Value(11) = "0"

        Return Value
    End Function

    ''' <summary>
    ''' Clears the law grid and adds one row per Laws/Law child through FillLaws. Cell 8 of the row
    ''' array tells whether a contract process is linked, and such rows get a silver background. The
    ''' row just added is the last one because a grid from CreateLawGridView has AllowUserToAddRows
    ''' False, so there is no placeholder row at the end.
    ''' </summary>
    Public Shared Sub LoadLaws(ByVal dgvLaw As DataGridView, ByVal xmlObject As XmlNode)
        Dim TempArr() As Object
        Dim LawList As XmlNodeList
        dgvLaw.Rows.Clear()

        LawList = xmlObject.SelectNodes("Laws/Law")

        If LawList Is Nothing Then
            Return
        End If

        For i As Integer = 0 To (LawList.Count - 1)
            TempArr = FillLaws(LawList.Item(i))
            dgvLaw.Rows.Add(TempArr)
            Dim isSuperseded = CBool(TempArr(8))
            If isSuperseded Then
                dgvLaw.Rows(dgvLaw.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.Silver
            End If
        Next

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rebuilds the Laws child of xmlObject from the law grid. The container is emptied or created,
    ''' and each row becomes a Law element from MainForm.AddNodeLaw. Visible cells supply OID, kind
    ''' text, registration number and dates. The LawStructure in cell 7 supplies kind ID,
    ''' deregistration number, process IDs, contract number and date, and the subject subtree. Rows
    ''' without a structure keep the template's values for those fields.
    ''' </summary>
    Public Shared Sub SaveLaws(ByVal dgvLaw As DataGridView, ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)
        Dim Node As XmlNode
        Dim NodeLaws As XmlNode

        Node = xmlObject.SelectSingleNode("Laws")

        If Node IsNot Nothing Then
            Node.RemoveAll()
        Else
            NodeLaws = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Laws", "")
            xmlObject.AppendChild(NodeLaws)

            Node = xmlObject.SelectSingleNode("Laws")
        End If

        For i As Integer = 0 To dgvLaw.RowCount - 1
            Dim NewNode As XmlNode
            NewNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Law", "")

            Node.AppendChild(NewNode)

            NewNode.InnerXml = MainForm.AddNodeLaw

            NewNode.SelectSingleNode("ObjectID").InnerText = objectId
            NewNode.SelectSingleNode("ObjectKind").InnerText = objectKind
            NewNode.SelectSingleNode("OID").InnerText = dgvLaw.Rows.Item(i).Cells(0).Value
            NewNode.SelectSingleNode("LawKind").InnerText = dgvLaw.Rows.Item(i).Cells(1).Value
            ' The cell order differs from the element order here: the registration number is cell
            ' 3 and the registration date is cell 2.
            NewNode.SelectSingleNode("RegistrationNo").InnerText = dgvLaw.Rows.Item(i).Cells(3).Value

            If dgvLaw.Rows.Item(i).Cells(2).Value IsNot Nothing Then
                NewNode.SelectSingleNode("RegistrationDate").InnerText = dgvLaw.Rows.Item(i).Cells(2).Value
            End If

            If dgvLaw.Rows.Item(i).Cells(4).Value IsNot Nothing Then
                NewNode.SelectSingleNode("StartDate").InnerText = dgvLaw.Rows.Item(i).Cells(4).Value
            End If

            If dgvLaw.Rows.Item(i).Cells(5).Value IsNot Nothing Then
                NewNode.SelectSingleNode("FinishDate").InnerText = dgvLaw.Rows.Item(i).Cells(5).Value
            End If

            If dgvLaw.Rows.Item(i).Cells(6).Value IsNot Nothing Then
                NewNode.SelectSingleNode("UnRegistrationDate").InnerText = dgvLaw.Rows.Item(i).Cells(6).Value
            End If

            If dgvLaw.Rows.Item(i).Cells(7).Value IsNot Nothing Then
                Dim law As LawStructure = dgvLaw.Rows.Item(i).Cells(7).Value
                NewNode.SelectSingleNode("LawKindID").InnerText = law.LawKindID
                NewNode.SelectSingleNode("UnRegistrationNo").InnerText = law.UnRegistrationNo
                NewNode.SelectSingleNode("ContractProcessID").InnerText = law.ContractProcessID
                NewNode.SelectSingleNode("ContractProcessKindID").InnerText = law.ContractProcessKindID
                NewNode.SelectSingleNode("ContractNo").InnerText = law.ContractNo
                If law.ContractDate.HasValue Then
                    ' Only the date part is written; FillLaws reads it back with IsDate/CDate.
                    NewNode.SelectSingleNode("ContractDate").InnerText = law.ContractDate.Value.Date
                End If

                Dim sbjNode As XmlNode
                sbjNode = NewNode.SelectSingleNode("LawSubjects")
                ' An existing LawSubjects element from the template is emptied, otherwise one is
                ' created, so subjects are always written into a fresh container.
                If sbjNode IsNot Nothing Then
                    sbjNode.RemoveAll()
                Else
                    Dim nnew1 As XmlNode
                    nnew1 = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "LawSubjects", "")
                    NewNode.AppendChild(nnew1)

                    sbjNode = NewNode.SelectSingleNode("LawSubjects")
                End If

                If law.LawSubjects IsNot Nothing Then
                    For j As Integer = 0 To law.LawSubjects.Count - 1
                        Dim item = law.LawSubjects(j)
                        Dim nnew1 = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "LawSubject", "")
                        sbjNode.AppendChild(nnew1)
                        ' The subject template must contain OID, LawID, SubjectID, SubjectKind,
                        ' UseFamilyMemberCount and a Person element. Person is looked up below
                        ' without a null check.
                        nnew1.InnerXml = MainForm.AddNodeLawSubject

                        nnew1.SelectSingleNode("OID").InnerText = item.OID
                        nnew1.SelectSingleNode("LawID").InnerText = item.LawID
                        nnew1.SelectSingleNode("SubjectID").InnerText = item.SubjectID
                        nnew1.SelectSingleNode("SubjectKind").InnerText = item.SubjectKind
                        If item.UseFamilyMemberCount.HasValue Then
                            nnew1.SelectSingleNode("UseFamilyMemberCount").InnerText = item.UseFamilyMemberCount.Value
                        End If

                        Dim person = item.Person
                        If person IsNot Nothing Then
                            Dim nodPerson As XmlNode
                            nodPerson = nnew1.SelectSingleNode("Person")
                            ' Whatever the subject template put under Person is replaced by
                            ' MainForm.AddNodeLawSubjectPerson, so the person fields come only
                            ' from that template.
                            If nodPerson.HasChildNodes Then
                                nodPerson.RemoveAll()
                            End If

                            nodPerson.InnerXml = MainForm.AddNodeLawSubjectPerson
                            nodPerson.SelectSingleNode("OID").InnerText = person.OID
                            nodPerson.SelectSingleNode("LastName").InnerText = person.LastName
                            nodPerson.SelectSingleNode("FirstName").InnerText = person.FirstName
                            nodPerson.SelectSingleNode("PatrName").InnerText = person.PatrName
                            nodPerson.SelectSingleNode("SocialNo").InnerText = person.Inn
                            If person.BirthDate.HasValue Then
                                nodPerson.SelectSingleNode("BirthDate").InnerText = person.BirthDate.Value.Date
                            End If
                            ' IsDelete is written as "0" unless the value is present and True, so
                            ' an unset value saves as not deleted. FillLaws turns "1" back into
                            ' True.
                            nodPerson.SelectSingleNode("IsDelete").InnerText = "0"
                            If person.IsDelete.HasValue Then
                                If person.IsDelete.Value Then
                                    nodPerson.SelectSingleNode("IsDelete").InnerText = "1"
                                End If
                            End If

                            Dim jobInfo = person.JobInfo
                            If jobInfo IsNot Nothing Then
                                Dim nodJobInfo As XmlNode
                                nodJobInfo = nodPerson.SelectSingleNode("JobInfo")
                                ' As with Person, the JobInfo element must exist in the person
                                ' template. Its contents are replaced by
                                ' MainForm.AddNodeLawSubjectPersonJobInfo.
                                If nodJobInfo.HasChildNodes Then
                                    nodJobInfo.RemoveAll()
                                End If

                                nodJobInfo.InnerXml = MainForm.AddNodeLawSubjectPersonJobInfo
                                nodJobInfo.SelectSingleNode("OID").InnerText = jobInfo.OID
                                nodJobInfo.SelectSingleNode("ObjectID").InnerText = jobInfo.ObjectID
                                nodJobInfo.SelectSingleNode("EmployeeKindID").InnerText = jobInfo.EmployeeKindID
                                nodJobInfo.SelectSingleNode("Job").InnerText = jobInfo.Job
                                nodJobInfo.SelectSingleNode("JobTitle").InnerText = jobInfo.JobTitle
                                nodJobInfo.SelectSingleNode("OrgDepartmentText").InnerText = jobInfo.OrgDepartmentText
                            End If
                        End If
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the cost grid and fills it from EstateCostOnDates/EstateCostOnDate. Normally each
    ''' element becomes a full row through FillCosts. With isSimple, stored values are not shown.
    ''' Instead, one starter row from GetEmptyCost is added, carrying only the cost kind of the
    ''' latest-dated element. With no cost elements, isSimple still adds that row, with no cost
    ''' kind.
    ''' </summary>
    Public Shared Sub LoadCosts(ByVal dgvCost As DataGridView, ByVal xmlObject As XmlNode, Optional isSimple As Boolean = False)
        Dim TempArr As Object()
        Dim CostList As XmlNodeList
        dgvCost.Rows.Clear()

        CostList = xmlObject.SelectNodes("EstateCostOnDates/EstateCostOnDate")

        If CostList Is Nothing Then
            Return
        End If

        If Not isSimple Then
            For i As Integer = 0 To (CostList.Count - 1)
                TempArr = FillCosts(CostList.Item(i))
                dgvCost.Rows.Add(TempArr)
            Next
        Else
            Dim node As XmlNode = GetMaxCostOnDate(CostList)
            TempArr = GetEmptyCost(node)
            dgvCost.Rows.Add(TempArr)
        End If

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns the element with the latest CostDate. Text that fails TryParse becomes
    ''' Date.MinValue, which never beats the starting value, so such elements are never chosen. On
    ''' equal dates the earlier element wins because the comparison is strict. If no date parses,
    ''' Nothing is returned.
    ''' </summary>
    Private Shared Function GetMaxCostOnDate(costs As XmlNodeList) As XmlNode
        Dim date1 As Date = Date.MinValue
        Dim Result As XmlNode = Nothing

        If costs Is Nothing Then
            Return Result
        End If

        For Each cost As XmlNode In costs
            Dim date2 As Date = Date.MinValue
            Dim t As String
            t = cost.SelectSingleNode("CostDate").InnerText
            ' TryParse uses the current culture, so the same text can parse differently under
            ' other regional settings.
            Date.TryParse(t, date2)
            If date2 > date1 Then
                date1 = date2
                Result = cost
            End If
        Next

        Return Result
    End Function

    Public Shared Sub SaveCosts(ByVal dgvCosts As DataGridView, ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)
        ' Like SaveCadCosts, this needs an existing EstateCostOnDates element and does not create
        ' one. It rebuilds the element from all twelve cells of each row through
        ' MainForm.AddNodeCost, so every child named below must be in that template.
        Dim nodeTmp As XmlNode

        'Находим узел, в который будем добавлять стоимости
        nodeTmp = xmlObject.SelectSingleNode("EstateCostOnDates")
        nodeTmp.RemoveAll()

        'В цикле проходим по всем строкам таблиц
        For i As Integer = 0 To dgvCosts.RowCount - 1
            Dim nnew As XmlNode

            'Создаем ноду
            nnew = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "EstateCostOnDate", "")
            'Добаляем ноду в XML-объект
            nodeTmp.AppendChild(nnew)
            'Добаляем к созданнойноде ниже лежащие ноды
            nnew.InnerXml = MainForm.AddNodeCost

            nnew.SelectSingleNode("ObjectID").InnerText = objectId
            nnew.SelectSingleNode("ObjectKindID").InnerText = objectKind

            nnew.SelectSingleNode("CostKindID").InnerText = dgvCosts.Rows.Item(i).Cells(0).Value
            nnew.SelectSingleNode("BalanceCostValue").InnerText = dgvCosts.Rows.Item(i).Cells(1).Value
            nnew.SelectSingleNode("ExhValue").InnerText = dgvCosts.Rows.Item(i).Cells(2).Value
            nnew.SelectSingleNode("ExhPercent").InnerText = dgvCosts.Rows.Item(i).Cells(3).Value
            nnew.SelectSingleNode("DepreciatedCostValue").InnerText = dgvCosts.Rows.Item(i).Cells(4).Value
            nnew.SelectSingleNode("AmortCostValue").InnerText = dgvCosts.Rows.Item(i).Cells(5).Value
            ' The Date in cell 6 becomes text through VB's implicit conversion. FillCosts and
            ' GetMaxCostOnDate parse that text back.
            nnew.SelectSingleNode("CostDate").InnerText = dgvCosts.Rows.Item(i).Cells(6).Value
            nnew.SelectSingleNode("BalanceCostValuePerUnit").InnerText = dgvCosts.Rows.Item(i).Cells(7).Value
            nnew.SelectSingleNode("DepreciatedCostValuePerUnit").InnerText = dgvCosts.Rows.Item(i).Cells(8).Value
            nnew.SelectSingleNode("CadastreCostValue").InnerText = dgvCosts.Rows.Item(i).Cells(9).Value
            nnew.SelectSingleNode("IsCopy").InnerText = dgvCosts.Rows.Item(i).Cells(10).Value
            nnew.SelectSingleNode("IsModified").InnerText = dgvCosts.Rows.Item(i).Cells(11).Value
        Next
    End Sub

    ''' <summary>
    ''' In each entry, Key is the display text and Value the code "1" to "4". The first entry has an
    ''' empty key and value. FillComboBoxMove binds to this layout.
    ''' </summary>
    Public Shared Function GetMovies() As List(Of DictionaryEntry)
        Dim result As New List(Of DictionaryEntry)

        result.Add(New DictionaryEntry("", ""))
        result.Add(New DictionaryEntry("предполагается принятие на баланс", "1"))
        result.Add(New DictionaryEntry("предполагается снятие с баланса", "2"))
        result.Add(New DictionaryEntry("предполагается передача на баланс в другую организацию", "3"))
        result.Add(New DictionaryEntry("предполагается списание", "4"))

        Return result
    End Function

    ''' <summary>
    ''' The layout is reversed compared with GetMovies: Key is the code "0" to "2" and Value is the
    ''' display text. That is why FillUploadTypes swaps DisplayMember and ValueMember.
    ''' </summary>
    Public Shared Function GetUploadTypes() As List(Of DictionaryEntry)
        Dim result As New List(Of DictionaryEntry)
        result.Add(New DictionaryEntry("0", "не установлен"))
        result.Add(New DictionaryEntry("1", "сохранение на рабочее место балансодержателя"))
        result.Add(New DictionaryEntry("2", "загрузка на FTP"))
        Return result
    End Function

    ''' <summary>
    ''' Items are DictionaryEntry values, so DisplayMember "Key" shows each entry's text. Clearing
    ''' first means a repeated call does not duplicate entries.
    ''' </summary>
    Public Shared Sub FillComboBoxMove(ByVal cb As ComboBox)
        Dim i As Integer
        Dim MovesArr As List(Of DictionaryEntry)

        cb.Items.Clear()
        MovesArr = GetMovies()

        For i = 0 To (MovesArr.Count - 1)
            cb.Items.Add(MovesArr.Item(i))
        Next

        cb.DisplayMember = "Key"
        cb.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Заполнение списка типов выгрузки
    ''' </summary>
    ''' <param name="box"></param>
    ''' <remarks></remarks>
    Friend Shared Sub FillUploadTypes(ByVal box As ComboBox)
        ' Same fill pattern as FillComboBoxMove, but with GetUploadTypes' reversed layout, so the
        ' list shows Value and uses Key as the value member.
        Dim i As Integer
        Dim TypeArr As List(Of DictionaryEntry)

        box.Items.Clear()
        TypeArr = GetUploadTypes()

        For i = 0 To (TypeArr.Count - 1)
            box.Items.Add(TypeArr.Item(i))
        Next

        box.DisplayMember = "Value"
        box.ValueMember = "Key"
    End Sub

    ''' <summary>
    ''' Selects index 1, which after FillComboBoxMove is the first real entry (code "1") rather than
    ''' the blank one. A Nothing or empty box is left alone. The box must hold at least two items,
    ''' as FillComboBoxMove gives it.
    ''' </summary>
    Public Shared Sub SetupComboBoxMoveAsNew(ByVal cb As ComboBox)
        If cb IsNot Nothing Then
            If cb.Items.Count <> 0 Then
                cb.SelectedIndex = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the estate costs are missing or incomplete. That means no
    ''' EstateCostOnDates container, no EstateCostOnDate entries, or any entry whose CostKindID,
    ''' BalanceCostValue or CostDate text is empty. Each entry must have those three children, or
    ''' reading InnerText throws.
    ''' </summary>
    Public Shared Function IsObjectWithInvalidCosts(ByVal xmlNode As XmlNode) As Boolean
        Dim pricesNode As XmlNode = xmlNode.SelectSingleNode("EstateCostOnDates")
        If pricesNode Is Nothing Then Return True
        Dim pricesNodeList = pricesNode.SelectNodes("EstateCostOnDate")
        If pricesNodeList Is Nothing Then Return True
        ' isEmpty starts True and is cleared by the first complete entry. A container with no
        ' entries therefore counts as invalid, and SelectNodes' empty list ends up here.
        Dim isEmpty As Boolean = True

        For Each node1 As XmlNode In pricesNodeList
            If node1 Is Nothing Then
                Continue For
            End If

            Dim costOrType = node1.SelectSingleNode("CostKindID").InnerText

            If String.IsNullOrEmpty(costOrType) Then
                Return True
            End If

            Dim balanceCost = node1.SelectSingleNode("BalanceCostValue").InnerText

            If String.IsNullOrEmpty(balanceCost) Then
                Return True
            End If

            Dim costOnDate = node1.SelectSingleNode("CostDate").InnerText

            If String.IsNullOrEmpty(costOnDate) Then
                Return True
            End If

            isEmpty = False
        Next
        Return isEmpty
    End Function

    ''' <summary>
    ''' Returns True if the ProjectCostOnDates container is missing or any ProjectCostOnDate has
    ''' empty CostValue or CostDate text. Unlike IsObjectWithInvalidCosts, isEmpty starts False and
    ''' never changes, so a container with no entries counts as valid.
    ''' </summary>
    Public Shared Function IsUnderConstructionWithInvalidProjectCosts(ByVal xmlNode As XmlNode) As Boolean
        Dim pricesNode As XmlNode = xmlNode.SelectSingleNode("ProjectCostOnDates")
        If pricesNode Is Nothing Then Return True
        Dim pricesNodeList = pricesNode.SelectNodes("ProjectCostOnDate")
        If pricesNodeList Is Nothing Then Return True
        Dim isEmpty As Boolean = False

        For Each node1 As XmlNode In pricesNodeList
            If node1 Is Nothing Then
                Continue For
            End If

            Dim balanceCost = node1.SelectSingleNode("CostValue").InnerText

            If String.IsNullOrEmpty(balanceCost) Then
                Return True
            End If

            Dim costOnDate = node1.SelectSingleNode("CostDate").InnerText

            If String.IsNullOrEmpty(costOnDate) Then
                Return True
            End If
        Next

        Return isEmpty
    End Function

    ''' <summary>
    ''' Checks every BudgetOrRealCostOnDate. Each must contain both a RealCostOnDates and a
    ''' BudgetCostOnDates container, and every RealCostOnDate and BudgetCostOnDate inside must have
    ''' non-empty CostValue and CostDate. The first problem returns True. Empty lists at any level
    ''' count as valid, since isEmpty stays False.
    ''' </summary>
    Public Shared Function IsUnderConstructionWithInvalidBudgetOrRealCosts(ByVal xmlNode As XmlNode) As Boolean
        Dim pricesNode As XmlNode = xmlNode.SelectSingleNode("BudgetOrRealCostOnDates")
        If pricesNode Is Nothing Then Return True
        Dim pricesNodeList = pricesNode.SelectNodes("BudgetOrRealCostOnDate")
        If pricesNodeList Is Nothing Then Return True
        Dim isEmpty As Boolean = False

        For Each node1 As XmlNode In pricesNodeList
            If node1 Is Nothing Then
                Continue For
            End If

            Dim pricesRNode As XmlNode = node1.SelectSingleNode("RealCostOnDates")
            ' A missing real-cost container fails the whole object even when the budget container
            ' is complete; the budget side is checked the same way below.
            If pricesRNode Is Nothing Then Return True
            Dim pricesRNodeList = pricesRNode.SelectNodes("RealCostOnDate")
            If pricesRNodeList Is Nothing Then Return True

            For Each node2 As XmlNode In pricesRNodeList
                If node2 Is Nothing Then
                    Continue For
                End If

                Dim balanceCost = node2.SelectSingleNode("CostValue").InnerText

                If String.IsNullOrEmpty(balanceCost) Then
                    Return True
                End If

                Dim costOnDate = node2.SelectSingleNode("CostDate").InnerText

                If String.IsNullOrEmpty(costOnDate) Then
                    Return True
                End If
            Next

            Dim pricesBNode As XmlNode = node1.SelectSingleNode("BudgetCostOnDates")
            If pricesBNode Is Nothing Then Return True
            Dim pricesBNodeList = pricesBNode.SelectNodes("BudgetCostOnDate")
            If pricesBNodeList Is Nothing Then Return True

            For Each node2 As XmlNode In pricesBNodeList
                If node2 Is Nothing Then
                    Continue For
                End If

                Dim balanceCost = node2.SelectSingleNode("CostValue").InnerText

                If String.IsNullOrEmpty(balanceCost) Then
                    Return True
                End If

                Dim costOnDate = node2.SelectSingleNode("CostDate").InnerText

                If String.IsNullOrEmpty(costOnDate) Then
                    Return True
                End If
            Next
        Next

        Return isEmpty
    End Function

    ''' <summary>
    ''' Same rule as IsObjectWithInvalidCosts, applied to CadastreCostOnDates. It returns True when
    ''' the container is missing, when there are no entries, or when any entry lacks CostValue or
    ''' CostDate text.
    ''' </summary>
    Public Shared Function IsLotWithInvalidCosts(ByVal xmlNode As XmlNode) As Boolean
        Dim pricesNode As XmlNode = xmlNode.SelectSingleNode("CadastreCostOnDates")
        If pricesNode Is Nothing Then Return True
        Dim pricesNodeList = pricesNode.SelectNodes("CadastreCostOnDate")
        If pricesNodeList Is Nothing Then Return True
        Dim isEmpty As Boolean = True

        For Each node1 As XmlNode In pricesNodeList
            If node1 Is Nothing Then
                Continue For
            End If
            Dim balanceCost = node1.SelectSingleNode("CostValue").InnerText

            If String.IsNullOrEmpty(balanceCost) Then
                Return True
            End If

            Dim costOnDate = node1.SelectSingleNode("CostDate").InnerText

            If String.IsNullOrEmpty(costOnDate) Then
                Return True
            End If

            isEmpty = False
        Next
        Return isEmpty
    End Function

    ''' <summary>
    ''' Cell 0 is the OID (hidden), 1 the passport number and 2 the date. FillCadPassports fills
    ''' this order and SaveCadPassports reads it.
    ''' </summary>
    Public Shared Function CreateCadPassportGridView() As DataGridView
        Dim dgv As New DataGridView
        Dim clOID As New DataGridViewTextBoxColumn         'ИД
        Dim clPassportNo As New DataGridViewTextBoxColumn   'Номер
        Dim clPassportDate As New DataGridViewTextBoxColumn         'Дата

        CType(dgv, System.ComponentModel.ISupportInitialize).BeginInit()

        clOID.HeaderText = "ИД"
        clOID.Visible = False
        clOID.ReadOnly = True

        clPassportNo.HeaderText = "Номер"
        clPassportNo.ReadOnly = True

        clPassportDate.HeaderText = "Дата"
        clPassportDate.DefaultCellStyle.Format = "dd.MM.yyyy"
        clPassportDate.ReadOnly = True

        ' AllowNewRow
        dgv.AllowUserToAddRows = False

        ' AllowDeleteRow
        dgv.AllowUserToDeleteRows = False

        ' AllowChangeColumnPosition
        dgv.AllowUserToOrderColumns = True

        ' AllowChangeRowsHeight
        dgv.AllowUserToResizeRows = False

        dgv.BackgroundColor = System.Drawing.SystemColors.Window
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        dgv.Columns.AddRange(New DataGridViewColumn() {clOID, clPassportNo, clPassportDate})
        dgv.Location = New System.Drawing.Point(4, 2)
        dgv.ReadOnly = True
        dgv.Size = New System.Drawing.Size(426, 150)
        dgv.TabIndex = 1
        dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Return dgv
    End Function

    ''' <summary>
    ''' Reads OID, PassportNo and PassportDate, which must all exist. A date that IsDate rejects
    ''' leaves cell 2 Nothing, and SaveCadPassports then leaves the template's PassportDate text in
    ''' place.
    ''' </summary>
    Public Shared Function FillCadPassports(ByVal node As XmlNode) As Object()
        Dim Value(2) As Object

        Value(0) = node.SelectSingleNode("OID").InnerText
        Value(1) = node.SelectSingleNode("PassportNo").InnerText

        If IsDate(node.SelectSingleNode("PassportDate").InnerText) Then
            Value(2) = CDate(node.SelectSingleNode("PassportDate").InnerText)
        End If

        Return Value
    End Function

    ''' <summary>
    ''' Clears the grid and adds one row per CadPassports/CadPassport child through
    ''' FillCadPassports.
    ''' </summary>
    Public Shared Sub LoadCadPassports(ByVal dgv As DataGridView, ByVal xmlObject As XmlNode)
        Dim TempArr() As Object
        Dim CadPassportList As XmlNodeList
        dgv.Rows.Clear()

        CadPassportList = xmlObject.SelectNodes("CadPassports/CadPassport")

        If CadPassportList Is Nothing Then
            Return
        End If

        For i As Integer = 0 To (CadPassportList.Count - 1)
            TempArr = FillCadPassports(CadPassportList.Item(i))
            dgv.Rows.Add(TempArr)
        Next

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same rebuild pattern as SaveTechPassports, using the CadPassports container and the
    ''' MainForm.AddNodeCadPassport template. ObjectID and ObjectKindID are written into every row.
    ''' </summary>
    Public Shared Sub SaveCadPassports(ByVal dgv As DataGridView, ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)
        Dim Node As XmlNode
        Dim NodeCadPassports As XmlNode

        Node = xmlObject.SelectSingleNode("CadPassports")

        If Node IsNot Nothing Then
            Node.RemoveAll()
        Else
            NodeCadPassports = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "CadPassports", "")
            xmlObject.AppendChild(NodeCadPassports)

            Node = xmlObject.SelectSingleNode("CadPassports")
        End If

        For i As Integer = 0 To dgv.RowCount - 1
            Dim NewNode As XmlNode
            NewNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "CadPassport", "")

            Node.AppendChild(NewNode)

            NewNode.InnerXml = MainForm.AddNodeCadPassport

            NewNode.SelectSingleNode("ObjectID").InnerText = objectId
            NewNode.SelectSingleNode("ObjectKindID").InnerText = objectKind
            NewNode.SelectSingleNode("OID").InnerText = dgv.Rows.Item(i).Cells(0).Value
            NewNode.SelectSingleNode("PassportNo").InnerText = dgv.Rows.Item(i).Cells(1).Value

            If dgv.Rows.Item(i).Cells(2).Value IsNot Nothing Then
                NewNode.SelectSingleNode("PassportDate").InnerText = dgv.Rows.Item(i).Cells(2).Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Cell 0 is the OID (hidden), 1 the material ID, 2 the element kind ID, 3 the technical state
    ''' and 4 the wear percent. Values stay as stored text, so the ID columns show raw IDs.
    ''' </summary>
    Public Shared Function CreateConstrElemGridView() As DataGridView
        Dim dgv As New DataGridView
        Dim clOID As New DataGridViewTextBoxColumn         'ИД
        Dim clMaterialID As New DataGridViewTextBoxColumn   'Материал
        Dim clConstrElemKind As New DataGridViewTextBoxColumn         'Констр. элемент
        Dim clTechnicalState As New DataGridViewTextBoxColumn  'Техническое состояние
        Dim clPercentExh As New DataGridViewTextBoxColumn  'Процент износа

        CType(dgv, System.ComponentModel.ISupportInitialize).BeginInit()

        clOID.HeaderText = "ИД"
        clOID.Visible = False
        clOID.ReadOnly = True

        clMaterialID.HeaderText = "Материал"
        clMaterialID.ReadOnly = True

        clConstrElemKind.HeaderText = "Констр. элемент"
        clConstrElemKind.ReadOnly = True

        clTechnicalState.HeaderText = "Техн. состояние"
        clTechnicalState.ReadOnly = True

        clPercentExh.HeaderText = "Износ (%)"
        clPercentExh.ReadOnly = True

        ' AllowNewRow
        dgv.AllowUserToAddRows = False

        ' AllowDeleteRow
        dgv.AllowUserToDeleteRows = False

        ' AllowChangeColumnPosition
        dgv.AllowUserToOrderColumns = True

        ' AllowChangeRowsHeight
        dgv.AllowUserToResizeRows = False

        dgv.BackgroundColor = System.Drawing.SystemColors.Window
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        dgv.Columns.AddRange(New DataGridViewColumn() {clOID, clMaterialID, clConstrElemKind, clTechnicalState, clPercentExh})
        dgv.Location = New System.Drawing.Point(4, 2)
        dgv.ReadOnly = True
        dgv.Size = New System.Drawing.Size(426, 150)
        dgv.TabIndex = 1
        dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Return dgv
    End Function

    ''' <summary>
    ''' All five children are copied as raw text with no conversion, and a missing one makes the
    ''' read throw.
    ''' </summary>
    Public Shared Function FillConstrElems(ByVal node As XmlNode) As Object()
        Dim Value(4) As Object

        Value(0) = node.SelectSingleNode("OID").InnerText
        Value(1) = node.SelectSingleNode("MaterialID").InnerText
        Value(2) = node.SelectSingleNode("ConstrElemKindID").InnerText
        Value(3) = node.SelectSingleNode("TechnicalState").InnerText
        Value(4) = node.SelectSingleNode("ExhPercent").InnerText

        Return Value
    End Function

    ''' <summary>
    ''' Clears the grid and adds one row per ConstrElems/ConstrElem child through FillConstrElems.
    ''' </summary>
    Public Shared Sub LoadConstrElems(ByVal dgv As DataGridView, ByVal xmlObject As XmlNode)
        Dim TempArr() As Object
        Dim ConstrElemList As XmlNodeList
        dgv.Rows.Clear()

        ConstrElemList = xmlObject.SelectNodes("ConstrElems/ConstrElem")

        If ConstrElemList Is Nothing Then
            Return
        End If

        For i As Integer = 0 To (ConstrElemList.Count - 1)
            TempArr = FillConstrElems(ConstrElemList.Item(i))
            dgv.Rows.Add(TempArr)
        Next

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rebuilds ConstrElems from the grid. Unlike the passport and cost elements, this one writes
    ''' ObjectKind rather than ObjectKindID, so MainForm.AddNodeConstrElem must contain an
    ''' ObjectKind child.
    ''' </summary>
    Public Shared Sub SaveConstrElems(ByVal dgv As DataGridView, ByVal xmlObject As XmlNode, ByVal objectId As String, ByVal objectKind As String)
        Dim Node As XmlNode
        Dim NodeConstrElems As XmlNode

        Node = xmlObject.SelectSingleNode("ConstrElems")

        If Node IsNot Nothing Then
            Node.RemoveAll()
        Else
            NodeConstrElems = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrElems", "")
            xmlObject.AppendChild(NodeConstrElems)

            Node = xmlObject.SelectSingleNode("ConstrElems")
        End If

        For i As Integer = 0 To dgv.RowCount - 1
            Dim NewNode As XmlNode
            NewNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ConstrElem", "")

            Node.AppendChild(NewNode)

            NewNode.InnerXml = MainForm.AddNodeConstrElem

            NewNode.SelectSingleNode("ObjectID").InnerText = objectId
            NewNode.SelectSingleNode("ObjectKind").InnerText = objectKind
            NewNode.SelectSingleNode("OID").InnerText = dgv.Rows.Item(i).Cells(0).Value
            NewNode.SelectSingleNode("MaterialID").InnerText = dgv.Rows.Item(i).Cells(1).Value
            NewNode.SelectSingleNode("ConstrElemKindID").InnerText = dgv.Rows.Item(i).Cells(2).Value
            NewNode.SelectSingleNode("TechnicalState").InnerText = dgv.Rows.Item(i).Cells(3).Value
            NewNode.SelectSingleNode("ExhPercent").InnerText = dgv.Rows.Item(i).Cells(4).Value
        Next
    End Sub

    ''' <summary>
    ''' Cell 0 is the OID, 1 the title, 2 the file name and 3 the AttachmentInfo object itself,
    ''' hidden under the header "Объект". FillAttachments fills this order. SaveAttachments and the
    ''' selection handler read cell 3.
    ''' </summary>
    Public Shared Function CreateAttachmentGridView() As DataGridView
        Dim dgv As New DataGridView
        Dim clOID As New DataGridViewTextBoxColumn         'ИД
        Dim clName As New DataGridViewTextBoxColumn   'Заголовок
        Dim clFileName As New DataGridViewTextBoxColumn         'Имя файла
        Dim clObjectID As New DataGridViewTextBoxColumn   'Объект

        CType(dgv, System.ComponentModel.ISupportInitialize).BeginInit()

        clOID.HeaderText = "ИД"
        clOID.Visible = False
        clOID.ReadOnly = True

        clName.HeaderText = "Заголовок"
        clName.ReadOnly = True

        clFileName.HeaderText = "Имя файла"
        clFileName.ReadOnly = True

        clObjectID.HeaderText = "Объект"
        clObjectID.Visible = False
        clObjectID.ReadOnly = True

        ' AllowNewRow
        dgv.AllowUserToAddRows = False

        ' AllowDeleteRow
        dgv.AllowUserToDeleteRows = False

        ' AllowChangeColumnPosition
        dgv.AllowUserToOrderColumns = True

        ' AllowChangeRowsHeight
        dgv.AllowUserToResizeRows = False

        dgv.BackgroundColor = System.Drawing.SystemColors.Window
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

        dgv.Columns.AddRange(New DataGridViewColumn() {clOID, clName, clFileName, clObjectID})
        dgv.Location = New System.Drawing.Point(4, 2)
        dgv.ReadOnly = True
        dgv.Size = New System.Drawing.Size(426, 150)
        dgv.TabIndex = 1
        dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        ' Single selection keeps the edit and remove buttons tied to one attachment; the handler
        ' looks only at the first selected cell.
        dgv.MultiSelect = False
        ' Each grid made here gets its own subscription. The handler is Shared, so it finds its
        ' buttons through the sender's parent rather than through a stored reference.
        AddHandler dgv.SelectionChanged, AddressOf dgvAttachments_SelectionChanged

        Return dgv
    End Function

    ''' <summary>
    ''' First enables btnRemoveAttachment and btnEditAttachment found directly in the grid's parent;
    ''' Find with searchAllChildren False does not look into nested containers. Then it disables
    ''' them again if the selected row's attachment is marked Unloaded. With no parent, no buttons
    ''' are found and nothing changes. With no selection, the buttons stay enabled.
    ''' </summary>
    Private Shared Sub dgvAttachments_SelectionChanged(sender As Object, e As EventArgs)
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        Dim controls As New List(Of Control)
        If Not dgv.Parent Is Nothing Then
            For Each ctrlName In {"btnRemoveAttachment", "btnEditAttachment"}
                Dim ctrl1 = dgv.Parent.Controls.Find(ctrlName, False)
                ' Controls.Find returns an empty array when nothing matches, so the inner loop
                ' then adds nothing.
                If Not ctrl1 Is Nothing Then
                    For Each c1 In ctrl1
                        controls.Add(c1)
                    Next
                End If
            Next
        End If

        For Each c As Control In controls
            c.Enabled = True
        Next

        If dgv.SelectedCells.Count > 0 Then
            ' The row index comes from the first selected cell, and cell 3 holds the
            ' AttachmentInfo placed there by FillAttachments.
            Dim attach As AttachmentInfo = dgv.Rows.Item(dgv.SelectedCells(0).RowIndex).Cells(3).Value
            If Not attach Is Nothing Then
                If attach.Unloaded Then
                    For Each c As Control In controls
                        c.Enabled = False
                    Next
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies OID, Name and FileName into the visible cells and keeps the AttachmentInfo object
    ''' itself in cell 3. The row and MainForm.Attachments can therefore refer to the same instance.
    ''' </summary>
    Public Shared Function FillAttachments(ByVal attachment As AttachmentInfo) As Object()
        Dim Value(3) As Object
        Value(0) = attachment.OID
        Value(1) = attachment.Name
        Value(2) = attachment.FileName
        Value(3) = attachment
        Return Value
    End Function

    ''' <summary>
    ''' Rows come from the in-memory MainForm.Attachments list, not from XML. Each attachment whose
    ''' ObjectID and ObjectKindID equal the arguments is shown. When the options ask for a copy or a
    ''' partial write-off, a new AttachmentInfo is shown instead. It copies data, description,
    ''' names, kind and Unloaded, but not the OID, and its ObjectID is emptied. A later save
    ''' therefore gives the new object its own instance and leaves the original untouched.
    ''' </summary>
    Public Shared Sub LoadAttachments(ByVal dgv As DataGridView, ByVal objectID As String, ByVal objectKindID As String, ByVal attachmentsOptions As LoadAttachmentsOptions)
        Dim TempArr() As Object
        dgv.Rows.Clear()

        For Each attachment As AttachmentInfo In MainForm.Attachments
            If attachment.ObjectID = objectID And attachment.ObjectKindID = objectKindID Then
                Dim a = attachment
                If Not attachmentsOptions Is Nothing Then
                    If attachmentsOptions.IsCopy Or attachmentsOptions.IsPartWriteOff Then
                        a = New AttachmentInfo
                        a.Data = attachment.Data
                        a.Description = attachment.Description
                        a.FileName = attachment.FileName
                        a.Name = attachment.Name
                        a.ObjectID = String.Empty
                        a.ObjectKindID = attachment.ObjectKindID
                        a.Unloaded = attachment.Unloaded
                    End If
                End If
                TempArr = FillAttachments(a)
                dgv.Rows.Add(TempArr)

                ' Unloaded attachments are greyed, matching the selection handler that disables
                ' editing and removal for them.
                If a.Unloaded Then
                    dgv.Rows(dgv.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.Silver
                End If
            End If
        Next

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns the ObjectKindID of the first child of the Attachments element. It returns an empty
    ''' string when xmlObject or the container is missing or the container has no children. That
    ''' first child must have an ObjectKindID element.
    ''' </summary>
    Public Shared Function GetAttachmentObjectKind(ByVal xmlObject As XmlNode) As String
        Dim result As String = String.Empty
        If xmlObject Is Nothing Then
            Return result
        End If

        Dim attachmentsNode As XmlNode
        attachmentsNode = xmlObject.SelectSingleNode("Attachments")

        If attachmentsNode Is Nothing Then
            Return result
        End If

        ' Iterating an XmlNode enumerates its child nodes, and the loop exits after the first one.
        For Each node As XmlNode In attachmentsNode
            result = node.SelectSingleNode("ObjectKindID").InnerText
            Exit For
        Next

        Return result
    End Function

    ''' <summary>
    ''' Removes every entry with this ObjectID and ObjectKindID from MainForm.Attachments; an empty
    ''' kind ID returns without removing anything. The index advances only when the current item is
    ''' kept, because RemoveAt shifts the rest down. Example: [A match, B match, C] removes A at
    ''' index 0, then B, now at 0. It then keeps C and stops with counter 1.
    ''' </summary>
    Public Shared Sub ClearAttachments(ByVal objectID As String, ByVal objectKindID As String)
        If String.IsNullOrEmpty(objectKindID) Then
            Return
        End If

        Dim counter = 0
        Do While counter <= MainForm.Attachments.Count - 1
            Dim attach = MainForm.Attachments.Item(counter)
            If attach.ObjectID = objectID And attach.ObjectKindID = objectKindID Then
                MainForm.Attachments.RemoveAt(counter)
            Else
                counter = counter + 1
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Rebuilds the Attachments element and re-syncs MainForm.Attachments. The object's old entries
    ''' are first removed from the shared list. Then each row's AttachmentInfo gets objectID, is
    ''' written as an Attachment element from MainForm.AddNodeAttachment, and is added back. The
    ''' instance in cell 3 is changed in place, so after saving the grid row and the list share it.
    ''' </summary>
    Public Shared Sub SaveAttachments(ByVal dgv As DataGridView, ByVal xmlObject As XmlNode, ByVal objectID As String, ByVal objectKindID As String)
        Dim Node As XmlNode

        Dim NodeAttachments As XmlNode

        Node = xmlObject.SelectSingleNode("Attachments")

        If Node IsNot Nothing Then
            Node.RemoveAll()
        Else
            NodeAttachments = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Attachments", "")
            xmlObject.AppendChild(NodeAttachments)

            Node = xmlObject.SelectSingleNode("Attachments")
        End If

        ' This must run before the loop. It removes by ObjectID and ObjectKindID, and the loop
        ' re-adds entries with those values; reversing the order would remove the fresh entries.
        ClearAttachments(objectID, objectKindID)
        Application.DoEvents()

        For i As Integer = 0 To dgv.RowCount - 1
            Dim NewNode As XmlNode
            NewNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Attachment", "")

            Node.AppendChild(NewNode)

            NewNode.InnerXml = MainForm.AddNodeAttachment

            Dim attach As AttachmentInfo
            attach = dgv.Rows(i).Cells(3).Value
            attach.ObjectID = objectID

            NewNode.SelectSingleNode("OID").InnerText = attach.OID
            NewNode.SelectSingleNode("Name").InnerText = attach.Name
            NewNode.SelectSingleNode("FileName").InnerText = attach.FileName
            NewNode.SelectSingleNode("Description").InnerText = attach.Description
            NewNode.SelectSingleNode("ObjectID").InnerText = attach.ObjectID
            ' ObjectKindID comes from the attachment itself. The objectKindID argument is used
            ' only to choose which list entries ClearAttachments removes.
            NewNode.SelectSingleNode("ObjectKindID").InnerText = attach.ObjectKindID
            NewNode.SelectSingleNode("Unloaded").InnerText = attach.Unloaded
            MainForm.Attachments.Add(attach)
        Next
    End Sub
End Class
