' Builds default XML fragments for new registry records, opens the add and edit dialogs for four
' object registers, and drives both loading a card from the archive folder and exporting the card.
' Export first scans the in-memory XMLOrg document for objects with invalid costs and stops if it
' finds any. Otherwise it asks UploadSettingsForm for the delivery mode and the card parts, and
' zips the Data directory, or trimmed copies of it, into one or more card files. For mode "2" it
' then hands those files to UploadFtpForm. UpdateObjectsFiles and UpdateRatesFiles make the
' trimmed copies in temporary directories, which ExportCard's Finally block deletes.
Option Strict On

Imports EstateCardImport
Imports EstateCard.ImportUtils
Imports FluentFTP
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports ICSharpCode.SharpZipLib.Zip
Imports EstateCard.LotUtils
Imports EstateCard.ImportXMLUtils
Imports EstateCard.EIUtils

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Дефолтный узел "Добавление участка"
    Public Function AddNodeLot() As String
        ' Returns a run of empty sibling elements with no enclosing element, so the string is only
        ' well-formed once it is placed under an existing parent element; the order of the
        ' children here becomes the order of the fields in the new record.
        Return "<Attachments/><OID/><CadNo/><RegisterNo/><PreciseSpace/><DeclareSpace/><GroundCategoryID/>" & _
"<UsingWay/><PetitionNo/><OnBalanceDate/><PetitionDate/><Move/><Reason/><CadastreCostOnDates/>" & _
"<Laws/><Objects/><PostIndex></PostIndex><CountryID></CountryID>" & _
"<ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID>" & _
"<House></House><Building></Building><Flat></Flat><Corpus></Corpus><Description></Description>" & _
"<ChangeReason></ChangeReason>"
    End Function

    'Дефолтный узел "Добавление угатска"
    Public Function AddNodeLotPart() As String
        ' Same shape as AddNodeLot, but with ObjectID and Nom and without the address and
        ' cadastral fields; the collection elements Attachments, CadastreCostOnDates, Laws and
        ' Objects start empty.
        Return "<Attachments/><OID/><ObjectID/><Nom/><PreciseSpace/><DeclareSpace/><UsingWay/>" & _
"<PetitionNo/><OnBalanceDate/><PetitionDate/><Move/><Reason/><ChangeReason></ChangeReason><CadastreCostOnDates/><Laws/><Objects/>"
    End Function

    'Дефолтный узел "Добавление квартиры и помещения"
    Public Function AddNodeApart() As String
        ' The fragment is built from several appended pieces; each piece holds only complete empty
        ' elements, so a field can be added to any piece without breaking tag balance, and only
        ' the order of the appends decides the element order.
        Dim str As String
        str = "<Attachments/><OID></OID><ObjectID></ObjectID><PetitionNo></PetitionNo><OnBalanceDate/>" & _
"<PetitionDate></PetitionDate><OKOF></OKOF><Move></Move><Reason></Reason><RegisterNo></RegisterNo>" & _
"<SubNumber></SubNumber><ApartmentDestID></ApartmentDestID><CadPassportDate></CadPassportDate>"
        str = str & "<FloorPosID></FloorPosID><NumberFloor></NumberFloor><Description></Description><ObjectKind></ObjectKind>"
        str = str & "<ApartmentCategory></ApartmentCategory><ApartmentPlan></ApartmentPlan><ObjectNo></ObjectNo><KindID></KindID>" & _
"<HeatingKindID></HeatingKindID><ApartmentName></ApartmentName><CadNo></CadNo><InventaryNo></InventaryNo>"
        ' IsDelete is the only element with a non-empty default: the Russian word for False,
        ' stored as text, so a new record starts as not deleted.
        str = str & "<TranspAccesKindID></TranspAccesKindID><CeilingHeightKindID></CeilingHeightKindID>" & _
"<Name></Name><IsDelete>Ложь</IsDelete>"
        str = str & "<CapitalGroupID></CapitalGroupID><DeclareSpace></DeclareSpace><LivingSpace></LivingSpace>" & _
