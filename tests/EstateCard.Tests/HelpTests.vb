''' <summary>
''' Checks that clicking the help menu item opens only help.doc from the form's aPath in Word.
''' </summary>
Public Class HelpTests
    <Fact>
    Public Sub HelpOpensTheHelpDocumentInWord()
        Dim main = UiHarness.StartMain()
        Word.Documents.Opened.Clear()
        main.ПомощьToolStripMenuItem.PerformClick()
        Assert.Equal({main.aPath & "\help.doc"}, Word.Documents.Opened.ToArray())
        UiHarness.CloseMain()
    End Sub
End Class
