''' <summary>
''' Holds one under-construction record as eleven text values, each a get/set property over its own
''' private field. It carries a construction start date and a Power value instead of a build year
''' and area. Nothing is validated or converted, so each value stays a string that reads as Nothing
''' until set.
''' </summary>
Public Class DataUnderConstruction

    ''' <summary>
    ''' Fields start as Nothing, because no constructor or initialiser assigns them.
    ''' </summary>
    Private fill_OID As String
    Private fill_Name As String
    Private fill_RegisterNo As String
    Private fill_StartConstructionDate As String
    Private fill_InventaryNo As String
    Private fill_Address As String
    Private fill_Power As String
    Private fill_BalanceCost As String
    Private fill_RemCost As String
    Private fill_Date As String
    Private fill_Move As String

    Public Property Move() As String
        Get
            Return fill_Move
        End Get
        Set(value As String)
            fill_Move = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return fill_Name
        End Get
        Set(ByVal Value As String)
            fill_Name = Value
        End Set
    End Property

    Public Property RegisterNo() As String
        Get
            Return fill_RegisterNo
        End Get
        Set(ByVal Value As String)
            fill_RegisterNo = Value
        End Set
    End Property

    ''' <summary>
    ''' StartConstructionDate is a raw string, and no date format is enforced when it is set.
    ''' </summary>
    Public Property StartConstructionDate() As String
        Get
            Return fill_StartConstructionDate
        End Get
        Set(ByVal Value As String)
            fill_StartConstructionDate = Value
        End Set
    End Property

    Public Property InventaryNo() As String
        Get
            Return fill_InventaryNo
        End Get
        Set(ByVal Value As String)
            fill_InventaryNo = Value
        End Set
    End Property

    Public Property OID() As String
        Get
            Return fill_OID
        End Get
        Set(ByVal Value As String)
            fill_OID = Value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return fill_Address
        End Get
        Set(ByVal Value As String)
            fill_Address = Value
        End Set
    End Property

    ''' <summary>
    ''' Power is stored as text, so its unit and number format are left for the caller to interpret.
    ''' </summary>
    Public Property Power() As String
        Get
            Return fill_Power
        End Get
        Set(ByVal Value As String)
            fill_Power = Value
        End Set
    End Property

    ''' <summary>
    ''' BalanceCost and RemCost are independent, so changing one never updates the other.
    ''' </summary>
    Public Property BalanceCost() As String
        Get
            Return fill_BalanceCost
        End Get
        Set(ByVal Value As String)
            fill_BalanceCost = Value
        End Set
    End Property

    Public Property RemCost() As String
        Get
            Return fill_RemCost
        End Get
        Set(ByVal Value As String)
            fill_RemCost = Value
        End Set
    End Property

    ''' <summary>
    ''' aDate is a separate string from StartConstructionDate, and nothing checks how the two dates
    ''' relate to each other.
    ''' </summary>
    Public Property aDate() As String
        Get
            Return fill_Date
        End Get
        Set(ByVal value As String)
            fill_Date = value
        End Set
    End Property

End Class
