''' <summary>
''' Plain data classes with public fields and no logic, nested into trees: a person carries its job
''' info; housing stock holds sub housing stocks, which hold destinations, which hold plan and fact
''' participation programs; a law holds law subjects, each of which may embed a person; a motor road
''' holds general infos, construction elements (down to bridges, their characteristics and defect
''' categories) and category infos (down to road parts); StatInfo stands alone. No field has an
''' initializer, so every reference, list and nullable field is Nothing until a producer assigns it.
''' </summary>
Public Class PersonStructure
    Public OID As String

    Public LastName As String

    Public FirstName As String

    Public PatrName As String

    Public Inn As String

    ''' <summary>
    ''' Nullable, so Nothing marks an unknown birth date rather than a default date.
    ''' </summary>
    Public BirthDate As Date?

    ''' <summary>
    ''' Three states: True, False, or Nothing when the flag was never set.
    ''' </summary>
    Public IsDelete As Boolean?

    Public JobInfo As JobInfoStructure
End Class

Public Class HousingStockStructure
    Public OID As String

    Public ObjectID As String

    Public ObjectKind As String

    Public HousingStockKindID As String

    Public StartDate As Date?

    Public FinishDate As Date?

    ''' <summary>
    ''' Stays Nothing rather than an empty list unless assigned, so readers must check before
    ''' iterating.
    ''' </summary>
    Public SubHousingStocks As List(Of SubHousingStockStructure)
End Class

Public Class JobInfoStructure
    Public OID As String

    Public ObjectID As String

    Public EmployeeKindID As String

    Public Job As String

    Public JobTitle As String

    Public OrgDepartmentText As String
End Class

Public Class SubHousingStockStructure
    Public OID As String

    Public ObjectID As String

    Public ObjectKind As String

    Public SubHousingStockKindID As String

    Public StateID As String

    Public Destinations As List(Of DestinationStructure)
End Class

Public Class DestinationStructure
    Public OID As String

    Public ObjectID As String

    Public ObjectKind As String

    Public DestinationID As String

    Public StateID As String

    ''' <summary>
    ''' Plan and fact programs are kept in separate lists of separate types; only the plan type
    ''' carries a year.
    ''' </summary>
    Public PlanParticipationPrograms As List(Of PlanParticipationProgramStructure)

    Public FactParticipationPrograms As List(Of FactParticipationProgramStructure)
End Class

Public Class PlanParticipationProgramStructure
    Public OID As String

    Public ObjectID As String

    Public ObjectKind As String

    Public ProgramID As String

    Public StateID As String
    ''' <summary>
    ''' Nullable, so a missing year reads as Nothing instead of 0.
    ''' </summary>
    Public [Year] As Integer?
End Class

Public Class FactParticipationProgramStructure
    Public OID As String

    Public ObjectID As String

    Public ObjectKind As String

    Public ProgramID As String

    Public StateID As String
End Class

Public Class LawStructure
    Public OID As String
    Public ObjectID As String

    Public ObjectKind As String

    Public RegistrationNo As String

    Public LawKindID As String

    Public LawKind As String

    Public RegistrationDate As Date?

    Public StartDate As Date?

    Public FinishDate As Date?

    Public UnRegistrationDate As Date?

    Public UnRegistrationNo As String

    Public ContractProcessID As String

    Public ContractProcessKindID As String

    Public ContractNo As String

    Public ContractDate As Date?

    ''' <summary>
    ''' Each entry links back through LawID and may embed a full PersonStructure, including that
    ''' person's job info.
    ''' </summary>
    Public LawSubjects As List(Of LawSubjectStructure)
End Class

Public Class LawSubjectStructure

    Public OID As String

    Public LawID As String

    Public SubjectID As String

    Public SubjectKind As String

    ''' <summary>
    ''' Nothing means the count was not supplied, which is distinct from a count of zero.
    ''' </summary>
    Public UseFamilyMemberCount As Integer?

    Public Person As PersonStructure
End Class

Public Class MotorRoadStructure
    Public RoadGeneralInfos As List(Of RoadGeneralInfoStructure)
    ''' <summary>
    ''' Each element spans Start to Finish with a Length, and nests bridge infos, bridges and bridge
    ''' characteristics beneath it.
    ''' </summary>
    Public RoadConstrElementss As List(Of RoadConstrElementsStructure)
    Public RoadCategoriesInfo As List(Of RoadCategoriesInfoStructure)
End Class

Public Class RoadGeneralInfoStructure
    Public RoadGeneralInfoDate As Date?
    ''' <summary>
    ''' Lengths are held as text, so these classes do no parsing, unit handling or range checks;
    ''' consumers must convert them.
    ''' </summary>
    Public TotalLength As String
    Public PavedSurfaceLength As String
    Public ImpPavedSurfaceLength As String
    Public ImpPavedSurfaceLength1 As String
    Public ImpPavedSurfaceLength2 As String
    Public ImpPavedSurfaceLength3 As String
    Public TransPavedSurfaceLength As String
    Public TransPavedSurfaceLength1 As String
    Public TransPavedSurfaceLength2 As String
    Public DirtSurfaceLength As String
End Class

Public Class RoadConstrElementsStructure
    Public Start As String
    Public Finish As String
    Public Length As String

    Public BridgeInfos As List(Of BridgeInfoStructure)
End Class

Public Class BridgeInfoStructure
    Public BridgeInfoDate As Date?
    Public Bridges As List(Of BridgeStructure)
End Class

Public Class BridgeStructure
    Public Name As String
    Public Binding As String
    Public BridgeCharacteristics As List(Of BridgeCharacteristicStructure)
End Class

Public Class BridgeCharacteristicStructure
    Public BridgeCharacteristicDate As Date?
    Public BridgeTypeID As String
    Public BarrierName As String
    Public TotalLength As String
    Public SizeInfo As String
    Public SchemeInfo As String
    Public SurfaceKindID As String
    ''' <summary>
    ''' Years and LastRepairDate are strings, unlike the Date? fields, so their format is whatever
    ''' the producer writes.
    ''' </summary>
    Public BuildYear As String
    Public LastCheckYear As String
    Public TechnicalConditionID As String
    Public ProjectLoadID As String
    Public CarryingLimit As String
    ''' <summary>
    ''' Each category is a wrapper holding only an ID, so a bridge characteristic can list several
    ''' defect categories.
    ''' </summary>
    Public BridgeDefectCategories As List(Of BridgeDefectCategoryStructure)
    Public LastRepairDate As String
    Public WorkKind As String
    Public WorkKindDescription As String
End Class

Public Class BridgeDefectCategoryStructure
    Public DefectCategoryID As String
End Class

Public Class RoadCategoriesInfoStructure
    Public RoadCategoriesInfoDate As Date?
    ''' <summary>
    ''' Each dated entry breaks the road into parts, each with its own category and lane-count IDs.
    ''' </summary>
    Public RoadPartCategoriesInfos As List(Of RoadPartCategoriesInfoStructure)
End Class

Public Class RoadPartCategoriesInfoStructure
    Public Start As String
    Public Finish As String
    Public Length As String
    Public RoadCategoryID As String
    Public TrafficLaneCountID As String
End Class

Public Class StatInfo
    ''' <summary>
    ''' Flat record with no nested lists.
    ''' </summary>
    Public ID As String
    Public Name As String
    Public Code As String
    Public RootName As String
    Public NodeName As String
End Class
