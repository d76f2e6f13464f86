' Fills the estate tabs of the main form from the organisation XML in XMLOrg, and loads the
' dictionary and statistical-code XML into their documents and combo boxes. LoadEstate drives the
' estate load: it reads the filter settings, resets the shared statistics list and attachment
' store, and then calls one loader per object kind. Each loader in this file clears its grid and
' walks the matching nodes. It skips nodes that fail the name or invalid-cost filter, adds a row
' for each remaining node, and writes a count and cost summary to its status label. The
' Communication, Transport, Stuff, IntellectualPropertyItem and Apartment loaders also append a
' StatObject to ListStatsObjects, so that list must be reset before they run. LoadStats resets
' StatInfoList before its helpers fill the combo boxes and append code records.
Imports EstateCard.GeneralUtils
Imports System.IO
Imports System.Xml
Imports System.Net.Mail
Imports ImapX
Imports ImapX.Enums

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DGV_Communication from the Communication nodes and sums their two cost figures. It
    ''' relies on filterSettings having been read by GetFilterSettings and on ListStatsObjects
    ''' already existing, both of which LoadEstate sets up first.
    ''' </summary>
    Private Sub LoadCommunications()
        ' The progress bar runs from 0 to the node count, and its Value is set to the current
        ' index before each node is handled.
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка коммуникаций"
        DGV_Communication.Rows.Clear()

        Dim aList As XmlNodeList
        Dim i, j As Integer
        Dim A(9) As String
        j = 0
        Dim dReal As Double = 0
        Dim dReal2 As Double = 0
        aList = XMLOrg.SelectNodes("meta/Communications/Communication")
        ' On this early exit the grid is already cleared, but no summary text or StatObject is
        ' produced for this kind.
        If aList Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = aList.Count
        For i = 0 To aList.Count - 1
            tspbEstateLoading.Value = i
            Dim newNode As XmlNode = aList.Item(i)
            Dim objectId As String = newNode.Item("OID").InnerText
            ' Attachments are loaded before the filters run, so objects hidden by a filter still
            ' have their attachments registered.
            LoadAttachments(newNode)
            Dim namePart = filterSettings.ByName
            Dim onlyWithInvalidCost = filterSettings.ShowObjectsWithInvalidCosts
            ' A row passes the name filter only if the upper-cased Name or InventoryNo text
            ' contains namePart. An empty or null namePart turns the filter off.
            If Not String.IsNullOrEmpty(namePart) Then
                If Not (newNode.Item("Name").InnerText.ToUpper.Contains(namePart) _
                        Or newNode.Item("InventoryNo").InnerText.ToUpper.Contains(namePart)) Then
                    Continue For
                End If
            End If
            ' When the invalid-cost option is on, only objects that IsObjectWithInvalidCosts
            ' reports are shown, and all others are skipped before any cost is summed.
            If onlyWithInvalidCost Then
                If Not IsObjectWithInvalidCosts(newNode) Then
                    Continue For
                End If
            End If
            ' The order of A must match the column order of the grid. Rows.Add takes the values at
            ' the time of the call, so reusing A on the next node does not change rows already
            ' added.
            A(0) = objectId
            A(1) = newNode.Item("Name").InnerText
            A(2) = GetAddress("Communication", objectId)
            A(3) = newNode.Item("RegisterNo").InnerText
            A(4) = newNode.Item("InventoryNo").InnerText
            A(5) = newNode.Item("StartMaintananceDate").InnerText
            A(6) = newNode.Item("CommonLength").InnerText
            A(7) = GetCost("Communication", objectId)
            A(8) = GetDate("Communication", objectId)
            A(9) = newNode.Item("Reason").InnerText
            DGV_Communication.Rows.Add(A)

            ' j counts only the rows that passed the filters, while aList.Count counts every node.
            ' With 5 nodes and 3 matches, for example, the label reads 3 of 5.
            j += 1
            ' Each running total is rounded to two decimals after every addition. For example, a
            ' total of 10.25 plus a cost of 3.333 gives 13.583, which is stored as 13.58. dReal
            ' sums GetCostEx and dReal2 sums GetCostDEx, and they appear in that order in the
            ' label.
            dReal = Math.Round(dReal + GetCostEx("Communication", objectId), 2)
            dReal2 = Math.Round(dReal2 + GetCostDEx("Communication", objectId), 2)
            Application.DoEvents()
        Next
        DGV_Communication.AutoResizeRows()
        DGV_Communication.Select()
        ' The label shows the shown count, the total node count, and the two rounded sums
        ' separated by a slash.
        L_Communication_Stat.Text = "Объектов " & j.ToString & " из " & aList.Count.ToString _
                                       & ".  Стоимость (действ./ост.): " & dReal.ToString & " / " & dReal2.ToString & "р."
        ' The StatObject records the filtered count and totals for this kind, so the statistics
        ' reflect the active filter and not the whole file.
        Dim statItem = New StatObject()
        statItem.Name = "Communication"
        statItem.Count = j
        statItem.BCost = dReal
        statItem.DCost = dReal2
        ListStatsObjects.Add(statItem)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills DGV_Transport in the same way as the communications loader, with eight columns and no
    ''' address lookup.
    ''' </summary>
    Private Sub LoadTransports()
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка транспорта"
        DGV_Transport.Rows.Clear()

        Dim aList As XmlNodeList
        Dim i, j As Integer
        Dim A(7) As String
        j = 0
        Dim dReal As Double = 0
        Dim dReal2 As Double = 0
        aList = XMLOrg.SelectNodes("meta/Transports/Transport")
        If aList Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = aList.Count
        For i = 0 To aList.Count - 1
            tspbEstateLoading.Value = i
            Dim newNode As XmlNode = aList.Item(i)
            Dim objectId As String = newNode.Item("OID").InnerText
            LoadAttachments(newNode)
            Dim namePart = filterSettings.ByName
            Dim onlyWithInvalidCost = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(namePart) Then
                ' Transports are matched on Model and InventaryNo. The element names are used
                ' exactly as they appear in the XML, so a different spelling would make Item
                ' return Nothing.
                If Not (newNode.Item("Model").InnerText.ToUpper.Contains(namePart) _
                        Or newNode.Item("InventaryNo").InnerText.ToUpper.Contains(namePart)) Then
                    Continue For
                End If
            End If
            If onlyWithInvalidCost Then
                If Not IsObjectWithInvalidCosts(newNode) Then
                    Continue For
                End If
            End If

            ' Transports have no address column, so the cost and date lookups start at column 5.
            A(0) = objectId
            A(1) = newNode.Item("Model").InnerText
            A(2) = newNode.Item("RegisterNo").InnerText
            A(3) = newNode.Item("InventaryNo").InnerText
            A(4) = newNode.Item("ReleaseYear").InnerText
            A(5) = GetCost("Transport", objectId)
            A(6) = GetDate("Transport", objectId)
            A(7) = newNode.Item("Reason").InnerText
            DGV_Transport.Rows.Add(A)

            j += 1
            dReal = Math.Round(dReal + GetCostEx("Transport", objectId), 2)
            dReal2 = Math.Round(dReal2 + GetCostDEx("Transport", objectId), 2)
            Application.DoEvents()
        Next
        DGV_Transport.AutoResizeRows()
        DGV_Transport.Select()
        L_Transport_Stat.Text = "Объектов " & j.ToString & " из " & aList.Count.ToString _
                                       & ".  Стоимость (действ./ост.): " & dReal.ToString & " / " & dReal2.ToString & "р."
        Dim statItem = New StatObject()
        statItem.Name = "Transport"
        statItem.Count = j
        statItem.BCost = dReal
        statItem.DCost = dReal2
        ListStatsObjects.Add(statItem)
    End Sub

    ''' <summary>
    ''' Fills dgvIntellectualPropertyItem using eleven columns. Beyond the usual columns it adds the
    ''' planned transfer kind and the petition number and date.
    ''' </summary>
    Private Sub LoadIntellectualPropertyItem()
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка объектов интеллектуальной собственности"
        dgvIntellectualPropertyItem.Rows.Clear()

        Dim aList As XmlNodeList
        Dim i, j As Integer
        Dim A(10) As String
        j = 0
        Dim dReal As Double = 0
        Dim dReal2 As Double = 0
        aList = XMLOrg.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem")
        If aList Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = aList.Count
        For i = 0 To aList.Count - 1
            tspbEstateLoading.Value = i
            Dim newNode As XmlNode = aList.Item(i)
            Dim objectId As String = newNode.Item("OID").InnerText
            LoadAttachments(newNode)
            Dim namePart = filterSettings.ByName
            Dim onlyWithInvalidCost = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(namePart) Then
                If Not (newNode.Item("Name").InnerText.ToUpper.Contains(namePart) _
                        Or newNode.Item("InventaryNo").InnerText.ToUpper.Contains(namePart)) Then
                    Continue For
                End If
            End If
            If onlyWithInvalidCost Then
                If Not IsObjectWithInvalidCosts(newNode) Then
                    Continue For
                End If
            End If

            A(0) = objectId
            A(1) = newNode.Item("Name").InnerText
            A(2) = newNode.Item("RegisterNo").InnerText
            A(3) = newNode.Item("InventaryNo").InnerText
            A(4) = newNode.Item("BuildYear").InnerText
            A(5) = GetCost("IntellectualPropertyItem", objectId)
            A(6) = GetDate("IntellectualPropertyItem", objectId)
            ' The Move code is turned into descriptive text by GetTransferKind. Any code other
            ' than 1 to 4 leaves the cell empty.
            A(7) = GetTransferKind(newNode.Item("Move").InnerText)
            A(8) = newNode.Item("PetitionNo").InnerText
            ' The petition date is shown in the current culture's short date format only when the
            ' text is non-empty and parses as a date. Otherwise the cell stays blank, so a
            ' malformed value never reaches CType.
            If newNode.Item("PetitionDate").InnerText <> "" And IsDate(newNode.Item("PetitionDate").InnerText) Then
                A(9) = CType(newNode.Item("PetitionDate").InnerText, Date).ToShortDateString
            Else
                A(9) = ""
            End If
            A(10) = newNode.Item("Reason").InnerText
            dgvIntellectualPropertyItem.Rows.Add(A)

            j += 1
            dReal = Math.Round(dReal + GetCostEx("IntellectualPropertyItem", objectId), 2)
            dReal2 = Math.Round(dReal2 + GetCostDEx("IntellectualPropertyItem", objectId), 2)
            Application.DoEvents()
        Next
        dgvIntellectualPropertyItem.AutoResizeRows()
        dgvIntellectualPropertyItem.Select()
        L_IntellectualPropertyItem_Stat.Text = "Объектов " & j.ToString & " из " & aList.Count.ToString _
                                       & ".  Стоимость (действ./ост.): " & dReal.ToString & " / " & dReal2.ToString & "р."
        Dim statItem = New StatObject()
        statItem.Name = "IntellectualPropertyItem"
        statItem.Count = j
        statItem.BCost = dReal
        statItem.DCost = dReal2
        ListStatsObjects.Add(statItem)
    End Sub

    ''' <summary>
    ''' Fills DGV_Stuff using thirteen columns. It adds a kind label, a quantity, an exploitation
    ''' date and the same transfer and petition fields as intellectual property items.
    ''' </summary>
    Private Sub LoadStuffs()
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка прочего имущества"
        DGV_Stuff.Rows.Clear()

        Dim aList As XmlNodeList
        Dim i, j As Integer
        Dim A(12) As String
        j = 0
        Dim dReal As Double = 0
        Dim dReal2 As Double = 0
        aList = XMLOrg.SelectNodes("meta/Stuffs/Stuff")
        If aList Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = aList.Count
        For i = 0 To aList.Count - 1
            tspbEstateLoading.Value = i
            Dim newNode As XmlNode = aList.Item(i)
            Dim objectId As String = newNode.Item("OID").InnerText
            LoadAttachments(newNode)
            Dim namePart = filterSettings.ByName
            Dim onlyWithInvalidCost = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(namePart) Then
                If Not (newNode.Item("Name").InnerText.ToUpper.Contains(namePart) _
                        Or newNode.Item("InventoryNo").InnerText.ToUpper.Contains(namePart)) Then
                    Continue For
                End If
            End If
            If onlyWithInvalidCost Then
                If Not IsObjectWithInvalidCosts(newNode) Then
                    Continue For
                End If
            End If
            A(0) = objectId
            A(1) = newNode.Item("Name").InnerText
            ' StuffKindID is shown through GetStuffKind, so an unrecognised kind code gives an
            ' empty cell.
            A(2) = GetStuffKind(newNode.Item("StuffKindID").InnerText)
            A(3) = newNode.Item("Count").InnerText
            A(4) = newNode.Item("RegisterNo").InnerText
            A(5) = newNode.Item("InventoryNo").InnerText
            A(6) = newNode.Item("ExplDate").InnerText
            A(7) = GetCost("Stuff", objectId)
            A(8) = GetDate("Stuff", objectId)
            A(9) = GetTransferKind(newNode.Item("Move").InnerText)
            A(10) = newNode.Item("PetitionNo").InnerText
            ' Both conditions are evaluated, and the date conversion runs only when both hold. The
            ' cell is otherwise set to an empty string.
            If newNode.Item("PetitionDate").InnerText <> "" And IsDate(newNode.Item("PetitionDate").InnerText) Then
                A(11) = CType(newNode.Item("PetitionDate").InnerText, Date).ToShortDateString
            Else
                A(11) = ""
            End If
            A(12) = newNode.Item("Reason").InnerText
            DGV_Stuff.Rows.Add(A)

            j += 1

            dReal = Math.Round(dReal + GetCostEx("Stuff", objectId), 2)
            dReal2 = Math.Round(dReal2 + GetCostDEx("Stuff", objectId), 2)
            Application.DoEvents()
        Next
        DGV_Stuff.AutoResizeRows()
        DGV_Stuff.Select()
        L_Stuff_Stat.Text = "Объектов " & j.ToString & " из " & aList.Count.ToString _
                                   & ".  Стоимость (действ./ост.): " & dReal.ToString & " / " & dReal2.ToString & "р."
        Dim statItem = New StatObject()
        statItem.Name = "Stuff"
        statItem.Count = j
        statItem.BCost = dReal
        statItem.DCost = dReal2
        ListStatsObjects.Add(statItem)
    End Sub

    ''' <summary>
    ''' Fills DGV_Apartment with the apartment name, address, sub-number, numbers, declared space,
    ''' cost and date.
    ''' </summary>
    Private Sub LoadApartments()
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка помещений"
        DGV_Apartment.Rows.Clear()

        Dim aList As XmlNodeList
        Dim i, j As Integer
        Dim A(9) As String
        j = 0
        Dim dReal As Double = 0
        Dim dReal2 As Double = 0
        aList = XMLOrg.SelectNodes("meta/Apartments/Apartment")
        If aList Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = aList.Count
        For i = 0 To aList.Count - 1
            tspbEstateLoading.Value = i
            Dim newNode As XmlNode = aList.Item(i)
            Dim objectId As String = newNode.Item("OID").InnerText
            LoadAttachments(newNode)
            Dim namePart = filterSettings.ByName
            Dim onlyWithInvalidCost = filterSettings.ShowObjectsWithInvalidCosts
            If Not String.IsNullOrEmpty(namePart) Then
                ' Apartments are matched on ApartmentName and InventaryNo, not on a Name element.
                If Not (newNode.Item("ApartmentName").InnerText.ToUpper.Contains(namePart) _
                        Or newNode.Item("InventaryNo").InnerText.ToUpper.Contains(namePart)) Then
                    Continue For
                End If
            End If
            If onlyWithInvalidCost Then
                If Not IsObjectWithInvalidCosts(newNode) Then
                    Continue For
                End If
            End If
            A(0) = objectId
            A(1) = newNode.Item("ApartmentName").InnerText
            A(2) = GetAddress("Apartment", objectId)
            A(3) = newNode.Item("SubNumber").InnerText
            A(4) = newNode.Item("RegisterNo").InnerText
            A(5) = newNode.Item("InventaryNo").InnerText
            A(6) = newNode.Item("DeclareSpace").InnerText
            A(7) = GetCost("Apartment", objectId)
            A(8) = GetDate("Apartment", objectId)
            A(9) = newNode.Item("Reason").InnerText
            DGV_Apartment.Rows.Add(A)

            j += 1

            dReal = Math.Round(dReal + GetCostEx("Apartment", objectId), 2)
            dReal2 = Math.Round(dReal2 + GetCostDEx("Apartment", objectId), 2)
            Application.DoEvents()
        Next
        DGV_Apartment.AutoResizeRows()
        DGV_Apartment.Select()
        L_Apartment_Stat.Text = "Объектов " & j.ToString & " из " & aList.Count.ToString _
                                       & ".  Стоимость (действ./ост.): " & dReal.ToString & " / " & dReal2.ToString() & "р."
        Dim statItem = New StatObject()
        statItem.Name = "Apartment"
        statItem.Count = j
        statItem.BCost = dReal
        statItem.DCost = dReal2
        ListStatsObjects.Add(statItem)
    End Sub

    ''' <summary>
    ''' Fills DGV_Lot from the Lot nodes. Unlike the loaders above, it keeps a single cost total and
    ''' adds nothing to ListStatsObjects.
    ''' </summary>
    Private Sub LoadLots()
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка земельных участков"
        DGV_Lot.Rows.Clear()

        Dim aList As XmlNodeList
        Dim i, j As Integer
        Dim A(8) As String
        j = 0
        Dim fReal As Double = 0
        aList = XMLOrg.SelectNodes("meta/Lots/Lot")
        If aList Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = aList.Count
        For i = 0 To aList.Count - 1
            tspbEstateLoading.Value = i
            Dim newNode As XmlNode = aList.Item(i)
            Dim objectId As String = newNode.Item("OID").InnerText
            LoadAttachments(newNode)
            Dim namePart = filterSettings.ByName
            If Not String.IsNullOrEmpty(namePart) Then
                ' Lots are matched on the cadastral number or RegisterNo instead of a name.
                If Not (newNode.Item("CadNo").InnerText.ToUpper.Contains(namePart) _
                        Or newNode.Item("RegisterNo").InnerText.ToUpper.Contains(namePart)) Then
                    Continue For
                End If
            End If
            Dim onlyWithInvalidCost = filterSettings.ShowObjectsWithInvalidCosts
            If onlyWithInvalidCost Then
                ' Lots use the lot-specific check IsLotWithInvalidCosts, not
                ' IsObjectWithInvalidCosts.
                If Not IsLotWithInvalidCosts(newNode) Then
                    Continue For
                End If
            End If

            A(0) = objectId
            A(1) = newNode.Item("CadNo").InnerText
            A(2) = GetAddress("Lot", objectId)
            A(3) = newNode.Item("RegisterNo").InnerText
            A(4) = newNode.Item("DeclareSpace").InnerText
            A(5) = newNode.Item("PreciseSpace").InnerText
            ' The cost comes from the node itself through GetCadCost. The same value fills the
            ' cost column and the total, so the displayed numbers and the sum always agree.
            Dim fCost = GetCadCost(newNode)
            A(6) = fCost.ToString
            A(7) = GetCadDate(newNode)
            A(8) = newNode.Item("Reason").InnerText
            DGV_Lot.Rows.Add(A)
            j += 1

            fReal = Math.Round(fReal + fCost, 2)
            Application.DoEvents()
        Next
        DGV_Lot.AutoResizeRows()
        DGV_Lot.Select()
        L_Lot_Stat.Text = "Объектов " & j.ToString & " из " & aList.Count.ToString _
                                 & ".  Стоимость: " & fReal.ToString & "р."
    End Sub

    ''' <summary>
    ''' Fills DGV_LotPart from the LotPart nodes. It has a name filter but no invalid-cost filter,
    ''' and it adds nothing to ListStatsObjects.
    ''' </summary>
    Private Sub LoadLotParts()
        tspbEstateLoading.Minimum = 0
        tsslEstateLoading.Text = "Загрузка частей земельных участков"
        DGV_LotPart.Rows.Clear()

        Dim aList As XmlNodeList
        Dim i, j As Integer
        Dim A(7) As String
        j = 0
        Dim fReal As Double = 0
        aList = XMLOrg.SelectNodes("meta/LotParts/LotPart")
        If aList Is Nothing Then Exit Sub
        tspbEstateLoading.Maximum = aList.Count
        For i = 0 To aList.Count - 1
            tspbEstateLoading.Value = i
            Dim newNode As XmlNode = aList.Item(i)
            Dim objectId As String = newNode.Item("OID").InnerText
            LoadAttachments(newNode)
            Dim namePart = filterSettings.ByName
            If Not String.IsNullOrEmpty(namePart) Then
                ' Only the Nom element is matched, because a lot part row carries no inventory or
                ' register number.
                If Not newNode.Item("Nom").InnerText.ToUpper.Contains(namePart) Then
                    Continue For
                End If
            End If
            A(0) = objectId
            A(1) = newNode.Item("Nom").InnerText
            ' ObjectID refers to the parent lot, whose cadastral number is looked up so the row
            ' shows which lot the part belongs to.
            A(2) = GetLotCadNo(newNode.Item("ObjectID").InnerText)
            A(3) = newNode.Item("DeclareSpace").InnerText
            A(4) = newNode.Item("PreciseSpace").InnerText
            Dim fCost = GetCadCost(newNode)
            A(5) = fCost.ToString
            A(6) = GetCadDate(newNode)
            A(7) = newNode.Item("Reason").InnerText
            DGV_LotPart.Rows.Add(A)
            j += 1

            fReal = Math.Round(fReal + fCost, 2)
            Application.DoEvents()
        Next
        DGV_LotPart.AutoResizeRows()
        DGV_LotPart.Select()
        L_LotPart_Stat.Text = "Объектов " & j.ToString & " из " & aList.Count.ToString _
                                   & ".  Стоимость: " & fReal.ToString & "р."
    End Sub


    ''' <summary>
    ''' Finds the Lot whose OID element text equals oid and returns its CadNo text, or an empty
    ''' string when no such lot exists. The function has no As clause, so it returns an Object that
    ''' holds the string.
    ''' </summary>
    Public Function GetLotCadNo(oid As String)
        ' The XPath selects the OID element itself, which is why the cadastral number is read from
        ' its ParentNode. If several lots match, only the first one is used.
        Dim lot As XmlNode = XMLOrg.SelectSingleNode("meta/Lots/Lot/OID[. ='" & oid & "']")
        Dim CadNo = ""
        If lot Is Nothing Then
        Else
            CadNo = lot.ParentNode.Item("CadNo").InnerText
        End If
        Return CadNo
    End Function

    ''' <summary>
    ''' Reloads every estate tab. The order of steps matters: the filter settings must be read
    ''' before any loader runs, and the statistics list and attachments must be reset before loaders
    ''' append to them.
    ''' </summary>
    Private Sub LoadEstate()
        ' Reading the filters first means every loader below uses the same filterSettings for this
        ' pass.
        GetFilterSettings()
        tspbEstateLoading.Visible = True
        Dim aList As XmlNodeList
        Dim i As Integer
        Dim A(6) As String
        Dim B(8) As String
        Dim C(7) As String
        Dim d(1) As Object
        Dim E(2) As Object

        ' A fresh list is created so statistics from an earlier load are not kept. Its entries
        ' follow the order of the loader calls below.
        ListStatsObjects = New List(Of StatObject)
        ' Clearing the attachments first means each loader's LoadAttachments calls rebuild them
        ' from scratch instead of adding duplicates.
        ClearAttachments()
        LoadBuildings()
        LoadBarns()
        LoadCommunications()
        LoadTransports()
        LoadStuffs()
        LoadIntellectualPropertyItem()
        LoadApartments()
        LoadLots()
        LoadLotParts()
        LoadUnderConstructions()
        LoadMotorRoad()
        ' The status text is cleared once the object loaders finish, while the progress bar stays
        ' visible until the dated lists are filled.
        tsslEstateLoading.Text = ""
        DGV_EstateCharacteristic.Rows.Clear()
        aList = XMLOrg.SelectNodes("meta/EstateCharacteristics/EstateCharacteristic")
        ' The format takes effect because column 1 receives real Date values from CDate, not
        ' strings.
        DGV_EstateCharacteristic.Columns(1).DefaultCellStyle.Format = "dd.MM.yyyy"
        DGV_EstateBalance.Columns(1).DefaultCellStyle.Format = "dd.MM.yyyy"
        DGV_EstateControlledBusiness.Columns(1).DefaultCellStyle.Format = "dd.MM.yyyy"
        DGV_Funds.Columns(1).DefaultCellStyle.Format = "dd.MM.yyyy"

        If aList IsNot Nothing Then
            For i = 0 To aList.Count - 1
                Dim newNode As XmlNode = aList.Item(i)
                d(0) = newNode.Item("OID").InnerText
                ' CDate throws if a Date element is empty or cannot be parsed, which stops the
                ' rest of LoadEstate.
                d(1) = CDate(newNode.Item("Date").InnerText)
                ' The d array is reused for every row, which works because each call to Rows.Add
                ' takes the values as they are at that moment.
                DGV_EstateCharacteristic.Rows.Add(d)
                Application.DoEvents()
            Next
        End If
        DGV_EstateCharacteristic.AutoResizeRows()
        DGV_EstateCharacteristic.Select()
        DGV_EstateBalance.Rows.Clear()
        aList = XMLOrg.SelectNodes("meta/EstateBalances/EstateBalance")
        If aList IsNot Nothing Then
            For i = 0 To aList.Count - 1
                Dim newNode As XmlNode = aList.Item(i)
                d(0) = newNode.Item("OID").InnerText
                d(1) = CDate(newNode.Item("Date").InnerText)
                DGV_EstateBalance.Rows.Add(d)
                Application.DoEvents()
            Next
        End If
        DGV_EstateBalance.AutoResizeRows()
        DGV_EstateBalance.Select()
        DGV_EstateControlledBusiness.Rows.Clear()
        aList = XMLOrg.SelectNodes("meta/EstateControlledBusinesss/EstateControlledBusiness")
        If aList IsNot Nothing Then
            For i = 0 To aList.Count - 1
                Dim newNode As XmlNode = aList.Item(i)
                d(0) = newNode.Item("OID").InnerText
                d(1) = CDate(newNode.Item("Date").InnerText)
                DGV_EstateControlledBusiness.Rows.Add(d)
                Application.DoEvents()
            Next
        End If
        DGV_EstateControlledBusiness.AutoResizeRows()
        DGV_EstateControlledBusiness.Select()
        DGV_Funds.Rows.Clear()
        ' Funds rows use the three-element E array, because this grid has a Name column after the
        ' date.
        aList = XMLOrg.SelectNodes("meta/EstateFundss/EstateFunds")
        If aList IsNot Nothing Then
            For i = 0 To aList.Count - 1
                Dim newNode As XmlNode = aList.Item(i)
                E(0) = newNode.Item("OID").InnerText
                E(1) = CDate(newNode.Item("Date").InnerText)
                E(2) = newNode.Item("Name").InnerText
                DGV_Funds.Rows.Add(E)
                Application.DoEvents()
            Next
        End If
        DGV_Funds.AutoResizeRows()
        DGV_Funds.Select()
        ' The progress bar is hidden only at the end. An exception in any earlier step leaves it
        ' visible.
        tspbEstateLoading.Visible = False
    End Sub

    ''' <summary>
    ''' Maps a stuff kind code to its display label with a fixed table. Any code not listed,
    ''' including an empty one, gives an empty string.
    ''' </summary>
    Private Function GetStuffKind(code As String)
        Select Case code
            Case "000300521F11"
                Return "Машины и оборудование"
            Case "000300521F12"
                Return "Производственный и хозяйственный инвентарь"
            Case "000300521F13"
                Return "Прочие основные средства"
            Case "00030052B5C7"
                Return "Ценные бумаги"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Maps the Move code to a sentence describing the planned change to the balance. Only the
    ''' strings 1 to 4 are recognised, and anything else gives an empty string.
    ''' </summary>
    Private Function GetTransferKind(code As String)
        Select Case code
            Case "1"
                Return "предполагается принятие на баланс"
            Case "2"
                Return "предполагается снятие с баланса"
            Case "3"
                Return "предполагается передача на баланс в другую организацию"
            Case "4"
                Return "предполагается списание"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Loads XMLDictionaries from the copy under Data if it exists, and otherwise from the copy
    ''' under Data\default. The default file is opened without an existence check, so OpenRead
    ''' throws when neither file is present.
    ''' </summary>
    Private Sub LoadDicts()
        Dim fi = New FileInfo(aPath & "\Data\dictionaries.xml")
        If fi.Exists Then
            Using fs As FileStream = fi.OpenRead
                XMLDictionaries.Load(fs)
            End Using
        Else
            Dim fiDefault = New FileInfo(aPath & "\Data\default\dictionaries.xml")
            Using fs As FileStream = fiDefault.OpenRead
                XMLDictionaries.Load(fs)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Loads the statistical codes and fills the classifier combo boxes and the Okof range list.
    ''' The user copy is preferred, the default copy is the fallback, and the combo boxes are filled
    ''' only when a document was loaded.
    ''' </summary>
    Private Sub LoadStats()
        Dim fi = New FileInfo(aPath & "\Data\StatCodes.xml")
        ' StatInfoList is recreated here because LoadStatWithIdKey only appends to it. Without the
        ' reset, a second call would hold duplicate entries.
        StatInfoList = New List(Of StatInfo)

        If fi.Exists Then
            Using fs As FileStream = fi.OpenRead
                XMLStats.Load(fs)
            End Using
        Else
            Dim fiDefault = New FileInfo(aPath & "\Data\default\StatCodes.xml")
            If fiDefault.Exists Then
                Using fs As FileStream = fiDefault.OpenRead
                    XMLStats.Load(fs)
                End Using
            End If
        End If
        ' When neither file loaded and XMLStats has no child nodes, only an error message is
        ' shown, and the combo boxes and Okof list keep their previous contents.
        If XMLStats.HasChildNodes = False Then
            MsgBox("Ошибка открытия справочника стат. кодов!", vbCritical)
        Else
            LoadStat(XMLStats, "OrgStat", "Soato", cbOkato)
            ' Oktmo is the only list loaded with OIDs as values. Its combo box therefore yields an
            ' OID, while the others yield the code itself.
            LoadStatWithIdKey(XMLStats, "OrgStat", "Oktmo", cbOktmo)
            LoadStat(XMLStats, "Activity", "Okved", cbOkved)
            LoadStat(XMLStats, "Activity", "Okonh", cbOkonh)
            LoadStat(XMLStats, "OrgStat", "Okfs", cbOkfs)
            LoadStat(XMLStats, "OrgStat", "Okopf", cbOkopf)

            ' Okof entries go into RangeStatsOkofList instead of a combo box. The list is cleared
            ' first, and each entry pairs a "Code - Name" key with the code as its value.
            XMLStatsOkofList = XMLStats.SelectNodes("meta/OrgStat/OkofRoot/Okof")
            RangeStatsOkofList.Clear()
            For i As Integer = 0 To XMLStatsOkofList.Count - 1
                Dim newnode As XmlNode = XMLStatsOkofList.Item(i)
                RangeStatsOkofList.Add(New DictionaryEntry(newnode.Item("Code").InnerText & " - " & newnode.Item("Name").InnerText, newnode.Item("Code").InnerText))
            Next
        End If
    End Sub


    ''' <summary>
    ''' Fills a combo box from the nodes at meta/rootName/nodeNameRoot/nodeName. Each item is a
    ''' DictionaryEntry whose key is the "Code - Name" display text and whose value is the code. For
    ''' example, rootName OrgStat and nodeName Okfs give the path meta/OrgStat/OkfsRoot/Okfs.
    ''' </summary>
    Private Sub LoadStat(stats As XmlDocument, rootName As String, nodeName As String, box As ComboBox)
        box.Items.Clear()
        Dim statNodeList As XmlNodeList = stats.SelectNodes(String.Format("meta/{0}/{1}Root/{1}", rootName, nodeName))
        Dim i As Integer
        ' The array is sized to the node count. With zero nodes it is empty, so AddRange adds
        ' nothing and the box stays cleared.
        Dim aArr(statNodeList.Count - 1) As Object
        For i = 0 To statNodeList.Count - 1
            Dim newNode As XmlNode = statNodeList.Item(i)
            Dim code = newNode.Item("Code").InnerText
            Dim name = newNode.Item("Name").InnerText
            aArr(i) = New DictionaryEntry(code & " - " & name, code)
            ' The UI is pumped every tenth item, at indexes 0, 10, 20 and so on, to keep the form
            ' responsive on long lists without paying that cost on every node.
            If i Mod 10 = 0 Then Application.DoEvents()
        Next
        box.Items.AddRange(aArr)
        ' Key and Value are the DictionaryEntry property names, so the box displays the combined
        ' text and SelectedValue returns the value part.
        box.DisplayMember = "Key"
        box.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Works like LoadStat, but uses each node's OID as the item value. It also appends a StatInfo
    ''' with the code, name, OID and source path names to StatInfoList, which the caller must have
    ''' created.
    ''' </summary>
    Private Sub LoadStatWithIdKey(stats As XmlDocument, rootName As String, nodeName As String, box As ComboBox)
        box.Items.Clear()
        Dim statNodeList As XmlNodeList = stats.SelectNodes(String.Format("meta/{0}/{1}Root/{1}", rootName, nodeName))
        Dim i As Integer
        Dim aArr(statNodeList.Count - 1) As Object
        For i = 0 To statNodeList.Count - 1
            Dim newNode As XmlNode = statNodeList.Item(i)
            Dim code = newNode.Item("Code").InnerText
            Dim name = newNode.Item("Name").InnerText
            ' The OID element is required here. A node without it makes Item return Nothing, and
            ' reading InnerText then fails.
            Dim Id = newNode.Item("OID").InnerText
            aArr(i) = New DictionaryEntry(code & " - " & name, Id)
            Dim aStatInfo = New StatInfo()
            aStatInfo.Code = code
            aStatInfo.Name = name
            aStatInfo.ID = Id
            aStatInfo.RootName = rootName
            aStatInfo.NodeName = nodeName
            ' One StatInfo is added per node, so StatInfoList grows by the node count on each
            ' call.
            StatInfoList.Add(aStatInfo)
            If i Mod 10 = 0 Then Application.DoEvents()
        Next
        box.Items.AddRange(aArr)
        box.DisplayMember = "Key"
        box.ValueMember = "Value"
    End Sub
End Class
