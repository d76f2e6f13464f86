' Implements the main form's card-level commands: starting a new card, editing and deleting
' apartments from their grid, building the printable registries, and the quick search box.
' Starting a new card archives the Data folder, then overwrites Org.xml and History.xml with the
' default copies and reloads. ShowPrintReport walks every registry section of the loaded XMLOrg
' document and fills the form's f_ lists and Total fields. It opens PrintCardForm only after all
' of them are rebuilt. The search box uses a gray fore colour to mark its hint text, and
' FindButton_Click and FindEdit_Enter both rely on that colour to tell the hint from real input.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'коллекции, в которые помещаются данные из XML

    'переменные для хранения значений аналитики

    Private Sub UpdateFilesBeforeUnload(path As String)
        ' Deletes the meta/UnloadCardType element from Org.xml in the given folder and saves only
        ' when that element existed, so a file without it is never rewritten.
        Dim headDoc As New System.Xml.XmlDocument
        ' The Using block closes the read stream before Save reopens the same path for writing;
        ' holding it open would make the save fail on a locked file.
        Using fs As System.IO.FileStream = System.IO.File.OpenRead(path & "\" & "Org.xml")
            headDoc.Load(fs)
        End Using
        Dim root As System.Xml.XmlNode = headDoc.SelectSingleNode("meta")
        ' A file whose root is not "meta" is left untouched.
        If root Is Nothing Then Exit Sub
        Dim UnloadCardType As System.Xml.XmlNode = root.SelectSingleNode("UnloadCardType")
        If UnloadCardType IsNot Nothing Then
            root.RemoveChild(UnloadCardType)
            headDoc.Save(path & "\" & "Org.xml")
        End If
    End Sub

    Private Sub СоздатьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СоздатьToolStripMenuItem.Click
        ' As LoadFile: an edited card is offered for saving and the current Data is archived first.
        If OrgIsEdited Then
            ' Cancel aborts the whole command. Yes continues only if CheckText passes and SaveOrg
            ' succeeds, otherwise nothing is archived or replaced. No falls through and discards
            ' the edits.
            Select Case MsgBox("Данные изменены! Сохранить?", vbQuestion + vbYesNoCancel)
                Case vbCancel : Exit Sub
                Case vbYes
                    If Not CheckText() Then
                        GetCheckFieldsMessage()
                        Exit Sub
                    End If
                    If Not SaveOrg() Then Exit Sub
            End Select
        End If
        ' Archive name built from the current culture's date text plus unpadded clock parts, e.g.
        ' 9:05:07 gives "...date..._9-5-7".
        Dim afilename As String = CStr(Date.Today) & "_" & CStr(Hour(Now())) & "-" & CStr(Minute(Now)) & "-" & CStr(Second(Now))
        ' The whole Data folder is zipped into Archive with an .ece extension before any file in
        ' it is overwritten, so the previous card can be recovered.
        CompressZip(aPath & "\Archive\" & afilename & ".ece", aPath & "\Data", "estatecardprotect")
        ' Called before the default files are copied, so it acts on the card being replaced.
        ClearRootAttachments()
        ' The new card is the default one, with an empty history.
        System.IO.File.Copy(aPath & "\Data\default\Org.xml", aPath & "\Data\Org.xml", True)
        System.IO.File.Copy(aPath & "\Data\default\History.xml", aPath & "\Data\History.xml", True)
        ' Reloads only after both files are copied, so the form reads a consistent Org and History
        ' pair.
        ReloadData()
    End Sub

    ''' <summary>
    ''' Deletes the selected apartment, whose OID is held in the first grid column.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If DGV_Apartment.CurrentRow Is Nothing Then Exit Sub
        ' The grid row is removed only when DeleteRecord reports success, so a refused or failed
        ' delete keeps the row visible.
        If DeleteRecord("Apartment", DGV_Apartment.CurrentRow.Cells(0).Value, False, L_Apartment_Stat) Then DGV_Apartment.Rows.Remove(DGV_Apartment.CurrentRow)
    End Sub

    ''' <summary>
    ''' Opens the apartment dialog on the selected row's OID, with statistics refresh switched off.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If DGV_Apartment.CurrentRow Is Nothing Then Exit Sub
        Dim ApartmentAddEditForm1 = New ApartmentAddEditForm
        With ApartmentAddEditForm1
            .aOID = DGV_Apartment.CurrentRow.Cells(0).Value
            .copyOID = ""
            .IsRefreshStats = False
            .Text = "Редактирование объекта"
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Opens the apartment dialog with empty aOID and copyOID for a new object, with statistics
    ''' refresh on and ParamCount set to 1, unlike the edit path.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim ApartmentAddEditForm1 = New ApartmentAddEditForm
        With ApartmentAddEditForm1
            .aOID = ""
            .copyOID = ""
            .IsRefreshStats = True
            .Text = "Добавление объекта"
            .ParamCount = 1
            .ShowDialog()
        End With
    End Sub

    Private Sub ОПрограммеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОПрограммеToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the toolbar button.
    ''' </summary>
    Private Sub ПротоколИзмененийToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПротоколИзмененийToolStripMenuItem.Click, ToolStripButton3.Click
        Form11.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns True only when parameters are given, ExcludeWriteOffObjects is set, the node has a
    ''' Move child, and its text equals index exactly. For example, with index "3" a node holding
    ''' &lt;Move&gt;3&lt;/Move&gt; is skipped and one holding &lt;Move&gt;2&lt;/Move&gt; is kept.
    ''' </summary>
    Private Function IsExcludeWriteOffObject(PrintReportParams As PrintReportParams, node As Xml.XmlNode, ByVal index As String) As Boolean
        If PrintReportParams Is Nothing Then Return False
        If Not PrintReportParams.ExcludeWriteOffObjects Then Return False

        Dim elem As Xml.XmlNode = node.SelectSingleNode("Move")
        If elem Is Nothing Then Return False

        Dim text As String = elem.InnerText
        If text = index Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Reverse lookup in the movement list: it finds the first entry whose Value equals key and
    ''' returns its Key. Empty key or no match gives "".
    ''' </summary>
    Public Function GetMoveValue(ByVal key As String) As String
        If String.IsNullOrEmpty(key) Then Return ""

        Dim ListMovies = GeneralUtils.GetMovies()

        For i As Object = 0 To ListMovies.Count - 1
            If ListMovies(i).Value = key Then Return ListMovies(i).Key
        Next

        Return ""
    End Function

    'процедура,для отображения и печати объектов в разных реестрах
    Public Sub ShowPrintReport(PrintReportParams As PrintReportParams)
        ' Every total is reset first because they are form fields; without this a second report
        ' would add onto the previous run's sums.
        ShowMoveColumnInReport = PrintReportParams.ShowMoveColumn
        TotalAreaBuild = CDbl(0)
        TotalCostBuild = CDbl(0)
        TotalAreaApart = CDbl(0)
        TotalCostApart = CDbl(0)
        TotalAreaBarn = CDbl(0)
        TotalCostBarn = CDbl(0)
        TotalAreaComm = CDbl(0)
        TotalCostComm = CDbl(0)
        TotalAreaStuff = CDbl(0)
        TotalCostStuff = CDbl(0)
        TotalAreaTrans = CDbl(0)
        TotalCostTrans = CDbl(0)
        TotalCostUnderConstruction = CDbl(0)
        TotalPowerUnderConstruction = CDbl(0)
        TotalCostIntellectualPropertyItem = CDbl(0)
        TotalBalanceCostMotorRoad = CDbl(0)
        TotalDepreciatedCostMotorRoad = CDbl(0)
        TotalTotalLengthMotorRoad = CDbl(0)
        TotalAreaLot = CDbl(0)
        TotalCostLot = CDbl(0)
        TotalAreaLotPart = CDbl(0)
        TotalCostLotPart = CDbl(0)
        TotalCost = CDbl(0)

        Dim ListMovies = GeneralUtils.GetMovies()
        ' FindIndex gives the position as an Integer, stored as its string form to compare with
        ' Move text. If no entry has that key the index is "-1".
        Dim WriteOffMoveIndex As String = ListMovies.FindIndex(Function(value) value.Key = "предполагается списание")

        ' Each registry list is replaced with a fresh one, so objects excluded by the parameters
        ' are absent rather than left over from an earlier report.
        f_Building = New List(Of DataBuilding)
        Dim NewBuilding As DataBuilding
        If XMLOrg.SelectNodes("meta/Buildings/Building") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/Buildings/Building")
            For i = 0 To nodes.Count - 1
                ' Excluded objects are skipped before anything is read, so they count in neither
                ' the list nor the totals.
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                ' Every listed child (OID, Move, Name and the rest) must exist, because InnerText
                ' is read without a null check. The Move check in IsExcludeWriteOffObject does not
                ' cover this later read.
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewBuilding = New DataBuilding
                NewBuilding.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewBuilding.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewBuilding.Name = nodes.Item(i).SelectSingleNode("Name").InnerText
                NewBuilding.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewBuilding.InventaryNo = nodes.Item(i).SelectSingleNode("InventaryNo").InnerText
                NewBuilding.BuildYear = nodes.Item(i).SelectSingleNode("BuildYear").InnerText
                NewBuilding.Area = nodes.Item(i).SelectSingleNode("DeclareSpace").InnerText
                ' Address, balance cost, remaining cost and date come from helper lookups keyed by
                ' section name and OID, not from the node itself.
                NewBuilding.Address = GetAddress("Building", OID)
                Dim BalanceCost As Double = GetCostEx("Building", OID)
                NewBuilding.BalanceCost = BalanceCost
                NewBuilding.RemCost = GetCostDEx("Building", OID)
                NewBuilding.aDate = GetDate("Building", OID)
                f_Building.Add(NewBuilding)
                ' Pumps the message queue so the window stays responsive while large registries
                ' are read.
                Application.DoEvents()
                ' Area is added only when it parses as a number, but the object is still listed;
                ' areas "40", "" and "25" give 65. Cost is always added.
                If IsNumeric(NewBuilding.Area) Then TotalAreaBuild += CDbl(NewBuilding.Area)
                TotalCostBuild += BalanceCost
            Next
        End If

        ' Motor roads carry no address. Their totals track length, balance cost and remaining cost
        ' separately.
        f_MotorRoad = New List(Of DataMotorRoad)
        Dim NewMotorRoad As DataMotorRoad
        If XMLOrg.SelectNodes("meta/MotorRoads/MotorRoad") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/MotorRoads/MotorRoad")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewMotorRoad = New DataMotorRoad
                NewMotorRoad.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewMotorRoad.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewMotorRoad.Name = nodes.Item(i).SelectSingleNode("Name").InnerText
                NewMotorRoad.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewMotorRoad.InventaryNo = nodes.Item(i).SelectSingleNode("InventaryNo").InnerText
                NewMotorRoad.BuildYear = nodes.Item(i).SelectSingleNode("BuildYear").InnerText
                NewMotorRoad.TotalLength = nodes.Item(i).SelectSingleNode("TotalLength").InnerText
                NewMotorRoad.CadNo = nodes.Item(i).SelectSingleNode("CadNo").InnerText
                Dim BalanceCost As Double = GetCostEx("MotorRoad", OID)
                Dim RemCost As Double = GetCostDEx("MotorRoad", OID)
                NewMotorRoad.BalanceCost = BalanceCost
                NewMotorRoad.RemCost = RemCost
                NewMotorRoad.aDate = GetDate("MotorRoad", OID)
                f_MotorRoad.Add(NewMotorRoad)
                Application.DoEvents()
                ' Only a numeric TotalLength is summed, the same rule as the building area.
                If IsNumeric(NewMotorRoad.TotalLength) Then TotalTotalLengthMotorRoad += CDbl(NewMotorRoad.TotalLength)
                TotalBalanceCostMotorRoad += BalanceCost
                TotalDepreciatedCostMotorRoad += RemCost
            Next
        End If

        ' For objects under construction, Power takes the place of area in the totals.
        f_UnderConstruction = New List(Of DataUnderConstruction)
        Dim NewUnderConstruction As DataUnderConstruction
        If XMLOrg.SelectNodes("meta/UnderConstructions/UnderConstruction") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/UnderConstructions/UnderConstruction")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewUnderConstruction = New DataUnderConstruction
                NewUnderConstruction.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewUnderConstruction.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewUnderConstruction.Name = nodes.Item(i).SelectSingleNode("Name").InnerText
                NewUnderConstruction.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewUnderConstruction.InventaryNo = nodes.Item(i).SelectSingleNode("InventaryNo").InnerText
                NewUnderConstruction.StartConstructionDate = nodes.Item(i).SelectSingleNode("StartConstructionDate").InnerText
                NewUnderConstruction.Power = nodes.Item(i).SelectSingleNode("Power").InnerText
                NewUnderConstruction.Address = GetAddress("UnderConstruction", OID)
                Dim BalanceCost As Double = GetCostEx("UnderConstruction", OID)
                NewUnderConstruction.BalanceCost = BalanceCost
                NewUnderConstruction.RemCost = GetCostDEx("UnderConstruction", OID)
                NewUnderConstruction.aDate = GetDate("UnderConstruction", OID)
                f_UnderConstruction.Add(NewUnderConstruction)
                Application.DoEvents()
                If IsNumeric(NewUnderConstruction.Power) Then TotalPowerUnderConstruction += CDbl(NewUnderConstruction.Power)
                TotalCostUnderConstruction += BalanceCost
            Next
        End If

        ' Apartment name and number come from the ApartmentName and SubNumber children.
        f_Apartment = New List(Of DataApartment)
        Dim NewApartment As DataApartment
        If XMLOrg.SelectNodes("meta/Apartments/Apartment") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/Apartments/Apartment")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewApartment = New DataApartment
                NewApartment.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewApartment.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewApartment.Name = nodes.Item(i).SelectSingleNode("ApartmentName").InnerText
                NewApartment.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewApartment.InventaryNo = nodes.Item(i).SelectSingleNode("InventaryNo").InnerText
                NewApartment.No = nodes.Item(i).SelectSingleNode("SubNumber").InnerText
                NewApartment.Area = nodes.Item(i).SelectSingleNode("DeclareSpace").InnerText
                NewApartment.Address = GetAddress("Apartment", OID)
                Dim BalanceCost As Double = GetCostEx("Apartment", OID)
                NewApartment.BalanceCost = BalanceCost
                NewApartment.RemCost = GetCostDEx("Apartment", OID)
                NewApartment.aDate = GetDate("Apartment", OID)
                f_Apartment.Add(NewApartment)
                Application.DoEvents()
                If IsNumeric(NewApartment.Area) Then TotalAreaApart += CDbl(NewApartment.Area)
                TotalCostApart += BalanceCost
            Next
        End If


        ' For barns, CommonLength is stored as aLength but not totalled; only area and cost are
        ' summed.
        f_Barn = New List(Of DataBarn)
        Dim NewBarn As DataBarn
        If XMLOrg.SelectNodes("meta/Barns/Barn") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/Barns/Barn")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewBarn = New DataBarn
                NewBarn.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewBarn.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewBarn.Name = nodes.Item(i).SelectSingleNode("Name").InnerText
                NewBarn.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewBarn.InventaryNo = nodes.Item(i).SelectSingleNode("InventaryNo").InnerText
                NewBarn.BuildYear = nodes.Item(i).SelectSingleNode("BuildYear").InnerText
                NewBarn.Area = nodes.Item(i).SelectSingleNode("DeclareSpace").InnerText
                NewBarn.aLength = nodes.Item(i).SelectSingleNode("CommonLength").InnerText
                NewBarn.Address = GetAddress("Barn", OID)
                Dim BalanceCost As Double = GetCostEx("Barn", OID)
                NewBarn.BalanceCost = BalanceCost
                NewBarn.RemCost = GetCostDEx("Barn", OID)
                NewBarn.aDate = GetDate("Barn", OID)
                f_Barn.Add(NewBarn)
                Application.DoEvents()
                If IsNumeric(NewBarn.Area) Then TotalAreaBarn += CDbl(NewBarn.Area)
                TotalCostBarn += BalanceCost
            Next
        End If

        ' Communications read InventoryNo (not InventaryNo) and StartMaintananceDate. CommonLength
        ' goes into Area, so TotalAreaComm is a sum of lengths.
        f_Communication = New List(Of DataCommunication)
        Dim NewCommunication As DataCommunication
        If XMLOrg.SelectNodes("meta/Communications/Communication") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/Communications/Communication")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewCommunication = New DataCommunication
                NewCommunication.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewCommunication.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewCommunication.Name = nodes.Item(i).SelectSingleNode("Name").InnerText
                NewCommunication.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewCommunication.InventaryNo = nodes.Item(i).SelectSingleNode("InventoryNo").InnerText
                NewCommunication.BuildYear = nodes.Item(i).SelectSingleNode("StartMaintananceDate").InnerText
                NewCommunication.Area = nodes.Item(i).SelectSingleNode("CommonLength").InnerText
                NewCommunication.Address = GetAddress("Communication", OID)
                Dim BalanceCost As Double = GetCostEx("Communication", OID)
                NewCommunication.BalanceCost = BalanceCost
                NewCommunication.RemCost = GetCostDEx("Communication", OID)
                NewCommunication.aDate = GetDate("Communication", OID)
                f_Communication.Add(NewCommunication)
                Application.DoEvents()
                If IsNumeric(NewCommunication.Area) Then TotalAreaComm += CDbl(NewCommunication.Area)
                TotalCostComm += BalanceCost
            Next
        End If

        ' Transport takes its name from Model and its year from ReleaseYear. Area and address are
        ' blank, so only cost is totalled.
        f_Transport = New List(Of DataTransport)
        Dim NewTransport As DataTransport
        If XMLOrg.SelectNodes("meta/Transports/Transport") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/Transports/Transport")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewTransport = New DataTransport
                NewTransport.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewTransport.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewTransport.Name = nodes.Item(i).SelectSingleNode("Model").InnerText
                NewTransport.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewTransport.InventaryNo = nodes.Item(i).SelectSingleNode("InventaryNo").InnerText
                NewTransport.BuildYear = nodes.Item(i).SelectSingleNode("ReleaseYear").InnerText
                NewTransport.Area = ""
                NewTransport.Address = ""
                Dim BalanceCost As Double = GetCostEx("Transport", OID)
                NewTransport.BalanceCost = BalanceCost
                NewTransport.RemCost = GetCostDEx("Transport", OID)
                NewTransport.aDate = GetDate("Transport", OID)
                f_Transport.Add(NewTransport)
                Application.DoEvents()
                TotalCostTrans += BalanceCost
            Next
        End If

        ' Intellectual property items have no area or address; only balance cost is totalled.
        f_IntellectualPropertyItem = New List(Of DataIntellectualPropertyItem)
        Dim NewIntellectualPropertyItem As DataIntellectualPropertyItem
        If XMLOrg.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewIntellectualPropertyItem = New DataIntellectualPropertyItem
                NewIntellectualPropertyItem.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewIntellectualPropertyItem.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewIntellectualPropertyItem.Name = nodes.Item(i).SelectSingleNode("Name").InnerText
                NewIntellectualPropertyItem.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewIntellectualPropertyItem.InventaryNo = nodes.Item(i).SelectSingleNode("InventaryNo").InnerText
                NewIntellectualPropertyItem.BuildYear = nodes.Item(i).SelectSingleNode("BuildYear").InnerText
                Dim BalanceCost As Double = GetCostEx("IntellectualPropertyItem", OID)
                NewIntellectualPropertyItem.BalanceCost = BalanceCost
                NewIntellectualPropertyItem.RemCost = GetCostDEx("IntellectualPropertyItem", OID)
                NewIntellectualPropertyItem.aDate = GetDate("IntellectualPropertyItem", OID)
                f_IntellectualPropertyItem.Add(NewIntellectualPropertyItem)
                Application.DoEvents()
                TotalCostIntellectualPropertyItem += BalanceCost
            Next
        End If

        ' Stuff reads InventoryNo and ExplDate. Area and address are blank, and only cost is
        ' totalled.
        f_Stuff = New List(Of DataStuff)
        Dim NewStuff As DataStuff
        If XMLOrg.SelectNodes("meta/Stuffs/Stuff") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/Stuffs/Stuff")
            For i = 0 To nodes.Count - 1
                If IsExcludeWriteOffObject(PrintReportParams, nodes.Item(i), WriteOffMoveIndex) Then Continue For
                Dim OID As String = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewStuff = New DataStuff
                NewStuff.OID = nodes.Item(i).SelectSingleNode("OID").InnerText
                NewStuff.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewStuff.Name = nodes.Item(i).SelectSingleNode("Name").InnerText
                NewStuff.RegisterNo = nodes.Item(i).SelectSingleNode("RegisterNo").InnerText
                NewStuff.InventaryNo = nodes.Item(i).SelectSingleNode("InventoryNo").InnerText
                NewStuff.BuildYear = nodes.Item(i).SelectSingleNode("ExplDate").InnerText
                NewStuff.Area = ""
                NewStuff.Address = ""
                Dim BalanceCost As Double = GetCostEx("Stuff", OID)
                NewStuff.BalanceCost = BalanceCost
                NewStuff.RemCost = GetCostDEx("Stuff", OID)
                NewStuff.aDate = GetDate("Stuff", OID)
                f_Stuff.Add(NewStuff)
                Application.DoEvents()
                TotalCostStuff += BalanceCost
            Next
        End If

        ' Lots take cadastral cost and date from the node through GetCadCost and GetCadDate rather
        ' than the balance-cost lookups, and have no remaining cost.
        f_Lot = New List(Of DataLot)
        Dim NewLot As DataLot
        If XMLOrg.SelectNodes("meta/Lots/Lot") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/Lots/Lot")
            For i = 0 To nodes.Count - 1
                Dim item = nodes.Item(i)
                If IsExcludeWriteOffObject(PrintReportParams, item, WriteOffMoveIndex) Then Continue For
                Dim OID As String = item.SelectSingleNode("OID").InnerText
                NewLot = New DataLot
                NewLot.OID = item.SelectSingleNode("OID").InnerText
                NewLot.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewLot.CadNo = item.SelectSingleNode("CadNo").InnerText
                NewLot.RegisterNo = item.SelectSingleNode("RegisterNo").InnerText
                NewLot.DeclareSpace = item.SelectSingleNode("DeclareSpace").InnerText
                NewLot.PreciseSpace = item.SelectSingleNode("PreciseSpace").InnerText
                NewLot.Address = GetAddress("Lot", OID)
                Dim CadCost As Double = GetCadCost(item)
                NewLot.CadCost = CadCost
                NewLot.CadDate = GetCadDate(item)
                f_Lot.Add(NewLot)
                Application.DoEvents()
                ' Only DeclareSpace is summed; PreciseSpace is listed but not totalled.
                If IsNumeric(NewLot.DeclareSpace) Then TotalAreaLot += CDbl(NewLot.DeclareSpace)
                TotalCostLot += CadCost
            Next
        End If

        ' Lot parts show a cadastral number resolved by GetLotCadNo from their ObjectID child, and
        ' carry no address.
        f_LotPart = New List(Of DataLotPart)
        Dim NewLotPart As DataLotPart
        If XMLOrg.SelectNodes("meta/LotParts/LotPart") IsNot Nothing Then
            Dim nodes = XMLOrg.SelectNodes("meta/LotParts/LotPart")
            For i = 0 To nodes.Count - 1
                Dim item = nodes.Item(i)
                If IsExcludeWriteOffObject(PrintReportParams, item, WriteOffMoveIndex) Then Continue For
                Dim OID As String = item.SelectSingleNode("OID").InnerText
                NewLotPart = New DataLotPart
                NewLotPart.OID = item.SelectSingleNode("OID").InnerText
                NewLotPart.Move = GetMoveValue(nodes.Item(i).SelectSingleNode("Move").InnerText)
                NewLotPart.No = item.SelectSingleNode("Nom").InnerText
                NewLotPart.CadNo = GetLotCadNo(item.SelectSingleNode("ObjectID").InnerText)
                NewLotPart.DeclareSpace = item.SelectSingleNode("DeclareSpace").InnerText
                NewLotPart.PreciseSpace = item.SelectSingleNode("PreciseSpace").InnerText
                Dim CadCost As Double = GetCadCost(item)
                NewLotPart.CadCost = CadCost
                NewLotPart.CadDate = GetCadDate(item)
                f_LotPart.Add(NewLotPart)
                Application.DoEvents()
                If IsNumeric(NewLotPart.DeclareSpace) Then TotalAreaLotPart += CDbl(NewLotPart.DeclareSpace)
                TotalCostLotPart += CadCost
            Next
        End If

        ' Grand total adds the cost totals of all registries. For lots and lot parts this is
        ' cadastral cost. Motor roads add balance cost only, not remaining cost. For example,
        ' buildings 100, lots 50 and motor roads 20 give 170.
        TotalCost = CDbl(TotalCostBuild) + CDbl(TotalCostApart) + CDbl(TotalCostBarn) + CDbl(TotalCostComm) + CDbl(TotalCostTrans) + CDbl(TotalCostStuff) + CDbl(TotalCostUnderConstruction) + CDbl(TotalCostLot) + TotalCostLotPart + TotalCostIntellectualPropertyItem + TotalBalanceCostMotorRoad

        ''Форма для просмотра и печати реестров основных средств
        PrintCardForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles both the menu item and the toolbar button by opening the report parameter dialog.
    ''' </summary>
    Private Sub ПечатьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПечатьToolStripMenuItem.Click, ToolStripButton2.Click
        PrintReportParam.ShowDialog()
    End Sub

    ''' <summary>
    ''' Gray fore colour marks the hint text, so the box is cleared only when the hint is showing
    ''' and real input is kept.
    ''' </summary>
    Private Sub FindEdit_Enter(sender As Object, e As System.EventArgs) Handles FindEdit.Enter
        If FindEdit.ForeColor = System.Drawing.Color.Gray Then FindEdit.Text = ""
        FindEdit.ForeColor = Color.Black
        FindEdit.Font = New Font(FindEdit.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Restores the gray italic hint only when the box was left empty.
    ''' </summary>
    Private Sub FindEdit_Leave(sender As Object, e As System.EventArgs) Handles FindEdit.Leave
        If FindEdit.Text = "" Then
            FindEdit.ForeColor = Color.Gray
            FindEdit.Text = "Поиск имущества по всем реестрам"
            FindEdit.Font = New Font(FindEdit.Font, FontStyle.Italic)
        End If
    End Sub

    Private Sub FindEdit_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles FindEdit.KeyPress
        ' Enter arrives as character code 13 and runs the same path as clicking the find button.
        If e.KeyChar = Char.ConvertFromUtf32(Keys.Enter) Then FindButton_Click(FindEdit, EventArgs.Empty)
    End Sub

    Private Sub FindButton_Click(sender As Object, e As System.EventArgs) Handles FindButton.Click
        ' Gray colour means the hint is showing, so it is never searched for.
        If FindEdit.Text = "" OrElse FindEdit.ForeColor = Color.Gray Then
            Exit Sub
        End If

        ' A cheap text check runs first, so LoadEstate is not run when the term occurs nowhere in
        ' the document.
        If Not QuickFind() Then
            MsgBox("Данные не найдены.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The search and cost-object buttons stay disabled while LoadEstate runs and are enabled
        ' again after it returns.
        FindButton.Enabled = CBool(0)
        ToolStripButton4.Enabled = CBool(0)
        tsbtnInvalidCostsObjectsApply.Enabled = CBool(0)
        tsbtnInvalidCostsObjectsDefault.Enabled = CBool(0)

        LoadEstate()

        FindButton.Enabled = CBool(1)
        ToolStripButton4.Enabled = True
        tsbtnInvalidCostsObjectsApply.Enabled = True
        tsbtnInvalidCostsObjectsDefault.Enabled = True
    End Sub

    Private Function QuickFind() As Boolean
        ' Case-insensitive substring test over the whole serialized content of the root element.
        ' Tag names and markup count as well as values, so a term matching only an element name
        ' also returns True.
        Return XMLOrg.DocumentElement.InnerXml.ToUpper.Contains(FindEdit.Text.ToUpper)
    End Function

End Class
