' Decides whether classifier data need updating by comparing the version string from the inherited
' CheckForUpdate with the version attribute of the first meta element in address.xml. It reads
' that file from both data and data\default and adds each folder whose version differs to
' BaseDirs. Any exception ends the check early, keeping the result and folders set before it.
Partial Public Class ClassifiersUpdateChecker
    Inherits UpdateChecker
    Sub New()
        MyBase.New("classifiersUpdateLink")
    End Sub
    Public Overrides Function IsUpdateAvaliable() As Boolean
        Dim updateAvaliable As Boolean = False
        Try
            Dim CurrentVer As String = CheckForUpdate()
            Dim CurrentClassifiersId As String = GetCurrentClassifiersVersion()
            Dim defaultClassifiersId As String = GetDefaultClassifiersVersion()

            ' A missing data\address.xml gives Nothing and is skipped, while a file without a
            ' version gives an empty string and so counts as outdated.
            If CurrentClassifiersId IsNot Nothing And CurrentClassifiersId <> CurrentVer Then
                updateAvaliable = True
                BaseDirs.Add("data")
            End If

            If defaultClassifiersId <> CurrentVer Then
                updateAvaliable = True
                BaseDirs.Add("data\default")
            End If
        Catch ex As Exception
        End Try

        Return updateAvaliable
    End Function

    Private Function GetCurrentClassifiersVersion() As String
        Return GetClassifiersVersion("data\address.xml")
    End Function

    Private Function GetDefaultClassifiersVersion() As String
        Dim addressFileExist As Boolean = IO.File.Exists("data\default\address.xml")
        Dim StatcodesFileExist As Boolean = IO.File.Exists("data\default\statcodes.xml")

        ' Both default files must exist; otherwise the empty version returned marks data\default
        ' as outdated.
        If Not addressFileExist Or Not StatcodesFileExist Then Return ""

        Return GetClassifiersVersion("data\default\address.xml")
    End Function

    Private Function GetClassifiersVersion(ByVal path As String) As String
        Dim version As String = Nothing

        If IO.File.Exists(path) Then
            ' An empty string rather than Nothing marks a file that exists but has no version
            ' attribute.
            version = ""
            Using xmlRd As Xml.XmlReader = New Xml.XmlTextReader(path)
                If xmlRd.ReadToFollowing("meta") And xmlRd.HasAttributes Then
                    While xmlRd.MoveToNextAttribute
                        If xmlRd.Name = "version" Then
                            version = xmlRd.Value
                            Exit While
                        End If
                    End While
                End If
            End Using
        End If

        Return version
    End Function
End Class
