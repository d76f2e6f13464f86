''' <summary>
''' Reports an update only when the base checker's version text is newer than the running
''' application's version.
''' </summary>
Public Class EstateCardUpdateChecker
    Inherits UpdateChecker

    Public Sub New()
        MyBase.New("estateCardUpdateLink")
    End Sub

    Public Overrides Function IsUpdateAvaliable() As Boolean
        Dim bRes As Boolean = False
        ' Any exception, including unparsable version text, is swallowed and leaves the result
        ' False.
        Try
            Dim webV As New Version(CheckForUpdate())
            Dim curV = My.Application.Info.Version
            If curV < webV Then bRes = True
        Catch ex As Exception
        End Try
        Return bRes
    End Function

End Class