"<Volume></Volume><Exh></Exh><AmortNorma></AmortNorma>"
        str = str & "<PostIndex></PostIndex><CountryID></CountryID>"
        str = str & "<ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID><House></House><Building></Building>"
        ' Ends with the address fields and then empty collection containers (cost history,
        ' construction elements, laws, passports and others) that are left without children in a
        ' new record.
        str = str & "<Flat></Flat><Corpus></Corpus><Description></Description><ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates><ConstrElems></ConstrElems><Laws/><TechPassports/><CadPassports/><ConstrHousingStocks/><AddrExists/>"
        Return str
    End Function

    Public Function AddNodeOrgStaff() As String
        ' Fragment for one staff and contact record; every field starts empty.
        Return "<Job></Job><JobRole></JobRole><Employee></Employee><EmployeeCase></EmployeeCase><CommKindID></CommKindID><ContactAddrValue></ContactAddrValue><Name></Name>"
    End Function

    Public Function AddNodeEstateCharacteristic() As String
        ' All fields are self-closing and empty, including Date, so nothing here supplies a
        ' default date or amount.
        Return "<OID/><Date/><IsFinancing/><Capital/><StaffCount/><BalanceCostValue/><DepreciatedCostValue/>" & _
"<ClearBalanceCostValue/><EstateBalanceCostValue/><EstateDepreciatedCostValue/><EstateNZPBalanceCostValue/><OtherBalanceCostValue/>" & _
"<OtherDepreciatedCostValue/><NonMaterialBalanceCostValue/><MROTBalanceCostValue/><MROTDepreciatedCostValue/>" & _
"<OtBalanceCostValue/><OtDepreciatedCostValue/><Comment/>"
    End Function

    Public Function AddNodeEstateBalance() As String
        ' A flat list of balance figures comes first, followed by four grouped sub-elements
        ' (payables, receivables, activity ratios and enclosure lines); each group already
        ' contains its empty children, so a new record has every field present.
        Dim str As String = "<OID/><Date/><MadeVolume/><RealizationVolume/><BaseCostValue/><DolValue/><IznValue/><EstateNZPCostValue/><MobCostValue/><ZapasCostValue/><Capital/><AddCapital/>" & _
"<ReserveCapital/><ZaimKredit/><ProfitCost/><ProfitNetto/><ProfitMoneyProc/><ProfitBeforeRate/><Profit/><ProfitToBudjet/><ProfitToBudjet1/><ProfitToBudjet2/>" & _
"<Profit1/><Profit2/><Profit3/><Profit4/><Profit5/><NonMoney/><WorkerPay/><DirectorPay/>" & _
"<IsDebts/><Debts1/><Debts2/><Comment/><Asset1/><Asset2/><Asset3/><Asset4/><Money/><LiabilityLong/><LiabilityShort/><NDS/><BalItog/>"

        ' BillsPayable6M is its own element between BillsPayable6 and BillsPayable7, so the group
        ' holds 30 children: BillsPayable, BillsPayable1 to BillsPayable28, and BillsPayable6M.
        str = str & "<EstateBillPayable><BillsPayable/><BillsPayable1/><BillsPayable2/><BillsPayable3/><BillsPayable4/>" & _
"<BillsPayable5/><BillsPayable6/><BillsPayable6M/><BillsPayable7/><BillsPayable8/><BillsPayable9/><BillsPayable10/>" & _
"<BillsPayable11/><BillsPayable12/><BillsPayable13/><BillsPayable14/><BillsPayable15/><BillsPayable16/><BillsPayable17/>" & _
"<BillsPayable18/><BillsPayable19/><BillsPayable20/><BillsPayable21/><BillsPayable22/><BillsPayable23/><BillsPayable24/>" & _
"<BillsPayable25/><BillsPayable26/><BillsPayable27/><BillsPayable28/></EstateBillPayable>"

        ' Debts1 and Debts2 also appear at the top level above; they are separate fields because
        ' they sit under different parents. This group holds Debts plus Debts1 to Debts14, 15
        ' children in all.
        str = str & "<EstateBillReceivable><Debts/><Debts1/><Debts2/><Debts3/><Debts4/><Debts5/><Debts6/><Debts7/><Debts8/><Debts9/><Debts10/>" & _
