Imports System.Reflection

Public Class UpdateCheckTests
    ' Points a checker at a feed file holding the given version, as its App.config link would.
    Private Shared Function Checker(Of T As EstateCard.UpdateChecker)(feedVersion As String) As T
        ' Every call rewrites this one temp file, so each test queries a checker before the next
        ' call replaces its feed.
        Dim feed = Path.Combine(Path.GetTempPath(), "feed.xml")
        File.WriteAllText(feed, "<update><version>" & feedVersion & "</version></update>")
        Dim c = Activator.CreateInstance(Of T)()
        ' The field is looked up on the base type because reflection on the derived type does not
        ' return private fields of its base; AbsoluteUri turns the path into a file URI.
        GetType(EstateCard.UpdateChecker).GetField("_updateCheckLink", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(c, New Uri(feed).AbsoluteUri)
        Return c
    End Function

    ' The card's own copies, as the build and the first save leave them.
    Private Shared Sub CardCopies()
        Dim data = Path.Combine(UiHarness.AppDir, "Data")
        ' Overwriting the card copies with the defaults makes both folders hold the same versions,
        ' so any differing feed version names both.
        File.Copy(Path.Combine(data, "default", "dictionaries.xml"), Path.Combine(data, "dictionaries.xml"), True)
        File.Copy(Path.Combine(data, "default", "Address.xml"), Path.Combine(data, "Address.xml"), True)
    End Sub

    <Fact>
    Public Sub ProgramUpdateIsOfferedOnlyForANewerVersion()
        Assert.True(Checker(Of EstateCard.EstateCardUpdateChecker)("2.2.4.0").IsUpdateAvaliable())
        Assert.False(Checker(Of EstateCard.EstateCardUpdateChecker)("2.2.3.0").IsUpdateAvaliable())
        Assert.False(Checker(Of EstateCard.EstateCardUpdateChecker)("2.2.2.9").IsUpdateAvaliable())
    End Sub

    <Fact>
    Public Sub DictionariesUpdateNamesTheFoldersWhoseVersionDiffers()
        CardCopies()
        ' Feed version 1 matches the copies and gives False; version 2 differs and gives True with
        ' both folders listed.
        Assert.False(Checker(Of EstateCard.BaseDictionariesUpdateChecker)("1").IsUpdateAvaliable())
        Dim newer = Checker(Of EstateCard.BaseDictionariesUpdateChecker)("2")
        Assert.True(newer.IsUpdateAvaliable())
        Assert.Equal({"data", "data\default"}, newer.BaseDirs.ToArray())
    End Sub

    <Fact>
    Public Sub ClassifiersUpdateComparesTheAddressVersion()
        CardCopies()
        Assert.False(Checker(Of EstateCard.ClassifiersUpdateChecker)("1").IsUpdateAvaliable())
        Dim newer = Checker(Of EstateCard.ClassifiersUpdateChecker)("2")
        Assert.True(newer.IsUpdateAvaliable())
        Assert.Equal({"data", "data\default"}, newer.BaseDirs.ToArray())
    End Sub

    <Fact>
    Public Sub AcceptedProgramUpdateAtStartStartsTheUpdaterAndLoadsNoCard()
        Dim feed = Path.Combine(ExportTests.Servers, "http", "update", "estatecard.xml")
        Dim updaterLog = Path.Combine(UiHarness.AppDir, "EstateCardUpd.log")
        ' Deleting the old log means a log found later must come from this run.
        File.Delete(updaterLog)
        ' The shipped feed is kept so the Finally block can restore it for other tests.
        Dim shipped = File.ReadAllText(feed)
        File.WriteAllText(feed, "<update><version>2.2.4.0</version></update>")
        Try
            Dim main = UiHarness.StartMain(DialogResult.Yes)
            Assert.StartsWith("Доступно обновление программы (новая версия 2.2.4.0)", UiHarness.Messages.Single())
            ' The program ends instead of loading the card.
            Assert.Null(main.XMLOrg)
            ' The test pumps messages for up to 50 rounds of 100 ms before reading the log; if no
            ' log appears, ReadAllText throws and the test fails.
            Dim waited = 0
            Do While Not File.Exists(updaterLog) AndAlso waited < 50
                UiHarness.DoEventsFor(100) : waited += 1
            Loop
            Assert.Contains("estatecard.zip", File.ReadAllText(updaterLog))
        Finally
            File.WriteAllText(feed, shipped)
            UiHarness.CloseMain()
        End Try
    End Sub
End Class
