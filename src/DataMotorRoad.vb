''' <summary>
''' Holds one motor-road record as eleven text values, each a get/set property that stores the value
''' unchanged. In place of an address and area it keeps CadNo and TotalLength. Nothing is validated
''' or parsed, so lengths, costs and dates are plain strings that read as Nothing until assigned.
''' </summary>
Public Class DataMotorRoad

    ''' <summary>
    ''' Each field stays Nothing until its property is set, because no default is assigned.
    ''' </summary>
    Private fill_OID As String
    Private fill_Name As String
    Private fill_RegisterNo As String
    Private fill_BuildYear As String
    Private fill_InventaryNo As String
    Private fill_CadNo As String
    Private fill_TotalLength As String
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

    Public Property BuildYear() As String
        Get
            Return fill_BuildYear
        End Get
        Set(ByVal Value As String)
            fill_BuildYear = Value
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

    ''' <summary>
    ''' CadNo is stored exactly as given, with no format check.
    ''' </summary>
    Public Property CadNo() As String
        Get
            Return fill_CadNo
        End Get
        Set(ByVal Value As String)
            fill_CadNo = Value
        End Set
    End Property

    ''' <summary>
    ''' TotalLength is text, so neither the unit nor the decimal separator is checked.
    ''' </summary>
    Public Property TotalLength() As String
        Get
            Return fill_TotalLength
        End Get
        Set(ByVal value As String)
            fill_TotalLength = value
        End Set
    End Property

    ''' <summary>
    ''' BalanceCost and RemCost are independent values, so updating one never adjusts the other.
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
    ''' aDate stores fill_Date unparsed, so malformed dates are accepted and surface only when a
    ''' caller converts them.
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