"<Debts11/><Debts12/><Debts13/><Debts14/></EstateBillReceivable>"

        ' Holds 16 ratio fields: 5 Profitability, 4 Liquidity, 5 Stability and 2 with the names
        ' Activiy1 and Activiy2, kept as written.
        str = str & "<EstateActivities><Profitability1/><Profitability2/><Profitability3/><Profitability4/><Profitability5/><Liquidity1/><Liquidity2/>" & _
            "<Liquidity3/><Liquidity4/><Stability1/><Stability2/><Stability3/><Stability4/><Stability5/><Activiy1/><Activiy2/></EstateActivities>"

        ' Enclosure01 to Enclosure36 use two-digit zero-padded names, 36 children in all.
        str = str & "<EstateFinancialEnclosure><Enclosure01/><Enclosure02/><Enclosure03/><Enclosure04/><Enclosure05/><Enclosure06/><Enclosure07/>" & _
            "<Enclosure08/><Enclosure09/><Enclosure10/><Enclosure11/><Enclosure12/><Enclosure13/><Enclosure14/><Enclosure15/>" & _
            "<Enclosure16/><Enclosure17/><Enclosure18/><Enclosure19/><Enclosure20/><Enclosure21/><Enclosure22/><Enclosure23/>" & _
            "<Enclosure24/><Enclosure25/><Enclosure26/><Enclosure27/><Enclosure28/><Enclosure29/><Enclosure30/><Enclosure31/>" & _
            "<Enclosure32/><Enclosure33/><Enclosure34/><Enclosure35/><Enclosure36/></EstateFinancialEnclosure>"
        Return str
    End Function

    Public Function AddNodeEstateControlledBusiness() As String
        ' Each indicator exists twice, once with a P suffix and once with an F suffix; the whole P
        ' block (Issue01P to Issue31P, then Debit01P to Debit48P and four totals) is written
        ' before the F block, so a new indicator has to be added in both blocks.
        Dim str As String = "<OID/><Date/><Year/><FirstYear/><FirstIssue04/><FirstProfit/><FirstAsset3/><FirstFinancialEnclosureCosts4/>" & _
"<SecondYear/><SecondIssue04/><SecondProfit/><SecondAsset3/><SecondFinancialEnclosureCosts4/><AvgEmployeeCountF/><AvgEmployeeCountP/>" & _
"<Issue01P/><Issue02P/><Issue03P/><Issue04P/><Issue05P/><Issue06P/><Issue07P/><Issue08P/><Issue09P/><Issue10P/><Issue11P/><Issue12P/>" & _
"<Issue13P/><Issue14P/><Issue15P/><Issue16P/><Issue17P/><Issue18P/><Issue19P/><Issue20P/><Issue21P/><Issue22P/><Issue23P/><Issue24P/>" & _
"<Issue25P/><Issue26P/><Issue27P/><Issue28P/><Issue29P/><Issue30P/><Issue31P/>"

        str = str & "<Debit01P/><Debit02P/><Debit03P/><Debit04P/><Debit05P/><Debit06P/><Debit07P/><Debit08P/><Debit09P/><Debit10P/><Debit11P/><Debit12P/>" & _
"<Debit13P/><Debit14P/><Debit15P/><Debit16P/><Debit17P/><Debit18P/><Debit19P/><Debit20P/><Debit21P/><Debit22P/><Debit23P/><Debit24P/><Debit25P/><Debit26P/>" & _
"<Debit27P/><Debit28P/><Debit29P/><Debit30P/><Debit31P/><Debit32P/><Debit33P/><Debit34P/><Debit35P/><Debit36P/><Debit37P/><Debit38P/><Debit39P/><Debit40P/>" & _
"<Debit41P/><Debit42P/><Debit43P/><Debit44P/><Debit45P/><Debit46P/><Debit47P/><Debit48P/><ProfitNettoP/><ProfitP/><Asset3P/><FinancialEnclosureCosts4P/>"

        str = str & "<Issue01F/><Issue02F/><Issue03F/><Issue04F/><Issue05F/><Issue06F/><Issue07F/><Issue08F/><Issue09F/><Issue10F/><Issue11F/><Issue12F/>" & _
"<Issue13F/><Issue14F/><Issue15F/><Issue16F/><Issue17F/><Issue18F/><Issue19F/><Issue20F/><Issue21F/><Issue22F/><Issue23F/><Issue24F/><Issue25F/><Issue26F/>" & _
"<Issue27F/><Issue28F/><Issue29F/><Issue30F/><Issue31F/>"

        str = str & "<Debit01F/><Debit02F/><Debit03F/><Debit04F/><Debit05F/><Debit06F/><Debit07F/><Debit08F/><Debit09F/><Debit10F/><Debit11F/><Debit12F/>" & _
