''' <summary>
''' Drives the main window to check that organisation details survive a save and a restart, and that
''' the address combo boxes behave as a chain. The first test sets fields and list choices in code
''' and clicks the save button. It then reads Data/Org.xml back with XPath, closes the form and
''' opens a fresh one, and expects the same values with no messages. The second test relies on
''' ComboBox1 to ComboBox5 standing for country, province, region, locality and street, the same
''' order the saved PostAddr uses. Choosing or clearing one level refills or empties the levels
''' below it.
''' </summary>
Public Class OrganisationTests

    ''' <summary>
    ''' Returns the keys of a combo box's items, so a list can be compared by the names it shows.
    ''' Cast throws if any item is not a DictionaryEntry.
    ''' </summary>
    Private Shared Function Items(box As ComboBox) As String()
        Return box.Items.Cast(Of DictionaryEntry)().Select(Function(d) CStr(d.Key)).ToArray()
    End Function

    <Fact>
    Public Sub OrganisationDetailsAreStoredOnSaveAndShownAgainAfterARestart()
        Dim main = UiHarness.StartMain()
        main.mtbInn.Text = "4343000000"
        main.mtbExecutorName.Text = "Иванов И. И."
        main.mtbExecutorPhone.Text = "8 (8332) 00-00-00"
        main.MaskedTextBox1.Text = "КОГОБУ СШ"
        main.TextBoxEmployeeDirector.Text = "Петров П. П."
        ' Index 0 picks each list's first entry, and the asserts after the save fix what that
        ' entry stores, such as the OKTMO name and value.
        main.cbOktmo.SelectedIndex = 0
        main.cbOkved.SelectedIndex = 0
        ' A code typed with trailing dots is stored without them.
        main.mtbOkvedValue.Text = "85.14. ."
        main.cbOkfs.SelectedIndex = 0
        main.ComboBox1.SelectedIndex = 0
        main.ComboBox2.SelectedIndex = 0
        main.ComboBox3.SelectedIndex = 0
        main.ComboBox4.SelectedIndex = 0
        main.ComboBox5.SelectedIndex = 0
        main.TextBox_PostAddr_House.Text = "12"

        ' The file is read right after this click, so the save must be finished by the time the
        ' click returns.
        main.ToolStripButton1.PerformClick()

        Assert.Empty(UiHarness.Messages)
        Dim saved As New XmlDocument
        saved.Load(Path.Combine(UiHarness.AppDir, "Data", "Org.xml"))
        Dim org = saved.SelectSingleNode("meta/Org")
        Assert.Equal("КОГОБУ СШ", org("SmallName").InnerText)
        Assert.Equal("85.14", org("OkvedValue").InnerText)
        Assert.Equal("00000Okved01", org("OkvedCode").InnerText)
        Assert.Equal("00000Oktmo01", org("OktmoCode").InnerText)
        Assert.Equal("г. Слободской", org("OktmoName").InnerText)
        Assert.Equal("33713000001", org("OktmoValue").InnerText)
        Assert.Equal("13", org("OkfsValue").InnerText)
        ' The director is not stored under Org but as an OrgStaff entry, found by its JobRole
        ' code.
        Assert.Equal("Петров П. П.", saved.SelectSingleNode("meta/OrgStaffs/OrgStaff[JobRole='0000JobRol00']/Employee").InnerText)
        Dim addr = saved.SelectSingleNode("meta/PostAddr")
        Assert.Equal({"0000Country1", "000Province1", "00000Region1", "000Locality1", "00000Street1", "12"},
                     {addr("CountryID").InnerText, addr("ProvinceID").InnerText, addr("RegionID").InnerText,
                      addr("LocalityID").InnerText, addr("StreetID").InnerText, addr("House").InnerText})

        ' The program starts again on the saved card.
        UiHarness.CloseMain()
        ' The closed default instance is replaced by a new form on access, so the values below
        ' come from that form loading Org.xml, not from the old controls.
        main = EstateCard.My.MyProject.Forms.MainForm
        main.Show()
        UiHarness.DoEventsFor(300)

        Assert.Empty(UiHarness.Messages)
        Assert.Equal("КОГОБУ СШ", main.MaskedTextBox1.Text)
        Assert.Equal(0, main.cbOktmo.SelectedIndex)
        Assert.Equal("33713000001", main.mtbOktmoValue.Text)
        Assert.Equal(0, main.cbOkved.SelectedIndex)
        Assert.Equal("Советская", main.ComboBox5.Text)
        Assert.Equal("12", main.TextBox_PostAddr_House.Text)
        ' Loading saved values into the controls must not count as an edit by the user.
        Assert.False(main.OrgIsEdited)
        UiHarness.CloseMain()
    End Sub

    <Fact>
    Public Sub AddressLevelsClearTheLevelsBelowAndAClearedLocalityFallsBackToTheRegionsStreets()
        Dim main = UiHarness.StartMain()
        main.ComboBox1.SelectedIndex = 0
        main.ComboBox2.SelectedIndex = 0
        main.ComboBox3.SelectedIndex = 0
        ' With a region chosen and no locality, the street list already holds the region's own
        ' streets.
        Assert.Equal({"Слободской"}, Items(main.ComboBox4))
        Assert.Equal({"Садовая"}, Items(main.ComboBox5))

        main.ComboBox4.SelectedIndex = 0
        Assert.Equal({"Советская"}, Items(main.ComboBox5))
        main.ComboBox5.SelectedIndex = 0
        main.TextBox_PostAddr_House.Text = "12"

        ' Clearing the locality brings back the region's streets and blanks the chosen street and
        ' the house number, which belonged to the old locality.
        main.ComboBox4.SelectedIndex = -1
        Assert.Equal({"Садовая"}, Items(main.ComboBox5))
        Assert.Equal("", main.ComboBox5.Text)
        Assert.Equal("", main.TextBox_PostAddr_House.Text)

        ' Clearing the province empties every lower level instead of refilling them with that
        ' level's choices.
        main.ComboBox2.SelectedIndex = -1
        Assert.Empty(main.ComboBox3.Items)
        Assert.Empty(main.ComboBox4.Items)
        Assert.Empty(main.ComboBox5.Items)
        UiHarness.CloseMain()
    End Sub
End Class
