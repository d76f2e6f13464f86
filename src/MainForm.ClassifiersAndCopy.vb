' Drains the in-memory log queue into a LogDS dataset and shows it in a modal log window. Keeps
' masked classifier text boxes in step with their combo boxes. Opens add, edit and copy dialogs
' for the estate object grids, each keyed by the OID in the grid's first cell. Copies each
' object's latest cost record to a chosen date inside XMLOrg, and handles grid numbering, header
' sizing and focus. Copy handlers call SaveOrg after their dialog closes; the cost-on-date copy
' saves before and after changing XMLOrg, then calls LoadEstate to rebuild the grids from it.
Imports EstateCardImport
Imports System.Xml
Imports NLog
Imports NLog.Targets
Imports System.Text.RegularExpressions
Imports ImapX
Imports ImapX.Enums
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports FluentFTP

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties CardWriter.LogTarget's queue while holding a lock on its SyncRoot, turning each
    ''' LogEventInfo into a LogDS row. Entries are dequeued, so each one is shown only once. The
    ''' window opens only if the queue held at least one entry. The lock stays held until the window
    ''' closes, so any other code locking the same SyncRoot waits until then.
    ''' </summary>
    Private Sub ShowLogging()
        Dim memory As MemoryQueue = CardWriter.LogTarget
        Dim logData As New LogDS
        ' Declared outside the loop. A row whose number does not parse gets no RowNum, so it keeps
        ' the column's default.
        Dim rowNum As Long
        If memory IsNot Nothing Then
            SyncLock memory.Logs.SyncRoot
                If memory.Logs.Count > 0 Then
                    Dim log As LogEventInfo
                    While memory.Logs.Count > 0
                        log = CType(memory.Logs.Dequeue(), LogEventInfo)

                        Dim row As LogDS.LogsRow = logData.Logs.NewLogsRow
                        ' Debug and Trace fall into an empty case, so those rows keep no
                        ' LevelCaption. Every other NLog level gets a Russian caption.
                        Select Case log.Level
                            Case LogLevel.Error
                                row.LevelCaption = "Ошибка"
                            Case LogLevel.Fatal
                                row.LevelCaption = "Критическая ошибка"
                            Case LogLevel.Debug, LogLevel.Trace
                            Case LogLevel.Info
                                row.LevelCaption = "Сообщение"
                            Case LogLevel.Off
                                row.LevelCaption = "Выкл"
                            Case LogLevel.Warn
                                row.LevelCaption = "Предупреждение"
                        End Select

                        Dim message As String
                        Dim m As Match
                        message = log.FormattedMessage
                        ' The part of the message matched by RowRegex is removed from the shown
                        ' text. RowNumRegex then runs only on that matched part, and its match
                        ' becomes RowNum when it parses as an integer.
                        m = CardWriter.RowRegex.Match(message)
                        If m IsNot Nothing Then
                            ' Replace removes every RowRegex match, but the row number comes only
                            ' from the first match, m.
                            message = CardWriter.RowRegex.Replace(message, "")
                            Dim mNum As Match = CardWriter.RowNumRegex.Match(m.Value)
                            If mNum IsNot Nothing Then
                                If Integer.TryParse(mNum.Value, rowNum) Then
                                    row.RowNum = rowNum
                                End If
                            End If
                        End If

                        ' The numeric NLog ordinal is kept next to the caption, so rows at Debug
                        ' or Trace still carry a level value.
                        row.Level = log.Level.Ordinal
                        row.Date = log.TimeStamp
                        row.Message = message
                        logData.Logs.AddLogsRow(row)
                    End While

                    ' Modal and disposed once it closes. The dataset is handed over through the
                    ' logDS field before ShowDialog.
                    Dim logWindow As New LogForm
                    logWindow.logDS = logData
                    logWindow.ShowDialog()
                    logWindow.Dispose()
                End If
            End SyncLock
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected item's Value into mtbOkatoValue. When nothing is selected or the Value
    ''' is empty, it clears only the combo text and leaves the masked box unchanged.
    ''' </summary>
    Private Sub cbOkato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbOkato.SelectedIndexChanged
        If cbOkato.SelectedIndex <> -1 Then
            If Not String.IsNullOrEmpty(cbOkato.SelectedItem.Value) Then
                mtbOkatoValue.Text = cbOkato.SelectedItem.Value
            Else
                cbOkato.Text = ""
            End If
        Else
            cbOkato.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Linear search of StatInfoList that returns the first entry matching all three keys, or
    ''' Nothing if none matches. And is not short-circuiting, so all three comparisons run for every
    ''' entry.
    ''' </summary>
    Private Function FindStatInfo(ByVal rootName As String, ByVal nodeName As String, ByVal id As String) As StatInfo
            For i As Integer = 0 To StatInfoList.Count - 1
                Dim info As StatInfo = StatInfoList(i)
                If info.NodeName = nodeName And info.RootName = rootName And info.ID = id Then Return info
            Next
            Return Nothing
    End Function

    ''' <summary>
    ''' Unlike the other classifier combos, this item's Value is an ID rather than the code itself.
    ''' The code comes from the StatInfo entry under root "OrgStat" and node "Oktmo". If no entry is
    ''' found, mtbOktmoValue keeps its old text.
    ''' </summary>
    Private Sub cbOktmo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbOktmo.SelectedIndexChanged
        If cbOktmo.SelectedIndex <> -1 AndAlso Not String.IsNullOrEmpty(cbOktmo.SelectedItem.Value) Then
            Dim info = FindStatInfo("OrgStat", "Oktmo", cbOktmo.SelectedItem.Value)
            If info IsNot Nothing Then
                mtbOktmoValue.Text = info.Code
            End If
        End If
    End Sub

    ''' <summary>
    ''' For this combo and the two below, the item's Value is copied as is. Clearing the selection
    ''' or picking an item with an empty Value leaves the masked box unchanged.
    ''' </summary>
    Private Sub cbOkved_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbOkved.SelectedIndexChanged
        If cbOkved.SelectedIndex <> -1 AndAlso Not String.IsNullOrEmpty(cbOkved.SelectedItem.Value) Then
            mtbOkvedValue.Text = cbOkved.SelectedItem.Value
        End If
    End Sub

    Private Sub cbOkonh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbOkonh.SelectedIndexChanged
        If cbOkonh.SelectedIndex <> -1 AndAlso Not String.IsNullOrEmpty(cbOkonh.SelectedItem.Value) Then
            mtbOkonhValue.Text = cbOkonh.SelectedItem.Value
        End If
    End Sub

    Private Sub cbOkfs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbOkfs.SelectedIndexChanged
        If cbOkfs.SelectedIndex <> -1 AndAlso Not String.IsNullOrEmpty(cbOkfs.SelectedItem.Value) Then
            mtbOkfsValue.Text = cbOkfs.SelectedItem.Value
        End If
    End Sub

    Private Sub cbOkopf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbOkopf.SelectedIndexChanged
        If cbOkopf.SelectedIndex <> -1 AndAlso Not String.IsNullOrEmpty(cbOkopf.SelectedItem.Value) Then
            mtbOkopf.Text = cbOkopf.SelectedItem.Value
        End If
    End Sub

    ''' <summary>
    ''' Uses the default form instance, not a new one. Every property that drives the dialog is
    ''' therefore reset here, because values from the previous use would otherwise carry over. An
    ''' empty aOID together with a copyOID taken from the first cell opens the dialog in copy mode.
    ''' </summary>
    Private Sub btnCopyBarn_Click(sender As Object, e As EventArgs) Handles btnCopyBarn.Click
        If DGV_Barn.CurrentRow Is Nothing Then Exit Sub
        With BarnAddEditForm
            .aOID = String.Empty
            .copyOID = DGV_Barn.CurrentRow.Cells(0).Value
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
        End With
        ' Runs however the dialog was closed, so XMLOrg is saved even when the copy is cancelled.
        SaveOrg()
    End Sub

    Private Sub btnCopyCommunication_Click(sender As Object, e As EventArgs) Handles btnCopyCommunication.Click
        If DGV_Communication.CurrentRow Is Nothing Then Exit Sub
        With CommunicationAddEditFrom
            .aOID = String.Empty
            .copyOID = DGV_Communication.CurrentRow.Cells(0).Value
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
        End With
        ' SaveOrg's result is ignored here. The empty If only makes the call.
        If Not SaveOrg() Then
        End If
    End Sub

    ''' <summary>
    ''' Same copy sequence as the barn grid, on the transport grid and the TransportAddEditForm
    ''' default instance.
    ''' </summary>
    Private Sub btnCopyTransport_Click(sender As Object, e As EventArgs) Handles btnCopyTransport.Click
        If DGV_Transport.CurrentRow Is Nothing Then Exit Sub
        With TransportAddEditForm
            .aOID = String.Empty
            .copyOID = DGV_Transport.CurrentRow.Cells(0).Value
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
        End With
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub btnCopyStuff_Click(sender As Object, e As EventArgs) Handles btnCopyStuff.Click
        If DGV_Stuff.CurrentRow Is Nothing Then Exit Sub
        With StuffAddEditForm
            .aOID = String.Empty
            .copyOID = DGV_Stuff.CurrentRow.Cells(0).Value
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
        End With
        If Not SaveOrg() Then
        End If
    End Sub

    ''' <summary>
    ''' Same copy sequence as the barn grid, for apartments. The default instance is reused and not
    ''' disposed.
    ''' </summary>
    Private Sub btnCopyApartment_Click(sender As Object, e As EventArgs) Handles btnCopyApartment.Click
        If DGV_Apartment.CurrentRow Is Nothing Then Exit Sub
        With ApartmentAddEditForm
            .aOID = String.Empty
            .copyOID = DGV_Apartment.CurrentRow.Cells(0).Value
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
        End With
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub btnCopyBuilding_Click(sender As Object, e As EventArgs) Handles btnCopyBuilding.Click
        If DGV_Building.CurrentRow Is Nothing Then Exit Sub
        With BuildingAddEditForm
            .aOID = String.Empty
            .copyOID = DGV_Building.CurrentRow.Cells(0).Value
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .ShowDialog()
        End With
        If Not SaveOrg() Then
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. The date dialog must return OK with a value, and the first SaveOrg must
    ''' succeed, before XMLOrg is touched. All eleven categories are then copied. A second SaveOrg
    ''' stores the result, and LoadEstate rebuilds the grids from XMLOrg.
    ''' </summary>
    Private Sub miCopyCostOnDate_Click(sender As Object, e As EventArgs) Handles miCopyCostOnDate.Click
        Dim dateForm As New CopyCostOnDateForm
        If dateForm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Not dateForm.DateValue.HasValue Then Exit Sub

        If Not SaveOrg() Then
            Exit Sub
        End If

        ProgressBar1.Visible = True
        lblStatus.Text = "Копирование"
        ' Lets the progress bar and status text paint before the long, synchronous copy starts on
        ' the UI thread.
        Application.DoEvents
        CopyCostOnDate("meta/Buildings/Building", dateForm.DateValue.Value)
        CopyCostOnDate("meta/Apartments/Apartment", dateForm.DateValue.Value)
        CopyCostOnDate("meta/Barns/Barn", dateForm.DateValue.Value)
        CopyCostOnDate("meta/Communications/Communication", dateForm.DateValue.Value)
        CopyCostOnDate("meta/Transports/Transport", dateForm.DateValue.Value)
        CopyCostOnDate("meta/Stuffs/Stuff", dateForm.DateValue.Value)
        CopyCostOnDate("meta/UnderConstructions/UnderConstruction", dateForm.DateValue.Value)
        CopyCostOnDate("meta/IntellectualPropertyItems/IntellectualPropertyItem", dateForm.DateValue.Value)
        CopyCostOnDate("meta/MotorRoads/MotorRoad", dateForm.DateValue.Value)
        ' Lots and lot parts keep their history under CadastreCostOnDates, so they use the
        ' cadastre variant. The other nine categories use EstateCostOnDates.
        CopyCadCostOnDate("meta/Lots/Lot", dateForm.DateValue.Value)
        CopyCadCostOnDate("meta/LotParts/LotPart", dateForm.DateValue.Value)
        ProgressBar1.Visible = False
        Application.DoEvents
        SaveOrg()
        LoadEstate()
        MsgBox("Стоимости скопированы.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' For each object under path, it finds the EstateCostOnDate with the latest parseable
    ''' CostDate, deep-clones it and appends the clone to the same parent with the new date. For
    ''' example, with records 01.01.2020, an unparseable one and 01.03.2021, only the 2021 record is
    ''' cloned. Objects with no parseable date get nothing. Running again appends another clone of
    ''' whichever record is now latest.
    ''' </summary>
    Private Sub CopyCostOnDate(ByVal path As String, ByVal newDate As DateTime)
        Dim nodeList = XMLOrg.SelectNodes(path)
        Dim stepProgress As Integer = 0
        For Each node As XmlNode In nodeList
            Dim costHistoryList = node.SelectNodes("EstateCostOnDates/EstateCostOnDate")
            Dim maxCostDate As DateTime = DateTime.MinValue
            Dim maxCostNode As XmlNode = Nothing
            For Each costNode As XmlNode In costHistoryList
                ' Each cost record must have a CostDate child. Item returns Nothing otherwise, and
                ' InnerText then throws.
                Dim s As String = costNode.Item("CostDate").InnerText
                If IsDate(s) Then
                    Dim costDate As DateTime = CDate(s)
                    ' Compare must be strictly less than zero, so among equal latest dates the
                    ' first one in document order wins.
                    If DateTime.Compare(maxCostDate, costDate) < 0 Then
                        maxCostDate = costDate
                        maxCostNode = costNode
                    End If
                End If
            Next

            If maxCostNode IsNot Nothing Then
                Dim newCostNode As XmlNode = maxCostNode.CloneNode(True)
                ' newDate becomes text through VB's implicit date-to-string conversion in the
                ' current culture. IsDate and CDate read it back in that same culture.
                newCostNode.Item("CostDate").InnerText = newDate
                ' The clone is marked as a copy and as unmodified. The clone must already have
                ' IsCopy and IsModified children, or these assignments throw.
                newCostNode.Item("IsCopy").InnerText = "1"
                newCostNode.Item("IsModified").InnerText = "0"
                maxCostNode.ParentNode.AppendChild(newCostNode)
            End If

            ' Counts objects only to call DoEvents on every fifth one, for example after objects 5
            ' and 10. The counter restarts with each call.
            stepProgress += 1
            If stepProgress Mod 5 = 0 Then
                Application.DoEvents
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same latest-record cloning as CopyCostOnDate, but it reads
    ''' CadastreCostOnDates/CadastreCostOnDate. It applies the same CostDate, IsCopy and IsModified
    ''' rules.
    ''' </summary>
    Private Sub CopyCadCostOnDate(ByVal path As String, ByVal newDate As DateTime)
        Dim nodeList = XMLOrg.SelectNodes(path)
        Dim stepProgress As Integer = 0
        For Each node As XmlNode In nodeList
            Dim costHistoryList = node.SelectNodes("CadastreCostOnDates/CadastreCostOnDate")
            Dim maxCostDate As DateTime = DateTime.MinValue
            Dim maxCostNode As XmlNode = Nothing
            For Each costNode As XmlNode In costHistoryList
                Dim s As String = costNode.Item("CostDate").InnerText
                If IsDate(s) Then
                    Dim costDate As DateTime = CDate(s)
                    If DateTime.Compare(maxCostDate, costDate) < 0 Then
                        maxCostDate = costDate
                        maxCostNode = costNode
                    End If
                End If
            Next

            If maxCostNode IsNot Nothing Then
                Dim newCostNode As XmlNode = maxCostNode.CloneNode(True)
                newCostNode.Item("CostDate").InnerText = newDate
                newCostNode.Item("IsCopy").InnerText = "1"
                newCostNode.Item("IsModified").InnerText = "0"
                maxCostNode.ParentNode.AppendChild(newCostNode)
            End If

            stepProgress += 1
            If stepProgress Mod 5 = 0 Then
                Application.DoEvents
            End If
        Next
    End Sub
    Private Sub miImportPurchase_Click(sender As Object, e As EventArgs) Handles miImportPurchase.Click
        ImportCardFromExcel(ImportCardType.Purchase)
    End Sub

    ''' <summary>
    ''' The grid row is removed only when DeleteRecord returns True, so a refused or failed delete
    ''' leaves the grid unchanged.
    ''' </summary>
    Private Sub btnDeleteLot_Click(sender As Object, e As EventArgs) Handles btnDeleteLot.Click
        If DGV_Lot.CurrentRow Is Nothing Then Return
        If DeleteRecord("Lot", DGV_Lot.CurrentRow.Cells(0).Value, False, L_Lot_Stat) Then
            DGV_Lot.Rows.Remove(DGV_Lot.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Uses a fresh instance, disposed after closing. Node is Nothing because no existing element
    ''' backs a new lot.
    ''' </summary>
    Private Sub btnAddLot_Click(sender As Object, e As EventArgs) Handles btnAddLot.Click
        Dim f As New LotAddEditForm
        With f
            .aOID = ""
            .copyOID = ""
            .IsRefreshStats = True
            .Text = "Добавление объекта"
            .ParamCount = 1
            .Node = Nothing
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Edit mode comes from passing the row's OID as aOID. IsRefreshStats is False here, while add
    ''' and copy set it to True.
    ''' </summary>
    Private Sub btnEditLot_Click(sender As Object, e As EventArgs) Handles btnEditLot.Click
        If DGV_Lot.CurrentRow Is Nothing Then Exit Sub
        Dim OID As String = DGV_Lot.CurrentRow.Cells(0).Value
        Dim f As New LotAddEditForm
        With f
            .IsRefreshStats = False
            .aOID = OID
            .copyOID = ""
            .Text = "Редактирование объекта"
            ' This XPath selects the OID child element, not the Lot element, whose text equals the
            ' grid value. It gives Nothing when no lot has that OID.
            .Node = XMLOrg.SelectSingleNode("meta/Lots/Lot/OID[. ='" & OID & "']")
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Writes 1-based row numbers into the row header, so row index 0 shows "1". It fires only when
    ''' column 1 formats, so each row sets its header once per formatting pass, and the numbers
    ''' follow display order after sorting.
    ''' </summary>
    Private Sub DGV_Lot_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_Lot.CellFormatting
        If e.ColumnIndex = 1 Then
            DGV_Lot.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Copies through the default LotAddEditForm instance, and passes both copyOID and the OID node
    ''' of the source lot.
    ''' </summary>
    Private Sub btnCopyLot_Click(sender As Object, e As EventArgs) Handles btnCopyLot.Click
        If DGV_Lot.CurrentRow Is Nothing Then Exit Sub
        Dim OID As String = DGV_Lot.CurrentRow.Cells(0).Value
        With LotAddEditForm
            .aOID = String.Empty
            .copyOID = OID
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .Node = XMLOrg.SelectSingleNode("meta/Lots/Lot/OID[. ='" & OID & "']")
            .ShowDialog()
        End With
        If Not SaveOrg() Then
        End If
    End Sub

    ''' <summary>
    ''' Reuses the edit handler, which acts on CurrentRow rather than on the clicked cell in e.
    ''' </summary>
    Private Sub DGV_Lot_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV_Lot.CellMouseDoubleClick
        btnEditLot_Click(sender, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Unlike adding a lot, this uses the default instance and does not dispose it, so the
    ''' properties set here carry over to its next use.
    ''' </summary>
    Private Sub btnAddLotPart_Click(sender As Object, e As EventArgs) Handles btnAddLotPart.Click
        With LotPartAddEditForm
            .aOID = ""
            .copyOID = ""
            .IsRefreshStats = True
            .Text = "Добавление объекта"
            .ParamCount = 1
            .Node = Nothing
            .ShowDialog()
        End With
    End Sub

    Private Sub btnEditLotPart_Click(sender As Object, e As EventArgs) Handles btnEditLotPart.Click
        If DGV_LotPart.CurrentRow Is Nothing Then Exit Sub
        Dim OID As String = DGV_LotPart.CurrentRow.Cells(0).Value
        Dim f As New LotPartAddEditForm
        With f
            .IsRefreshStats = False
            .aOID = OID
            .copyOID = ""
            .Text = "Редактирование объекта"
            .Node = XMLOrg.SelectSingleNode("meta/LotParts/LotPart/OID[. ='" & OID & "']")
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub btnDeleteLotPart_Click(sender As Object, e As EventArgs) Handles btnDeleteLotPart.Click
        If DGV_LotPart.CurrentRow Is Nothing Then Return
        If DeleteRecord("LotPart", DGV_LotPart.CurrentRow.Cells(0).Value, False, L_LotPart_Stat) Then
            DGV_LotPart.Rows.Remove(DGV_LotPart.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other copy handlers, this one creates and disposes its own dialog instance before
    ''' calling SaveOrg.
    ''' </summary>
    Private Sub btnCopyLotPart_Click(sender As Object, e As EventArgs) Handles btnCopyLotPart.Click
        If DGV_LotPart.CurrentRow Is Nothing Then Exit Sub
        Dim OID As String = DGV_LotPart.CurrentRow.Cells(0).Value
        Dim f As New LotPartAddEditForm
        With f
            .aOID = String.Empty
            .copyOID = OID
            .IsRefreshStats = True
            .Text = "Копирование объекта"
            .ParamCount = 1
            .Node = XMLOrg.SelectSingleNode("meta/LotParts/LotPart/OID[. ='" & OID & "']")
            .ShowDialog()
            .Dispose()
        End With
        If Not SaveOrg() Then
        End If
    End Sub

    Private Sub DGV_LotPart_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV_LotPart.CellMouseDoubleClick
        btnEditLotPart_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub DGV_LotPart_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_LotPart.CellFormatting
        If e.ColumnIndex = 1 Then
            DGV_LotPart.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()
        End If
    End Sub

    Private Sub DGV_UnderConstruction_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_UnderConstruction.CellFormatting
        If e.ColumnIndex = 1 Then
            DGV_UnderConstruction.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Selecting fires before the new page shows. The chosen page's grids have their row heights
    ''' refitted and get focus. These indexes are tied to the tab order, so reordering tabs means
    ''' updating them. Page 0 has nothing done.
    ''' </summary>
    Private Sub TabControl1_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Selecting
        ' Page 1 holds four grids. Each gets refitted and selected in turn, so focus ends on
        ' DGV_Funds.
        If e.TabPageIndex = 1 Then
            DGV_EstateBalance.AutoResizeRows()
            DGV_EstateBalance.Select()
        End If
        If e.TabPageIndex = 1 Then
            DGV_EstateCharacteristic.AutoResizeRows()
            DGV_EstateCharacteristic.Select()
        End If
        If e.TabPageIndex = 1 Then
            DGV_EstateControlledBusiness.AutoResizeRows()
            DGV_EstateControlledBusiness.Select()
        End If
        If e.TabPageIndex = 1 Then
            DGV_Funds.AutoResizeRows()
            DGV_Funds.Select()
        End If

        If e.TabPageIndex = 2 Then
            DGV_Building.AutoResizeRows()
            DGV_Building.Select()
        End If
        If e.TabPageIndex = 3 Then
            DGV_Apartment.AutoResizeRows()
            DGV_Apartment.Select()
        End If
        If e.TabPageIndex = 4 Then
            DGV_Barn.AutoResizeRows()
            DGV_Barn.Select()
        End If
        If e.TabPageIndex = 5 Then
            DGV_Communication.AutoResizeRows()
            DGV_Communication.Select()
        End If
        If e.TabPageIndex = 6 Then
            DGV_Transport.AutoResizeRows()
            DGV_Transport.Select()
        End If
        If e.TabPageIndex = 7 Then
            DGV_Stuff.AutoResizeRows()
            DGV_Stuff.Select()
        End If
        If e.TabPageIndex = 8 Then
            DGV_Lot.AutoResizeRows()
            DGV_Lot.Select()
        End If
        If e.TabPageIndex = 9 Then
            DGV_LotPart.AutoResizeRows()
            DGV_LotPart.Select()
        End If
        If e.TabPageIndex = 10 Then
            DGV_UnderConstruction.AutoResizeRows()
            DGV_UnderConstruction.Select()
        End If
    End Sub

    ''' <summary>
    ''' Widens the row header to fit the numbers written in CellFormatting, for example when a grid
    ''' goes from 9 to 10 rows. It runs on every paint and is skipped when the grid has no rows.
    ''' </summary>
    Private Sub DGV_Stuff_Paint(sender As Object, e As PaintEventArgs) Handles DGV_Stuff.Paint
        If DGV_Stuff.Rows.Count > 0 Then DGV_Stuff.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DGV_Building_Paint(sender As Object, e As PaintEventArgs) Handles DGV_Building.Paint
        If DGV_Building.Rows.Count > 0 Then DGV_Building.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DGV_Apartment_Paint(sender As Object, e As PaintEventArgs) Handles DGV_Apartment.Paint
        If DGV_Apartment.Rows.Count > 0 Then DGV_Apartment.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DGV_Barn_Paint(sender As Object, e As PaintEventArgs) Handles DGV_Barn.Paint
        If DGV_Barn.Rows.Count > 0 Then DGV_Barn.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DGV_Communication_Paint(sender As Object, e As PaintEventArgs) Handles DGV_Communication.Paint
        If DGV_Communication.Rows.Count > 0 Then DGV_Communication.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DGV_Transport_Paint(sender As Object, e As PaintEventArgs) Handles DGV_Transport.Paint
        If DGV_Transport.Rows.Count > 0 Then DGV_Transport.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DGV_Lot_Paint(sender As Object, e As PaintEventArgs) Handles DGV_Lot.Paint
        If DGV_Lot.Rows.Count > 0 Then DGV_Lot.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DGV_LotPart_Paint(sender As Object, e As PaintEventArgs) Handles DGV_LotPart.Paint
        If DGV_LotPart.Rows.Count > 0 Then DGV_LotPart.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    ''' <summary>
    ''' Reuses the edit handler, which reads CurrentRow, so a double-click edits the current row.
    ''' </summary>
    Private Sub DGV_UnderConstruction_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV_UnderConstruction.CellMouseDoubleClick
        btnEditUnderConstruction_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub DGV_UnderConstruction_Paint(sender As Object, e As PaintEventArgs) Handles DGV_UnderConstruction.Paint
        If DGV_UnderConstruction.Rows.Count > 0 Then DGV_UnderConstruction.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    ''' <summary>
    ''' With New creates a temporary dialog that exists only inside this block and is disposed once
    ''' it closes.
    ''' </summary>
    Private Sub btnAddUnderConstruction_Click(sender As Object, e As EventArgs) Handles btnAddUnderConstruction.Click
        With New UnderConstructionAddEditForm
            .aOID = ""
            .copyOID = ""
            .IsRefreshStats = True
            .Text = "Добавление объекта"
            .ParamCount = 1
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Unlike lot editing, no Node is passed. The dialog receives only the OID through aOID.
    ''' </summary>
    Private Sub btnEditUnderConstruction_Click(sender As Object, e As EventArgs) Handles btnEditUnderConstruction.Click
        If DGV_UnderConstruction.CurrentRow Is Nothing Then Exit Sub
        Dim OID As String = DGV_UnderConstruction.CurrentRow.Cells(0).Value
        Dim f As New UnderConstructionAddEditForm
        With f
            .IsRefreshStats = False
            .aOID = OID
            .copyOID = ""
            .Text = "Редактирование объекта"
            .ShowDialog()
            .Dispose()
        End With
    End Sub

End Class
