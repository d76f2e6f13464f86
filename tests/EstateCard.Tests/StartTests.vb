Public Class StartTests
    <Fact>
    Public Sub DefaultCardLoadsIntoTheMainWindow()
        Dim main = UiHarness.StartMain()
        ' With no card in Data the default one is copied there and loaded with its lists.
        Assert.True(File.Exists(Path.Combine(UiHarness.AppDir, "Data", "Org.xml")))
        Assert.Equal("2.2.3.0", main.XMLOrg.SelectSingleNode("meta/version").InnerText)
        Assert.Empty(UiHarness.Messages)
        Assert.NotEmpty(main.cbOkato.Items)
        Assert.NotEmpty(main.ComboBox1.Items)
        UiHarness.CloseMain()
    End Sub
End Class
