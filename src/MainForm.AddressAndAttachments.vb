' Loads the address reference and the local settings documents, drives the cascading address
' pickers, and runs the startup load of all data, deletes records from the organisation document,
' and manages the attachments folder. Shared state ties it together: the XML documents XMLAddress,
' XMLLocal, XMLOrg and XMLStats, and the flags IsLoading, OrgIsEdited and NeedArchive. ReloadData
' sets IsLoading, LoadData runs the loaders in a fixed order and clears IsLoading, and ReloadData
' then clears the edit flags. While IsLoading is True, SetOrgIsEdited ignores changes. The address
' combos form a chain: each parent's selected OID filters the next level's nodes in XMLAddress.
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.Security.Cryptography


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '"Текущая организация была изменена в сеансе работы. Сохранить в Архив?"
    '"Данные текущей организации уже были архивированы. Сохранять в Архив при закрытии листа учета?"
    '--------------------------------------------------------------------

    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub LoadAddress()
        ' The user's Data\Address.xml is preferred, and Data\default\Address.xml is read only when
        ' it is absent. XMLAddress is not emptied first as XMLLocal is in LoadLocal, so if neither
        ' file exists, the check below sees whatever the document already held.
        Dim XMLDataFile As New FileInfo(aPath & "\Data\Address.xml")
        If XMLDataFile.Exists Then
            Using FS As FileStream = XMLDataFile.OpenRead()
                XMLAddress.Load(FS)
            End Using
        Else
            '# Если списка нет, загружаем дефолтный список
            Dim XMLDefaultDataFile As New FileInfo(aPath & "\Data\default\Address.xml")
            If XMLDefaultDataFile.Exists Then
                Using FS As FileStream = XMLDefaultDataFile.OpenRead()
                    XMLAddress.Load(FS)
                End Using
            End If
        End If
        ' An empty document means nothing was loaded. 16 is the critical-icon style, and leaving
        ' here keeps ComboBox1 empty, so no lower address level can be filled either.
        If Not XMLAddress.HasChildNodes Then
            MsgBox("Ошибка открытия справочника адресов!", 16)
            Exit Sub
        End If
        '# 1 - облать
        Dim xNodes As XmlNodeList
        Dim xEach As Integer
        ' Each item is a DictionaryEntry with Key set to the name and Value set to the OID. The
        ' OID is what ComboBox1_SelectedIndexChanged puts into the CountryID filter. A node
        ' lacking a Name or OID child makes Item return Nothing, and InnerText then throws.
        ComboBox1.Items.Clear()
        xNodes = XMLAddress.SelectNodes("meta/AddrCountryRoot/AddrCountry")
        For xEach = 0 To xNodes.Count - 1
            ComboBox1.Items.Add(New System.Collections.DictionaryEntry(xNodes.Item(xEach).Item("Name").InnerText, xNodes.Item(xEach).Item("OID").InnerText))
            ' DoEvents keeps the window painting during long lists, but it also lets other queued
            ' events run before the list is complete.
            Application.DoEvents()
        Next 'каждой итерации
        ' DictionaryEntry exposes Key and Value properties, so the combo shows the name while the
        ' OID stays on the item.
        ComboBox1.DisplayMember = "Key"
        ComboBox1.ValueMember = "Value"
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub cbOkato_Leave(sender As Object, e As EventArgs) Handles cbOkato.Leave
        ' A typed text that matches no list item leaves SelectedIndex at -1. Clearing the text on
        ' leave keeps only real list choices visible.
        If cbOkato.SelectedIndex = -1 Then
            cbOkato.Text = ""
        End If
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub cbOkved_Leave(sender As Object, e As EventArgs) Handles cbOkved.Leave
        ' With no selection, SaveActivity skips the OKVED OID lookup, so any free text left here
        ' would never reach XMLOrg. Clearing it keeps the screen in line with what is saved.
        If cbOkved.SelectedIndex = -1 Then
            cbOkved.Text = ""
        End If
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub cbOkonh_Leave(sender As Object, e As EventArgs) Handles cbOkonh.Leave
        ' The same rule applies to cbOkonh: SaveActivity looks up the OKONH OID only when
        ' SelectedIndex is not -1.
        If cbOkonh.SelectedIndex = -1 Then
            cbOkonh.Text = ""
        End If
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub cbOkfs_Leave(sender As Object, e As EventArgs) Handles cbOkfs.Leave
        If cbOkfs.SelectedIndex = -1 Then
            cbOkfs.Text = ""
        End If
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub cbOkopf_Leave(sender As Object, e As EventArgs) Handles cbOkopf.Leave
        If cbOkopf.SelectedIndex = -1 Then
            cbOkopf.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Проверка совпадения версий карты и программы.
    ''' </summary>
    ''' <param name="metaVersion">Сверяемая версия карты учета.</param>
    ''' <returns></returns>
    Private Function CheckVersion(metaVersion As System.Version) As Boolean
        If My.Application.Info.Version.Major = metaVersion.Major And My.Application.Info.Version.Minor = metaVersion.Minor And My.Application.Info.Version.Build = metaVersion.Build Then
            Return True
        End If
        Return False
    End Function
    Friend Function GetRootAttachments() As String
        ' The path is built by plain concatenation with a backslash, so aPath is expected without
        ' a trailing separator.
        Return aPath & "\Data\attachments"
    End Function
    '================================================================================================================================================
    Private Sub CreateRootAttachments()
        ' Directory.CreateDirectory also creates any missing parent folders under aPath.
        If Not Directory.Exists(GetRootAttachments()) Then
            Directory.CreateDirectory(GetRootAttachments())
        End If
    End Sub
    Public Sub ClearAttachments()
        ' The in-memory Attachments list is kept while the organisation has unsaved edits, so
        ' pending attachments are not lost. It is cleared only when OrgIsEdited is False.
        If OrgIsEdited Then
            Exit Sub
        End If

        Attachments.Clear()
    End Sub
    Public Sub ClearRootAttachments()
        ' The delete must come first, so the result is an empty attachments folder. If the
        ' recursive delete throws, for example because a file is in use, the folder is not
        ' recreated.
        DeleteRootAttachments()
        CreateRootAttachments()
    End Sub
    Private Sub DeleteRootAttachments()
        If Directory.Exists(GetRootAttachments()) Then
            Directory.Delete(GetRootAttachments(), True)
        End If
    End Sub
    Private Sub LoadData()
        ' The tabs and file menus stay disabled until every loader has run, so the user cannot
        ' save, print or export a half-loaded card. An exception from any loader leaves them
        ' disabled and IsLoading unchanged.
        TabControl1.Enabled = False
        СоздатьToolStripMenuItem.Enabled = False
        ОткрытьToolStripMenuItem.Enabled = False
        СохранитьToolStripMenuItem.Enabled = False
        ВыгрузитьКартуУчетаToolStripMenuItem.Enabled = False
        ПечатьToolStripMenuItem.Enabled = False
        ПротоколИзмененийToolStripMenuItem.Enabled = False

        lblStatus.Text = "Загрузка справочников"
        ' The loaders run in this order: dictionaries, statistics codes, address plan,
        ' organisation, then local settings. The status text names each step before it starts.
        LoadDicts()
        lblStatus.Text = "Загрузка справочника кодов"
        LoadStats()
        lblStatus.Text = "Загрузка адр. плана"
        LoadAddress()
        lblStatus.Text = "Загрузка данных по организации"
        LoadOrg()
        LoadLocal()


        СоздатьToolStripMenuItem.Enabled = True
        ОткрытьToolStripMenuItem.Enabled = True
        СохранитьToolStripMenuItem.Enabled = True
        ВыгрузитьКартуУчетаToolStripMenuItem.Enabled = True
        ПечатьToolStripMenuItem.Enabled = True
        ' LoadHistory runs before the change-protocol menu item is re-enabled, so that item never
        ' opens before the history is loaded.
        LoadHistory()
        ПротоколИзмененийToolStripMenuItem.Enabled = True
        lblStatus.Text = ""
        ' This hides the progress bar that ReloadData showed before calling here.
        ProgressBar1.Visible = False

        TabControl1.Enabled = True
        ' IsLoading is cleared only as the last step, so every SetOrgIsEdited call made during the
        ' loaders returns False without marking the card as edited.
        IsLoading = False
    End Sub
    Private Sub ReloadData()
        ' The import and copy-cost items are disabled around LoadData, so no import can run
        ' against documents that are being replaced.
        ProgressBar1.Visible = True

        miImportCard.Enabled = False
        miImportPurchase.Enabled = False
        miImportLeave.Enabled = False
        miImportChangeCost.Enabled = False
        miCopyCostOnDate.Enabled = False

        ' This must be set before LoadData, which clears it at its end. Without it, changes made
        ' to controls while loading could flag the card as edited.
        IsLoading = True

        LoadData()

        miImportCard.Enabled = True
        miImportPurchase.Enabled = True
        miImportLeave.Enabled = True
        miImportChangeCost.Enabled = True
        miCopyCostOnDate.Enabled = True

        ' Both flags and the status "Изменено" are cleared after loading, so a freshly loaded card
        ' starts unmodified and does not ask to be archived.
        OrgIsEdited = False
        NeedArchive = False
        ToolStripStatusLabel2.Text = ""
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================

    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub MainForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading starts on Shown rather than Load, so the window and its progress bar are already
        ' visible. After an accepted update Load stops before it sets aPath and the documents, and
        ' the shutdown that Application.Exit posted follows.
        If aPath Is Nothing Then Exit Sub
        ReloadData()
    End Sub
    Private Sub LoadLocal()
        ' Emptying the document first means that, when neither Local.xml exists, the check below
        ' fails and the loader stops, instead of keeping settings from an earlier load.
        XMLLocal.RemoveAll()
        Application.DoEvents()

        Dim XMLDataFile As New FileInfo(aPath & "\Data\Local.xml")
        If XMLDataFile.Exists Then
            Using FS As FileStream = XMLDataFile.OpenRead()
                XMLLocal.Load(FS)
            End Using
        Else
            '# Если списка нет, загружаем дефолтный список
            Dim XMLDefaultDataFile As New FileInfo(aPath & "\Data\default\Local.xml")
            If XMLDefaultDataFile.Exists Then
                Using FS As FileStream = XMLDefaultDataFile.OpenRead()
                    XMLLocal.Load(FS)
                End Using
            End If
        End If



        If Not XMLLocal.HasChildNodes Then
            MsgBox("Ошибка открытия файла!", 16)
            Exit Sub
        End If

        ' Only the Name node is tested. If Name exists but Phone or Email is missing,
        ' SelectSingleNode returns Nothing and InnerText throws. MaskedTextBox32 receives the
        ' Email value.
        If XMLLocal.SelectSingleNode("meta/Compiler/Name") IsNot Nothing Then
            mtbExecutorName.Text = XMLLocal.SelectSingleNode("meta/Compiler/Name").InnerText
            mtbExecutorPhone.Text = XMLLocal.SelectSingleNode("meta/Compiler/Phone").InnerText
            MaskedTextBox32.Text = XMLLocal.SelectSingleNode("meta/Compiler/Email").InnerText
        End If

        ' MaxFileSizeOnObject keeps its previous value when the node is missing or its text is not
        ' an Integer. For example, "1048576" sets it and "abc" leaves it unchanged. TryParse also
        ' accepts surrounding spaces and a sign, so "-5" is stored as -5.
        Dim maxFileSizeOnObjectNode = XMLLocal.SelectSingleNode("meta/MaxFileSizeOnObject")
        If maxFileSizeOnObjectNode IsNot Nothing Then
            Dim value As Integer
            If Integer.TryParse(maxFileSizeOnObjectNode.InnerText, value) Then
                MaxFileSizeOnObject = value
            End If
        End If

        ПечатьToolStripMenuItem.Enabled = True
        ВыходToolStripMenuItem.Enabled = True
        ToolStripMenuItem2.Enabled = True
    End Sub
    ''' <summary>
    ''' Every lower level and the house fields are cleared before anything else, even when the
    ''' selection becomes -1. This way no street or locality from a previous country survives a
    ''' change at this level.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        '# 1 - облать
        ComboBox2.Items.Clear()
        ComboBox2.Text = ""
        ComboBox3.Items.Clear()
        ComboBox3.Text = ""
        ComboBox4.Items.Clear()
        ComboBox4.Text = ""
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        '# Перебираем код области в справочнике кодов субъектов федерации
        If ComboBox1.SelectedItem Is Nothing Then Exit Sub
        '# Выбираем все записи по выбранному коду
        Dim xNodes As XmlNodeList = XMLAddress.SelectNodes("meta/AddrProvinceRoot/AddrProvince[CountryID='" & CType(ComboBox1.SelectedItem, DictionaryEntry).Value & "']")
        Dim xEach As Integer
        '# Добавляем их в комбо-бокс
        For xEach = 0 To xNodes.Count - 1
            ComboBox2.Items.Add(New System.Collections.DictionaryEntry(xNodes.Item(xEach).Item("Name").InnerText, xNodes.Item(xEach).Item("OID").InnerText))
            Application.DoEvents()
        Next 'каждой итерации
        ComboBox2.DisplayMember = "Key"
        ComboBox2.ValueMember = "Value"
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ComboBox3.Items.Clear()
        ComboBox3.Text = ""
        ComboBox4.Items.Clear()
        ComboBox4.Text = ""
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        If ComboBox2.SelectedIndex = -1 Then Exit Sub
        '# Перебираем код района в справочнике кодов субъектов федерации
        If ComboBox2.SelectedItem Is Nothing Then Exit Sub
        '# Выбираем все записи по выбранному коду
        Dim xNodes As XmlNodeList = XMLAddress.SelectNodes("meta/AddrRegionRoot/AddrRegion[ProvinceID='" & CType(ComboBox2.SelectedItem, DictionaryEntry).Value & "']")
        Dim xEach As Integer
        '# Добавляем их в комбо-бокс
        For xEach = 0 To xNodes.Count - 1
            ComboBox3.Items.Add(New System.Collections.DictionaryEntry(xNodes.Item(xEach).Item("Name").InnerText, xNodes.Item(xEach).Item("OID").InnerText))
            Application.DoEvents()
        Next 'каждой итерации
        ComboBox3.DisplayMember = "Key"
        ComboBox3.ValueMember = "Value"
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ComboBox4.Items.Clear()
        ComboBox4.Text = ""
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        If ComboBox3.SelectedIndex = -1 Then Exit Sub
        If ComboBox3.SelectedItem IsNot Nothing Then
            '# Выбираем все записи по выбранному коду
            Dim xNodes As XmlNodeList = XMLAddress.SelectNodes("meta/AddrLocalityRoot/AddrLocality[SubRgnID='" & CType(ComboBox3.SelectedItem, DictionaryEntry).Value & "']")
            Dim xEach As Integer
            '# Добавляем их в комбо-бокс
            For xEach = 0 To xNodes.Count - 1
                ComboBox4.Items.Add(New System.Collections.DictionaryEntry(xNodes.Item(xEach).Item("Name").InnerText, xNodes.Item(xEach).Item("OID").InnerText))
                ' Here the UI yields only when xEach Mod 50 is 0. A 120-item list yields at 0, 50
                ' and 100, plus once after the loop, which keeps large locality lists quicker than
                ' the street loop below that yields every item.
                If (xEach Mod 50 = 0) Then
                    Application.DoEvents()
                End If
            Next 'каждой итерации
            Application.DoEvents()
            ComboBox4.DisplayMember = "Key"
            ComboBox4.ValueMember = "Value"
        End If

        If ComboBox3.SelectedItem IsNot Nothing Then
            '# Выбираем все записи по выбранному коду
            Dim xNodes As XmlNodeList = XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" & CType(ComboBox3.SelectedItem, DictionaryEntry).Value & "']")
            Dim xEach As Integer
            '# Добавляем их в комбо-бокс
            For xEach = 0 To xNodes.Count - 1
                ComboBox5.Items.Add(New System.Collections.DictionaryEntry(xNodes.Item(xEach).Item("Name").InnerText, xNodes.Item(xEach).Item("OID").InnerText))
                Application.DoEvents()
            Next 'каждой итерации
            ComboBox5.DisplayMember = "Key"
            ComboBox5.ValueMember = "Value"
        End If
    End Sub
    '================================================================================================================================================
    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Choosing or clearing a locality always rebuilds the street list, because streets depend
        ' on whichever of locality or region is the nearest selected level.
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        Dim xEach As Integer

        ' With a locality selected, the streets are those whose MainAddrElementID is the locality
        ' OID.
        If ComboBox4.SelectedIndex <> -1 Then

            If ComboBox4.SelectedItem IsNot Nothing Then
                '# Выбираем все записи по выбранному коду
                Dim xNodes As XmlNodeList = XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" & CType(ComboBox4.SelectedItem, DictionaryEntry).Value & "']")
                '# Добавляем их в комбо-бокс
                For xEach = 0 To xNodes.Count - 1
                    ComboBox5.Items.Add(New System.Collections.DictionaryEntry(xNodes.Item(xEach).Item("Name").InnerText, xNodes.Item(xEach).Item("OID").InnerText))
                    If (xEach Mod 50 = 0) Then
                        Application.DoEvents()
                    End If
                Next 'каждой итерации
                Application.DoEvents()

                ComboBox5.DisplayMember = "Key"
                ComboBox5.ValueMember = "Value"
            End If
        Else
            ' With the locality cleared, the list falls back to the region's own streets, using
            ' the same query as ComboBox3_SelectedIndexChanged. If no region is selected either,
            ' ComboBox5 stays empty.
            If ComboBox3.SelectedIndex = -1 Then Exit Sub
            If ComboBox3.SelectedItem IsNot Nothing Then
                '# Выбираем все записи по выбранному коду
                Dim xNodes As XmlNodeList = XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" & CType(ComboBox3.SelectedItem, DictionaryEntry).Value & "']")
                '# Добавляем их в комбо-бокс
                For xEach = 0 To xNodes.Count - 1
                    ComboBox5.Items.Add(New System.Collections.DictionaryEntry(xNodes.Item(xEach).Item("Name").InnerText, xNodes.Item(xEach).Item("OID").InnerText))
                    If (xEach Mod 50 = 0) Then
                        Application.DoEvents()
                    End If
                Next 'каждой итерации
                Application.DoEvents()

                ComboBox5.DisplayMember = "Key"
                ComboBox5.ValueMember = "Value"
            End If
        End If
    End Sub
    Private Sub ComboBox4_Leave(sender As Object, e As EventArgs) Handles ComboBox4.Leave
        ' This runs when the locality text was erased but the index differs from LocInd. The
        ' direct handler call reloads region-level streets even when assigning -1 raises no event
        ' because the index was already -1. When the index did change, the handler may run twice.
        If ComboBox4.Text = "" And ComboBox4.SelectedIndex <> LocInd Then
            ComboBox4.SelectedIndex = -1
            ComboBox4_SelectedIndexChanged(ComboBox4, EventArgs.Empty)
        End If
    End Sub


    ''' <summary>
    ''' The method removes the first aType record whose OID child matches aOID and returns True only
    ''' when one was removed. For example, aType "Building" reads meta/Buildings/Building under the
    ''' parent meta/Buildings. With aSilent False, the user must confirm, and vbDefaultButton2 makes
    ''' No the default button.
    ''' </summary>
    Private Function DeleteRecord(aType As String, aOID As String, aSilent As Boolean, paramLabel As Label) As Boolean
        Dim result = False
        If Not aSilent AndAlso MsgBox("Вы действительно хотите удалить запись?", vbYesNo + vbQuestion + vbDefaultButton2) = vbNo Then
            Return result
        End If

        Dim List As Xml.XmlNodeList
        Dim DelNode As Xml.XmlNode
        Dim J As Integer

        If XMLOrg.SelectNodes("meta/" & aType & "s/" & aType) Is Nothing Then
            Return result
        End If

        List = XMLOrg.SelectNodes("meta/" & aType & "s/" & aType)
        DelNode = XMLOrg.SelectSingleNode("meta/" & aType & "s")
        '# Перебираем строки в таблице
        For J = 0 To List.Count - 1
            '# Если строка найдена, то удаляем ее и завершаем
            If List.Item(J).SelectSingleNode("OID").InnerText = aOID Then
                ' The record's inner XML goes to the history before anything changes, so the
                ' deleted content is still available there.
                AddToHistory("delete", aType, List.Item(J).InnerXml, "")
                If paramLabel IsNot Nothing Then
                    ' Types whose name contains "Lot" (case-sensitive) skip UpdateStats and
                    ' instead get UpdateCadStat after removal. Cost and costD are read while the
                    ' record is still in XMLOrg and are rounded to 2 places, so 1234.567 becomes
                    ' 1234.57.
                    If Not aType.Contains("Lot") Then
                        Dim cost = Math.Round(GetCostEx(aType, aOID), 2)
                        Dim costD = Math.Round(GetCostDEx(aType, aOID), 2)
                        UpdateStats("meta/" & aType & "s/" & aType & "" _
                        , aType _
                        , String.Empty _
                        , cost _
                        , costD _
                        , -1 _
                        , -1 _
                        , paramLabel)
                    End If
                End If
                ' The object kind is read from the node before RemoveChild, and the attachments
                ' for this OID and kind are cleared only after the node has left XMLOrg.
                Dim objectKind = GeneralUtils.GetAttachmentObjectKind(List.Item(J))
                DelNode.RemoveChild(List.Item(J))
                GeneralUtils.ClearAttachments(aOID, objectKind)
                result = True
                ' The True argument also raises NeedArchive. During loading, the call changes
                ' nothing.
                SetOrgIsEdited(True)
                If aType.Contains("Lot") Then
                    ' UpdateCadStat runs for Lot types even when paramLabel is Nothing, unlike the
                    ' UpdateStats branch above.
                    UpdateCadStat("meta/" & aType & "s/" & aType & "" _
                       , paramLabel)
                End If
                Exit For
            End If

            ' DoEvents runs only for records that do not match, since a match leaves the loop
            ' through Exit For.
            Application.DoEvents()
        Next J
        Return result
    End Function
    Function SetOrgIsEdited(aNeedArchive As Boolean) As Boolean
        ' While loaders run, edits are ignored and False is returned, so loading a card never
        ' marks it changed.
        If IsLoading Then
            Return False
        End If

        OrgIsEdited = True
        ' NeedArchive is only ever raised here, never lowered. A later call with False keeps an
        ' earlier True; ReloadData is what resets both flags.
        If aNeedArchive Then
            NeedArchive = True
        End If
        ToolStripStatusLabel2.Text = "Изменено"
        Return True
    End Function

    Private Sub btnBuildingDelete_Click(sender As Object, e As EventArgs) Handles btnBuildingDelete.Click

        If DGV_Building.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' The first cell of the row holds the record OID used to find it in XMLOrg.
        Dim OID As String = DGV_Building.CurrentRow.Cells(0).Value
        ' The grid row is removed only when the XML record was actually deleted, which keeps the
        ' grid and XMLOrg in step. A declined confirmation or an unmatched OID leaves both
        ' unchanged.
        If DeleteRecord("Building", OID, False, L_Building_Stat) Then
            DGV_Building.Rows.Remove(DGV_Building.CurrentRow)
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If DGV_Barn.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim OID As String = DGV_Barn.CurrentRow.Cells(0).Value
        ' Barn rows follow the same rule, and L_Barn_Stat receives the statistics update.
        If DeleteRecord("Barn", OID, False, L_Barn_Stat) Then
            DGV_Barn.Rows.Remove(DGV_Barn.CurrentRow)
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If DGV_Communication.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim OID As String = DGV_Communication.CurrentRow.Cells(0).Value
        If DeleteRecord("Communication", OID, False, L_Communication_Stat) Then
            DGV_Communication.Rows.Remove(DGV_Communication.CurrentRow)
        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If DGV_Transport.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim OID As String = DGV_Transport.CurrentRow.Cells(0).Value
        If DeleteRecord("Transport", OID, False, L_Transport_Stat) Then
            DGV_Transport.Rows.Remove(DGV_Transport.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Stuff rows use the same path, with L_Stuff_Stat as the statistics label.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If DGV_Stuff.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim OID As String = DGV_Stuff.CurrentRow.Cells(0).Value
        If DeleteRecord("Stuff", OID, False, L_Stuff_Stat) Then
            DGV_Stuff.Rows.Remove(DGV_Stuff.CurrentRow)
        End If
    End Sub
    Private Function TruncateStatCode(code As String) As String
        ' Nothing or an empty code returns an empty string.
        If String.IsNullOrEmpty(code) Then
            Return ""
        End If
        ' All spaces are removed first, then trailing dots are cut one at a time. Mid(code,
        ' code.Length) is the last character, because Mid is 1-based. For example, "01.11. . "
        ' becomes "01.11.." and then "01.11", while "..." ends as "".
        code = code.Replace(" ", "")
        While code.Length > 0
            If Mid(code, code.Length) <> "." Then
                Exit While
            End If
            code = Mid(code, 1, code.Length - 1)
        End While
        Return code
    End Function
    Private Sub SaveActivity()
        '# Очищаем значения в узлах тегов ОКВЭД и ОКОНХ
        XMLOrg.SelectSingleNode("meta/Org/OkvedValue").InnerText = ""
        XMLOrg.SelectSingleNode("meta/Org/OkonhCodeValue").InnerText = ""
        XMLOrg.SelectSingleNode("meta/Org/OkvedCode").InnerText = ""
        XMLOrg.SelectSingleNode("meta/Org/OkonhCode").InnerText = ""
        '# Если значения не пустые, то сохраняем их в теги (если справочник не найдет код, то он останется пустой)
        If Not String.IsNullOrEmpty(mtbOkvedValue.Text.Replace(".", "").Trim()) Then
            XMLOrg.SelectSingleNode("meta/Org/OkvedValue").InnerText = TruncateStatCode(mtbOkvedValue.Text)
        End If
        If cbOkved.SelectedIndex <> -1 Then
            ' String.Format fills {0} with Activity and {1} with Okved, giving
            ' meta/Activity/OkvedRoot/Okved[Code='…']. The same truncated code that was stored
            ' above is looked up, and that node's OID goes to OkvedCode.
            Dim Value As XmlNode = XMLStats.SelectSingleNode(String.Format("meta/{0}/{1}Root/{1}[Code='" & TruncateStatCode(mtbOkvedValue.Text) & "']", "Activity", "Okved"))
            If Value IsNot Nothing Then
                XMLOrg.SelectSingleNode("meta/Org/OkvedCode").InnerText = Value.Item("OID").InnerText
            End If
        End If
        '# Если значения не пустые, то сохраняем их в теги (если справочник не найдет код, то он останется пустой)
        If Not String.IsNullOrEmpty(mtbOkonhValue.Text.Trim()) Then
            ' The OKONH text is stored as typed, without trimming or truncation. The lookup below
            ' uses the trimmed text, so " 12345 " is stored with its spaces but looked up as
            ' "12345".
            XMLOrg.SelectSingleNode("meta/Org/OkonhCodeValue").InnerText = mtbOkonhValue.Text
        End If
        If cbOkonh.SelectedIndex <> -1 Then
            ' This is the same lookup pattern under OkonhRoot. When nothing matches, OkonhCode
            ' stays empty from the blanking step.
            Dim Value As XmlNode = XMLStats.SelectSingleNode(String.Format("meta/{0}/{1}Root/{1}[Code='" & mtbOkonhValue.Text.Trim() & "']", "Activity", "Okonh"))
            If Value IsNot Nothing Then
                XMLOrg.SelectSingleNode("meta/Org/OkonhCode").InnerText = Value.Item("OID").InnerText
            End If
        End If

    End Sub

End Class
