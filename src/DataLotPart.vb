''' <summary>
''' Holds one lot-part record as eight text values behind plain get/set properties. It mirrors the
''' lot record but has no address, and it adds No, which here has its own field. Values are stored
''' unchanged with no validation, and each one is Nothing until set.
''' </summary>
Public Class DataLotPart

    ''' <summary>
    ''' Backing fields carry no default, so reading a property that was never set returns Nothing.
    ''' </summary>
    Private fill_OID As String
    Private fill_No As String
    Private fill_CadNo As String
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


    ''' <summary>
    ''' No reads and writes fill_No, which is a separate field from every other value in this class.
    ''' </summary>
    Public Property No() As String
        Get
            Return fill_No
        End Get
        Set(ByVal Value As String)
            fill_No = Value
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

    ''' <summary>
    ''' The declared and precise spaces are independent strings, and neither one is derived from or
    ''' checked against the other.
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

    Public Property CadCost() As String
        Get
            Return fill_CadCost
        End Get
        Set(ByVal Value As String)
            fill_CadCost = Value
        End Set
    End Property

    ''' <summary>
    ''' CadDate holds raw text, and converting it to a date is left entirely to the caller.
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
