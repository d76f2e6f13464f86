''' <summary>
''' Holds one barn record as twelve text values, each a plain get/set over its own private field
''' with no validation or conversion. Compared with the apartment record, it adds a length value
''' exposed as aLength, and its build year has a property named BuildYear. Numeric and date values
''' remain strings that callers must parse themselves.
''' </summary>
Public Class DataBarn

    ''' <summary>
    ''' All backing fields start as Nothing, because no default value is assigned anywhere in the
    ''' class.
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
    Private fill_Length As String
    Private fill_RemCost As String
    Private fill_Move As String

    ''' <summary>
    ''' The setter stores whatever text it receives, and the getter returns it untouched, with no
    ''' trimming.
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
    ''' aLength stores its value in fill_Length as text. No unit or number format is checked, so
    ''' "12,5" and "12.5" are each kept exactly as given.
    ''' </summary>
    Public Property aLength() As String
        Get
            Return fill_Length
        End Get
        Set(ByVal Value As String)
            fill_Length = Value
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
    ''' BalanceCost and RemCost are separate strings with no link between them, so updating one
    ''' leaves the other as it was.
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
    ''' aDate holds fill_Date unparsed, so an empty or malformed date is stored without error and
    ''' only fails when a caller tries to convert it.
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
