''' <summary>
''' Shows the page that ReportHTML.MakeReport writes; the caller navigates WebBrowser1 before
''' ShowDialog.
''' </summary>
Public Class FormReport

End Class
