''' <summary>
''' Carries two independent boolean flags that both default to False.
''' </summary>
Public Class LoadAttachmentsOptions
    Public IsCopy As Boolean
    Public IsPartWriteOff As Boolean
End Class
