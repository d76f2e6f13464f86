' Base for update checkers. The constructor reads the URL of a version XML from app settings by
' key and derives the archive URL from it. CheckForUpdate downloads that XML and stores its
' version text in NewVersion. Deciding whether an update exists is left to subclasses.
Imports System.Net
Imports System.Xml

Public MustInherit Class UpdateChecker
    Protected _updateCheckLink As String
    Public BaseDirs As List(Of String)
    Public UpdateLink As String
    Public NewVersion As String ' Номер новой версии

    Protected Sub New(settingsKey As String)
        _updateCheckLink = System.Configuration.ConfigurationManager.AppSettings.Item(settingsKey)
        BaseDirs = New List(Of String)
        ' Every ".xml" in the URL is replaced, so, for example, .../app.xml gives .../app.zip.
        UpdateLink = _updateCheckLink.Replace(".xml", ".zip")
    End Sub

    Protected Function CheckForUpdate() As String
        Dim result As String
        Using webClient As New System.Net.WebClient
            result = webClient.DownloadString(_updateCheckLink)
        End Using
        Dim xmlDoc As New XmlDocument()
        xmlDoc.LoadXml(result)
        ' A network error, bad XML or a missing version element raises an exception to the caller.
        NewVersion = xmlDoc.DocumentElement("version").InnerText
        Return NewVersion
    End Function

    Public MustOverride Function IsUpdateAvaliable() As Boolean

End Class
