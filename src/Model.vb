''' <summary>
''' Plain data holders: a cost amount with its date, and list-filter options.
''' </summary>
Public Class CostInfo
    Public CostValue As Double
    Public CostDate As Date

End Class
Public Class FilterSettings
    Public ByName As String
    Public ShowObjectsWithInvalidCosts As Boolean

End Class
