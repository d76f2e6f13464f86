' Builds readable address strings and picks the latest-dated cost values from the XML data in
' XMLOrg and XMLAddress. It also wires form events: grid double-clicks and row numbering,
' add/edit/delete buttons for estate sub-records, opening help, and importing estate cards from
' Excel. GetAddress resolves region, locality and street IDs against reference lists in XMLAddress
' and applies each kind's Format text through ReplaceFormat. The cost and date getters share one
' pattern. Each finds the object by class and OID, scans its dated cost entries, and keeps the
' value from the entry with the greatest parseable date after 1 January 1950. ImportCardFromExcel
' first saves any pending organisation edits, then runs the chosen importer and reloads data on
' success.
Imports System.Xml
Imports EstateCardImport

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "" when no address node matches. For any class but "Org" the object is found at
    ''' meta/&lt;aClass&gt;s/&lt;aClass&gt;/OID, so aClass "Building" searches
    ''' meta/Buildings/Building/OID. For "Org", aOID is ignored and the first PostAddr's OID is
    ''' taken. The parts are appended in a fixed order: index, region, locality, street, house,
    ''' building, corpus, flat.
    ''' </summary>
    Public Function GetAddress(ByVal aClass As String, ByVal aOID As String) As String
        GetAddress = ""

        Dim vFound As XmlNode
        Dim v As XmlNode
        If aClass <> "Org" Then
            vFound = XMLOrg.SelectSingleNode("meta/" & aClass & "s/" & aClass & "/OID[. ='" & aOID & "']")
        Else
            vFound = XMLOrg.SelectSingleNode("meta/PostAddr/OID")
        End If
        If Not vFound Is Nothing Then  'если есть адрес
            ' The match is the OID element itself, so step up to the element that holds the
            ' address fields as siblings of OID.
            vFound = vFound.ParentNode
            ' All eight child elements read below must exist: SelectSingleNode returns Nothing for
            ' a missing one, and reading InnerText on it throws.
            Dim aPostIndex As String = vFound.SelectSingleNode("PostIndex").InnerText 'PostIndex
            Dim aRegionID As String = vFound.SelectSingleNode("RegionID").InnerText 'RegionID
            Dim aLocalityID As String = vFound.SelectSingleNode("LocalityID").InnerText 'LocalityID
            Dim aStreetID As String = vFound.SelectSingleNode("StreetID").InnerText 'StreetID
            Dim aHouse As String = vFound.SelectSingleNode("House").InnerText 'House
            Dim aBuilding As String = vFound.SelectSingleNode("Building").InnerText 'Building
            Dim aFlat As String = vFound.SelectSingleNode("Flat").InnerText 'Flat
            Dim aCorpus As String = vFound.SelectSingleNode("Corpus").InnerText 'Corpus
            Dim v2 As XmlNode
            Dim v3 As String
            If aPostIndex <> "" Then
                GetAddress = aPostIndex
            End If
            If aRegionID <> "" Then 'Регион
                ' A region ID that is not in the reference list adds nothing; the address simply
                ' skips the region part.
                v2 = XMLAddress.SelectSingleNode("meta/AddrRegionRoot/AddrRegion/OID[. ='" & aRegionID & "']")
                If Not v2 Is Nothing Then
                    v2 = v2.ParentNode
                    v = XMLAddress.SelectSingleNode("meta/AddrRegionKindRoot/AddrRegionKind/OID[. ='" & v2.SelectSingleNode("RegionKindID").InnerText & "']")  'OID вида региона
                    ' The default "%s" makes ReplaceFormat return the bare name when the region
                    ' kind cannot be found.
                    v3 = "%s"
                    If Not v Is Nothing Then 'если есть вид региона
                        v = v.ParentNode
                        v3 = v.SelectSingleNode("Format").InnerText  'формат вида текст
                    End If
                    ' A separator is added only when something is already present, so an address
                    ' with no postal index does not begin with ", ".
                    If GetAddress <> "" Then GetAddress &= ", "
                    GetAddress &= ReplaceFormat(v3, v2.SelectSingleNode("Name").InnerText) 'текст полного адреса
                End If
            End If

            If aLocalityID <> "" Then 'Населенный пункт
                v2 = XMLAddress.SelectSingleNode("meta/AddrLocalityRoot/AddrLocality/OID[. ='" & aLocalityID & "']")
                If Not v2 Is Nothing Then
                    v2 = v2.ParentNode
                    v = XMLAddress.SelectSingleNode("meta/AddrLocalityKindRoot/AddrLocalityKind/OID[. ='" & v2.SelectSingleNode("LocalityID").InnerText & "']")  'OID вида нас. пункта
                    ' As for the region, the bare name is used when no kind record or Format is
                    ' found.
                    v3 = "%s"
                    If Not v Is Nothing Then 'если есть вид нас. пункта
                        v = v.ParentNode
                        v3 = v.SelectSingleNode("Format").InnerText  'формат вида текст
                    End If
                    If GetAddress <> "" Then GetAddress &= ", "
                    GetAddress &= ReplaceFormat(v3, v2.SelectSingleNode("Name").InnerText) 'текст полного адреса
                End If
            End If

            If aStreetID <> "" Then 'Улица
                ' Streets follow the same two-step lookup: the street record by ID, then its kind
                ' record by StreetKindID for the Format text.
                v2 = XMLAddress.SelectSingleNode("meta/AddrStreetRoot/AddrStreet/OID[. ='" & aStreetID & "']")
                If Not v2 Is Nothing Then
                    v2 = v2.ParentNode
                    v = XMLAddress.SelectSingleNode("meta/AddrStreetKindRoot/AddrStreetKind/OID[. ='" & v2.SelectSingleNode("StreetKindID").InnerText & "']")  'OID вида улицы
                    v3 = "%s"
                    If Not v Is Nothing Then 'если есть вид улицы
                        v = v.ParentNode
                        v3 = v.SelectSingleNode("Format").InnerText  'формат вида текст
                    End If
                    If GetAddress <> "" Then GetAddress &= ", "
                    GetAddress &= ReplaceFormat(v3, v2.SelectSingleNode("Name").InnerText) 'текст полного адреса
                End If
            End If

            If aHouse <> "" Then 'Дом
                If GetAddress <> "" Then GetAddress &= ", "
                ' With house "5", building "2" and flat "7", the tail built here and below reads
                ' "д.5 2, кв.7".
                GetAddress &= "д." & aHouse 'текст полного адреса
            End If

            ' Building takes no comma. It is joined to the house number with a space, and if
            ' nothing precedes it the result starts with a space.
            If aBuilding <> "" Then GetAddress &= " " & aBuilding 'Строение

            If aCorpus <> "" Then
                If GetAddress <> "" Then GetAddress &= ", "
                GetAddress &= "корп." & aCorpus
            End If

            If aFlat <> "" Then
                If GetAddress <> "" Then GetAddress &= ", "
                GetAddress &= "кв." & aFlat
            End If

        End If

    End Function

    ''' <summary>
    ''' Copies aFormat one character at a time and replaces each "%s" pair with aText. For example,
    ''' "г. %s" with "Тверь" gives "г. Тверь". A "%" that is not followed by "s" is kept as is, so
    ''' "%%s" gives "%" followed by the text. An "s" with no "%" before it is also kept. An empty
    ''' format yields "".
    ''' </summary>
    Function ReplaceFormat(ByVal aFormat As String, ByVal aText As String) As String
        ReplaceFormat = ""
        Dim v As Integer
        For v = 0 To aFormat.Length - 1
            If aFormat(v) = "%" Then
                If v + 1 < aFormat.Length AndAlso aFormat(v + 1) = "s" Then
                    ReplaceFormat &= aText
                Else
                    ReplaceFormat &= aFormat(v)
                End If
            ElseIf aFormat(v) = "s" Then
                ' This "s" is the second half of a "%s" pair whose text was already appended at
                ' the "%", so nothing is added for it.
                If v > 0 AndAlso aFormat(v - 1) = "%" Then
                    ReplaceFormat = ReplaceFormat
                Else
                    ReplaceFormat &= aFormat(v)
                End If
            Else
                ReplaceFormat &= aFormat(v)
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns "balance / depreciated" from the cost entry with the latest valid date. The result
    ''' is "" when the object is not found or no entry has a usable date.
    ''' </summary>
    Function GetCost(ByVal aClass As String, ByVal aOID As String) As String
        GetCost = ""
        Dim v As XmlNode
        v = XMLOrg.SelectSingleNode("meta/" & aClass & "s/" & aClass & "/OID[. ='" & aOID & "']")
        If v Is Nothing Then Exit Function
        v = v.ParentNode
        Dim v2 As XmlNodeList
        v2 = v.SelectNodes("EstateCostOnDates/EstateCostOnDate")
        If v2 Is Nothing Then Exit Function
        Dim i As Integer
        Dim d As Date
        ' This floor means entries dated on or before 1 January 1950 can never be chosen.
        d = #1/1/1950#
        Dim dn As Date
        Dim dc As String
        For i = 0 To v2.Count - 1
            dc = v2.Item(i).Item("CostDate").InnerText
            ' IsDate and CDate parse using the current culture. Entries whose CostDate text is
            ' empty or not a date are skipped.
            If IsDate(dc) Then 'если дата указана
                dn = CDate(dc)
                ' The comparison is strict, so when several entries share the latest date, the
                ' first in document order wins.
                If d < dn Then
                    GetCost = v2.Item(i).Item("BalanceCostValue").InnerText
                    GetCost &= " / " & v2.Item(i).Item("DepreciatedCostValue").InnerText
                    d = dn
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Works on an estate node passed in, not on a class/OID lookup. Returns 0 when the node is
    ''' Nothing or no cadastre entry has a usable date after the 1950 floor.
    ''' </summary>
    Function GetCadCost(ByVal XMLEstate As XmlNode) As Double
        GetCadCost = 0
        If XMLEstate Is Nothing Then Exit Function
        Dim v As XmlNode
        Dim v2 As XmlNodeList
        v2 = XMLEstate.SelectNodes("CadastreCostOnDates/CadastreCostOnDate")
        If v2 Is Nothing Then Exit Function
        Dim i As Integer
        Dim d As Date
        d = #1/1/1950#
        Dim dn As Date
        Dim dc As String
        For i = 0 To v2.Count - 1
            v = v2.Item(i)
            dc = v.Item("CostDate").InnerText
            If IsDate(dc) Then 'если дата указана
                dn = CDate(dc)
                If d < dn Then
                    Dim vDbl As String = v.Item("CostValue").InnerText
                    ' CDbl parses with the current culture. Swapping "." for "," lets a value
                    ' stored as "1234.56" read as 1234.56 where the comma is the decimal
                    ' separator.
                    vDbl = vDbl.Replace(".", ",")
                    ' An empty CostValue keeps the earlier result while the date still advances.
                    ' With entries dated 2010 "100" and 2015 "", the result is 100.
                    If Not String.IsNullOrEmpty(vDbl) Then GetCadCost = CDbl(vDbl)
                    d = dn
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Uses the same selection rule as GetCadCost, so it reports the date of the entry that
    ''' GetCadCost ends on. CStr formats the date in the current culture.
    ''' </summary>
    Function GetCadDate(ByVal XMLEstate As XmlNode) As String
        GetCadDate = ""
        If XMLEstate Is Nothing Then Exit Function
        Dim v2 As XmlNodeList
        v2 = XMLEstate.SelectNodes("CadastreCostOnDates/CadastreCostOnDate")
        If v2 Is Nothing Then Exit Function
        Dim i As Integer
        Dim d As Date
        d = #1/1/1950#
        Dim dn As Date
        Dim dc As String
        For i = 0 To v2.Count - 1
            dc = v2.Item(i).Item("CostDate").InnerText
            If IsDate(dc) Then 'если дата указана
                dn = CDate(dc)
                If d < dn Then
                    d = dn
                    GetCadDate = CStr(dn)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Numeric form of the balance half of GetCost. Unlike GetCost, entries with an empty
    ''' BalanceCostValue are skipped entirely and do not advance the date. With 2010 "100" and 2015
    ''' "", the result is 100 and the 2015 entry is ignored.
    ''' </summary>
    Function GetCostEx(ByVal aClass As String, ByVal aOID As String) As Double
        GetCostEx = 0
        Dim v As XmlNode
        v = XMLOrg.SelectSingleNode("meta/" & aClass & "s/" & aClass & "/OID[. ='" & aOID & "']")
        If v Is Nothing Then Exit Function
        v = v.ParentNode
        Dim v2 As XmlNodeList
        v2 = v.SelectNodes("EstateCostOnDates/EstateCostOnDate")
        If v2 Is Nothing Then Exit Function
        Dim i As Integer
        Dim d As Date
        d = #1/1/1950#
        Dim dn As Date
        Dim dc As String
        Dim s As String
        For i = 0 To v2.Count - 1
            dc = v2.Item(i).SelectSingleNode("CostDate").InnerText
            s = v2.Item(i).Item("BalanceCostValue").InnerText
            ' The value check sits beside the date check, so only entries that have both a date
            ' and a balance can become the latest.
            If IsDate(dc) And s <> "" Then
                dn = CDate(dc)
                If d < dn Then
                    d = dn
                    s = s.Replace(".", ",")
                    If Not String.IsNullOrEmpty(s) Then GetCostEx = CDbl(s)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Same as GetCostEx but reads DepreciatedCostValue. An entry with a blank depreciated value is
    ''' skipped even when its balance is filled.
    ''' </summary>
    Function GetCostDEx(ByVal aClass As String, ByVal aOID As String) As Double
        GetCostDEx = 0
        Dim v As XmlNode
        v = XMLOrg.SelectSingleNode("meta/" & aClass & "s/" & aClass & "/OID[. ='" & aOID & "']")
        If v Is Nothing Then Exit Function
        v = v.ParentNode
        Dim v2 As XmlNodeList
        v2 = v.SelectNodes("EstateCostOnDates/EstateCostOnDate")
        If v2 Is Nothing Then Exit Function
        Dim i As Integer
        Dim d As Date
        d = #1/1/1950#
        Dim dn As Date
        Dim dc As String
        Dim s As String
        For i = 0 To v2.Count - 1
            ' v2.Item(i)("CostDate") uses the node's default indexer, the same child lookup as
            ' .Item("CostDate") in the other getters.
            dc = v2.Item(i)("CostDate").InnerText
            s = v2.Item(i).Item("DepreciatedCostValue").InnerText
            If IsDate(dc) And s <> "" Then
                dn = CDate(dc)
                If d < dn Then
                    d = dn
                    s = s.Replace(".", ",")
                    If Not String.IsNullOrEmpty(s) Then GetCostDEx = CDbl(s)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns the date of the entry GetCost picks. GetCostEx or GetCostDEx can pick an earlier
    ''' entry when the latest one has an empty value, so this date need not match their figures.
    ''' </summary>
    Function GetDate(ByVal aClass As String, ByVal aOID As String) As String
        GetDate = ""
        Dim v As XmlNode
        v = XMLOrg.SelectSingleNode("meta/" & aClass & "s/" & aClass & "/OID[. ='" & aOID & "']")
        If v Is Nothing Then Exit Function
        v = v.ParentNode
        Dim v2 As XmlNodeList
        v2 = v.SelectNodes("EstateCostOnDates/EstateCostOnDate")
        If v2 Is Nothing Then Exit Function
        Dim i As Integer
        Dim d As Date
        d = #1/1/1950#
        Dim dn As Date
        Dim dc As String
        For i = 0 To v2.Count - 1
            dc = v2.Item(i)("CostDate").InnerText
            If IsDate(dc) Then
                dn = CDate(dc)
                If d < dn Then
                    d = dn
                    GetDate = CStr(dn)
                End If
            End If
        Next
    End Function

    Private Sub ComboBox4_Enter(sender As Object, e As EventArgs) Handles ComboBox4.Enter
        ' Stores in the form-level LocInd the index that was selected at the moment the box gained
        ' focus.
        LocInd = ComboBox4.SelectedIndex
    End Sub

    Private Sub ПомощьToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПомощьToolStripMenuItem.Click
        ' The help file is opened twice: through the shell's file association and then through
        ' Shell, maximized. Any exception is caught and ignored.
        Try
            System.Diagnostics.Process.Start("file:///" & aPath & "/help.mht")
            Shell(aPath & "\help.mht", AppWinStyle.MaximizedFocus)
        Catch ex As Exception
            If ex Is Nothing Then
                Exit Sub
            End If
        End Try

        ' This block runs whether or not the first one succeeded. It opens help.doc in Word
        ' through late-bound COM automation, which needs Option Strict Off for the member calls on
        ' the Object.
        Try
            Dim wa As Object = CreateObject("Word.Application")
            wa.Visible = True
            wa.Documents.Open(aPath & "\help.doc")
        Catch ex As Exception
            If ex Is Nothing Then
                Exit Sub
            Else
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each grid's double-click reuses the matching edit button's handler, passing the mouse
    ''' arguments as its EventArgs.
    ''' </summary>
    Private Sub DGV_Building_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_Building.CellMouseDoubleClick
        btnBuildingEdit_Click(sender, e)
    End Sub

    Private Sub DGV_Barn_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_Barn.CellMouseDoubleClick
        Button5_Click(sender, e)
    End Sub

    Private Sub DGV_Communication_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_Communication.CellMouseDoubleClick
        Button8_Click(sender, e)
    End Sub

    Private Sub DGV_Transport_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_Transport.CellMouseDoubleClick
        Button11_Click(sender, e)
    End Sub

    Private Sub DGV_Stuff_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_Stuff.CellMouseDoubleClick
        Button14_Click(sender, e)
    End Sub

    Private Sub DGV_Apartment_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV_Apartment.CellMouseDoubleClick
        Button17_Click(sender, e)
    End Sub

    Private Sub DGV_Building_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_Building.CellFormatting
        ' Writes the 1-based row number into the row header, so row index 0 shows "1". The test on
        ' column 1 sets it once per row rather than once per formatted cell. Because RowIndex
        ' follows display order, the numbers follow any sorting.
        If e.ColumnIndex = 1 Then DGV_Building.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    Private Sub DGV_Stuff_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_Stuff.CellFormatting
        If e.ColumnIndex = 1 Then
            DGV_Stuff.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
            ' Unlike the other grids, the Stuff grid also left-aligns its header numbers.
            DGV_Stuff.Rows(e.RowIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If
    End Sub

    Private Sub DGV_Apartment_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_Apartment.CellFormatting
        If e.ColumnIndex = 1 Then DGV_Apartment.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    Private Sub DGV_Barn_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_Barn.CellFormatting
        If e.ColumnIndex = 1 Then DGV_Barn.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    Private Sub DGV_Communication_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_Communication.CellFormatting
        If e.ColumnIndex = 1 Then DGV_Communication.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    Private Sub DGV_Transport_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_Transport.CellFormatting
        If e.ColumnIndex = 1 Then DGV_Transport.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        My.Forms.Properties.ShowDialog()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        FindEdit.Text = ""
        ' Calls the search box's Leave handler directly so it reacts to the cleared text as if
        ' focus had left it.
        Me.FindEdit_Leave(Me.FindButton, EventArgs.Empty)
        ' The search and invalid-costs buttons stay disabled while LoadEstate runs, so none can
        ' start another action mid-reload, and are re-enabled afterwards.
        Me.FindButton.Enabled = False
        Me.ToolStripButton4.Enabled = False
        tsbtnInvalidCostsObjectsApply.Enabled = False
        tsbtnInvalidCostsObjectsDefault.Enabled = False
        Call LoadEstate()
        Me.FindButton.Enabled = True
        Me.ToolStripButton4.Enabled = True
        tsbtnInvalidCostsObjectsApply.Enabled = True
        tsbtnInvalidCostsObjectsDefault.Enabled = True
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Call LoadEstate()
    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub Label147_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label181_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        If DGV_EstateCharacteristic.CurrentRow Is Nothing Then Exit Sub
        ' Column 0 holds the record's OID. The grid row is removed only when DeleteRecord returns
        ' True, keeping the grid in step with the stored data.
        Dim v As Boolean = DeleteRecord("EstateCharacteristic", CStr(DGV_EstateCharacteristic.CurrentRow.Cells(0).Value), False, Nothing)
        If v Then DGV_EstateCharacteristic.Rows.Remove(DGV_EstateCharacteristic.CurrentRow)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' Empty aOID and copyOID put the shared default instance of the dialog into add mode. Text
        ' only sets its caption.
        EstateCharacteristicAddEditForm.aOID = ""
        EstateCharacteristicAddEditForm.copyOID = ""
        EstateCharacteristicAddEditForm.Text = "Добавление объекта"
        EstateCharacteristicAddEditForm.ShowDialog()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        If DGV_EstateCharacteristic.CurrentRow Is Nothing Then Exit Sub
        ' Edit mode is selected by passing the current row's OID from column 0 to the shared
        ' dialog instance.
        EstateCharacteristicAddEditForm.aOID = CStr(DGV_EstateCharacteristic.CurrentRow.Cells(0).Value)
        EstateCharacteristicAddEditForm.Text = "Редактирование объекта"
        EstateCharacteristicAddEditForm.ShowDialog()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        If DGV_EstateBalance.CurrentRow Is Nothing Then Exit Sub
        ' As with the other delete buttons, the row leaves the grid only after DeleteRecord
        ' reports success.
        Dim v As Boolean = DeleteRecord("EstateBalance", CStr(DGV_EstateBalance.CurrentRow.Cells(0).Value), False, Nothing)
        If v Then DGV_EstateBalance.Rows.Remove(DGV_EstateBalance.CurrentRow)
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        If DGV_EstateBalance.CurrentRow Is Nothing Then Exit Sub
        EstateBalanceAddEditForm.aOID = CStr(DGV_EstateBalance.CurrentRow.Cells(0).Value)
        EstateBalanceAddEditForm.Text = "Редактирование объекта"
        EstateBalanceAddEditForm.ShowDialog()
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        ' Clears both IDs on the shared dialog instance, which may still hold the values from the
        ' last record it showed.
        EstateBalanceAddEditForm.aOID = ""
        EstateBalanceAddEditForm.copyOID = ""
        EstateBalanceAddEditForm.Text = "Добавление объекта"
        EstateBalanceAddEditForm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs)
        Form19.aPath = aPath
        Form19.ShowDialog()
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        If DGV_EstateControlledBusiness.CurrentRow Is Nothing Then Exit Sub
        ' The first argument names the record kind for DeleteRecord. The OID again comes from
        ' column 0.
        Dim v As Boolean = DeleteRecord("EstateControlledBusiness", CStr(DGV_EstateControlledBusiness.CurrentRow.Cells(0).Value), False, Nothing)
        If v Then DGV_EstateControlledBusiness.Rows.Remove(DGV_EstateControlledBusiness.CurrentRow)
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        If DGV_EstateControlledBusiness.CurrentRow Is Nothing Then Exit Sub
        ' Reuses the shared dialog instance, so its aOID is overwritten with the selected row's
        ' OID each time.
        EstateControlledBusinessAddEditForm.aOID = CStr(DGV_EstateControlledBusiness.CurrentRow.Cells(0).Value)
        EstateControlledBusinessAddEditForm.Text = "Редактирование объекта"
        EstateControlledBusinessAddEditForm.ShowDialog()
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        ' Same add-mode setup as the other add buttons: both IDs empty on the shared instance.
        EstateControlledBusinessAddEditForm.aOID = ""
        EstateControlledBusinessAddEditForm.copyOID = ""
        EstateControlledBusinessAddEditForm.Text = "Добавление объекта"
        EstateControlledBusinessAddEditForm.ShowDialog()
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        If DGV_Funds.CurrentRow Is Nothing Then Exit Sub
        ' Edit goes through the default FormEstateFunds instance, while adding creates its own
        ' instance below.
        FormEstateFunds.aOID = CStr(DGV_Funds.CurrentRow.Cells(0).Value)
        FormEstateFunds.Text = "Редактирование объекта"
        FormEstateFunds.ShowDialog()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' A new fund opens in a fresh dialog: the shared one still holds the last fund shown.
        Dim f As New FormEstateFunds
        f.aOID = ""
        f.copyOID = ""
        f.Text = "Добавление объекта"
        f.ShowDialog()
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        If DGV_Funds.CurrentRow Is Nothing Then Exit Sub
        ' Deletes the fund record by its column-0 OID and drops the grid row only when that
        ' succeeds.
        Dim v As Boolean = DeleteRecord("EstateFunds", CStr(DGV_Funds.CurrentRow.Cells(0).Value), False, Nothing)
        If v Then DGV_Funds.Rows.Remove(DGV_Funds.CurrentRow)
    End Sub

    Private Sub cbOktmo_Leave(sender As Object, e As EventArgs) Handles cbOktmo.Leave
        If cbOktmo.SelectedIndex = -1 Then cbOktmo.Text = "" 'если введенный код не найден, очищаем поле ввода
    End Sub

    Private Sub miImportCard_Click(sender As Object, e As EventArgs) Handles miImportCard.Click
        ' The main menu item imports the base card type. The other ImportCardType values choose
        ' specialised importers below.
        ImportCardFromExcel(ImportCardType.Main)
    End Sub

    ''' <summary>
    ''' Precondition: unsaved organisation edits must pass CheckText and save successfully, or the
    ''' import is abandoned with no file dialog. Saving first puts the edits into Org.xml before
    ''' that file is handed to the importer's writer.
    ''' </summary>
    Private Sub ImportCardFromExcel(cardType As ImportCardType)

        If OrgIsEdited Then
            If Not CheckText() Then
                GetCheckFieldsMessage()
                Return
            Else
                If Not SaveOrg() Then
                    Return
                End If
            End If
        End If

        If ofdImportCard.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim locCanImport As Boolean = False
            Dim locPathToData As String = aPath & "\Data\Org.xml"
            Dim locPathToHistoryData As String = aPath & "\Data\History.xml"
            Dim locPathToExcelFile As String = ofdImportCard.FileName
            Dim locTypeSelector As ITypeSelector = New EstateCardTypeSelector()
            Dim locImporter As EstateCardImport.Importer
            ' Main uses the base Importer, Purchase reuses the same EstateCardWriter, and
            ' ChangeCost and Leave have writers of their own. All write to Org.xml and History.xml
            ' under aPath. An unknown type throws before any importer is created, so the Finally
            ' below is not involved.
            Select Case cardType
                Case ImportCardType.ChangeCost
                    locImporter = New ChangeCostImporter(locPathToExcelFile, New ChangeCostWriter(locPathToData, locPathToHistoryData), locTypeSelector)
                Case ImportCardType.Leave
                    locImporter = New LeaveImporter(locPathToExcelFile, New LeaveWriter(locPathToData, locPathToHistoryData), locTypeSelector)
                Case ImportCardType.Purchase
                    locImporter = New PurchaseImporter(locPathToExcelFile, New EstateCardWriter(locPathToData, locPathToHistoryData), locTypeSelector)
                Case ImportCardType.Main
                    locImporter = New EstateCardImport.Importer(locPathToExcelFile, New EstateCardWriter(locPathToData, locPathToHistoryData), locTypeSelector)
                Case Else
                    Throw New NotSupportedException()
            End Select
            ' The outer Finally disposes the importer on every path, including the Return after an
            ' error message. The inner Catch reports the failure, appending the inner exception's
            ' message directly after the outer one when there is one.
            Try
                Try
                    locCanImport = locImporter.Import()
                    ShowLogging()
                Catch ex As Exception
                    If ex IsNot Nothing Then
                        If ex.InnerException Is Nothing Then
                            MessageBox.Show(ex.Message, "Карты учета", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            MessageBox.Show(ex.Message & ex.InnerException.Message, "Карты учета", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        Return
                    End If
                End Try
            Finally
                locImporter.Dispose()
            End Try

            ' locCanImport stays False when Import returns False or throws, so the success message
            ' and ReloadData appear only after a completed import.
            If locCanImport = True Then
                MessageBox.Show("Импорт завершен успешно")
                ReloadData()
            End If

        End If

    End Sub

End Class
