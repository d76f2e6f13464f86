''' <summary>
''' Holds one land-lot record as nine text values, each a direct get/set over its own private field.
''' It has no name or build-year values, and it keeps two space figures and a cost with its own
''' date. Nothing is validated or converted, so every value stays a string that starts as Nothing.
''' </summary>
Public Class DataLot

    ''' <summary>
    ''' All fields stay Nothing until assigned, because no default is set in the class.
    ''' </summary>
    Private fill_OID As String
    Private fill_CadNo As String
    Private fill_Address As String
    Private fill_RegisterNo As String
    Private fill_DeclareSpace As String
    Private fill_PreciseSpace As String
    Private fill_CadCost As String
    Private fill_CadDate As String
    Private fill_Move As String

    Public Property Move() As String
        Get
            Return fill_Move
        End Get
        Set(value As String)
            fill_Move = value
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

    Public Property CadNo() As String
        Get
            Return fill_CadNo
        End Get
        Set(ByVal Value As String)
            fill_CadNo = Value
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

    Public Property RegisterNo() As String
        Get
            Return fill_RegisterNo
        End Get
        Set(ByVal Value As String)
            fill_RegisterNo = Value
        End Set
    End Property

    ''' <summary>
    ''' DeclareSpace and PreciseSpace are stored separately and never compared, so they may differ
    ''' or be set with only one of the two.
    ''' </summary>
    Public Property DeclareSpace() As String
        Get
            Return fill_DeclareSpace
        End Get
        Set(ByVal Value As String)
            fill_DeclareSpace = Value
        End Set
    End Property

    Public Property PreciseSpace() As String
        Get
            Return fill_PreciseSpace
        End Get
        Set(ByVal Value As String)
            fill_PreciseSpace = Value
        End Set
    End Property

    ''' <summary>
    ''' CadCost is kept as text, so its number format is not checked.
    ''' </summary>
    Public Property CadCost() As String
        Get
            Return fill_CadCost
        End Get
        Set(ByVal Value As String)
            fill_CadCost = Value
        End Set
    End Property

    ''' <summary>
    ''' CadDate is an unparsed string, so any text is accepted and only fails later if a caller
    ''' converts it.
    ''' </summary>
    Public Property CadDate() As String
        Get
            Return fill_CadDate
        End Get
        Set(ByVal value As String)
            fill_CadDate = value
        End Set
    End Property


End Class
