''' <summary>
''' Holds one apartment record as eleven text values, each behind a get/set property that stores and
''' returns the value unchanged. Nothing is parsed or validated here, so numbers, costs and dates
''' stay as strings and any conversion is left to the caller. A new instance returns Nothing from
''' every property until that property is assigned.
''' </summary>
Public Class DataApartment

    ''' <summary>
    ''' None of the backing fields is initialised, so each one holds Nothing rather than an empty
    ''' string until its property is set.
    ''' </summary>
    Private fill_OID As String
    Private fill_Name As String
    Private fill_RegisterNo As String
    Private fill_BuildYear As String
    Private fill_InventaryNo As String
    Private fill_Address As String
    Private fill_Area As String
    Private fill_BalanceCost As String
    Private fill_Date As String
    Private fill_RemCost As String
    Private fill_Move As String

    ''' <summary>
    ''' The setter accepts any text, including Nothing or an empty string, and the getter returns
    ''' exactly the value last stored.
    ''' </summary>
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
    ''' No has no field of its own. It reads and writes fill_BuildYear, and no property here is
    ''' named BuildYear.
    ''' </summary>
    Public Property No() As String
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

    Public Property Address() As String
        Get
            Return fill_Address
        End Get
        Set(ByVal Value As String)
            fill_Address = Value
        End Set
    End Property

    Public Property Area() As String
        Get
            Return fill_Area
        End Get
        Set(ByVal Value As String)
            fill_Area = Value
        End Set
    End Property

    ''' <summary>
    ''' BalanceCost and RemCost are independent strings, so changing one never recalculates or
    ''' checks the other.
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
    ''' aDate keeps its value in fill_Date as raw text with no date format enforced. Parse it with a
    ''' known culture before comparing or sorting dates.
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
