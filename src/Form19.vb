''' <summary>
''' Opened only by MainForm.ToolStripMenuItem3_Click, which sets aPath; nothing else about it is
''' used.
''' </summary>
Public Class Form19
    Public aPath As String
End Class
