''' <summary>
''' Holds one intellectual-property record as nine text values behind plain get/set properties.
''' Unlike the building records, it has no address or area. Values are stored exactly as assigned,
''' with no checks, so each one reads as Nothing until it is set.
''' </summary>
Public Class DataIntellectualPropertyItem

    ''' <summary>
    ''' Backing fields default to Nothing, because no constructor or initialiser assigns them.
    ''' </summary>
    Private fill_OID As String
    Private fill_Name As String
    Private fill_RegisterNo As String
    Private fill_BuildYear As String
    Private fill_InventaryNo As String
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

    ''' <summary>
    ''' BuildYear is held as text, so a non-numeric year is accepted here.
    ''' </summary>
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
    ''' The two cost strings are independent, so changing BalanceCost leaves RemCost untouched.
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
    ''' aDate keeps fill_Date as an unparsed string, and callers must convert and check its format
    ''' themselves.
    ''' </summary>
    Public Property aDate() As String
        Get
            Return fill_Date
        End Get
        Set(ByVal Value As String)
            fill_Date = Value
        End Set
    End Property
End Class
