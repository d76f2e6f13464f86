''' <summary>
''' Edits a LawStructure through a dialog. Load fills the law kind and employee kind lists from the
''' main form's dictionaries and copies any existing LawInfo into the controls. Shown then decides
''' whether the person panel is visible, and OK validates the controls and writes them back into
''' LawInfo before closing. The person panel appears only for law kinds in the residential rental
''' group, and its visibility decides which fields are validated and whether a single subject is
''' saved. Each date picker shows a blank Custom format for no date and the Long format once a date
''' is set. ResOK tells the caller whether OK was accepted.
''' </summary>
Public Class LawForm
    ''' <summary>
    ''' Panel visibility doubles as the flag that the chosen law kind is a rental kind; ValidateData
    ''' and btnOk_Click branch on it instead of rechecking the law kind.
    ''' </summary>
    Public Function IsVisibleLawSubjectPersonPanel() As Boolean
        Return pLawSubjectPerson.Visible
    End Function

    ''' <summary>
    ''' Checks the two fields every law kind requires, the law kind text and the start date. A blank
    ''' Custom-format start date counts as missing, so an empty kind or an untouched start date
    ''' gives False.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim result As Boolean = True

        If cbLawKind.Text = "" Then
            result = False
        Else
            If dtpStartDate.Format = DateTimePickerFormat.Custom Then
                result = False
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' ResOK is cleared so the caller does not apply LawInfo, which this path leaves unchanged.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gathers every failed rule into one message so the user sees all problems in a single box.
    ''' For example, a 10-digit INN with a visible panel adds the length line, and missing job
    ''' details add the field list; either way the method returns False and OK does nothing.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim errorText As String = ""

        If Not CheckText() Then
            errorText &= "Поля, выделенные жирным, должны быть заполнены!" & vbNewLine
        End If
        ' A blank INN is allowed, but a non-blank one must be exactly 12 characters, and only
        ' while the person panel is shown.
        If mtbInn.Text <> "" And Not mtbInn.Text.Length = 12 And IsVisibleLawSubjectPersonPanel() Then
            errorText &= "Длина ИНН должна быть 12 символов" & vbNewLine
        End If

        '«Служебные жилые помещения»  - при внесении в форму ввода сведений по Праву/Обременению типа Найм жилого помещения
        If SubHousingStockKind = "Служебные жилые помещения" And IsVisibleLawSubjectPersonPanel() Then
            Dim emptyValues As New List(Of String)
            If cbLawKind.Text = "" Then emptyValues.Add("Вид Права/Обременения")
            If tbLastName.Text = "" Then emptyValues.Add("Фамилия")
            If tbFirstName.Text = "" Then emptyValues.Add("Имя")
            ' Either a birth date or an INN satisfies this rule, so the entry is added only when
            ' both are empty.
            If dtbBirthDate.Format = DateTimePickerFormat.Custom And mtbInn.Text = "" Then emptyValues.Add("Дата рождения' или 'ИНН")
            If tbJobTitle.Text = "" Then emptyValues.Add("Должность")
            If tbContractNo.Text = "" Then emptyValues.Add("Номер договора")
            If dtbContractDate.Format = DateTimePickerFormat.Custom Then emptyValues.Add("Дата договора")
            If tbOrgDepartmentText.Text = "" Then emptyValues.Add("Структурное подразделение")
            If tbJob.Text = "" Then emptyValues.Add("Место работы")
            If cbEmployeeKind.Text = "" Then emptyValues.Add("Тип работника")
            ' The missing names are quoted and joined, so a blank first name and job title give
            ' "Поля: 'Имя', 'Должность' должны быть заполнены!".
            If emptyValues.Count > 0 Then
                errorText &= String.Format("Поля: '{0}' должны быть заполнены!", String.Join("', '", emptyValues.ToArray())) & vbNewLine
            End If
        End If

        If Not String.IsNullOrEmpty(errorText) Then
            MsgBox(errorText, MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Not ValidateData() Then
            Return
        End If
        ' Set only after validation passes, so an invalid OK leaves the dialog open with ResOK
        ' unchanged.
        ResOK = True
        With LawInfo
            .LawKind = cbLawKind.Text
            ' When the typed text matches no list item, the ID keeps its previous value while
            ' LawKind takes the new text.
            If Not cbLawKind.SelectedIndex = -1 Then
                .LawKindID = CType(cbLawKind.SelectedItem, DictionaryEntry).Key
            End If

            .ContractNo = tbContractNo.Text
            ' An empty contract date picker clears the stored contract date.
            ' For the other dates, an empty picker leaves the existing LawInfo value untouched.
            If dtbContractDate.Format = DateTimePickerFormat.Long Then
                .ContractDate = dtbContractDate.Value.Date
            Else
                .ContractDate = Nothing
            End If
            If dtpFinishDate.Format = DateTimePickerFormat.Long Then
                .FinishDate = dtpFinishDate.Value.Date
            End If
            If dtpStartDate.Format = DateTimePickerFormat.Long Then
                .StartDate = dtpStartDate.Value.Date
            End If
            If dtpUnRegistrationDate.Format = DateTimePickerFormat.Long Then
                .UnRegistrationDate = dtpUnRegistrationDate.Value.Date
            End If

            .RegistrationNo = tbRegistrationNo.Text
            If dtpRegistrationDate.Format = DateTimePickerFormat.Long Then
                .RegistrationDate = dtpRegistrationDate.Value.Date
            End If

            ' The procedure link goes back as it stands on the form, already emptied if the
            ' contract number or date was edited.
            .ContractProcessID = ContractProcessID
            .ContractProcessKindID = ContractProcessKindID

            'Если видим панель Субъекта, то подразумеваем что всегда сейчас один Субъект.
            If IsVisibleLawSubjectPersonPanel() Then
                Dim subject = New LawSubjectStructure
                ' The count is converted only when text is present, so an empty box leaves the
                ' subject's count unset.
                If Not String.IsNullOrEmpty(mtbUseFamilyMemberCount.Text) Then
                    subject.UseFamilyMemberCount = CType(mtbUseFamilyMemberCount.Text, Integer)
                End If

                Dim person = New PersonStructure
                person.LastName = tbLastName.Text
                person.FirstName = tbFirstName.Text
                person.PatrName = tbMiddleName.Text
                person.Inn = mtbInn.Text
                If dtbBirthDate.Format = DateTimePickerFormat.Long Then
                    person.BirthDate = dtbBirthDate.Value.Date
                End If

                Dim jobInfo = New JobInfoStructure
                jobInfo.Job = tbJob.Text
                jobInfo.JobTitle = tbJobTitle.Text
                jobInfo.OrgDepartmentText = tbOrgDepartmentText.Text

                If Not cbEmployeeKind.SelectedIndex = -1 Then
                    Dim employeeKind = CType(cbEmployeeKind.SelectedItem, DictionaryEntry)
                    jobInfo.EmployeeKindID = employeeKind.Key
                End If

                person.JobInfo = jobInfo
                subject.Person = person

                ' A new list first receives the subject, and the branch below then overwrites
                ' element 0 with that same subject, so the list ends with one entry either way.
                If .LawSubjects Is Nothing Then
                    .LawSubjects = New List(Of LawSubjectStructure)
                    .LawSubjects.Add(subject)
                End If

                If .LawSubjects.Count = 0 Then
                    .LawSubjects.Add(subject)
                Else
                    .LawSubjects(0) = subject
                End If
            Else
                ' A hidden panel means a non-rental kind, so any subjects loaded earlier are
                ' dropped from LawInfo.
                .LawSubjects = Nothing
            End If
        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' A value change or the closing of the dropdown switches the picker to Long, so the date
    ''' counts as entered and is saved. CloseUp also covers picking the date already held, which
    ''' raises no ValueChanged.
    ''' </summary>
    Private Sub dtpRegistrationDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpRegistrationDate.ValueChanged, dtpRegistrationDate.CloseUp
        dtpRegistrationDate.Format = DateTimePickerFormat.Long
    End Sub

    Private Sub LawForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub dtpUnRegistrationDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpUnRegistrationDate.ValueChanged, dtpUnRegistrationDate.CloseUp
        dtpUnRegistrationDate.Format = DateTimePickerFormat.Long
    End Sub

    Private Sub dtpStartDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpStartDate.ValueChanged, dtpStartDate.CloseUp
        dtpStartDate.Format = DateTimePickerFormat.Long
    End Sub

    Private Sub dtpFinishDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFinishDate.ValueChanged, dtpFinishDate.CloseUp
        dtpFinishDate.Format = DateTimePickerFormat.Long
    End Sub

    ''' <summary>
    ''' Linear search by display value; returns Nothing when no item matches, and each item must be
    ''' a DictionaryEntry for the cast to succeed.
    ''' </summary>
    Private Function GetDictionaryEntryByName(cb As ComboBox, selected As String) As DictionaryEntry?
        For i = 0 To cb.Items.Count - 1
            Dim item = CType(cb.Items(i), DictionaryEntry)
            If item.Value = selected Then
                Return item
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Same search as GetDictionaryEntryByName but on the key, used to restore a saved employee
    ''' kind ID.
    ''' </summary>
    Private Function GetDictionaryEntryByKey(cb As ComboBox, selected As String) As DictionaryEntry?
        For i = 0 To cb.Items.Count - 1
            Dim item = CType(cb.Items(i), DictionaryEntry)
            If item.Key = selected Then
                Return item
            End If
        Next
        Return Nothing
    End Function

    Private Sub LawForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        allLawList = MainForm.XMLDictionaries.SelectNodes("meta/Dictionaries/LawKindRoot/LawKind")

        MainForm.LoadDictionary("LawKind", cbLawKind)
        MainForm.LoadDictionary("SubjectEmployeeKind", cbEmployeeKind)

        ' Selection happens before LawInfo is copied in, so the reset run by
        ' cbLawKind_SelectedIndexChanged cannot wipe the loaded values.
        cbLawKind.SelectedItem = GetDictionaryEntryByName(cbLawKind, cbLawKind.Text)

        If LawInfo Is Nothing Then
            LawInfo = New LawStructure
        Else
            With LawInfo
                ' A record tied to a procedure opens read-only: editing panels and OK are
                ' disabled, so only Cancel closes it.
                If Not String.IsNullOrEmpty(.ContractProcessID) And Not String.IsNullOrEmpty(.ContractProcessKindID) Then 'По Процедуре, тогда нельзя менять эти значения.
                    pProperties.Enabled = False
                    pLawSubjectPerson.Enabled = False
                    btnOk.Enabled = False
                End If

                ' Copied so that OK writes them back; the contract number and date handlers below
                ' clear them whenever those controls change.
                ContractProcessID = .ContractProcessID
                ContractProcessKindID = .ContractProcessKindID

                If Not String.IsNullOrEmpty(.ContractNo) Then
                    tbContractNo.Text = .ContractNo
                End If
                If .ContractDate IsNot Nothing Then
                    dtbContractDate.Format = DateTimePickerFormat.Long
                    dtbContractDate.Value = .ContractDate
                Else
                    dtbContractDate.Format = DateTimePickerFormat.Custom
                    dtbContractDate.CustomFormat = " "
                End If

                'Если всё пусто, то попробуем найти Процедуру и проставить условие найма.
                If tbContractNo.Text = "" And dtbContractDate.Format = DateTimePickerFormat.Custom Then
                    Dim contractProcessList = GeneralUtils.FindProc(.ContractProcessID, .ContractProcessKindID)
                    If contractProcessList IsNot Nothing Then
                        tbContractNo.Text = contractProcessList("ContractNo").InnerText
                        Dim d As Date
                        ' A ContractDate text that is not a valid date leaves the picker blank
                        ' instead of raising an error.
                        If IsDate(contractProcessList("ContractDate").InnerText) Then
                            d = CDate(contractProcessList("ContractDate").InnerText)
                            dtbContractDate.Format = DateTimePickerFormat.Long
                            dtbContractDate.Value = d
                        Else
                            dtbContractDate.Format = DateTimePickerFormat.Custom
                            dtbContractDate.CustomFormat = " "
                        End If
                    End If
                End If

                If Not .LawSubjects Is Nothing Then
                    If .LawSubjects.Count > 0 Then
                        ' Only the first subject is shown, matching btnOk_Click, which writes back
                        ' a single subject.
                        With .LawSubjects(0) 'Т.к. пока реализован только один правообладатель.
                            If .UseFamilyMemberCount IsNot Nothing Then
                                mtbUseFamilyMemberCount.Text = .UseFamilyMemberCount
                            End If
                            If .Person IsNot Nothing Then
                                tbLastName.Text = .Person.LastName
                                tbFirstName.Text = .Person.FirstName
                                tbMiddleName.Text = .Person.PatrName
                                mtbInn.Text = .Person.Inn
                                If .Person.BirthDate IsNot Nothing Then
                                    dtbBirthDate.Format = DateTimePickerFormat.Long
                                    dtbBirthDate.Value = .Person.BirthDate
                                Else
                                    dtbBirthDate.Format = DateTimePickerFormat.Custom
                                    dtbBirthDate.CustomFormat = " "
                                End If

                                If .Person.JobInfo IsNot Nothing Then
                                    tbJob.Text = .Person.JobInfo.Job
                                    tbJobTitle.Text = .Person.JobInfo.JobTitle
                                    tbOrgDepartmentText.Text = .Person.JobInfo.OrgDepartmentText
                                    ' Without a matching key the lookup returns Nothing and the
                                    ' combo box is left with no item selected.
                                    cbEmployeeKind.SelectedItem = GetDictionaryEntryByKey(cbEmployeeKind, .Person.JobInfo.EmployeeKindID)
                                End If
                            End If
                        End With
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Hides the panel, optionally clears every subject and contract field together with the
    ''' procedure link, then shows it again only when the selected kind's key is in the rental
    ''' sub-law list. Shown passes False to keep loaded values; a law kind change passes True.
    ''' </summary>
    Private Sub ChangeVisibleLawSubjectPersonPanel(change As Boolean)
        pLawSubjectPerson.Visible = False
        If change Then
            mtbUseFamilyMemberCount.Text = ""
            tbLastName.Text = ""
            tbFirstName.Text = ""
            tbMiddleName.Text = ""
            mtbInn.Text = ""
            dtbBirthDate.Format = DateTimePickerFormat.Custom
            dtbBirthDate.CustomFormat = " "
            dtbContractDate.Format = DateTimePickerFormat.Custom
            dtbContractDate.CustomFormat = " "
            tbContractNo.Text = ""
            ContractProcessID = ""
            ContractProcessKindID = ""
            tbJob.Text = ""
            tbJobTitle.Text = ""
            tbOrgDepartmentText.Text = ""
            cbEmployeeKind.SelectedIndex = -1
            cbEmployeeKind.Text = ""
        End If

        ' With no kind, or text that matches no item, the panel stays hidden.
        If cbLawKind.Text = "" Then
            Return
        End If

        Dim aLawList = GeneralUtils.GetSubLaws("Наем жилого помещения")
        If cbLawKind.SelectedItem Is Nothing Then
            Return
        End If

        If aLawList.Contains(CType(cbLawKind.SelectedItem, DictionaryEntry).Key) Then
            pLawSubjectPerson.Visible = True
        End If
    End Sub

    Private Sub cbLawKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLawKind.SelectedIndexChanged
        ChangeVisibleLawSubjectPersonPanel(True)
    End Sub

    ''' <summary>
    ''' True only after OK passes validation and LawInfo is updated; Cancel sets it to False.
    ''' </summary>
    Public ResOK As Boolean

    ''' <summary>
    ''' Edited in place by OK; Load creates an empty one when the caller passes Nothing.
    ''' </summary>
    Public LawInfo As LawStructure
    Public SubHousingStockKindID As String
    ''' <summary>
    ''' Compared with the service housing kind in ValidateData to require the full employee and
    ''' contract details.
    ''' </summary>
    Public SubHousingStockKind As String

    ''' <summary>
    ''' Procedure link written into LawInfo on OK; emptied when the law kind, contract number or
    ''' contract date changes.
    ''' </summary>
    Public ContractProcessID As String
    Public ContractProcessKindID As String
    Private allLawList As Xml.XmlNodeList

    Private Sub LawForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ChangeVisibleLawSubjectPersonPanel(False)
    End Sub

    Private Sub dtbBirthDate_ValueChanged(sender As Object, e As EventArgs) Handles dtbBirthDate.ValueChanged, dtbBirthDate.CloseUp
        If dtbBirthDate.Format <> DateTimePickerFormat.Long Then
            dtbBirthDate.Format = DateTimePickerFormat.Long
        End If
    End Sub

    Private Sub dtbContractDate_ValueChanged(sender As Object, e As EventArgs) Handles dtbContractDate.ValueChanged, dtbContractDate.CloseUp
        If dtbContractDate.Format <> DateTimePickerFormat.Long Then
            dtbContractDate.Format = DateTimePickerFormat.Long
        End If

        ' Editing the contract date by hand detaches the record from its procedure.
        ContractProcessID = ""
        ContractProcessKindID = ""
    End Sub

    ''' <summary>
    ''' Any change to the contract number, including one set from code, clears the procedure link in
    ''' the same way.
    ''' </summary>
    Private Sub tbContractNo_TextChanged(sender As Object, e As EventArgs) Handles tbContractNo.TextChanged
        ContractProcessID = ""
        ContractProcessKindID = ""
    End Sub
End Class
