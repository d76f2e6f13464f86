' Static helpers behind a property-record editor: attachment file-name checks, zip extraction and
' compression through SharpZipLib, and add, edit and remove handlers for several grids. Attachment
' checks read MainForm.Attachments and look the owning object up in the MainForm.XMLOrg XML
' document, so a failed check can say which object the bad file belongs to. Each grid handler
' fills a modal form from the grid's current row, shows it, and writes values back and enables the
' settings' apply button only if the form set ResOK to True. A date is treated as set only when
' its DateTimePicker has Long format; otherwise the grid cell holds Nothing.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports System.Text.RegularExpressions
Public Class Utils

    ''' <summary>
    ''' Deletes every character that GetValidFileNamePattern matches rather than replacing it, so
    ''' "отчёт(1).pdf" becomes "отчёт1.pdf"; a name made only of disallowed characters comes back
    ''' empty.
    ''' </summary>
    Friend Shared Function FixedAttachmentName(fileName As String) As String
        Return Regex.Replace(fileName, GetValidFileNamePattern, "", RegexOptions.IgnoreCase)
    End Function

    ''' <summary>
    ''' Возвращает вид объекта строительства.
    ''' </summary>
    ''' <param name="objectKind">Вид объекта строительства.</param>
    ''' <returns>Вид объекта строительства в текстовом виде.</returns>
    Private Shared Function GetObjectTypeCaption(objectKind As String) As String
        ' Maps an object kind ID to the Russian caption used at the start of error messages; an
        ' unknown ID gives "", and GetObjectView then leaves the caption out.
        Select Case objectKind
            Case "000000001856" : Return "Помещение"
            Case "000000001880" : Return "Сооружение"
            Case "000000001854" : Return "Здание"
            Case "Constr/Commn" : Return "Коммуникация"
            Case "000000001500" : Return "Земельный участок"
            Case "000000001510" : Return "Часть ЗУ"
            Case "000MotorRoad" : Return "Автодорога"
            Case "000000001874" : Return "Прочее имущество"
            Case "000000001877" : Return "Транспортное средство"
            Case "000000001864" : Return "Объект незавершенного строительства"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Возвращает вид объекта строительства в виде нод
    ''' </summary>
    ''' <param name="objectKind">Вид объекта строительства.</param>
    ''' <returns>Вид объекта строительства в текстовом виде в виде нод</returns>
    Private Shared Function GetObjectTypeName(objectKind As String) As String
        ' Maps an object kind ID to the element name GetObjectView uses to build its XPath; an
        ' unknown ID gives "", which makes GetObjectView return "" at once. This table has no
        ' entry for every ID the caption table knows, so such kinds get no object description.
        Select Case objectKind
            Case "000000001856" : Return "Apartment"
            Case "000000001854" : Return "Building"
            Case "Constr/Commn" : Return "Communication"
            Case "000000001500" : Return "Lot"
            Case "000000001510" : Return "LotPart"
            Case "000MotorRoad" : Return "MotorRoad"
            Case "000000001874" : Return "EstateStuff"
            Case "000000001877" : Return "EstateTransport"
            Case "000000001864" : Return "UnderConstruction"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Builds a readable label for the object an attachment belongs to, or "" when the kind is
    ''' unmapped, the ObjectID is empty, or no matching node exists in MainForm.XMLOrg.
    ''' </summary>
    Private Shared Function GetObjectView(attachment As AttachmentInfo) As String
        Dim objectView As String = ""
        Dim objectKindName As String = GetObjectTypeName(attachment.ObjectKindID)
        If String.IsNullOrEmpty(objectKindName) Then Return objectView

        Dim currentObjectID = attachment.ObjectID
        If String.IsNullOrEmpty(currentObjectID) Then Return objectView

        ' The plural container is formed by adding "s" to the element name, so the kind mapped to
        ' "Lot" with ObjectID "42" gives the XPath meta/Lots/Lot[OID='42']; the ID is inserted as
        ' is inside single quotes.
        Dim similar = "meta/" & objectKindName & "s/" & objectKindName & "[OID='" & currentObjectID & "']"
        Dim objectNode = MainForm.XMLOrg.SelectSingleNode(similar)
        If objectNode Is Nothing Then Return objectView

        Dim name As String = ""
        Dim invNo As String = ""
        Dim regNo As String = ""

        ' The checks run in a fixed order and each non-empty value overwrites the last, so Name
        ' wins over Model, which wins over ApartmentName; empty elements never clear a value found
        ' earlier.
        Dim n = objectNode.SelectSingleNode("ApartmentName")
        If Not n Is Nothing Then
            If Not String.IsNullOrEmpty(n.InnerText) Then
                name = n.InnerText
            End If
        End If
        n = objectNode.SelectSingleNode("Model")
        If Not n Is Nothing Then
            If Not String.IsNullOrEmpty(n.InnerText) Then
                name = n.InnerText
            End If
        End If
        n = objectNode.SelectSingleNode("Name")
        If Not n Is Nothing Then
            If Not String.IsNullOrEmpty(n.InnerText) Then
                name = n.InnerText
            End If
        End If
        n = objectNode.SelectSingleNode("InventoryNo")
        If Not n Is Nothing Then
            If Not String.IsNullOrEmpty(n.InnerText) Then
                invNo = n.InnerText
            End If
        End If
        ' A non-empty InventaryNo overrides InventoryNo, because it is read second.
        n = objectNode.SelectSingleNode("InventaryNo")
        If Not n Is Nothing Then
            If Not String.IsNullOrEmpty(n.InnerText) Then
                invNo = n.InnerText
            End If
        End If
        n = objectNode.SelectSingleNode("RegisterNo")
        If Not n Is Nothing Then
            If Not String.IsNullOrEmpty(n.InnerText) Then
                regNo = n.InnerText
            End If
        End If

        ' Result is caption + ": " + comma-joined parts. For example, name "Склад", inventory "12"
        ' and no register number give "<caption>: наим: Склад, инв №: 12". If the node has none of
        ' these fields, the result is just the caption followed by ": ".
        Dim StringObjectKind As String = GetObjectTypeCaption(attachment.ObjectKindID)
        If Not String.IsNullOrEmpty(StringObjectKind) Then objectView = objectView & StringObjectKind & ": "
        Dim txt As String = ""
        If Not String.IsNullOrEmpty(name) Then
            If Not String.IsNullOrEmpty(txt) Then txt = txt & ", "
            txt = txt & "наим: " & name
        End If
        If Not String.IsNullOrEmpty(invNo) Then
            If Not String.IsNullOrEmpty(txt) Then txt = txt & ", "
            txt = txt & "инв №: " & invNo
        End If
        If Not String.IsNullOrEmpty(regNo) Then
            If Not String.IsNullOrEmpty(txt) Then txt = txt & ", "
            txt = txt & "рег №: " & regNo
        End If
        If Not String.IsNullOrEmpty(txt) Then objectView = objectView & txt
        Return objectView

    End Function

    ''' <summary>
    ''' Верифицирует вложение
    ''' </summary>
    ''' <param name="attachment"></param>
    ''' <param name="errorMessage"></param>
    ''' <returns></returns>
    Friend Shared Function CheckAttachment(attachment As AttachmentInfo, ByRef errorMessage As String) As Boolean
        ' errorMessage is written only on failure, so callers must clear it themselves;
        ' CheckAttachments does this.
        If attachment Is Nothing Then
            errorMessage = "Не передан объект вложения"
            Return False
        End If
        ' Attachments marked Unloaded pass without any file-name check.
        If attachment.Unloaded Then Return True
        If String.IsNullOrEmpty(attachment.FileName) Then
            errorMessage = "Наименование файла не заполнено"
            Return False
        End If
        Dim prefix = ""
        ' The object lookup runs only after the name is known to be non-empty, and its label is
        ' prefixed to the message only when it could be built.
        Dim ObjectView = GetObjectView(attachment)
        If Not String.IsNullOrEmpty(ObjectView) Then prefix = "В объекте: " & ObjectView & ": "
        ' IsMatch is True when at least one character lies outside the allowed set, so a single
        ' bad character rejects the whole name.
        If Regex.IsMatch(attachment.FileName, GetValidFileNamePattern, RegexOptions.IgnoreCase) Then
            errorMessage = prefix & "Наименование файла """ & attachment.FileName & """ имеет недопустимые символы " & _
                            " (допустимый диапазон: [-,._А-Яа-яЁёA-Za-z0-9])."
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Проверяет вложения.
    ''' </summary>
    Friend Shared Function CheckAttachments(ByRef errorMessage As String) As Boolean
        ' Stops at the first attachment that fails, so errorMessage describes only that one; an
        ' empty collection returns True with errorMessage "".
        errorMessage = ""
        For Each attachment In MainForm.Attachments
            If Not CheckAttachment(attachment, errorMessage) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' The negated class matches any single character that is not a hyphen, a Cyrillic or Latin
    ''' letter, ё, a digit, a comma, a dot, an underscore or a space. IgnoreCase, passed by every
    ''' caller, makes the lower-case ranges cover upper case too.
    ''' </summary>
    Private Shared Function GetValidFileNamePattern()
        Return "[^-а-яёa-z0-9,._ ]"
    End Function

    ''' <summary>
    ''' Extracts the whole archive into outFolder through FastZip, recreating empty directories; the
    ''' password is assigned as given.
    ''' </summary>
    Friend Shared Sub ExtractZip(archiveFilenameIn As String, outFolder As String, password As String)
        Dim fz = New FastZip
        fz.CreateEmptyDirectories = True
        fz.Password = password
        ' An empty file filter is passed, so FastZip applies no name filtering.
        fz.ExtractZip(archiveFilenameIn, outFolder, "")
    End Sub

    ''' <summary>
    ''' Extracts entry by entry with ZipInputStream and refuses any entry whose resolved path falls
    ''' outside the target folder. The password is set only when non-empty.
    ''' </summary>
    Friend Shared Sub ExtractFullZip(archiveFilenameIn As String, outFolder As String, password As String)
        Using fs As Stream = New FileStream(archiveFilenameIn, FileMode.Open)
            Using zf As ZipInputStream = New ZipInputStream(fs)
                If Not String.IsNullOrEmpty(password) Then
                    zf.Password = password
                End If
                ' An empty outFolder means the current directory. The root is made absolute and
                ' given exactly one trailing separator, so "C:\out" and "C:\out\" both become
                ' "C:\out\". A sibling such as "C:\out2\x" then fails the prefix test.
                Dim rootFolder As String = If(String.IsNullOrEmpty(outFolder), Directory.GetCurrentDirectory(), Path.GetFullPath(outFolder))
                rootFolder = rootFolder.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
                Dim entry = zf.GetNextEntry()
                While entry IsNot Nothing
                    Try
                        Dim entryFileName = entry.Name
                        Dim buffer = New Byte(4096) {}
                        ' outFolder is combined as given. GetFullPath resolves a relative result
                        ' against the current directory, which matches the root chosen above when
                        ' outFolder is empty.
                        Dim fullZipToPath As String = Path.Combine(outFolder, entryFileName).Replace("/", "\\")
                        ' An entry named "..\x.txt" under root "C:\out\" resolves to "C:\x.txt",
                        ' which does not start with the root, so extraction stops with an
                        ' exception. Entries written before it stay on disk.
                        If Not Path.GetFullPath(fullZipToPath).StartsWith(rootFolder, StringComparison.OrdinalIgnoreCase) Then
                            Throw New InvalidOperationException("Путь элемента архива выходит за пределы папки распаковки")
                        End If
                        ' Parent folders are created for every entry, so directory entries and
                        ' files in nested paths both get their folders even when the archive lists
                        ' no separate directory entry.
                        Dim directoryName As String = Path.GetDirectoryName(fullZipToPath)
                        If Not String.IsNullOrEmpty(directoryName) Then Directory.CreateDirectory(directoryName)
                        ' Is the file really a file?
                        If entry.IsFile Then
                            ' Yes, create it...
                            Using streamWriter As FileStream = File.Create(fullZipToPath)
                                ' Copies the current entry's data from the zip stream into the new
                                ' file; non-file entries only get their folders.
                                StreamUtils.Copy(zf, streamWriter, buffer)
                            End Using
                        End If
                        ' Advancing happens inside the Try, so a failure while reading the next
                        ' header is reported under the previous entry's name.
                        entry = zf.GetNextEntry()
                    Catch ex As Exception
                        ' Any failure, including the path check above, is rethrown as
                        ' InvalidOperationException carrying the entry name and the full text of
                        ' the original exception. This ends the whole extraction.
                        Throw New InvalidOperationException(String.Format("{0}: {1}", entry.Name, ex.ToString()))
                    End Try
                End While
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Zips sourceDirectory recursively into fileName, keeping empty directories, with no file
    ''' filter.
    ''' </summary>
    Friend Shared Sub CompressZip(fileName As String, sourceDirectory As String, password As String)
        Dim fz = New FastZip()
        fz.CreateEmptyDirectories = True
        fz.Password = password
        fz.CreateZip(fileName, sourceDirectory, True, "")
    End Sub

    ''' <summary>
    ''' Same as the overload above, but passes the file and directory filters to FastZip.CreateZip.
    ''' </summary>
    Friend Shared Sub CompressZip(fileName As String, sourceDirectory As String, password As String, fileFilter As String, directoryFilter As String)
        Dim fz = New FastZip()
        fz.CreateEmptyDirectories = True
        fz.Password = password
        fz.CreateZip(fileName, sourceDirectory, True, fileFilter, directoryFilter)
    End Sub

    ''' <summary>
    ''' FormCost is used without being created here, so values left from an earlier dialog would
    ''' remain. Every field is therefore cleared, or preset from the current totals that
    ''' MainForm.GetCostEx and GetCostDEx give for the object.
    ''' </summary>
    Public Shared Sub AddCost(costSettings As CostSettings, ByRef BCostUpdate As Double, ByRef DCostUpdate As Double, ByRef IsRefreshStats As Boolean)
        With FormCost
            .ComboBox4.Text = ""
            .ComboBox4.SelectedIndex = -1
            .MaskedTextBox6.Text = ""
            .MaskedTextBox2.Text = ""
            .MaskedTextBox3.Text = ""
            .MaskedTextBox5.Text = MainForm.GetCostEx(costSettings.ObjectName, costSettings.ObjectOID).ToString
            .MaskedTextBox1.Text = MainForm.GetCostDEx(costSettings.ObjectName, costSettings.ObjectOID).ToString
            .mtbBalanceCostValuePerUnit.Text = ""
            .mtbDepreciatedCostValuePerUnit.Text = ""
            .mtbCadastreCostValue.Text = ""
            .DateTimePicker1.Value = Now
            ' ResOK is reset before showing, so closing the dialog any way that does not set it
            ' leaves the grid and the ByRef outputs untouched.
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                IsRefreshStats = True
                ' The ByRef totals are recomputed from MainForm after the dialog, rounded to 2
                ' places, for example 1234.5678 becomes 1234.57. They are not taken from what the
                ' user typed in the form.
                BCostUpdate = Math.Round(MainForm.GetCostEx(costSettings.ObjectName, costSettings.ObjectOID), 2)
                DCostUpdate = Math.Round(MainForm.GetCostDEx(costSettings.ObjectName, costSettings.ObjectOID), 2)
                ' The argument order fixes the grid's column layout 0 to 9 that UpdateCost reads
                ' back by index; the date column keeps only the date part.
                costSettings.DGV.Rows.Add(.ComboBox4.Text, .MaskedTextBox5.Text, .MaskedTextBox6.Text, .MaskedTextBox2.Text, .MaskedTextBox1.Text, .MaskedTextBox3.Text, .DateTimePicker1.Value.Date, .mtbBalanceCostValuePerUnit.Text, .mtbDepreciatedCostValuePerUnit.Text, .mtbCadastreCostValue.Text)
                costSettings.BtnApply.Enabled = True
            End If
        End With
    End Sub


    Public Shared Sub UpdateCost(costSettings As CostSettings, ByRef BCostUpdate As Double, ByRef DCostUpdate As Double, ByRef IsRefreshStats As Boolean)
        With FormCost
            ' Returns with no changes when the grid has no current row.
            If costSettings.DGV.CurrentRow Is Nothing Then Exit Sub
            .ComboBox4.Text = costSettings.DGV.CurrentRow.Cells(0).Value
            .MaskedTextBox5.Text = costSettings.DGV.CurrentRow.Cells(1).Value
            .MaskedTextBox6.Text = costSettings.DGV.CurrentRow.Cells(2).Value
            .MaskedTextBox2.Text = costSettings.DGV.CurrentRow.Cells(3).Value
            .MaskedTextBox1.Text = costSettings.DGV.CurrentRow.Cells(4).Value
            .MaskedTextBox3.Text = costSettings.DGV.CurrentRow.Cells(5).Value
            ' The picker keeps its previous value and format when the date cell is empty. Long
            ' format marks the date as present.
            If costSettings.DGV.CurrentRow.Cells(6).Value <> Nothing Then
                .DateTimePicker1.Format = DateTimePickerFormat.Long
                .DateTimePicker1.Value = costSettings.DGV.CurrentRow.Cells(6).Value
            End If
            .mtbBalanceCostValuePerUnit.Text = costSettings.DGV.CurrentRow.Cells(7).Value
            .mtbDepreciatedCostValuePerUnit.Text = costSettings.DGV.CurrentRow.Cells(8).Value
            .mtbCadastreCostValue.Text = costSettings.DGV.CurrentRow.Cells(9).Value
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK Then
                IsRefreshStats = True
                BCostUpdate = Math.Round(MainForm.GetCostEx(costSettings.ObjectName, costSettings.ObjectOID), 2)
                DCostUpdate = Math.Round(MainForm.GetCostDEx(costSettings.ObjectName, costSettings.ObjectOID), 2)
                costSettings.DGV.CurrentRow.Cells(0).Value = .ComboBox4.Text
                costSettings.DGV.CurrentRow.Cells(1).Value = .MaskedTextBox5.Text
                costSettings.DGV.CurrentRow.Cells(2).Value = .MaskedTextBox6.Text
                costSettings.DGV.CurrentRow.Cells(3).Value = .MaskedTextBox2.Text
                costSettings.DGV.CurrentRow.Cells(4).Value = .MaskedTextBox1.Text
                costSettings.DGV.CurrentRow.Cells(5).Value = .MaskedTextBox3.Text
                costSettings.DGV.CurrentRow.Cells(6).Value = .DateTimePicker1.Value.Date
                costSettings.DGV.CurrentRow.Cells(7).Value = .mtbBalanceCostValuePerUnit.Text
                costSettings.DGV.CurrentRow.Cells(8).Value = .mtbDepreciatedCostValuePerUnit.Text
                costSettings.DGV.CurrentRow.Cells(9).Value = .mtbCadastreCostValue.Text
                ' Column 11 is set to "1" on every confirmed edit, marking the row as changed;
                ' column 10 is left as it was.
                costSettings.DGV.CurrentRow.Cells(11).Value = "1"
                costSettings.BtnApply.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Totals are refreshed before the row is removed, and removal happens without confirmation;
    ''' with no current row nothing changes, including IsRefreshStats.
    ''' </summary>
    Public Shared Sub RemoveCost(costSettings As CostSettings, ByRef BCostUpdate As Double, ByRef DCostUpdate As Double, ByRef IsRefreshStats As Boolean)
        If costSettings.DGV.CurrentRow Is Nothing Then Exit Sub
        IsRefreshStats = True
        BCostUpdate = Math.Round(MainForm.GetCostEx(costSettings.ObjectName, costSettings.ObjectOID), 2)
        DCostUpdate = Math.Round(MainForm.GetCostDEx(costSettings.ObjectName, costSettings.ObjectOID), 2)
        costSettings.DGV.Rows.Remove(costSettings.DGV.CurrentRow)
        costSettings.BtnApply.Enabled = True

    End Sub

    ''' <summary>
    ''' Presets the value with the object's current cadastral cost from MainForm.GetCadCost. On OK,
    ''' CostUpdate receives that cost rounded to 2 places, and a two-column row of value text and
    ''' date is added.
    ''' </summary>
    Public Shared Sub AddCadCost(costSettings As CadCostSettings, ByRef CostUpdate As Decimal, ByRef IsRefreshStats As Boolean)
        With FormCadCost
            .mtbCostValue.Text = MainForm.GetCadCost(costSettings.Node).ToString
            .dtpCostDate.Value = Now
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                IsRefreshStats = True
                CostUpdate = Math.Round(MainForm.GetCadCost(costSettings.Node), 2)
                costSettings.DGV.Rows.Add(.mtbCostValue.Text, .dtpCostDate.Value.Date)
                costSettings.BtnApply.Enabled = True
            End If
        End With
    End Sub


    ''' <summary>
    ''' A date is loaded only when the cell passes IsDate. Otherwise the picker keeps whatever value
    ''' and format FormCadCost had before.
    ''' </summary>
    Public Shared Sub UpdateCadCost(costSettings As CadCostSettings, ByRef CostUpdate As Double, ByRef IsRefreshStats As Boolean)
        With FormCadCost
            If costSettings.DGV.CurrentRow Is Nothing Then Exit Sub
            .mtbCostValue.Text = costSettings.DGV.CurrentRow.Cells(0).Value
            If IsDate(costSettings.DGV.CurrentRow.Cells(1).Value) Then
                .dtpCostDate.Format = DateTimePickerFormat.Long
                .dtpCostDate.Value = CDate(costSettings.DGV.CurrentRow.Cells(1).Value)
            End If
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK Then
                IsRefreshStats = True
                CostUpdate = Math.Round(MainForm.GetCadCost(costSettings.Node), 2)
                costSettings.DGV.CurrentRow.Cells(0).Value = .mtbCostValue.Text
                costSettings.DGV.CurrentRow.Cells(1).Value = .dtpCostDate.Value.Date
                ' Column 3 is set to "1" to flag the row as edited; column 2 is not touched.
                costSettings.DGV.CurrentRow.Cells(3).Value = "1"
                costSettings.BtnApply.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Recomputes the cadastral cost into CostUpdate, then removes the current row; a grid with no
    ''' current row is left alone.
    ''' </summary>
    Public Shared Sub RemoveCadCost(costSettings As CadCostSettings, ByRef CostUpdate As Double, ByRef IsRefreshStats As Boolean)
        If costSettings.DGV.CurrentRow Is Nothing Then Exit Sub
        IsRefreshStats = True
        CostUpdate = Math.Round(MainForm.GetCadCost(costSettings.Node), 2)
        costSettings.DGV.Rows.Remove(costSettings.DGV.CurrentRow)
        costSettings.BtnApply.Enabled = True

    End Sub

    ''' <summary>
    ''' A new AttachmentForm is created for each call and disposed at the end. currentRowIndex -1
    ''' tells the form that no existing row is being edited, and the form also gets the grid itself.
    ''' </summary>
    Public Shared Sub AddAttachment(attachmentSettings As AttachmentSettings)
        Dim newAttachment As New AttachmentForm
        With newAttachment
            .ResOK = False
            .dgv = attachmentSettings.DGV
            .currentRowIndex = -1
            .Text = "Добавление"
            .ObjectID = attachmentSettings.objectID
            .ObjectKindID = attachmentSettings.objectKindID

            .ShowDialog()

            If .ResOK Then
                ' Column 0 stays empty, columns 1 and 2 hold the display name and file name, and
                ' column 3 holds the AttachmentInfo object that UpdateAttachment casts back.
                attachmentSettings.DGV.Rows.Add(Nothing, .AttachmentInfo.Name, .AttachmentInfo.FileName, .AttachmentInfo)
                attachmentSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Hands the row's AttachmentInfo from column 3 to the form and, on OK, refreshes the name,
    ''' file name and object cells from the form's AttachmentInfo.
    ''' </summary>
    Public Shared Sub UpdateAttachment(attachmentSettings As AttachmentSettings)

        Dim newAttachment As New AttachmentForm

        With newAttachment
            If attachmentSettings.DGV.CurrentRow Is Nothing Then Exit Sub
            Dim attach = CType(attachmentSettings.DGV.CurrentRow.Cells(3).Value, AttachmentInfo)
            .AttachmentInfo = attach
            .ResOK = False
            .dgv = attachmentSettings.DGV
            ' The row index is passed so the form can tell which grid row is being edited.
            .currentRowIndex = attachmentSettings.DGV.CurrentRow.Index
            .Text = "Редактирование"

            .ObjectID = attachmentSettings.objectID
            .ObjectKindID = attachmentSettings.objectKindID

            .ShowDialog()

            If .ResOK Then
                attachmentSettings.DGV.CurrentRow.Cells(1).Value = .AttachmentInfo.Name
                attachmentSettings.DGV.CurrentRow.Cells(2).Value = .AttachmentInfo.FileName
                attachmentSettings.DGV.CurrentRow.Cells(3).Value = .AttachmentInfo

                attachmentSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Removes the current row without confirmation; with no current row nothing happens and the
    ''' apply button stays as it was.
    ''' </summary>
    Public Shared Sub RemoveAttachment(attachmentSettings As AttachmentSettings)

        If attachmentSettings.DGV.CurrentRow Is Nothing Then Exit Sub

        attachmentSettings.DGV.Rows.Remove(attachmentSettings.DGV.CurrentRow)
        attachmentSettings.BtnApply.Enabled = True

    End Sub

    ''' <summary>
    ''' Creates a fresh LawForm and passes in the housing-stock kind before showing it. Only the
    ''' kind text and registration number are cleared beforehand.
    ''' </summary>
    Public Shared Sub AddLaw(lawSettings As LawSettings)

        Dim newLaw As New LawForm
        With newLaw
            .SubHousingStockKind = lawSettings.SubHousingStockKind
            .SubHousingStockKindID = lawSettings.SubHousingStockKindID
            .cbLawKind.Text = ""
            .tbRegistrationNo.Text = ""
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                ' The eight slots match columns 0 to 7. Slot 0 is never filled, so column 0 stays
                ' empty, and slot 7 keeps the LawStructure object for UpdateLaw to cast back.
                Dim law = New Object(7) {}

                law(1) = .cbLawKind.Text
                ' Each date slot stays Nothing unless its picker has Long format, so unset dates
                ' become empty cells.
                If .dtpRegistrationDate.Format = DateTimePickerFormat.Long Then law(2) = .dtpRegistrationDate.Value.Date
                law(3) = .tbRegistrationNo.Text

                If .dtpStartDate.Format = DateTimePickerFormat.Long Then law(4) = .dtpStartDate.Value.Date
                If .dtpFinishDate.Format = DateTimePickerFormat.Long Then law(5) = .dtpFinishDate.Value.Date
                If .dtpUnRegistrationDate.Format = DateTimePickerFormat.Long Then law(6) = .dtpUnRegistrationDate.Value.Date
                law(7) = .LawInfo

                lawSettings.DGV.Rows.Add(Nothing, law(1).ToString, law(2), law(3), law(4), law(5), law(6), law(7))
                lawSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Returns True when either ContractProcessID or ContractProcessKindID is non-empty. For
    ''' example, ID "" with kind "K1" gives True, and both empty or a Nothing law gives False.
    ''' </summary>
    Public Shared Function HasLawWithProcess(law As LawStructure) As Boolean
        Dim hasProcess = False
        If law Is Nothing Then Return hasProcess
        If Not (String.IsNullOrEmpty(law.ContractProcessID) And
            String.IsNullOrEmpty(law.ContractProcessKindID)) Then
            Return True
        End If
        Return hasProcess
    End Function

    Public Shared Sub UpdateLaw(lawSettings As LawSettings)

        Dim updLaw As New LawForm
        With updLaw
            .SubHousingStockKind = lawSettings.SubHousingStockKind
            .SubHousingStockKindID = lawSettings.SubHousingStockKindID

            ' This check comes after the housing-stock kind is set on the form; when there is no
            ' current row the method returns without showing anything.
            If lawSettings.DGV.CurrentRow Is Nothing Then Exit Sub
            .cbLawKind.Text = lawSettings.DGV.CurrentRow.Cells(1).Value
            ' Only non-empty date cells switch their picker to Long format; empty ones leave the
            ' picker in the form's default format, and on OK those dates are written back as
            ' Nothing.
            If lawSettings.DGV.CurrentRow.Cells(2).Value <> Nothing Then
                .dtpRegistrationDate.Format = DateTimePickerFormat.Long
                .dtpRegistrationDate.Value = lawSettings.DGV.CurrentRow.Cells(2).Value
            End If
            .tbRegistrationNo.Text = lawSettings.DGV.CurrentRow.Cells(3).Value

            If lawSettings.DGV.CurrentRow.Cells(4).Value <> Nothing Then
                .dtpStartDate.Format = DateTimePickerFormat.Long
                .dtpStartDate.Value = lawSettings.DGV.CurrentRow.Cells(4).Value
            End If
            If lawSettings.DGV.CurrentRow.Cells(5).Value <> Nothing Then
                .dtpFinishDate.Format = DateTimePickerFormat.Long
                .dtpFinishDate.Value = lawSettings.DGV.CurrentRow.Cells(5).Value
            End If
            If lawSettings.DGV.CurrentRow.Cells(6).Value <> Nothing Then
                .dtpUnRegistrationDate.Format = DateTimePickerFormat.Long
                .dtpUnRegistrationDate.Value = lawSettings.DGV.CurrentRow.Cells(6).Value
            End If
            Dim info = CType(lawSettings.DGV.CurrentRow.Cells(7).Value, LawStructure)
            .LawInfo = info

            ' For these three ownership kinds, every input and the OK button are disabled, so the
            ' row can be viewed but not changed through this dialog.
            If Not String.IsNullOrEmpty(.cbLawKind.Text) Then
                If .cbLawKind.Text = "Государственная собственность" Or
               .cbLawKind.Text = "Собственность субъекта РФ" Or
               .cbLawKind.Text = "Федеральная собственность" Then
                    .cbLawKind.Enabled = False
                    .dtpFinishDate.Enabled = False
                    .dtpRegistrationDate.Enabled = False
                    .dtpStartDate.Enabled = False
                    .dtpUnRegistrationDate.Enabled = False
                    .tbRegistrationNo.Enabled = False
                    .btnOk.Enabled = False
                End If
            End If

            .ResOK = False
            .Text = "Редактирование"

            .ShowDialog()

            If .ResOK Then

                lawSettings.DGV.CurrentRow.Cells(1).Value = .cbLawKind.Text
                ' Each date cell is overwritten on OK: with the date when the picker has Long
                ' format, otherwise with Nothing. This lets the form clear a date.
                If .dtpRegistrationDate.Format = DateTimePickerFormat.Long Then lawSettings.DGV.CurrentRow.Cells(2).Value = .dtpRegistrationDate.Value.Date Else lawSettings.DGV.CurrentRow.Cells(2).Value = Nothing
                lawSettings.DGV.CurrentRow.Cells(3).Value = .tbRegistrationNo.Text

                If .dtpStartDate.Format = DateTimePickerFormat.Long Then lawSettings.DGV.CurrentRow.Cells(4).Value = .dtpStartDate.Value.Date Else lawSettings.DGV.CurrentRow.Cells(4).Value = Nothing
                If .dtpFinishDate.Format = DateTimePickerFormat.Long Then lawSettings.DGV.CurrentRow.Cells(5).Value = .dtpFinishDate.Value.Date Else lawSettings.DGV.CurrentRow.Cells(5).Value = Nothing
                If .dtpUnRegistrationDate.Format = DateTimePickerFormat.Long Then lawSettings.DGV.CurrentRow.Cells(6).Value = .dtpUnRegistrationDate.Value.Date Else lawSettings.DGV.CurrentRow.Cells(6).Value = Nothing
                lawSettings.DGV.CurrentRow.Cells(7).Value = .LawInfo
                lawSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Removes the current law row without confirmation and enables the apply button; with no
    ''' current row nothing changes.
    ''' </summary>
    Public Shared Sub RemoveLaw(lawSettings As LawSettings)
        If lawSettings.DGV.CurrentRow Is Nothing Then Exit Sub
        lawSettings.DGV.Rows.Remove(lawSettings.DGV.CurrentRow)
        lawSettings.BtnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds a row laid out as empty column 0, number, date and inventory number. The date is
    ''' Nothing unless its picker has Long format.
    ''' </summary>
    Public Shared Sub AddTechPassport(techPassportSettings As TechPassportSettings)
        Dim newTechPassport As New TechPassportAddEditForm
        With newTechPassport
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()

            If .ResOK Then
                Dim techPassport = New Object(3) {}

                techPassport(1) = .tbNo.Text
                If .dtpDate.Format = DateTimePickerFormat.Long Then techPassport(2) = .dtpDate.Value.Date
                techPassport(3) = .tbInvNo.Text

                techPassportSettings.DGV.Rows.Add(Nothing, techPassport(1), techPassport(2), techPassport(3))
                techPassportSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Loads number, inventory number and, if present, the date from columns 1 to 3. On OK it
    ''' writes them back, putting Nothing in the date cell when the picker is not in Long format.
    ''' </summary>
    Public Shared Sub UpdateTechPassport(techPassportSettings As TechPassportSettings)

        Dim updTechPassport As New TechPassportAddEditForm
        With updTechPassport
            If techPassportSettings.DGV.CurrentRow Is Nothing Then Exit Sub
            .tbNo.Text = techPassportSettings.DGV.CurrentRow.Cells(1).Value
            .tbInvNo.Text = techPassportSettings.DGV.CurrentRow.Cells(3).Value
            If techPassportSettings.DGV.CurrentRow.Cells(2).Value <> Nothing Then
                .dtpDate.Format = DateTimePickerFormat.Long
                .dtpDate.Value = techPassportSettings.DGV.CurrentRow.Cells(2).Value
            End If

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK Then
                techPassportSettings.DGV.CurrentRow.Cells(1).Value = .tbNo.Text
                techPassportSettings.DGV.CurrentRow.Cells(3).Value = .tbInvNo.Text

                If .dtpDate.Format = DateTimePickerFormat.Long Then techPassportSettings.DGV.CurrentRow.Cells(2).Value = .dtpDate.Value.Date Else techPassportSettings.DGV.CurrentRow.Cells(2).Value = Nothing
                techPassportSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Removes the current technical-passport row; with no current row nothing changes.
    ''' </summary>
    Public Shared Sub RemoveTechPassport(techPassportSettings As TechPassportSettings)
        If techPassportSettings.DGV.CurrentRow Is Nothing Then Exit Sub
        techPassportSettings.DGV.Rows.Remove(techPassportSettings.DGV.CurrentRow)
        techPassportSettings.BtnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Column 3 always gets Nothing because slot 3 is never filled; only the number and the
    ''' optional date come from the form.
    ''' </summary>
    Public Shared Sub AddCadPassport(cadPassportSettings As CadPassportSettings)
        Dim newCadPassport As New CadPassportAddEditForm
        With newCadPassport
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()

            If .ResOK Then
                Dim cadPassport = New Object(3) {}

                cadPassport(1) = .tbNo.Text
                If .dtpDate.Format = DateTimePickerFormat.Long Then cadPassport(2) = .dtpDate.Value.Date

                cadPassportSettings.DGV.Rows.Add(Nothing, cadPassport(1), cadPassport(2), cadPassport(3))
                cadPassportSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Edits only the number and date columns 1 and 2, leaving column 3 unchanged; a date picker
    ''' without Long format clears the date cell.
    ''' </summary>
    Public Shared Sub UpdateCadPassport(cadPassportSettings As CadPassportSettings)

        Dim updCadPassport As New CadPassportAddEditForm
        With updCadPassport
            If cadPassportSettings.DGV.CurrentRow Is Nothing Then Exit Sub
            .tbNo.Text = cadPassportSettings.DGV.CurrentRow.Cells(1).Value
            If cadPassportSettings.DGV.CurrentRow.Cells(2).Value <> Nothing Then
                .dtpDate.Format = DateTimePickerFormat.Long
                .dtpDate.Value = cadPassportSettings.DGV.CurrentRow.Cells(2).Value
            End If

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK Then
                cadPassportSettings.DGV.CurrentRow.Cells(1).Value = .tbNo.Text

                If .dtpDate.Format = DateTimePickerFormat.Long Then cadPassportSettings.DGV.CurrentRow.Cells(2).Value = .dtpDate.Value.Date Else cadPassportSettings.DGV.CurrentRow.Cells(2).Value = Nothing
                cadPassportSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Removes the current cadastral-passport row; with no current row nothing changes.
    ''' </summary>
    Public Shared Sub RemoveCadPassport(cadPassportSettings As CadPassportSettings)
        If cadPassportSettings.DGV.CurrentRow Is Nothing Then Exit Sub
        cadPassportSettings.DGV.Rows.Remove(cadPassportSettings.DGV.CurrentRow)
        cadPassportSettings.BtnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Columns 1 to 4 take material, element kind, technical state and the percentage text, all as
    ''' the form's raw text; column 0 stays empty.
    ''' </summary>
    Public Shared Sub AddConstrElem(constrElemSettings As ConstrElemSettings)
        Dim newConstrElem As New ConstrElemForm
        With newConstrElem
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()

            If .ResOK Then
                Dim constrElem = New Object(4) {}
                constrElem(1) = .cbMaterial.Text
                constrElem(2) = .cbConstrElemKind.Text
                constrElem(3) = .tbTechnicalState.Text
                constrElem(4) = .mtbExhPercent.Text
                constrElemSettings.DGV.Rows.Add(Nothing, constrElem(1), constrElem(2), constrElem(3), constrElem(4))
                constrElemSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Copies columns 1 to 4 into the form and, on OK, back in the same order; there are no date
    ''' fields here, so every value round-trips as text.
    ''' </summary>
    Public Shared Sub UpdateConstrElem(constrElemSettings As ConstrElemSettings)

        Dim updConstrElem As New ConstrElemForm
        With updConstrElem
            If constrElemSettings.DGV.CurrentRow Is Nothing Then Exit Sub
            .cbMaterial.Text = constrElemSettings.DGV.CurrentRow.Cells(1).Value
            .cbConstrElemKind.Text = constrElemSettings.DGV.CurrentRow.Cells(2).Value
            .tbTechnicalState.Text = constrElemSettings.DGV.CurrentRow.Cells(3).Value
            .mtbExhPercent.Text = constrElemSettings.DGV.CurrentRow.Cells(4).Value

            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()

            If .ResOK Then
                constrElemSettings.DGV.CurrentRow.Cells(1).Value = .cbMaterial.Text
                constrElemSettings.DGV.CurrentRow.Cells(2).Value = .cbConstrElemKind.Text
                constrElemSettings.DGV.CurrentRow.Cells(3).Value = .tbTechnicalState.Text
                constrElemSettings.DGV.CurrentRow.Cells(4).Value = .mtbExhPercent.Text

                constrElemSettings.BtnApply.Enabled = True
            End If
            .Dispose()
        End With
    End Sub
    ''' <summary>
    ''' Removes the current construction-element row and enables apply; with no current row nothing
    ''' changes.
    ''' </summary>
    Public Shared Sub RemoveConstrElem(constrElemSettings As ConstrElemSettings)
        If constrElemSettings.DGV.CurrentRow Is Nothing Then Exit Sub
        constrElemSettings.DGV.Rows.Remove(constrElemSettings.DGV.CurrentRow)
        constrElemSettings.BtnApply.Enabled = True
    End Sub

End Class
