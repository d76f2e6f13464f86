' Stand-in for Microsoft Word's automation object, which Справка → Помощь creates with
' CreateObject("Word.Application") to show help.doc. Word and COM are not on these machines:
' the VB runtime here makes the class whose ProgId fits, so this one is compiled into the
' program. It keeps the documents it was asked to open and shows nothing.
Imports System.Runtime.InteropServices

Namespace Global.Word

    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New Documents
    End Class

    Public Class Documents
        ''' <summary>Paths of the documents opened in this process, in order.</summary>
        Public Shared ReadOnly Opened As New List(Of String)

        Public Function Open(fileName As String) As String
            ' Word fails on a missing file; reading it does the same here.
            Dim text = System.IO.File.ReadAllText(fileName)
            Opened.Add(fileName)
            Return text
        End Function
    End Class
End Namespace