"<Debit13F/><Debit14F/><Debit15F/><Debit16F/><Debit17F/><Debit18F/><Debit19F/><Debit20F/><Debit21F/><Debit22F/><Debit23F/><Debit24F/><Debit25F/><Debit26F/>" & _
"<Debit27F/><Debit28F/><Debit29F/><Debit30F/><Debit31F/><Debit32F/><Debit33F/><Debit34F/><Debit35F/><Debit36F/><Debit37F/><Debit38F/><Debit39F/><Debit40F/>" & _
"<Debit41F/><Debit42F/><Debit43F/><Debit44F/><Debit45F/><Debit46F/><Debit47F/><Debit48F/><ProfitNettoF/><ProfitF/><Asset3F/><FinancialEnclosureCosts4F/>"

        ' Enclosure costs 1 to 3 are written here as interleaved F and P pairs, while
        ' FinancialEnclosureCosts4 already sits at the end of the P and F blocks above.
        str = str & "<FinancialEnclosureCosts1F/><FinancialEnclosureCosts1P/>" & _
        "<FinancialEnclosureCosts2F/><FinancialEnclosureCosts2P/><FinancialEnclosureCosts3F/><FinancialEnclosureCosts3P/>"

        ' EstateProductionVolumes starts with no entries; AddNodeEstateProductionVolume returns
        ' one entry's fields using the same P and F suffix pairing.
        str = str & "<EstateProductionVolumes/>"

        Return str
    End Function

    Public Function AddNodeEstateProductionVolume() As String
        Return "<Name/><ProductionVolumeValueP/><ProductionVolumeValueF/>"
    End Function

    Public Function AddNodeRoadGeneralInfo() As String
        ' Total length followed by its breakdown by surface kind, with numbered sub-lengths for
        ' two of the surface groups.
        Return "<OID/><RoadID/><Date/><TotalLength/><PavedSurfaceLength/><ImpPavedSurfaceLength/>" & _
            "<ImpPavedSurfaceLength1/><ImpPavedSurfaceLength2/><ImpPavedSurfaceLength3/><TransPavedSurfaceLength/>" & _
            "<TransPavedSurfaceLength1/><TransPavedSurfaceLength2/><DirtSurfaceLength/>"
    End Function

    Public Function AddNodeRoadBridgeCharacteristics() As String
        ' BridgeDefectCategories starts empty; each entry in the shape of
        ' AddNodeBridgeDefectCategory carries a BridgeCharacteristicID element.
        Return "<OID/><BridgeID/><Date/><BridgeTypeID/><BarrierName/><TotalLength/><SizeInfo/><SchemeInfo/><SurfaceKindID/>" & _
            "<BuildYear/><LastCheckYear/><TechnicalConditionID/><ProjectLoadID/><CarryingLimit/><LastRepairDate/><WorkKind/>" & _
            "<WorkKindDescription/><BridgeDefectCategories/>"
    End Function

    Public Function AddNodeBridgeDefectCategory() As String
        Return "<OID/><BridgeCharacteristicID/><DefectCategoryID/>"
    End Function

    Public Function AddNodeRoadConstrElements() As String
        ' Starts a nesting chain with the next two fragments: BridgeInfos is filled with
        ' bridge-info records, whose Bridges holds bridge records, whose BridgeCharacteristics
        ' holds characteristic records; each level carries an ID element named after the level
        ' above (RoadCElementID, BridgeInfoID).
        Return "<OID/><RoadID/><Start/><Finish/><Length/><BridgeInfos/>"
    End Function

    Public Function AddNodeRoadBridgeInfo() As String
        Return "<OID/><RoadCElementID/><Date/><Bridges/>"
    End Function

    Public Function AddNodeRoadBridge() As String
        Return "<OID/><BridgeInfoID/><Name/><Binding/><BridgeCharacteristics/>"
    End Function

    Public Function AddNodeEstateFunds() As String
        ' Four fund fields, each in a P variant and an F variant, following the same suffix scheme
        ' as the business fragments.
        Return "<OID/><Date/><Name/><Fund01P/><Fund02P/><Fund03P/><Fund04P/><Fund01F/><Fund02F/><Fund03F/><Fund04F/>"
    End Function

#Region "Объекты"

