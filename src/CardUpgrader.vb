' Brings an XML card forward one format version at a time, up to the newest layout this class
' knows. The document is handed in once and held. Upgrade repeatedly asks GetUpgrade for the step
' registered under the card's current major.minor.build, runs it, then asks again until no step
' matches. Each step first rewrites the root's version child through SetVersion to the next
' version, then adds missing child elements, removes retired ones or copies values between fields.
' Most steps add an element only when it is absent, so running one over content that already has
' it leaves that content as it was.
Imports System.Xml

''' <summary>
''' Holds one card document and changes it in place. XmlDocument is a reference type, so the caller
''' sees every change in the same object it passed to the constructor.
''' </summary>
Friend Class CardUpgrader
    ''' <summary>
    ''' The card being upgraded; each step that Upgrade invokes receives this same instance as its
    ''' org argument.
    ''' </summary>
    Private ReadOnly _org As XmlDocument
    ''' <summary>
    ''' Counter shared by AddTechPassport and AddCadPassport. Each new passport record increments it
    ''' before use, so OIDs run upid1, upid2 and onward, and they start again from upid1 for every
    ''' new CardUpgrader.
    ''' </summary>
    Private _id As Integer
    Private ReadOnly _upgrades As Dictionary(Of Version, Action(Of XmlDocument))

    Sub New(org As XmlDocument)
        Me._org = org
        _id = 0

        ' Every key must be unique, because Dictionary.Add throws on a duplicate. A new format
        ' version needs a key here and a method that writes the following key's version; without
        ' both, the chain stops at that version. Registration order does not decide which step
        ' runs, because GetUpgrade matches on version, not on position.
        _upgrades = New Dictionary(Of Version, Action(Of XmlDocument))
        _upgrades.Add(New Version("1.4.1"), AddressOf UpgradeFrom_1_4_1)
        _upgrades.Add(New Version("1.4.2"), AddressOf UpgradeFrom_1_4_2)
        _upgrades.Add(New Version("1.4.3"), AddressOf UpgradeFrom_1_4_3)
        _upgrades.Add(New Version("1.4.4"), AddressOf UpgradeFrom_1_4_4)
        _upgrades.Add(New Version("1.5.0"), AddressOf UpgradeFrom_1_5_0)
        _upgrades.Add(New Version("1.6.0"), AddressOf UpgradeFrom_1_6_0)
        _upgrades.Add(New Version("1.7.0"), AddressOf UpgradeFrom_1_7_0)
        _upgrades.Add(New Version("1.7.1"), AddressOf UpgradeFrom_1_7_1)
        _upgrades.Add(New Version("1.7.2"), AddressOf UpgradeFrom_1_7_2)
        _upgrades.Add(New Version("1.8.0"), AddressOf UpgradeFrom_1_8_0)
        _upgrades.Add(New Version("1.8.1"), AddressOf UpgradeFrom_1_8_1)
        _upgrades.Add(New Version("1.9.0"), AddressOf UpgradeFrom_1_9_0)
        _upgrades.Add(New Version("1.9.1"), AddressOf UpgradeFrom_1_9_1)
        _upgrades.Add(New Version("1.9.2"), AddressOf UpgradeFrom_1_9_2)
        _upgrades.Add(New Version("1.9.3"), AddressOf UpgradeFrom_1_9_3)
        _upgrades.Add(New Version("1.9.4"), AddressOf UpgradeFrom_1_9_4)
        _upgrades.Add(New Version("1.9.5"), AddressOf UpgradeFrom_1_9_5)
        _upgrades.Add(New Version("1.9.6"), AddressOf UpgradeFrom_1_9_6)
        _upgrades.Add(New Version("1.9.7"), AddressOf UpgradeFrom_1_9_7)
        _upgrades.Add(New Version("1.9.8"), AddressOf UpgradeFrom_1_9_8)
        _upgrades.Add(New Version("1.9.9"), AddressOf UpgradeFrom_1_9_9)
        _upgrades.Add(New Version("2.0.0"), AddressOf UpgradeFrom_2_0_0)
        _upgrades.Add(New Version("2.0.1"), AddressOf UpgradeFrom_2_0_1)
        _upgrades.Add(New Version("2.0.2"), AddressOf UpgradeFrom_2_0_2)
        _upgrades.Add(New Version("2.0.3"), AddressOf UpgradeFrom_2_0_3)
        _upgrades.Add(New Version("2.0.4"), AddressOf UpgradeFrom_2_0_4)
        _upgrades.Add(New Version("2.0.5"), AddressOf UpgradeFrom_2_0_5)
        _upgrades.Add(New Version("2.0.6"), AddressOf UpgradeFrom_2_0_6)
        _upgrades.Add(New Version("2.0.7"), AddressOf UpgradeFrom_2_0_7)
        _upgrades.Add(New Version("2.0.8"), AddressOf UpgradeFrom_2_0_8)
        _upgrades.Add(New Version("2.0.9"), AddressOf UpgradeFrom_2_0_9)
        _upgrades.Add(New Version("2.1.0"), AddressOf UpgradeFrom_2_1_0)
        _upgrades.Add(New Version("2.1.1"), AddressOf UpgradeFrom_2_1_1)
        _upgrades.Add(New Version("2.1.2"), AddressOf UpgradeFrom_2_1_2)
        _upgrades.Add(New Version("2.1.3"), AddressOf UpgradeFrom_2_1_3)
        _upgrades.Add(New Version("2.1.4"), AddressOf UpgradeFrom_2_1_4)
        _upgrades.Add(New Version("2.1.5"), AddressOf UpgradeFrom_2_1_5)
        _upgrades.Add(New Version("2.1.6"), AddressOf UpgradeFrom_2_1_6)
        _upgrades.Add(New Version("2.1.7"), AddressOf UpgradeFrom_2_1_7)
        _upgrades.Add(New Version("2.1.8"), AddressOf UpgradeFrom_2_1_8)
        _upgrades.Add(New Version("2.1.9"), AddressOf UpgradeFrom_2_1_9)
        _upgrades.Add(New Version("2.2.0"), AddressOf UpgradeFrom_2_2_0)
        _upgrades.Add(New Version("2.2.1"), AddressOf UpgradeFrom_2_2_1)
        _upgrades.Add(New Version("2.2.2"), AddressOf UpgradeFrom_2_2_2)
    End Sub

    ' Обновить карточку, который уже существует
    Function Upgrade() As Boolean
        Dim r As Boolean = False
        Dim f As Action(Of XmlDocument) = GetUpgrade()

        While f IsNot Nothing
            ' The version is read again after each step. The loop therefore ends only because
            ' every step writes a version different from the one it was chosen for; a step that
            ' left the version unchanged would be selected forever.
            f.Invoke(_org)
            r = True

            f = GetUpgrade()
        End While

        Return r
    End Function

    ' Получить преобразование карточки.
    Private Function GetUpgrade() As Action(Of XmlDocument)
        ' A missing or empty version element yields Nothing here and so no upgrade. Non-numeric
        ' version text throws from GetVersion instead.
        Dim v As Version = GetVersion(_org)
        If v Is Nothing Then
            Return Nothing
        End If

        ' A linear scan over all keys. At most one key can match, because the keys differ in their
        ' first three parts, so enumeration order does not matter.
        For Each p In _upgrades
            If CompareVersions(p.Key, v) Then
                Return p.Value
            End If
        Next p

        Return Nothing
    End Function

    ' Сравнение версий и верссии в карточке.
    Private Function CompareVersions(v1 As Version, v2 As Version) As Boolean
        ' Revision is ignored. Version text with only two parts, such as 2.2, has Build -1, which
        ' no key has, so such a card is never upgraded.
        Return (v1.Major = v2.Major) And (v1.Minor = v2.Minor) And (v1.Build = v2.Build)
    End Function

    ' Получить версию карточки по тегу version
    Private Function GetVersion(org As XmlDocument) As Version
        ' The indexer finds only a direct child of the root element named version, and takes the
        ' first one if there are several.
        Dim node As XmlNode = org.DocumentElement("version")

        If node Is Nothing OrElse [String].IsNullOrEmpty(node.InnerText) Then
            Return Nothing
        End If

        ' The Version constructor accepts two to four numeric parts and throws on anything else. A
        ' card with malformed version text therefore aborts Upgrade with an exception instead of
        ' returning False.
        Return New Version(node.InnerText)
    End Function

    ' Парсинг сторки на число.
    Private Function ParseInt(x As String) As Integer?
        ' Returns the parsed value, or Nothing when the text is not a valid Integer, so a caller
        ' can tell a failed parse from zero.
        Dim i As Integer

        If Integer.TryParse(x, i) Then
            Return i
        End If
        Return Nothing
    End Function

    ' Установим версию карточки.
    Private Sub SetVersion(org As XmlDocument, v As String)
        ' Overwrites the text of the root's first version child if one exists. Otherwise it
        ' appends a new version element after all existing children of the root. The text is
        ' stored exactly as passed.
        Dim node As XmlNode = org.DocumentElement("version")

        If node IsNot Nothing Then
            node.InnerText = v
        Else
            Dim n As XmlElement = org.CreateElement("version")
            n.InnerText = v
            org.DocumentElement.AppendChild(n)
        End If
    End Sub

    ' Обновление версии с 1.9.4
    Private Sub UpgradeFrom_1_9_4(org As XmlDocument)
        ' The steps from 1.9.4 through 2.0.0 change nothing but the version number, so each one
        ' only points the card at the next key.
        SetVersion(org, "1.9.5.0")
    End Sub

    ' Обновление версии с 1.9.5
    Private Sub UpgradeFrom_1_9_5(org As XmlDocument)
        SetVersion(org, "1.9.6.0")
    End Sub

    ' Обновление версии с 1.9.6
    Private Sub UpgradeFrom_1_9_6(org As XmlDocument)
        SetVersion(org, "1.9.7.0")
    End Sub

    ' Обновление версии с 1.9.7
    Private Sub UpgradeFrom_1_9_7(org As XmlDocument)
        SetVersion(org, "1.9.8.0")
    End Sub

    ' Обновление версии с 1.9.8
    Private Sub UpgradeFrom_1_9_8(org As XmlDocument)
        SetVersion(org, "1.9.9.0")
    End Sub

    ' Обновление версии с 1.9.9
    Private Sub UpgradeFrom_1_9_9(org As XmlDocument)
        SetVersion(org, "2.0.0.0")
    End Sub

    ' Обноление версии с 2.0.0
    Private Sub UpgradeFrom_2_0_0(org As XmlDocument)
        SetVersion(org, "2.0.1.0")
    End Sub

    ' Обновление версии с 2.0.1
    Private Sub UpgradeFrom_2_0_1(org As XmlDocument)
        SetVersion(org, "2.0.2.0")

        ' Each call adds OnBalanceDate to every object under the path, and IsCopy and IsModified
        ' to that object's cost-on-date records. A path with no matches changes nothing.
        Update_2_0_1_0(org, "Buildings/Building")
        Update_2_0_1_0(org, "Apartments/Apartment")
        Update_2_0_1_0(org, "Barns/Barn")
        Update_2_0_1_0(org, "Communications/Communication")
        Update_2_0_1_0(org, "Transports/Transport")
        Update_2_0_1_0(org, "Stuffs/Stuff")
        Update_2_0_1_0(org, "UnderConstructions/UnderConstruction")
        Update_2_0_1_0(org, "IntellectualPropertyItems/IntellectualPropertyItem")
        Update_2_0_1_0(org, "MotorRoads/MotorRoad")
        Update_2_0_1_0(org, "Lots/Lot")
        Update_2_0_1_0(org, "LotParts/LotPart")

        ' Appends Year and the first-year and second-year reporting fields as empty elements at
        ' the end of each EstateControlledBusiness, and only those that are missing.
        For Each e As XmlElement In org.DocumentElement.SelectNodes("EstateControlledBusinesss/EstateControlledBusiness")
            If e Is Nothing Then
                Continue For
            End If

            Dim sub_x As XmlElement = e("Year")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("Year")
                e.AppendChild(sub_x)
            End If

            sub_x = e("FirstYear")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("FirstYear")
                e.AppendChild(sub_x)
            End If

            sub_x = e("FirstIssue04")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("FirstIssue04")
                e.AppendChild(sub_x)
            End If

            sub_x = e("FirstProfit")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("FirstProfit")
                e.AppendChild(sub_x)
            End If

            sub_x = e("FirstAsset3")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("FirstAsset3")
                e.AppendChild(sub_x)
            End If

            sub_x = e("FirstFinancialEnclosureCosts4")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("FirstFinancialEnclosureCosts4")
                e.AppendChild(sub_x)
            End If

            sub_x = e("SecondYear")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("SecondYear")
                e.AppendChild(sub_x)
            End If

            sub_x = e("SecondIssue04")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("SecondIssue04")
                e.AppendChild(sub_x)
            End If

            sub_x = e("SecondProfit")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("SecondProfit")
                e.AppendChild(sub_x)
            End If

            sub_x = e("SecondAsset3")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("SecondAsset3")
                e.AppendChild(sub_x)
            End If

            sub_x = e("SecondFinancialEnclosureCosts4")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("SecondFinancialEnclosureCosts4")
                e.AppendChild(sub_x)
            End If

            ' Fills each field of a pair from the other when it is empty or exactly "0", and
            ' ProfitNettoP is filled before Issue04P is checked. Example: ProfitNettoP "" with
            ' Issue04P "15" gives 15 in both; "7" with "0" gives 7 in both; "0" with "0" stays as
            ' it is. All four elements must already exist, because the indexer returns Nothing for
            ' a missing one and reading InnerText then throws.
            If [String].IsNullOrEmpty(e("ProfitNettoP").InnerText) Or e("ProfitNettoP").InnerText = "0" Then
                e("ProfitNettoP").InnerText = e("Issue04P").InnerText
            End If

            If [String].IsNullOrEmpty(e("Issue04P").InnerText) Or e("Issue04P").InnerText = "0" Then
                e("Issue04P").InnerText = e("ProfitNettoP").InnerText
            End If

            ' The same rule applies to the F pair. The comparison is on text, so a value such as
            ' 0.00 counts as filled and is kept.
            If [String].IsNullOrEmpty(e("ProfitNettoF").InnerText) Or e("ProfitNettoF").InnerText = "0" Then
                e("ProfitNettoF").InnerText = e("Issue04F").InnerText
            End If

            If [String].IsNullOrEmpty(e("Issue04F").InnerText) Or e("Issue04F").InnerText = "0" Then
                e("Issue04F").InnerText = e("ProfitNettoF").InnerText
            End If
        Next e
    End Sub

    ' Обновление версии с 2.0.2
    Private Sub UpgradeFrom_2_0_2(org As XmlDocument)
        ' Adds the contract fields to each law record under every object path, then adds
        ' ConstrHousingStocks to each Building and Apartment.
        SetVersion(org, "2.0.3.0")

        Update_2_0_2_0(org, "Buildings/Building")
        Update_2_0_2_0(org, "Apartments/Apartment")
        Update_2_0_2_0(org, "Barns/Barn")
        Update_2_0_2_0(org, "Communications/Communication")
        Update_2_0_2_0(org, "Transports/Transport")
        Update_2_0_2_0(org, "Stuffs/Stuff")
        Update_2_0_2_0(org, "UnderConstructions/UnderConstruction")
        Update_2_0_2_0(org, "IntellectualPropertyItems/IntellectualPropertyItem")
        Update_2_0_2_0(org, "MotorRoads/MotorRoad")
        Update_2_0_2_0(org, "Lots/Lot")
        Update_2_0_2_0(org, "LotParts/LotPart")

        Dim root_x As XmlElement = org.DocumentElement.SelectSingleNode("Buildings")
        If root_x IsNot Nothing Then
            For Each e As XmlElement In root_x.SelectNodes("Building")
                Dim sub_x As XmlElement = e("ConstrHousingStocks")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("ConstrHousingStocks")
                    e.AppendChild(sub_x)
                End If
            Next e
        End If

        ' Returning here skips only the Apartment loop below, which is the last work in this step.
        root_x = org.DocumentElement.SelectSingleNode("Apartments")
        If root_x Is Nothing Then
            Return
        End If

        For Each e As XmlElement In root_x.SelectNodes("Apartment")
            Dim sub_x As XmlElement = e("ConstrHousingStocks")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("ConstrHousingStocks")
                e.AppendChild(sub_x)
            End If
        Next e
    End Sub

    ' Обновление версии с 2.0.5
    Private Sub UpgradeFrom_2_0_5(org As XmlDocument)
        ' Version-only step; the same holds for 2.0.6 through 2.1.0, 2.1.2 through 2.1.6 and 2.1.8
        ' through 2.2.2.
        SetVersion(org, "2.0.6.0")
    End Sub

    Private Sub UpgradeFrom_2_1_8(org As XmlDocument)
        SetVersion(org, "2.1.9.0")
    End Sub

    Private Sub UpgradeFrom_2_1_9(org As XmlDocument)
        SetVersion(org, "2.2.0.0")
    End Sub

    Private Sub UpgradeFrom_2_2_0(org As XmlDocument)
        SetVersion(org, "2.2.1.0")
    End Sub

    Private Sub UpgradeFrom_2_2_1(org As XmlDocument)
        SetVersion(org, "2.2.2.0")
    End Sub

    Private Sub UpgradeFrom_2_2_2(org As XmlDocument)
        SetVersion(org, "2.2.3.0")
    End Sub

    Private Sub UpgradeFrom_2_0_6(org As XmlDocument)
        SetVersion(org, "2.0.7.0")
    End Sub

    Private Sub UpgradeFrom_2_0_7(org As XmlDocument)
        SetVersion(org, "2.0.8.0")
    End Sub

    Private Sub UpgradeFrom_2_0_8(org As XmlDocument)
        SetVersion(org, "2.0.9.0")
    End Sub

    Private Sub UpgradeFrom_2_0_9(org As XmlDocument)
        SetVersion(org, "2.1.0.0")
    End Sub

    Private Sub UpgradeFrom_2_1_0(org As XmlDocument)
        SetVersion(org, "2.1.1.0")
    End Sub

    Private Sub UpgradeFrom_2_1_2(org As XmlDocument)
        SetVersion(org, "2.1.3.0")
    End Sub

    Private Sub UpgradeFrom_2_1_3(org As XmlDocument)
        SetVersion(org, "2.1.4.0")
    End Sub

    Private Sub UpgradeFrom_2_1_4(org As XmlDocument)
        SetVersion(org, "2.1.5.0")
    End Sub

    Private Sub UpgradeFrom_2_1_5(org As XmlDocument)
        SetVersion(org, "2.1.6.0")
    End Sub

    Private Sub UpgradeFrom_2_1_6(org As XmlDocument)
        SetVersion(org, "2.1.7.0")
    End Sub

    'Обновление версии с 2.1.7.0
    Private Sub UpgradeFrom_2_1_7(org As XmlDocument)
        ' Adds IsCopy and IsModified to the cadastre cost records of lots and lot parts, then adds
        ' AddrExists to each apartment.
        SetVersion(org, "2.1.8.0")
        Update_2_1_8_0(org, "Lots/Lot")
        Update_2_1_8_0(org, "LotParts/LotPart")

        For Each e As XmlElement In org.DocumentElement.SelectNodes("Apartments/Apartment")
            Dim sub_x As XmlElement = e("AddrExists")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("AddrExists")
                e.AppendChild(sub_x)
            End If
        Next e
    End Sub

    ' Обновление пути 2.1.8.0
    Private Sub Update_2_1_8_0(org As XmlDocument, path As String)
        ' Objects without a CadastreCostOnDates child are skipped, and only the direct
        ' CadastreCostOnDate children of that element are changed.
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim cost_x As XmlElement = e("CadastreCostOnDates")
            If cost_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In cost_x.SelectNodes("CadastreCostOnDate")
                Dim sub_x As XmlElement = sub_e("IsCopy")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("IsCopy")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("IsModified")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("IsModified")
                    sub_e.AppendChild(sub_x)
                End If
            Next sub_e


        Next e
    End Sub

    ''' <summary>
    ''' Rewrites the ObjectKindID of communication attachments from Constr/Commn to Constr_Commn,
    ''' then copies the attachments folder of that kind to the matching new name.
    ''' </summary>
    Private Sub Update_2_1_2_Communications(org As XmlDocument)
        For Each e As XmlElement In org.DocumentElement.SelectNodes("Communications/Communication")
            Dim attachs_x As XmlElement = e("Attachments")
            If attachs_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In attachs_x.SelectNodes("Attachment")
                Dim sub_x As XmlElement = sub_e("ObjectKindID")
                If sub_x Is Nothing Then
                    Continue For
                End If

                ' String.Replace changes every occurrence, so a value holding the old text twice
                ' is changed in both places. Values without it are written back unchanged.
                sub_x.InnerText = sub_x.InnerText.Replace("Constr/Commn", "Constr_Commn")
            Next sub_e
        Next e

        ' The path is relative, so it resolves against the process's current directory, not
        ' against where the card is stored.
        Dim pathOld As String = "attachments/Constr/Commn"

        If IO.Directory.Exists(pathOld) Then
            Dim computer As New Devices.Computer

            ' CopyDirectory from the Visual Basic file system helper copies the whole tree to the
            ' new name. If the copy throws, the delete below is not reached and the old folder
            ' stays.
            computer.FileSystem.CopyDirectory("attachments/Constr/Commn", "attachments/Constr_Commn")

            IO.Directory.Delete(pathOld)
        End If


    End Sub

    ' Обновление версии с 2.1.1
    Private Sub UpgradeFrom_2_1_1(org As XmlDocument)
        ' Adds LawKindID to any law record that still lacks it. A card that went through the 2.0.2
        ' step already has it on every law under these same paths, so this step changes nothing
        ' there.
        SetVersion(org, "2.1.2.0")
        Update_2_1_1_0(org, "Buildings/Building")
        Update_2_1_1_0(org, "Apartments/Apartment")
        Update_2_1_1_0(org, "Barns/Barn")
        Update_2_1_1_0(org, "Communications/Communication")
        Update_2_1_1_0(org, "Transports/Transport")
        Update_2_1_1_0(org, "Stuffs/Stuff")
        Update_2_1_1_0(org, "UnderConstructions/UnderConstruction")
        Update_2_1_1_0(org, "IntellectualPropertyItems/IntellectualPropertyItem")
        Update_2_1_1_0(org, "MotorRoads/MotorRoad")
        Update_2_1_1_0(org, "Lots/Lot")
        Update_2_1_1_0(org, "LotParts/LotPart")
    End Sub

    ''' <summary>
    ''' A missing LawKindID is appended as an empty element at the end of the law record.
    ''' </summary>
    Private Sub Update_2_1_1_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim laws_x As XmlElement = e("Laws")
            If laws_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In laws_x.SelectNodes("Law")
                Dim sub_x As XmlElement = sub_e("LawKindID")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("LawKindID")
                    sub_e.AppendChild(sub_x)
                End If
            Next sub_e
        Next e
    End Sub

    ' Обновление версии с 2.0.4
    Private Sub UpgradeFrom_2_0_4(org As XmlDocument)
        ' Gives every object under the eleven paths an empty Attachments collection if it has
        ' none.
        SetVersion(org, "2.0.5.0")
        Update_2_0_4_0(org, "Buildings/Building")
        Update_2_0_4_0(org, "Apartments/Apartment")
        Update_2_0_4_0(org, "Barns/Barn")
        Update_2_0_4_0(org, "Communications/Communication")
        Update_2_0_4_0(org, "Transports/Transport")
        Update_2_0_4_0(org, "Stuffs/Stuff")
        Update_2_0_4_0(org, "UnderConstructions/UnderConstruction")
        Update_2_0_4_0(org, "IntellectualPropertyItems/IntellectualPropertyItem")
        Update_2_0_4_0(org, "MotorRoads/MotorRoad")
        Update_2_0_4_0(org, "Lots/Lot")
        Update_2_0_4_0(org, "LotParts/LotPart")
    End Sub

    ' Обновление версии с 2.0.3
    Private Sub UpgradeFrom_2_0_3(org As XmlDocument)
        ' Repeats the OnBalanceDate and cost-flag additions of the 2.0.1 step. Both only add
        ' missing elements, so nothing the first pass added is touched again.
        SetVersion(org, "2.0.4.0")

        Update_2_0_3_0(org, "Buildings/Building")
        Update_2_0_3_0(org, "Apartments/Apartment")
        Update_2_0_3_0(org, "Barns/Barn")
        Update_2_0_3_0(org, "Communications/Communication")
        Update_2_0_3_0(org, "Transports/Transport")
        Update_2_0_3_0(org, "Stuffs/Stuff")
        Update_2_0_3_0(org, "UnderConstructions/UnderConstruction")
        Update_2_0_3_0(org, "IntellectualPropertyItems/IntellectualPropertyItem")
        Update_2_0_3_0(org, "MotorRoads/MotorRoad")
        Update_2_0_3_0(org, "Lots/Lot")
        Update_2_0_3_0(org, "LotParts/LotPart")
    End Sub

    ''' <summary>
    ''' For each law of each object, appends any of the six contract fields that are missing, all as
    ''' empty elements; existing values are kept.
    ''' </summary>
    Private Sub Update_2_0_2_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim laws_x As XmlElement = e("Laws")
            If laws_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In laws_x.SelectNodes("Law")
                Dim sub_x As XmlElement = sub_e("LawKindID")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("LawKindID")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("ContractProcessID")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("ContractProcessID")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("ContractProcessKindID")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("ContractProcessKindID")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("ContractDate")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("ContractDate")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("ContractNo")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("ContractNo")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("LawSubjects")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("LawSubjects")
                    sub_e.AppendChild(sub_x)
                End If
            Next sub_e


        Next e
    End Sub


    ' Обновление версии с 1.4.3
    Private Sub UpgradeFrom_1_4_3(org As XmlDocument)
        SetVersion(org, "1.4.4.2")

        Dim cardid_x As XmlNode = org.DocumentElement("cardid")
        If cardid_x Is Nothing Then
            cardid_x = org.CreateElement("cardid")
            org.DocumentElement.AppendChild(cardid_x)
        End If

        ' A cardid is generated only when the element is missing or empty, so an existing
        ' identifier is kept. The N format gives 32 hexadecimal digits without hyphens.
        If [String].IsNullOrEmpty(cardid_x.InnerText) Then
            cardid_x.InnerText = Guid.NewGuid().ToString("N")
        End If
    End Sub

    ' Обновление версии с 1.4.4
    Private Sub UpgradeFrom_1_4_4(org As XmlDocument)
        ' Adds empty Lots and LotParts collections under the root when they are absent.
        SetVersion(org, "1.5.0.0")

        Dim lots_x As XmlNode = org.DocumentElement("Lots")
        If lots_x Is Nothing Then
            lots_x = org.CreateElement("Lots")
            org.DocumentElement.AppendChild(lots_x)
        End If

        Dim lotParts_x As XmlNode = org.DocumentElement("LotParts")
        If lotParts_x Is Nothing Then
            lotParts_x = org.CreateElement("LotParts")
            org.DocumentElement.AppendChild(lotParts_x)
        End If
    End Sub

    ' Обновление версии с 1.5.0
    Private Sub UpgradeFrom_1_5_0(org As XmlDocument)
        ' Adds an empty UnderConstructions collection under the root when it is absent.
        SetVersion(org, "1.6.0.0")

        Dim ucx_x As XmlNode = org.DocumentElement("UnderConstructions")
        If ucx_x Is Nothing Then
            ucx_x = org.CreateElement("UnderConstructions")
            org.DocumentElement.AppendChild(ucx_x)
        End If
    End Sub

    'Добавление RoadCategoriesInfos в MotorRoad
    Private Sub UpgradeFrom_1_9_1(org As XmlDocument)
        ' For every MotorRoad, adds an empty RoadCategoriesInfos and removes the old
        ' RoadCategoryID. The old value is not carried into the new element.
        SetVersion(org, "1.9.2.0")

        Dim xNodeMotorRoad As XmlElement = org.DocumentElement.SelectSingleNode("MotorRoads")
        ' A card without a MotorRoads element has nothing to migrate, and its version has already
        ' been advanced above.
        If Nothing Is xNodeMotorRoad Then
            Exit Sub
        End If

        For Each EN As XmlElement In xNodeMotorRoad.SelectNodes("MotorRoad")
            Dim RoadCategoriesInfos As XmlElement = EN("RoadCategoriesInfos")
            If RoadCategoriesInfos Is Nothing Then
                RoadCategoriesInfos = org.CreateElement("RoadCategoriesInfos")
                EN.AppendChild(RoadCategoriesInfos)
            End If

            ' The variable is reused here for a different element, and only the first
            ' RoadCategoryID child is removed.
            RoadCategoriesInfos = EN("RoadCategoryID")
            If RoadCategoriesInfos IsNot Nothing Then
                EN.RemoveChild(RoadCategoriesInfos)
            End If
        Next
    End Sub

    Private Sub UpgradeFrom_1_9_0(org As XmlDocument)
        ' Adds CadastreCostValue and RegistrationNo under all eleven object paths, then replaces
        ' DefectCategoryID with BridgeDefectCategories deep inside motor-road bridges.
        SetVersion(org, "1.9.1.0")

        Update_1_9_0_0(org, "Buildings/Building")
        Update_1_9_0_0(org, "Apartments/Apartment")
        Update_1_9_0_0(org, "Barns/Barn")
        Update_1_9_0_0(org, "Communications/Communication")
        Update_1_9_0_0(org, "Transports/Transport")
        Update_1_9_0_0(org, "Stuffs/Stuff")
        Update_1_9_0_0(org, "UnderConstructions/UnderConstruction")
        Update_1_9_0_0(org, "IntellectualPropertyItems/IntellectualPropertyItem")
        Update_1_9_0_0(org, "MotorRoads/MotorRoad")
        Update_1_9_0_0(org, "Lots/Lot")
        Update_1_9_0_0(org, "LotParts/LotPart")

        Dim xNodeMotorRoad As XmlElement = org.DocumentElement.SelectSingleNode("MotorRoads")
        If Nothing Is xNodeMotorRoad Then
            Exit Sub
        End If

        ' Walks down through RoadConstrElementss, RoadConstrElements, BridgeInfos, BridgeInfo,
        ' Bridges, Bridge, BridgeCharacteristics and BridgeCharacteristic. A missing level skips
        ' that branch, so only characteristics reached through the full chain are changed.
        For Each xNodeEN As XmlElement In xNodeMotorRoad.SelectNodes("MotorRoad")
            Dim RoadConstrElementss As XmlElement = xNodeEN("RoadConstrElementss")
            If RoadConstrElementss Is Nothing Then
                Continue For
            End If

            For Each xNodeRCE As XmlElement In RoadConstrElementss.SelectNodes("RoadConstrElements")
                Dim BridgeInfos As XmlElement = xNodeRCE("BridgeInfos")
                If BridgeInfos Is Nothing Then
                    Continue For
                End If

                For Each xNodeBI As XmlElement In BridgeInfos.SelectNodes("BridgeInfo")
                    Dim BridgeBridges As XmlElement = xNodeBI("Bridges") 'В старых версиях не было Bridges, но был Bridge без обрамления 
                    If BridgeBridges Is Nothing Then
                        Continue For
                    End If

                    For Each xNodeBridge As XmlElement In BridgeBridges.SelectNodes("Bridge")
                        Dim BridgeCharacteristics As XmlElement = xNodeBridge("BridgeCharacteristics")
                        If BridgeCharacteristics Is Nothing Then
                            Continue For
                        End If

                        For Each xNodeBridgeCharacteristic As XmlElement In BridgeCharacteristics.SelectNodes("BridgeCharacteristic")
                            If xNodeBridgeCharacteristic Is Nothing Then
                                Continue For
                            End If

                            Dim BridgeDefectCategories As XmlElement = xNodeBridgeCharacteristic("BridgeDefectCategories")
                            If BridgeDefectCategories Is Nothing Then
                                BridgeDefectCategories = org.CreateElement("BridgeDefectCategories")
                                xNodeBridgeCharacteristic.AppendChild(BridgeDefectCategories)
                            End If

                            ' The old DefectCategoryID is removed after the empty
                            ' BridgeDefectCategories is added. Its value is dropped, not copied.
                            BridgeDefectCategories = xNodeBridgeCharacteristic("DefectCategoryID")
                            If BridgeDefectCategories IsNot Nothing Then
                                xNodeBridgeCharacteristic.RemoveChild(BridgeDefectCategories)
                            End If
                        Next
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Makes two passes over the same node set. The first adds OnBalanceDate to every object. The
    ''' second adds IsCopy and IsModified to each EstateCostOnDate. Objects without
    ''' EstateCostOnDates are left out of the second pass only.
    ''' </summary>
    Private Sub Update_2_0_1_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim sub_x As XmlElement = e("OnBalanceDate")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("OnBalanceDate")
                e.AppendChild(sub_x)
            End If
        Next e

        ' EstateCostOnDate
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim costs_x As XmlElement = e("EstateCostOnDates")
            If costs_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In costs_x.SelectNodes("EstateCostOnDate")
                Dim sub_x As XmlElement = sub_e("IsCopy")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("IsCopy")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("IsModified")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("IsModified")
                    sub_e.AppendChild(sub_x)
                End If
            Next sub_e
        Next e
    End Sub


    ''' <summary>
    ''' Appends an empty Attachments element to each matched object that lacks one.
    ''' </summary>
    Private Sub Update_2_0_4_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim sub_x As XmlElement = e("Attachments")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("Attachments")
                e.AppendChild(sub_x)
            End If
        Next e
    End Sub


    ''' <summary>
    ''' Same body as Update_2_0_1_0: OnBalanceDate on each object, then IsCopy and IsModified on
    ''' each EstateCostOnDate.
    ''' </summary>
    Private Sub Update_2_0_3_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim sub_x As XmlElement = e("OnBalanceDate")
            If sub_x Is Nothing Then
                sub_x = org.CreateElement("OnBalanceDate")
                e.AppendChild(sub_x)
            End If
        Next e

        ' EstateCostOnDate
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim costs_x As XmlElement = e("EstateCostOnDates")
            If costs_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In costs_x.SelectNodes("EstateCostOnDate")
                Dim sub_x As XmlElement = sub_e("IsCopy")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("IsCopy")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("IsModified")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("IsModified")
                    sub_e.AppendChild(sub_x)
                End If
            Next sub_e
        Next e
    End Sub

    ' Обновление с версии 1.9.0
    Private Sub Update_1_9_0_0(org As XmlDocument, path As String)
        ' The first pass adds CadastreCostValue to cost-on-date records, and the second adds
        ' RegistrationNo to law records. Each pass skips objects that lack the parent collection.
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim costs_x As XmlElement = e("EstateCostOnDates")
            If costs_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In costs_x.SelectNodes("EstateCostOnDate")
                Dim sub_x As XmlElement = sub_e("CadastreCostValue")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("CadastreCostValue")
                    sub_e.AppendChild(sub_x)
                End If
            Next sub_e
        Next e

        ' Law
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim laws_x As XmlElement = e("Laws")
            If laws_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In laws_x.SelectNodes("Law")
                Dim sub_x As XmlElement = sub_e("RegistrationNo")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("RegistrationNo")
                    sub_e.AppendChild(sub_x)
                End If
            Next sub_e


        Next e
    End Sub

    ' Обновление с версии 1.7.2
    Private Sub UpgradeFrom_1_7_2(org As XmlDocument)
        ' 1.7.2 and 1.8.0 change only the version.
        SetVersion(org, "1.8.0.0")
    End Sub

    ' Обновление с версии 1.8.0
    Private Sub UpgradeFrom_1_8_0(org As XmlDocument)
        SetVersion(org, "1.8.1.0")
    End Sub

    ''' <summary>
    ''' Version-only step.
    ''' </summary>
    Private Sub UpgradeFrom_1_9_2(org As XmlDocument)
        SetVersion(org, "1.9.3.0")
    End Sub

    ''' <summary>
    ''' Adds the law start, finish and unregistration fields. Transports, Stuffs and
    ''' IntellectualPropertyItems are not in this path list, so their laws do not get these fields
    ''' in this step.
    ''' </summary>
    Private Sub UpgradeFrom_1_9_3(org As XmlDocument)
        SetVersion(org, "1.9.4.0")
        Update_1_9_3_0(org, "Buildings/Building")
        Update_1_9_3_0(org, "Apartments/Apartment")
        Update_1_9_3_0(org, "Barns/Barn")
        Update_1_9_3_0(org, "Communications/Communication")
        Update_1_9_3_0(org, "Lots/Lot")
        Update_1_9_3_0(org, "LotParts/LotPart")
        Update_1_9_3_0(org, "UnderConstructions/UnderConstruction")
        Update_1_9_3_0(org, "MotorRoads/MotorRoad")
    End Sub

    ''' <summary>
    ''' Each missing field is appended empty at the end of the law record, in the order StartDate,
    ''' FinishDate, UnRegistrationDate, UnRegistrationNo.
    ''' </summary>
    Private Sub Update_1_9_3_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim laws_x As XmlElement = e("Laws")
            If laws_x Is Nothing Then
                Continue For
            End If

            For Each sub_e As XmlElement In laws_x.SelectNodes("Law")
                Dim sub_x As XmlElement = sub_e("StartDate")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("StartDate")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("FinishDate")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("FinishDate")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("UnRegistrationDate")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("UnRegistrationDate")
                    sub_e.AppendChild(sub_x)
                End If

                sub_x = sub_e("UnRegistrationNo")
                If sub_x Is Nothing Then
                    sub_x = org.CreateElement("UnRegistrationNo")
                    sub_e.AppendChild(sub_x)
                End If

            Next sub_e
        Next e
    End Sub

    ''' <summary>
    ''' Adds an empty MotorRoads collection under the root. Only when an Org element exists does it
    ''' add OktmoCode and OktmoValue inside it; a card without Org gets neither field.
    ''' </summary>
    Private Sub UpgradeFrom_1_8_1(org As XmlDocument)
        SetVersion(org, "1.9.0.0")

        Dim r_x As XmlNode = org.DocumentElement("MotorRoads")
        If r_x Is Nothing Then
            r_x = org.CreateElement("MotorRoads")
            org.DocumentElement.AppendChild(r_x)
        End If

        Dim org_x As XmlNode = org.DocumentElement("Org")
        If org_x IsNot Nothing Then
            Dim code_x As XmlNode = org_x("OktmoCode")
            If code_x Is Nothing Then
                code_x = org.CreateElement("OktmoCode")
                org_x.AppendChild(code_x)
            End If

            Dim value_x As XmlNode = org_x("OktmoValue")
            If value_x Is Nothing Then
                value_x = org.CreateElement("OktmoValue")
                org_x.AppendChild(value_x)
            End If
        End If
    End Sub

    ' Обновление версии с 1.7.1
    Private Sub UpgradeFrom_1_7_1(org As XmlDocument)
        ' Object collections get the per-unit cost fields and ChangeReason, while lots and lot
        ' parts get only ChangeReason. UpdateSpecial_1_7_2_0 is passed the field _org, which is
        ' the same document Upgrade passes in as org.
        SetVersion(org, "1.7.2.0")
        Update_1_7_2_0(org, "Buildings/Building")
        Update_1_7_2_0(org, "Apartments/Apartment")
        Update_1_7_2_0(org, "Barns/Barn")
        Update_1_7_2_0(org, "Communications/Communication")
        Update_1_7_2_0(org, "Transports/Transport")
        Update_1_7_2_0(org, "Stuffs/Stuff")
        Update_1_7_2_0(org, "UnderConstructions/UnderConstruction")
        Update_1_7_2_0(org, "IntellectualPropertyItems/IntellectualPropertyItem")
        UpdateSpecial_1_7_2_0(_org, "Lots/Lot")
        UpdateSpecial_1_7_2_0(_org, "LotParts/LotPart")

    End Sub

    ''' <summary>
    ''' Appends an empty ChangeReason to each matched element that has none.
    ''' </summary>
    Private Sub UpdateSpecial_1_7_2_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim cx_x As XmlElement = e("ChangeReason")
            If cx_x Is Nothing Then
                cx_x = org.CreateElement("ChangeReason")
                e.AppendChild(cx_x)
            End If
        Next e
    End Sub

    ''' <summary>
    ''' Adds the per-unit balance and depreciated cost fields to every EstateCostOnDate.
    ''' ChangeReason is added to each object whether or not it has cost records.
    ''' </summary>
    Private Sub Update_1_7_2_0(org As XmlDocument, path As String)
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim costs_x As XmlElement = e("EstateCostOnDates")
            If costs_x IsNot Nothing Then
                For Each sub_e As XmlElement In costs_x.SelectNodes("EstateCostOnDate")
                    Dim sub_x As XmlElement = sub_e("BalanceCostValuePerUnit")
                    If sub_x Is Nothing Then
                        sub_x = org.CreateElement("BalanceCostValuePerUnit")
                        sub_e.AppendChild(sub_x)
                    End If

                    sub_x = sub_e("DepreciatedCostValuePerUnit")
                    If sub_x Is Nothing Then
                        sub_x = org.CreateElement("DepreciatedCostValuePerUnit")
                        sub_e.AppendChild(sub_x)
                    End If
                Next sub_e
            End If

            Dim x_x As XmlElement

            x_x = e("ChangeReason")
            If x_x Is Nothing Then
                x_x = org.CreateElement("ChangeReason")
                e.AppendChild(x_x)
            End If
        Next
    End Sub

    ' Обновление версии с 1.7.0
    Private Sub UpgradeFrom_1_7_0(org As XmlDocument)
        ' Adds an empty Description to each Transport that lacks one.
        SetVersion(org, "1.7.1.0")

        For Each e As XmlElement In org.DocumentElement.SelectNodes("Transports/Transport")
            Dim x As XmlElement = e("Description")
            If x Is Nothing Then
                x = org.CreateElement("Description")
                e.AppendChild(x)
            End If
        Next e

    End Sub


    ' Обновление версии с 1.6.0
    Private Sub UpgradeFrom_1_6_0(org As XmlDocument)
        ' Adds the IntellectualPropertyItems collection and reshapes EstateBalance records. It
        ' also adds the plan and fact fields of EstateControlledBusiness, and CardUnloadDate to
        ' Org when Org exists.
        SetVersion(org, "1.7.0.0")

        ' IntellectualPropertyItems
        Dim ipis_x As XmlNode = org.DocumentElement("IntellectualPropertyItems")
        If ipis_x Is Nothing Then
            ipis_x = org.CreateElement("IntellectualPropertyItems")
            org.DocumentElement.AppendChild(ipis_x)
        End If

        ' EstateBalance
        For Each e As XmlElement In org.DocumentElement.SelectNodes("EstateBalances/EstateBalance")
            If e Is Nothing Then
                Continue For
            End If

            Dim x As XmlElement

            ' Only the first Costs1 and the first Costs2 children are removed. Their values are
            ' discarded, not moved into the new asset fields.
            x = e("Costs1")
            If x IsNot Nothing Then e.RemoveChild(x)

            x = e("Costs2")
            If x IsNot Nothing Then e.RemoveChild(x)

            x = e("Asset1")
            If x Is Nothing Then
                x = org.CreateElement("Asset1")
                e.AppendChild(x)
            End If

            x = e("Asset2")
            If x Is Nothing Then
                x = org.CreateElement("Asset2")
                e.AppendChild(x)
            End If

            x = e("Asset3")
            If x Is Nothing Then
                x = org.CreateElement("Asset3")
                e.AppendChild(x)
            End If

            x = e("Asset4")
            If x Is Nothing Then
                x = org.CreateElement("Asset4")
                e.AppendChild(x)
            End If

            x = e("Money")
            If x Is Nothing Then
                x = org.CreateElement("Money")
                e.AppendChild(x)
            End If

            x = e("LiabilityLong")
            If x Is Nothing Then
                x = org.CreateElement("LiabilityLong")
                e.AppendChild(x)
            End If

            x = e("LiabilityShort")
            If x Is Nothing Then
                x = org.CreateElement("LiabilityShort")
                e.AppendChild(x)
            End If

            x = e("NDS")
            If x Is Nothing Then
                x = org.CreateElement("NDS")
                e.AppendChild(x)
            End If

            x = e("BalItog")
            If x Is Nothing Then
                x = org.CreateElement("BalItog")
                e.AppendChild(x)
            End If

        Next e

        ' EstateControlledBusiness
        For Each e As XmlElement In org.DocumentElement.SelectNodes("EstateControlledBusinesss/EstateControlledBusiness")
            If e Is Nothing Then
                Continue For
            End If

            Dim x As XmlElement

            ' Adds the P and F suffixed fields as empty elements. ProfitNettoP and ProfitNettoF,
            ' added here, are among the values the 2.0.1 step reads later.
            x = e("AvgEmployeeCountP")
            If x Is Nothing Then
                x = org.CreateElement("AvgEmployeeCountP")
                e.AppendChild(x)
            End If

            x = e("AvgEmployeeCountF")
            If x Is Nothing Then
                x = org.CreateElement("AvgEmployeeCountF")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts1F")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts1F")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts2F")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts2F")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts3F")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts3F")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts1P")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts1P")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts2P")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts2P")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts3P")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts3P")
                e.AppendChild(x)
            End If

            x = e("ProfitNettoF")
            If x Is Nothing Then
                x = org.CreateElement("ProfitNettoF")
                e.AppendChild(x)
            End If

            x = e("ProfitF")
            If x Is Nothing Then
                x = org.CreateElement("ProfitF")
                e.AppendChild(x)
            End If

            x = e("Asset3F")
            If x Is Nothing Then
                x = org.CreateElement("Asset3F")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts4F")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts4F")
                e.AppendChild(x)
            End If

            x = e("ProfitNettoP")
            If x Is Nothing Then
                x = org.CreateElement("ProfitNettoP")
                e.AppendChild(x)
            End If

            x = e("ProfitP")
            If x Is Nothing Then
                x = org.CreateElement("ProfitP")
                e.AppendChild(x)
            End If

            x = e("Asset3P")
            If x Is Nothing Then
                x = org.CreateElement("Asset3P")
                e.AppendChild(x)
            End If

            x = e("FinancialEnclosureCosts4P")
            If x Is Nothing Then
                x = org.CreateElement("FinancialEnclosureCosts4P")
                e.AppendChild(x)
            End If

        Next e

        ' SelectSingleNode with the plain name Org finds the root's first such child, and
        ' CardUnloadDate is added to it empty.
        Dim x_org As XmlNode = org.DocumentElement.SelectSingleNode("Org")
        If x_org IsNot Nothing Then
            Dim d_org As XmlElement = x_org("CardUnloadDate")
            If d_org Is Nothing Then
                d_org = org.CreateElement("CardUnloadDate")
                x_org.AppendChild(d_org)
            End If

        End If

    End Sub

    ' Обновление версии с 1.4.2
    Private Sub UpgradeFrom_1_4_2(org As XmlDocument)
        ' Creates one TechPassport and one CadPassport record per building, apartment, barn and
        ' communication, each with the given kind string as ObjectKindID. All technical passports
        ' are made before any cadastral one. So with two buildings and one apartment, the
        ' TechPassport OIDs are upid1 to upid3 and the CadPassport OIDs are upid4 to upid6.
        SetVersion(org, "1.4.3.0")
        AddTechPassport(org, "Buildings/Building", "000000001854")
        AddTechPassport(org, "Apartments/Apartment", "000000001856")
        AddTechPassport(org, "Barns/Barn", "000000001880")
        AddTechPassport(org, "Communications/Communication", "Constr/Commn")

        AddCadPassport(org, "Buildings/Building", "000000001854")
        AddCadPassport(org, "Apartments/Apartment", "000000001856")
        AddCadPassport(org, "Barns/Barn", "000000001880")
        AddCadPassport(org, "Communications/Communication", "Constr/Commn")
    End Sub

    ' Добавить ТП в обновление.
    Private Sub AddTechPassport(org As XmlDocument, path As String, objKind As String)
        ' Objects that already have TechPassports are skipped and do not use up a counter value.
        ' For the others, the old TP fields on the object are copied into the new record, and the
        ' originals stay on the object.
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim tps_x As XmlElement = e("TechPassports")
            If tps_x IsNot Nothing Then
                Continue For
            End If

            ' The counter rises before it is used, so the first OID is upid1.
            _id = _id + 1
            tps_x = org.CreateElement("TechPassports")
            e.AppendChild(tps_x)

            Dim tp_x As XmlElement = org.CreateElement("TechPassport")
            tps_x.AppendChild(tp_x)

            Dim x As XmlElement = org.CreateElement("OID")
            x.InnerText = "upid" & _id
            tp_x.AppendChild(x)

            x = org.CreateElement("ObjectID")
            ' ObjectID links the new record back to the object's own OID. An object without OID
            ' gets an empty ObjectID.
            x.InnerText = GetElementValue(e("OID"))
            tp_x.AppendChild(x)

            x = org.CreateElement("ObjectKindID")
            x.InnerText = objKind
            tp_x.AppendChild(x)

            x = org.CreateElement("TPPassportNo")
            x.InnerText = GetElementValue(e("TPPassportNo"))
            tp_x.AppendChild(x)

            x = org.CreateElement("TPInventaryNo")
            x.InnerText = GetElementValue(e("TPInventaryNo"))
            tp_x.AppendChild(x)

            x = org.CreateElement("TPDate")
            x.InnerText = GetElementValue(e("TPDate"))
            tp_x.AppendChild(x)
        Next e
    End Sub

    ''' <summary>
    ''' Returns InnerText, which includes the text of any nested children, not only the element's
    ''' own text node.
    ''' </summary>
    Private Function GetElementValue(e As XmlElement) As String
        If e Is Nothing Then 'А если нет такого узла, то будет ошибка. Нужно обязательно проверять
            Return ""
        End If

        Return e.InnerText
    End Function
    'Добавление в карточку новой секции CadPassports
    Private Sub AddCadPassport(org As XmlDocument, path As String, objKind As String)
        ' Works like AddTechPassport but maps CadPassportDate to PassportDate. It shares the same
        ' _id counter, so its OIDs continue where the technical passports stopped.
        For Each e As XmlElement In org.DocumentElement.SelectNodes(path)
            Dim cadPassports As XmlElement = e("CadPassports")
            If cadPassports IsNot Nothing Then
                Continue For
            End If

            _id = _id + 1
            cadPassports = org.CreateElement("CadPassports")
            e.AppendChild(cadPassports)

            Dim cadPassport As XmlElement = org.CreateElement("CadPassport")
            cadPassports.AppendChild(cadPassport)

            Dim x As XmlElement = org.CreateElement("OID")
            x.InnerText = "upid" & _id
            cadPassport.AppendChild(x)

            x = org.CreateElement("ObjectID")
            x.InnerText = GetElementValue(e("OID"))
            cadPassport.AppendChild(x)

            x = org.CreateElement("ObjectKindID")
            x.InnerText = objKind
            cadPassport.AppendChild(x)

            x = org.CreateElement("PassportDate")
            x.InnerText = GetElementValue(e("CadPassportDate"))
            cadPassport.AppendChild(x)

            ' PassportNo is created with no text; no value is copied into it.
            x = org.CreateElement("PassportNo")
            cadPassport.AppendChild(x)
        Next e
    End Sub

    ' Обновление версии с 1.4.1
    Private Sub UpgradeFrom_1_4_1(org As XmlDocument)
        ' Gives buildings, apartments, barns, transports, communications and stuffs an empty Laws
        ' collection when they have none. Existing Laws elements and their content are not
        ' touched.
        SetVersion(org, "1.4.2.0")

        ' Law
        For Each e As XmlElement In org.DocumentElement.SelectNodes("Buildings/Building")
            Dim laws_x As XmlElement = e("Laws")
            If laws_x IsNot Nothing Then
                Continue For
            End If

            laws_x = org.CreateElement("Laws")
            e.AppendChild(laws_x)
        Next e

        For Each e As XmlElement In org.DocumentElement.SelectNodes("Apartments/Apartment")
            Dim laws_x As XmlElement = e("Laws")
            If laws_x IsNot Nothing Then
                Continue For
            End If

            laws_x = org.CreateElement("Laws")
            e.AppendChild(laws_x)
        Next e

        For Each e As XmlElement In org.DocumentElement.SelectNodes("Barns/Barn")
            Dim laws_x As XmlElement = e("Laws")
            If laws_x IsNot Nothing Then
                Continue For
            End If

            laws_x = org.CreateElement("Laws")
            e.AppendChild(laws_x)
        Next e

        For Each e As XmlElement In org.DocumentElement.SelectNodes("Transports/Transport")
            Dim laws_x As XmlElement = e("Laws")
            If laws_x IsNot Nothing Then
                Continue For
            End If

            laws_x = org.CreateElement("Laws")
            e.AppendChild(laws_x)
        Next e

        For Each e As XmlElement In org.DocumentElement.SelectNodes("Communications/Communication")
            Dim laws_x As XmlElement = e("Laws")
            If laws_x IsNot Nothing Then
                Continue For
            End If

            laws_x = org.CreateElement("Laws")
            e.AppendChild(laws_x)
        Next e

        For Each e As XmlElement In org.DocumentElement.SelectNodes("Stuffs/Stuff")
            Dim laws_x As XmlElement = e("Laws")
            If laws_x IsNot Nothing Then
                Continue For
            End If

            laws_x = org.CreateElement("Laws")
            e.AppendChild(laws_x)
        Next e
    End Sub
End Class
