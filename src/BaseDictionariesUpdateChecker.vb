' Compares the value from the inherited CheckForUpdate with the version attribute of the first
' meta element in the working and default dictionaries.xml files, adding each differing folder to
' BaseDirs.
Imports EstateCardImport
Public Class BaseDictionariesUpdateChecker
    Inherits UpdateChecker

	Sub New()
		MyBase.New("baseDictionariesUpdateLink")
	End Sub

	Public Overrides Function IsUpdateAvaliable() As Boolean
		Dim Res As Boolean = False
		Try
			Dim updateFileName As String = CheckForUpdate()
			Dim clvl As String = GetCurrentClassifiersVersion()
			Dim clvlDef As String = GetDefaultClassifiersVersion()
			' A missing working file gives Nothing and is skipped.
			If Not clvl Is Nothing And Not clvl = updateFileName Then
				Res = True
				BaseDirs.Add("data")
			End If
			' A missing default file reads as empty, so it differs from any non-empty update
			' value.
			If Not clvlDef = updateFileName Then
				Res = True
				BaseDirs.Add("data\default")
			End If
		Catch ex As Exception

		End Try
		' Exceptions are swallowed; results set before a failure are kept.
		Return Res
	End Function

	Private Function GetCurrentClassifiersVersion() As String
		Return GetClassifiersVersion("data\dictionaries.xml")
	End Function

	Private Function GetDefaultClassifiersVersion() As String
		If System.IO.File.Exists("data\default\dictionaries.xml") Then
			Return GetClassifiersVersion("data\default\dictionaries.xml")
		Else
			Return ""
		End If

	End Function

	Private Function GetClassifiersVersion(path As String) As String
		' Nothing means no file; empty means no meta version attribute.
		Dim version As String = Nothing
		If System.IO.File.Exists(path) Then
			version = ""
			Using reader As Xml.XmlReader = New Xml.XmlTextReader(path)
				If reader.ReadToFollowing("meta") And reader.HasAttributes Then
					While reader.MoveToNextAttribute()
						If reader.Name = "version" Then
							version = reader.Value
							Exit While
						End If
					End While
				End If
			End Using
		End If

		Return version
	End Function

End Class