#Region "DGV_Barn"
    ''' <summary>
    ''' Empty aOID and copyOID open the dialog for a new record; IsRefreshStats True and ParamCount
    ''' 1 are set only when adding. Dispose is called explicitly because a form shown with
    ''' ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        With New BarnAddEditForm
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
    ''' Does nothing without a current row; otherwise the first cell of that row becomes aOID, so
    ''' the dialog edits that record, with IsRefreshStats False and ParamCount left at the form's
    ''' default.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If DGV_Barn.CurrentRow Is Nothing Then
            Return
        End If

        With New BarnAddEditForm
            .aOID = CStr(DGV_Barn.CurrentRow.Cells(0).Value)
            .copyOID = ""
            .IsRefreshStats = False
            .Text = "Редактирование объекта"
            .ShowDialog()
            .Dispose()
        End With
    End Sub

#End Region

#Region "DGV_Communication"
    ''' <summary>
    ''' Same add pattern as the Barn button, using CommunicationAddEditFrom.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        With New CommunicationAddEditFrom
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
    ''' Same edit pattern as the Barn button; the first cell of the current row is taken as the
    ''' record's OID.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If DGV_Communication.CurrentRow Is Nothing Then
            Return
        End If

        With New CommunicationAddEditFrom
            .aOID = CStr(DGV_Communication.CurrentRow.Cells(0).Value)
            .copyOID = ""
            .IsRefreshStats = False
            .Text = "Редактирование объекта"
            .ShowDialog()
            .Dispose()
        End With
    End Sub

#End Region

#Region "DGV_Transport"

    ''' <summary>
    ''' Same add pattern as the Barn button, using TransportAddEditForm.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        With New TransportAddEditForm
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
    ''' Same edit pattern as the Barn button, reading the OID from DGV_Transport.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If DGV_Transport.CurrentRow Is Nothing Then
            Return
        End If

        With New TransportAddEditForm
            .aOID = CStr(DGV_Transport.CurrentRow.Cells(0).Value)
            .copyOID = ""
            .IsRefreshStats = False
            .Text = "Редактирование объекта"
            .ShowDialog()
            .Dispose()
        End With
    End Sub

#End Region

