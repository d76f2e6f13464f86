''' <summary>
''' Reads the update link from the app settings key and derives a download link by replacing every
''' ".xml" with ".zip".
''' </summary>
Public Class EstateCardLauncherChecker

    Protected _updateCheckLink As String

    Public UpdateLink As String

    Public Sub New()
        Dim key = "estateCardLauncherUpdateLink"
        _updateCheckLink = Configuration.ConfigurationManager.AppSettings.Item(key)
        UpdateLink = _updateCheckLink.Replace(".xml", ".zip")
    End Sub

End Class
