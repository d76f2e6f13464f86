''' <summary>
''' Holds one record of eleven text values, each behind a get/set property that stores and returns
''' the value unchanged. Its fields match the communication and transport records one for one. There
''' is no validation or conversion, so each property returns Nothing until it is set and numeric
''' values must be parsed by the caller.
''' </summary>
Public Class DataStuff
    ''' <summary>
    ''' Backing fields are private and uninitialised, so they hold Nothing rather than an empty
    ''' string at first.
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

    Public Property Address() As String
        Get
            Return fill_Address
        End Get
        Set(ByVal Value As String)
            fill_Address = Value
        End Set
    End Property

    ''' <summary>
    ''' Area is kept as a string, so any text is accepted, including values that are not numbers.
    ''' </summary>
    Public Property Area() As String
        Get
            Return fill_Area
        End Get
        Set(ByVal Value As String)
            fill_Area = Value
        End Set
    End Property

    ''' <summary>
    ''' The two cost values are independent, and setting BalanceCost does not touch RemCost.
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
    ''' aDate holds fill_Date as raw text. Parse it with an explicit culture before comparing,
    ''' because the stored format is not checked.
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