#Region "DGV_Stuff"
    ''' <summary>
    ''' Same add pattern as the Barn button, using StuffAddEditForm.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        With New StuffAddEditForm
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
    ''' Same edit pattern as the Barn button, reading the OID from DGV_Stuff.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If DGV_Stuff.CurrentRow Is Nothing Then
            Return
        End If

        With New StuffAddEditForm
            .aOID = CStr(DGV_Stuff.CurrentRow.Cells(0).Value)
            .copyOID = ""
            .IsRefreshStats = False
            .Text = "Редактирование объекта"
            .ShowDialog()
            .Dispose()
        End With
    End Sub

#End Region

#End Region

    Private Sub ИхАрхиваToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ИхАрхиваToolStripMenuItem.Click
        ' Loading replaces the current data, so unsaved edits are resolved first. Cancel aborts.
        ' Yes validates with CheckText and saves with SaveOrg, and stops if either fails. No
        ' discards the edits. Every path that continues points the open dialog at the Archive
        ' folder under aPath before LoadFile runs.
        If OrgIsEdited Then
            Select Case MsgBox("Данные изменены! Сохранить?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
                Case MsgBoxResult.Cancel
                    Return
                Case MsgBoxResult.Yes
                    If Not CheckText() Then
                        GetCheckFieldsMessage()
                        Return
                    End If

                    If Not SaveOrg() Then
                        Return
                    End If

                    OpenFileDialog.InitialDirectory = aPath & "\Archive\"
                    LoadFile()
                Case MsgBoxResult.No
                    OpenFileDialog.InitialDirectory = aPath & "\Archive\"
                    LoadFile()
                Case Else
            End Select
        Else
            OpenFileDialog.InitialDirectory = aPath & "\Archive\"
            LoadFile()
        End If
    End Sub

    Private Sub ВыгрузитьКартуУчетаToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles ВыгрузитьКартуУчетаToolStripMenuItem.Click

        ' Validation runs before the save prompt, unlike in the archive handler, so export is
        ' refused for invalid fields even when nothing was edited.
        If Not CheckText() Then
            GetCheckFieldsMessage()
            Return
        End If

        If OrgIsEdited Then
            Select Case MsgBox("Данные изменены! Сохранить?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
                Case MsgBoxResult.Cancel
                    Return
                ' Yes exports only if SaveOrg succeeds; No exports without saving; Cancel exports
                ' nothing.
                Case MsgBoxResult.Yes
                    If Not SaveOrg() Then
                        Return
                    End If

                    ExportCard()
                Case MsgBoxResult.No
                    ExportCard()
            End Select
        Else
            ExportCard()
        End If
    End Sub

    Private Sub CheckObjectWithIncorrectCosts(objects As XmlNodeList, caption As String,
                                              ByRef classCaptions As List(Of String))
        ' A Nothing list adds nothing, and Nothing items are skipped.
        If objects Is Nothing Then
            Return
        End If

        ' The caption is added, in quotes, at most once per register, because the loop exits at
        ' the first failing item. Lot elements get only the lot check; every other element gets
        ' the general check, and an UnderConstruction element that passes it is also tested for
        ' project costs and for budget or real costs. Or evaluates both of those tests.
        For i = 0 To objects.Count - 1
            Dim xObj = objects.Item(i)

            If xObj Is Nothing Then
                Continue For
            End If

            If xObj.LocalName = "Lot" Then
                If GeneralUtils.IsLotWithInvalidCosts(xObj) Then
                    classCaptions.Add("""" & caption & """")
                    Exit For
                End If
            Else
                If GeneralUtils.IsObjectWithInvalidCosts(xObj) Then
                    classCaptions.Add("""" & caption & """")
                    Exit For
                ElseIf xObj.LocalName = "UnderConstruction" AndAlso
                    (GeneralUtils.IsUnderConstructionWithInvalidProjectCosts(xObj) Or
                    GeneralUtils.IsUnderConstructionWithInvalidBudgetOrRealCosts(xObj)) Then
                    classCaptions.Add("""" & caption & """")
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Function CheckObjectsWithIncorrectCosts() As List(Of String)
        ' Registers are checked in a fixed order, and that order is the order of the message.
        ' Example: an invalid Building and an invalid Transport give the list "Здания" then
        ' "Транспортные средства", each in quotes, which ExportCard joins with ", ".
        Dim classCaptions = New List(Of String)()

        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/Buildings/Building"), "Здания", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/Lots/Lot"), "Земельные участки", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/Stuffs/Stuff"), "Прочее имущество", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/Apartments/Apartment"), "Помещения", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/Barns/Barn"), "Сооружения", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/Communications/Communication"), "Коммуникации", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/Transports/Transport"), "Транспортные средства",
                                      classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/UnderConstructions/UnderConstruction"), "Объекты незавершенного строительства", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem"), "Объекты интеллектуальной собственности", classCaptions)
        CheckObjectWithIncorrectCosts(XMLOrg.SelectNodes("meta/MotorRoads/MotorRoad"), "Автомобильные дороги",
                                      classCaptions)

        Return classCaptions
    End Function

    Private Function ExistsObjects() As Boolean
        ' Returns True unconditionally, so in mode "2" an .eceo file is produced whenever objects
        ' are chosen.
        Return True
    End Function

    Private Function ExistsRates() As Boolean
        ' Returns True as soon as any meta/<name> from RatesNodeNames has a child node; names
        ' whose node is missing are skipped, and an empty list or all-empty sections give False.
        For Each ratesNodeName In RatesNodeNames
            Dim node = XMLOrg.SelectSingleNode("meta/" & ratesNodeName)

            If node Is Nothing Then
                Continue For
            End If

            If node.HasChildNodes Then
                Return True
            End If
        Next

        Return False
    End Function

    Private Sub ClearNodes(parent As XmlNode, nodeNames As String())
        ' A Nothing name array does nothing.
        If nodeNames Is Nothing Then
            Return
        End If

        For Each nodeName In nodeNames
            ' Paths are resolved as meta/<name> under the given node, so callers pass the
            ' XmlDocument itself. RemoveAll drops children and attributes but keeps the element,
            ' so the trimmed file still has each section, empty.
            Dim node = parent.SelectSingleNode("meta/" & nodeName)

            If node IsNot Nothing Then
                node.RemoveAll()
            End If
        Next
    End Sub

    Private Sub UpdateObjectsFiles(path As String)
        ' Marks a copy of the Data directory as an objects-only card and empties its rates
        ' sections. Only the copy's Org.xml is read and rewritten.
        Dim newDoc = New XmlDocument()

        ' Using closes the read stream before Save overwrites the same path below; without that
        ' the file would still be open when it is written.
        Using stream = File.OpenRead(path & "\Org.xml")
            newDoc.Load(stream)
        End Using

        Dim unloadCardTypeNode = newDoc.SelectSingleNode("meta/UnloadCardType")

        ' UnloadCardType is created under meta when it is absent; this needs the meta root, since
        ' SelectSingleNode returns Nothing without it.
        If unloadCardTypeNode Is Nothing Then
            unloadCardTypeNode = newDoc.CreateNode(XmlNodeType.Element, "UnloadCardType", "")
            newDoc.SelectSingleNode("meta").AppendChild(unloadCardTypeNode)
        End If

        ' Stores the enum's integer value as text, not its name.
        unloadCardTypeNode.InnerText = CStr(CInt(UnloadCardType.Objects))

        ClearNodes(newDoc, Me.RatesNodeNames)

        newDoc.Save(path & "\Org.xml")
    End Sub

    Private Sub UpdateRatesFiles(path As String)
        ' Rates-only variant: empties the object sections instead of the rates sections.
        Dim newDoc = New XmlDocument()

        Using stream = File.OpenRead(path & "\Org.xml")
            newDoc.Load(stream)
        End Using

        Dim unloadCardTypeNode = newDoc.SelectSingleNode("meta/UnloadCardType")

        If unloadCardTypeNode Is Nothing Then
            unloadCardTypeNode = newDoc.CreateNode(XmlNodeType.Element, "UnloadCardType", "")
            newDoc.SelectSingleNode("meta").AppendChild(unloadCardTypeNode)
        End If

        unloadCardTypeNode.InnerText = CStr(CInt(UnloadCardType.Rates))

        ClearNodes(newDoc, Me.ObjectsNodeNames)

        Dim attachmentsDir = path & "\attachments"

        ' Also deletes the copy's attachments directory recursively; the objects-only variant
        ' keeps it.
        If Directory.Exists(attachmentsDir) Then
            Directory.Delete(attachmentsDir, True)
        End If

        newDoc.Save(path & "\Org.xml")
    End Sub

    Private Sub ExportCard()
        ' Collects temporary copies of Data; the Finally block deletes them on every exit,
        ' including the early Returns inside Try.
        Dim tempDirectories = New List(Of String)()

        Try
            Dim classCaptions = Me.CheckObjectsWithIncorrectCosts()

            ' Any invalid cost aborts the export: the invalid-costs filter combo is set to its
            ' first entry and its apply handler is called directly before the message lists the
            ' affected registers.
            If classCaptions.Count > 0 Then
                Me.tscbShowInvalidCostsObjects.SelectedIndex = 0
                Me.tsbtnInvalidCostsObjectsApply_Click(Me.tsbtnInvalidCostsObjectsApply, New EventArgs())
                MsgBox(String.Format("В следующих реестрах: {0} есть объекты с некорректыми стоимостями.",
                                     String.Join(", ", classCaptions.ToArray())))
                Return
            End If

            ' File-name stamp: today's date from CStr, which follows the current culture's short
            ' date format, then hour, minute and second without zero padding, so 9:05:03 gives
            ' "9-5-3". Each part reads Now separately.
            Dim cardDateString = CStr(Date.Today) & "_" & Hour(Now) & "-" & Minute(Now) & "-" & Second(Now)
            Dim cardNo = Me.mtbInn.Text
            Dim uploadTypePath As String = ""
            Dim uploadTypeID As String = ""
            Dim unloadObjects As Boolean = False
            Dim unloadRates As Boolean = False

            ' Mode "1" asks for a folder and mode "2" uses the system temp path. Any other mode,
            ' or closing the settings without success, throws, and the Catch below reports it as a
            ' failed export.
            With New UploadSettingsForm()
                .ShowDialog()

                If .SucessResult Then
                    unloadObjects = .UnloadObjects
                    unloadRates = .UnloadRates
                    uploadTypeID = .UploadTypeID

                    Select Case uploadTypeID
                        Case "1"
                            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                                uploadTypePath = FolderBrowserDialog1.SelectedPath
                            End If
                        Case "2"
                            uploadTypePath = System.IO.Path.GetTempPath()
                        Case Else
                            Throw New InvalidOperationException("Не задан способ передачи карты.")
                    End Select
                Else
                    Throw New InvalidOperationException("Не заданы параметры передачи карты.")
                End If
                .Dispose()
            End With

            ' Cancelling the folder browser leaves the path empty, which ends here.
            If String.IsNullOrEmpty(uploadTypePath) Then
                Throw New InvalidOperationException("Не выбрана директория для выгрузки карты.")
            End If

            ' Adds a trailing backslash only when one is missing, so afterName always has exactly
            ' one separator before the file name.
            If uploadTypePath.Chars(uploadTypePath.Length - 1) <> "\" Then
                uploadTypePath = uploadTypePath & "\"
            End If

            ' Example: folder C:\Out and card number 123 give C:\Out\123_<date>_9-5-3, with the
            ' extension added below.
            Dim afterName = uploadTypePath & cardNo & "_" & cardDateString
            Dim zipFilePaths = New List(Of String)()

            ' Define the multiple files 

            If uploadTypeID = "2" Then
                ' With neither part chosen, mode "2" shows a message and returns without an
                ' exception. Objects add an .eceo file; rates add an .ecer file only when
                ' ExistsRates finds data. If only rates are chosen and none exist, the list stays
                ' empty and nothing is zipped.
                If (Not unloadObjects And Not unloadRates) Then
                    MsgBox("Карта не выгружена.", MsgBoxStyle.Critical)
                    Return
                End If

                If unloadObjects AndAlso ExistsObjects() Then
                    zipFilePaths.Add(afterName & ".eceo")
                End If

                If unloadRates AndAlso ExistsRates() Then
                    zipFilePaths.Add(afterName & ".ecer")
                End If
            Else
                ' Mode "1" always produces a single .ece file of the whole Data directory,
                ' whatever parts were ticked.
                zipFilePaths.Add(afterName & ".ece")
            End If

            ' Stays All unless exactly one part was chosen: objects only gives Objects, rates only
            ' gives Rates, and both or neither give All. The value is used only by UploadFtpForm.
            Dim cardUnloadType As UnloadCardType = UnloadCardType.All

            If unloadObjects And Not unloadRates Then
                cardUnloadType = UnloadCardType.Objects
            End If

            If unloadRates And Not unloadObjects Then
                cardUnloadType = UnloadCardType.Rates
            End If

            ' Each pass runs UpdateFilesBeforeUnload on the Data directory itself. For .eceo and
            ' .ecer it then copies Data into a fresh temporary directory, trims the copy and
            ' records it for cleanup, so only .ece zips Data directly.
            For Each zipFilePath In zipFilePaths
                Dim unloadDir = aPath & "\Data"

                UpdateFilesBeforeUnload(unloadDir)

                Dim extension = System.IO.Path.GetExtension(zipFilePath)
                Dim computer As New Microsoft.VisualBasic.Devices.Computer

                If extension = ".eceo" Then
                    unloadDir = FileUtils.GetTemporaryDirectory()
                    computer.FileSystem.CopyDirectory(aPath & "\Data", unloadDir)
                    UpdateObjectsFiles(unloadDir)
                    tempDirectories.Add(unloadDir)
                End If

                If extension = ".ecer" Then
                    unloadDir = FileUtils.GetTemporaryDirectory()
                    computer.FileSystem.CopyDirectory(aPath & "\Data", unloadDir)
                    UpdateRatesFiles(unloadDir)
                    tempDirectories.Add(unloadDir)
                End If

                ' The archive is written at zipFilePath from unloadDir, which is the trimmed copy
                ' for .eceo and .ecer.
                Utils.CompressZip(zipFilePath, unloadDir, "ZIP_PASSWORD_PLACEHOLDER", "", "attachments*")
            Next

            If uploadTypeID = "2" Then
                ' Загружаем уведомление
                With New UploadFtpForm()
                    .HolderInn = cardNo
                    .HolderName = Me.MaskedTextBox1.Text
                    .FilePaths = zipFilePaths
                    .BalanceHolderStorage = cardNo
                    .UnloadType = cardUnloadType

                    .ShowDialog()

                    ' Success falls through to the message. Exception rethrows the form's
                    ' exception into the outer Catch, so the user sees the export as failed. Any
                    ' other result throws NotSupportedException.
                    Select Case .UploadingResult
                        Case UploadingType.Sucess

                        Case UploadingType.Exception
                            Throw .UploadingException
                        Case Else
                            Throw New NotSupportedException()
                    End Select

                    Dim uploadingMessage = "Карта выгружена."
                    Dim uploadingMsgStyle As MsgBoxStyle = MsgBoxStyle.Information

                    ' Notice results change only the message. Exception appends a failure note,
                    ' switches to Exclamation and joins the inner messages with ", ", so errors
                    ' "timeout" and "refused" give "…: timeout, refused". None leaves the base
                    ' text, and any other result appends that notices were sent.
                    Select Case .SendingNotesResult
                        Case SendingNoteType.Exception
                            uploadingMessage &= " Уведомления не отправлены."
                            uploadingMsgStyle = MsgBoxStyle.Exclamation

                            If .SendingNotesExceptions.Count > 0 Then
                                Dim errorMessages = ""
                                For Each innerException In .SendingNotesExceptions
                                    If Not String.IsNullOrEmpty(errorMessages) Then
                                        errorMessages &= ", "
                                    End If

                                    errorMessages &= innerException.Message
                                Next

                                uploadingMessage &= " Ошибки отправки уведомлений: " & errorMessages
                            End If
                        Case SendingNoteType.None

                        Case Else
                            uploadingMessage &= " Уведомления отправлены."
                    End Select

                    MsgBox(uploadingMessage, uploadingMsgStyle)
                    .Dispose()
                End With
            Else
                MsgBox("Карта выгружена.", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Every exception from the steps above ends here and is shown with its message; card
            ' files that were already written stay in place.
            MsgBox("Карта не выгружена. Ошибка: " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Runs after success, error or early return; it deletes only the temporary copies, not
            ' the card files in the destination.
            For Each unloadDir In tempDirectories
                If Directory.Exists(unloadDir) Then
                    Directory.Delete(unloadDir, True)
                End If
            Next
        End Try
    End Sub
End Class
