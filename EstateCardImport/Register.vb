''' <summary>
''' One register of the card: where its objects live in Org.xml, the element set a new object
''' gets (the program's AddNode* templates, children in the same order), the object-kind ID its
''' costs carry, and which workbook columns fill which elements.
''' </summary>
Friend Class Register
    ' Workbook column captions.
    Public Const ColRegister As String = "Реестр"
    ''' <summary>
    ''' Each caption must equal a header cell of the workbook after trimming, because ReadRows
    ''' stores every cell under its trimmed header text and the importers read values back through
    ''' these constants. Name fills the element the Columns map gives, so it becomes Name,
    ''' ApartmentName or Model depending on the register.
    ''' </summary>
    Public Const ColName As String = "Наименование"
    Public Const ColInventoryNo As String = "Инвентарный номер"
    ''' <summary>
    ''' Inventory number and register number together make InvReg, the pair of key columns most
    ''' registers use to find an existing object.
    ''' </summary>
    Public Const ColRegisterNo As String = "Реестровый номер"
    ''' <summary>
    ''' For a Lot this is both the required column and a key column. For a LotPart row it is not
    ''' written to the part; ImportRow looks up the Lot with this cadastral number and copies that
    ''' lot's OID into the part's ObjectID.
    ''' </summary>
    Public Const ColCadNo As String = "Кадастровый номер"
    ''' <summary>
    ''' Maps to BuildYear in most registers and to ReleaseYear for Transport. It is not in the
    ''' Columns map of Apartment, Communication, Stuff, Lot, LotPart or UnderConstruction, so it is
    ''' ignored there.
    ''' </summary>
    Public Const ColYear As String = "Год"
    ''' <summary>
    ''' Always mapped to DeclareSpace. ImportRow rereads the cell as a number and rewrites it in
    ''' ru-RU form, so a row whose area is not numeric is rejected.
    ''' </summary>
    Public Const ColArea As String = "Площадь"
    ''' <summary>
    ''' For a LotPart this is the required column and the only key column, written to Nom. For an
    ''' Apartment it only fills SubNumber.
    ''' </summary>
    Public Const ColNumber As String = "Номер"
    Public Const ColReason As String = "Основание"
    ''' <summary>
    ''' Required with cost and date for estate costs, and written to CostKindID. For lots and lot
    ''' parts ReadCost does not require it and AppendCost does not write it.
    ''' </summary>
    Public Const ColCostKind As String = "Вид стоимости"
    Public Const ColCost As String = "Стоимость"
    ''' <summary>
    ''' Optional. If filled it must parse as a number even for lots and lot parts, yet AppendCost
    ''' writes it (to DepreciatedCostValue) only for estate costs.
    ''' </summary>
    Public Const ColDepreciatedCost As String = "Остаточная стоимость"
    ''' <summary>
    ''' Parsed by TryDate and written with the ru-RU short date pattern, for example a cost dated 5
    ''' March 2021 is stored as 05.03.2021.
    ''' </summary>
    Public Const ColCostDate As String = "Дата стоимости"
    ''' <summary>
    ''' Read only by LeaveImporter. It accepts either a leaving caption, matched ignoring case, or
    ''' its code 2, 3 or 4.
    ''' </summary>
    Public Const ColMove As String = "Движение"

    ''' <summary>Element name of one object (Building); its container is Name &amp; "s".</summary>
    Public ReadOnly Name As String
    ''' <summary>
    ''' Inner XML a new object gets. Every element named in this register's Columns map appears in
    ''' it, along with OID and the cost container that HasCadastreCosts selects: CadastreCostOnDates
    ''' for Lot and LotPart, EstateCostOnDates for the rest.
    ''' </summary>
    Public ReadOnly Template As String
    ''' <summary>
    ''' AppendCost copies this into ObjectKindID of every cost node added to this register's
    ''' objects.
    ''' </summary>
    Public ReadOnly KindID As String
    ''' <summary>The column a new object cannot go without.</summary>
    Public ReadOnly RequiredColumn As String
    ''' <summary>Column caption → element.</summary>
    Public ReadOnly Columns As Dictionary(Of String, String)
    ''' <summary>Columns that find an existing object, in the order they are tried.</summary>
    Public ReadOnly KeyColumns As String()

    ''' <summary>
    ''' Private, so the All table below holds the only registers: eleven of them. Find can return
    ''' nothing else. RequiredColumn must be a key of columns, because ObjectName indexes Columns
    ''' with it; each entry in All keeps that rule.
    ''' </summary>
    Private Sub New(name As String, kindID As String, requiredColumn As String, keyColumns As String(), columns As Dictionary(Of String, String), template As String)
        Me.Name = name
        Me.KindID = kindID
        Me.RequiredColumn = requiredColumn
        ' Nine registers receive the same InvReg array instance, so changing an element through
        ' one register changes it for all of them.
        Me.KeyColumns = keyColumns
        Me.Columns = columns
        Me.Template = template
    End Sub

    ''' <summary>
    ''' XPath relative to the document, so SelectNodes matches only objects directly under the root
    ''' meta element's plural container. Both CardWriter.FindObject and GenerateOID scan it.
    ''' </summary>
    Public ReadOnly Property Path As String
        Get
            ' Plural formed by appending "s", for example Name "Lot" gives "meta/Lots/Lot" and
            ' "IntellectualPropertyItem" gives
            ' "meta/IntellectualPropertyItems/IntellectualPropertyItem".
            Return "meta/" & Name & "s/" & Name
        End Get
    End Property

    ''' <summary>Lots and lot parts keep cadastral costs (CadastreCostOnDates).</summary>
    Public ReadOnly Property HasCadastreCosts As Boolean
        Get
            ' Decides which cost element and container AppendCost builds, and whether ReadCost
            ' requires the cost kind column.
            Return Name = "Lot" OrElse Name = "LotPart"
        End Get
    End Property

    ''' <summary>
    ''' Looks up a register by element name. The default dictionary comparer makes the match exact
    ''' and case-sensitive. An unknown or Nothing name gives Nothing, which GetRegister reports as
    ''' an unknown register.
    ''' </summary>
    Public Shared Function Find(name As String) As Register
        Dim result As Register = Nothing
        ' TryGetValue leaves result as Nothing on a miss. The Nothing check is needed because a
        ' dictionary lookup with a Nothing key would throw.
        If name IsNot Nothing Then All.TryGetValue(name, result)
        Return result
    End Function

    ''' <summary>
    ''' Order matters: FindObject uses the first of these the row fills, so an inventory number wins
    ''' over a register number. If neither is filled, the error names both columns joined by «» или
    ''' «».
    ''' </summary>
    Private Shared ReadOnly InvReg As String() = {ColInventoryNo, ColRegisterNo}

    ''' <summary>
    ''' Builds the caption to element map from alternating pairs. For example, Cols(ColName, "Name",
    ''' ColYear, "BuildYear") maps Наименование to Name and Год to BuildYear.
    ''' </summary>
    Private Shared Function Cols(ParamArray pairs As String()) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            ' A repeated caption makes Add throw while All is initialized, and an odd argument
            ' count reads past the end at pairs(i + 1). Either fault would stop the type from
            ' loading.
            result.Add(pairs(i), pairs(i + 1))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Keyed by each register's own Name, which is the element name. Whatever selector.SelectType
    ''' returns must be one of these keys, or the row is rejected as an unknown register.
    ''' </summary>
    Private Shared ReadOnly All As New Dictionary(Of String, Register) From {
        {"Building", New Register("Building", "000000001854", ColName, InvReg,
            Cols(ColName, "Name", ColInventoryNo, "InventaryNo", ColRegisterNo, "RegisterNo", ColCadNo, "CadNo", ColYear, "BuildYear", ColArea, "DeclareSpace", ColReason, "Reason"),
            "<Attachments/><OID></OID><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><OKOF></OKOF><Move></Move><Reason></Reason><Name></Name><BuildingDestID></BuildingDestID><RegisterNo></RegisterNo>" &
            "<UnderConstructionID></UnderConstructionID><PlaceCount></PlaceCount><BuildYear></BuildYear><FloorCount></FloorCount><MapImageURL></MapImageURL><Litera></Litera><MainBuildingID></MainBuildingID>" &
            "<MunicipalPlaceCount></MunicipalPlaceCount><CadNo></CadNo><InventaryNo></InventaryNo><MapImage></MapImage><HeatingKindID></HeatingKindID><TranspAccesKindID></TranspAccesKindID><CeilingHeightKindID></CeilingHeightKindID>" &
            "<IsDelete>Ложь</IsDelete><CapitalGroupID></CapitalGroupID><DeclareSpace></DeclareSpace><LivingSpace></LivingSpace><Volume></Volume><Exh></Exh><AmortNorma></AmortNorma>" &
            "<PostIndex></PostIndex><CountryID></CountryID><ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID><House></House><Building></Building><Flat></Flat><Corpus></Corpus>" &
            "<Description></Description><ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates><ConstrElems></ConstrElems><Laws/><TechPassports/><CadPassports/><ConstrHousingStocks/>")},
        {"Apartment", New Register("Apartment", "000000001856", ColName, InvReg,
            Cols(ColName, "ApartmentName", ColNumber, "SubNumber", ColInventoryNo, "InventaryNo", ColRegisterNo, "RegisterNo", ColCadNo, "CadNo", ColArea, "DeclareSpace", ColReason, "Reason"),
            "<Attachments/><OID></OID><ObjectID></ObjectID><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><OKOF></OKOF><Move></Move><Reason></Reason><RegisterNo></RegisterNo>" &
            "<SubNumber></SubNumber><ApartmentDestID></ApartmentDestID><CadPassportDate></CadPassportDate><FloorPosID></FloorPosID><NumberFloor></NumberFloor><Description></Description><ObjectKind></ObjectKind>" &
            "<ApartmentCategory></ApartmentCategory><ApartmentPlan></ApartmentPlan><ObjectNo></ObjectNo><KindID></KindID><HeatingKindID></HeatingKindID><ApartmentName></ApartmentName><CadNo></CadNo><InventaryNo></InventaryNo>" &
            "<TranspAccesKindID></TranspAccesKindID><CeilingHeightKindID></CeilingHeightKindID><Name></Name><IsDelete>Ложь</IsDelete>" &
            "<CapitalGroupID></CapitalGroupID><DeclareSpace></DeclareSpace><LivingSpace></LivingSpace><Volume></Volume><Exh></Exh><AmortNorma></AmortNorma><PostIndex></PostIndex><CountryID></CountryID>" &
            "<ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID><House></House><Building></Building>" &
            "<Flat></Flat><Corpus></Corpus><Description></Description><ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates><ConstrElems></ConstrElems><Laws/><TechPassports/><CadPassports/><ConstrHousingStocks/><AddrExists/>")},
        {"Barn", New Register("Barn", "000000001880", ColName, InvReg,
            Cols(ColName, "Name", ColInventoryNo, "InventaryNo", ColRegisterNo, "RegisterNo", ColCadNo, "CadNo", ColYear, "BuildYear", ColArea, "DeclareSpace", ColReason, "Reason"),
            "<Attachments/><OID></OID><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><OKOF></OKOF><Move></Move><Reason></Reason><Name></Name><RegisterNo></RegisterNo><BuildYear></BuildYear>" &
            "<UnderConstructionID></UnderConstructionID><FloorCount></FloorCount><MainBarnID></MainBarnID><CadNo></CadNo><InventaryNo></InventaryNo><IsDelete>Ложь</IsDelete><CommonLength></CommonLength>" &
            "<DeclareSpace></DeclareSpace><LivingSpace></LivingSpace><Volume></Volume><Exh></Exh><AmortNorma></AmortNorma>" &
            "<PostIndex></PostIndex><CountryID></CountryID><ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID><House></House><Building></Building><Flat></Flat><Corpus></Corpus>" &
            "<Description></Description><ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates><ConstrElems></ConstrElems><Laws/><TechPassports/><CadPassports/>")},
        {"Communication", New Register("Communication", "0000CstrComm", ColName, InvReg,
            Cols(ColName, "Name", ColInventoryNo, "InventoryNo", ColRegisterNo, "RegisterNo", ColCadNo, "CadastreNo", ColReason, "Reason"),
            "<Attachments/><OID></OID><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><OKOF></OKOF><Move></Move><Reason></Reason><KindID></KindID><Name></Name><ShortName></ShortName><RegisterNo></RegisterNo><CadastreNo></CadastreNo>" &
            "<InventoryNo></InventoryNo><ConditionalNo></ConditionalNo><Code></Code><StartMaintananceDate></StartMaintananceDate><CommonLength></CommonLength><MaintainOrgID></MaintainOrgID><MaintainOrgKind></MaintainOrgKind><Comment></Comment>" &
            "<OrgDepartmentID></OrgDepartmentID><ParentID></ParentID><IsPeredatoch></IsPeredatoch><SourceElementID></SourceElementID><DestinationElementID></DestinationElementID><IsDelete>Ложь</IsDelete>" &
            "<PostIndex></PostIndex><CountryID></CountryID><ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID><House></House><Building></Building><Flat></Flat><Corpus></Corpus><Laws/><TechPassports/><CadPassports/>" &
            "<Description></Description><ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates><TechParameters></TechParameters>")},
        {"Transport", New Register("Transport", "000000001877", ColName, InvReg,
            Cols(ColName, "Model", ColInventoryNo, "InventaryNo", ColRegisterNo, "RegisterNo", ColYear, "ReleaseYear", ColReason, "Reason"),
            "<Attachments/><OID></OID><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><OKOF></OKOF><Move></Move><Reason></Reason><RegistrationSign></RegistrationSign><Model></Model><TransportTypeID></TransportTypeID><CadPassportDate></CadPassportDate>" &
            "<TransportCategoryID></TransportCategoryID><ReleaseYear></ReleaseYear><EngineNo></EngineNo><ChassisNo></ChassisNo><CarbodyNo></CarbodyNo><ColorID></ColorID><EngineCapacity></EngineCapacity><RegistrationCertificateSeries></RegistrationCertificateSeries>" &
            "<RegistrationCertificateNo></RegistrationCertificateNo><AllowedMaxWeight></AllowedMaxWeight><Weight></Weight><RegisterNo></RegisterNo><RegistrationCertificateDate></RegistrationCertificateDate><HighLowCost>Истина</HighLowCost>" &
            "<InventaryNo></InventaryNo><VIN></VIN><RegistrationDate></RegistrationDate><IsArchive>Ложь</IsArchive><Comment></Comment><Description></Description><ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates>")},
        {"Stuff", New Register("Stuff", "000000001874", ColName, InvReg,
            Cols(ColName, "Name", ColInventoryNo, "InventoryNo", ColRegisterNo, "RegisterNo", ColReason, "Reason"),
            "<Attachments/><OID></OID><Count></Count><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><OKOF></OKOF><Move></Move><Reason></Reason><ValuableProperty></ValuableProperty><StuffKindID></StuffKindID><Name></Name>" &
            "<StuffSubKindID></StuffSubKindID><ExplDate></ExplDate><Comment></Comment><CadPassportDate></CadPassportDate><RegisterNo></RegisterNo><InventoryNo></InventoryNo><HighLowCost>Истина</HighLowCost><IsArchive>Ложь</IsArchive>" &
            "<ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates>")},
        {"Lot", New Register("Lot", "000000001500", ColCadNo, {ColRegisterNo, ColCadNo},
            Cols(ColCadNo, "CadNo", ColRegisterNo, "RegisterNo", ColArea, "DeclareSpace", ColReason, "Reason"),
            "<Attachments/><OID/><CadNo/><RegisterNo/><PreciseSpace/><DeclareSpace/><GroundCategoryID/><UsingWay/><PetitionNo/><OnBalanceDate/><PetitionDate/><Move/><Reason/><CadastreCostOnDates/>" &
            "<Laws/><Objects/><PostIndex></PostIndex><CountryID></CountryID><ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID>" &
            "<House></House><Building></Building><Flat></Flat><Corpus></Corpus><Description></Description><ChangeReason></ChangeReason>")},
        {"LotPart", New Register("LotPart", "000000001510", ColNumber, {ColNumber},
            Cols(ColNumber, "Nom", ColArea, "DeclareSpace", ColReason, "Reason"),
            "<Attachments/><OID/><ObjectID/><Nom/><PreciseSpace/><DeclareSpace/><UsingWay/><PetitionNo/><OnBalanceDate/><PetitionDate/><Move/><Reason/><ChangeReason></ChangeReason><CadastreCostOnDates/><Laws/><Objects/>")},
        {"UnderConstruction", New Register("UnderConstruction", "000000001864", ColName, InvReg,
            Cols(ColName, "Name", ColInventoryNo, "InventaryNo", ColRegisterNo, "RegisterNo", ColCadNo, "CadNo", ColReason, "Reason"),
            "<Attachments/><OID></OID><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><ObjectKind></ObjectKind><OKOF></OKOF><Move></Move><Reason></Reason><Name></Name><RegisterNo></RegisterNo><BuildYear></BuildYear>" &
            "<CadNo></CadNo><InventaryNo></InventaryNo><StartConstructionDate></StartConstructionDate><Power></Power><IsDelete>Ложь</IsDelete><Length></Length><DeclareSpace></DeclareSpace><LivingSpace></LivingSpace><Volume></Volume><Exh></Exh><AmortNorma></AmortNorma>" &
            "<PostIndex></PostIndex><CountryID></CountryID><ProvinceID></ProvinceID><RegionID></RegionID><LocalityID></LocalityID><StreetID></StreetID><House></House><Building></Building><Flat></Flat><Corpus></Corpus>" &
            "<Description></Description><ChangeReason></ChangeReason><EstateCostOnDates></EstateCostOnDates><ProjectCostOnDates></ProjectCostOnDates><BudgetOrRealCostOnDates></BudgetOrRealCostOnDates><ConstrElems></ConstrElems><Laws/><TechPassports/><CadPassports/>")},
        {"IntellectualPropertyItem", New Register("IntellectualPropertyItem", "000000000IPI", ColName, InvReg,
            Cols(ColName, "Name", ColInventoryNo, "InventaryNo", ColRegisterNo, "RegisterNo", ColYear, "BuildYear", ColReason, "Reason"),
            "<Attachments/><OID/><PetitionNo/><OnBalanceDate/><PetitionDate/><OKOF/><Move/><Reason/><Name/><NIOKRType/><NIOKRCode/><DevelopDocName/><DevelopDocNo/><DevelopDocDate/><Customer/><Developer/>" &
            "<DevelopmentStartDate/><DevelopmentFinishDate/><DevelopmentAuthors/><SecurityDocName/><SecurityDocNo/><SecurityDocDate/><TechnicalDocName/><TechnicalDocNo/><TechnicalDocDate/><BuildYear/><FinancingSource/>" &
            "<EvaluationMethod/><DepreciationPeriod/><RegisterNo/><InventaryNo/><IsArchive>Ложь</IsArchive><ChangeReason></ChangeReason><EstateCostOnDates/>")},
        {"MotorRoad", New Register("MotorRoad", "000MotorRoad", ColName, InvReg,
            Cols(ColName, "Name", ColInventoryNo, "InventaryNo", ColRegisterNo, "RegisterNo", ColCadNo, "CadNo", ColYear, "BuildYear", ColReason, "Reason"),
            "<Attachments/><OID></OID><PetitionNo></PetitionNo><OnBalanceDate/><PetitionDate></PetitionDate><Move></Move><Reason></Reason><RegisterNo></RegisterNo><IdentificationNo></IdentificationNo><InventaryNo></InventaryNo><Name></Name><TotalLength></TotalLength>" &
            "<CadNo></CadNo><BuildYear></BuildYear><IsDelete></IsDelete><RoadCategoryID></RoadCategoryID><ChangeReason></ChangeReason><Laws/><TechPassports/><EstateCostOnDates></EstateCostOnDates><RoadGeneralInfos/><RoadConstrElementss/><RoadCategoriesInfos/>")}
    }
End Class
