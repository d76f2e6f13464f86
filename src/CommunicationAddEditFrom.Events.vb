' Handles the events of a communication-object edit form. It covers a cascading address picker, a
' grid of technical parameters edited through a modal dialog, and two date pickers that can be
' blanked. Buttons for costs, laws, tech and cad passports and attachments pass a settings object
' to shared helpers. The address chain runs country (ComboBox1), province (ComboBox2), region
' (ComboBox3), then locality (ComboBox4) and street (ComboBox5). Each selection clears every lower
' level and the house, building, corpus, flat and description boxes, then fills the next level
' from MainForm.XMLAddress. Each edit made here enables Button3, which is also handed to every
' helper as BtnApply.
Imports System.Xml
Partial Public Class CommunicationAddEditFrom
    Inherits System.Windows.Forms.Form

    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents DGV_TechParam As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

#Region " Declaration "

    ''' <summary>
    ''' Forwarded as ObjectOID to the cost helpers and as objectID to the attachment helpers, so it
    ''' must hold the edited object's id before those buttons are used.
    ''' </summary>
    Public aOID As String 'ОБЕКТ
    ''' <summary>
    ''' Not read or changed in this file; it is only passed through to AddCost, UpdateCost and
    ''' RemoveCost.
    ''' </summary>
    Public IsRefreshStats As Boolean
    ''' <summary>
    ''' Nothing in this file assigns these grids; each button handler forwards the matching one as
    ''' DGV, so a grid left as Nothing reaches the helper as Nothing.
    ''' </summary>
    Public dgvCosts As DataGridView
    Public dgvLaws As DataGridView
    Public dgvTechPassports As DataGridView
    Public dgvCadPassports As DataGridView
    Public dgvAttachments As DataGridView
    ''' <summary>
    ''' Generation counter for province fills: each ComboBox1 fill increments it, and a fill still
    ''' running compares it with its own captured copy to learn whether it has been superseded.
    ''' </summary>
    Private provinceFillVersion As Integer
#End Region

#Region " Обработчики событий "

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Clearing happens before the selection checks, so deselecting the country still empties
        ' every lower level and the street detail boxes.
        Me.ComboBox2.Items.Clear()
        Me.ComboBox2.Text = ""
        Me.ComboBox3.Items.Clear()
        Me.ComboBox3.Text = ""
        Me.ComboBox4.Items.Clear()
        Me.ComboBox4.Text = ""
        Me.ComboBox5.Items.Clear()
        Me.ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        ' Both guards end the handler after the reset, leaving ComboBox2 empty when no country is
        ' chosen.
        If Me.ComboBox1.SelectedIndex = (-1) Then Return

        If (Me.ComboBox1.SelectedItem Is Nothing) Then Return
        ' The selected item is a DictionaryEntry whose Value is matched against each province's
        ' CountryID child, so only that country's provinces are returned.
        Dim NodeColl As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrProvinceRoot/AddrProvince[CountryID='" + CType(Me.ComboBox1.SelectedItem, DictionaryEntry).Value + "']")
        ' Example: a fill for country A captures version 5; during DoEvents the user picks B,
        ' whose handler clears the list, raises the counter to 6 and fills it; back in A's loop 5
        ' <> 6, so A returns instead of appending its provinces to B's list.
        provinceFillVersion += 1
        Dim myFillVersion As Integer = provinceFillVersion
        For i As Integer = 0 To NodeColl.Count - 1
            ' Each entry stores the node's Name text as Key and its OID text as Value;
            ' SelectSingleNode returns Nothing for a missing child, so a province node without
            ' Name or OID throws here.
            Me.ComboBox2.Items.Add(New DictionaryEntry(NodeColl.Item(i).SelectSingleNode("Name").InnerText, NodeColl.Item(i).SelectSingleNode("OID").InnerText))
            ' Pumping messages keeps the form responsive during long fills but lets other events,
            ' including a new selection in ComboBox1, run in the middle of this loop.
            System.Windows.Forms.Application.DoEvents()
            ' A newer country selection has already rebuilt the list; stop adding this one's items.
            If myFillVersion <> provinceFillVersion Then Return
        Next
        ' Key is shown to the user and Value holds the OID that the next level's query reads.
        Me.ComboBox2.DisplayMember = "Key"
        Me.ComboBox2.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Same cascade one level down: resets region, locality, street and detail boxes, then loads
    ''' regions whose ProvinceID equals the chosen province's OID.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Me.ComboBox3.Items.Clear()
        Me.ComboBox3.Text = ""
        Me.ComboBox4.Items.Clear()
        Me.ComboBox4.Text = ""
        Me.ComboBox5.Items.Clear()
        Me.ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        If Me.ComboBox2.SelectedIndex = (-1) Then Return

        If Me.ComboBox2.SelectedItem Is Nothing Then Return
        Dim NodeColl As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrRegionRoot/AddrRegion[ProvinceID='" + CType(Me.ComboBox2.SelectedItem, DictionaryEntry).Value + "']")
        For i As Integer = 0 To NodeColl.Count - 1
            Me.ComboBox3.Items.Add(New DictionaryEntry(NodeColl.Item(i).SelectSingleNode("Name").InnerText, NodeColl.Item(i).SelectSingleNode("OID").InnerText))
            System.Windows.Forms.Application.DoEvents()
        Next
        Me.ComboBox3.DisplayMember = "Key"
        Me.ComboBox3.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' A region fills two lists: localities under it, and streets attached directly to it, so a
    ''' street can be chosen without picking a locality.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Me.ComboBox4.Items.Clear()
        Me.ComboBox4.Text = ""
        Me.ComboBox5.Items.Clear()
        Me.ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        If Me.ComboBox3.SelectedIndex = (-1) Then Return

        If Not (Me.ComboBox3.SelectedItem Is Nothing) Then
            ' Localities are matched by SubRgnID against the region's OID.
            Dim NodeColl As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrLocalityRoot/AddrLocality[SubRgnID='" + CType(Me.ComboBox3.SelectedItem, DictionaryEntry).Value + "']")
            For i As Integer = 0 To NodeColl.Count - 1
                Me.ComboBox4.Items.Add(New DictionaryEntry(NodeColl.Item(i).SelectSingleNode("Name").InnerText, NodeColl.Item(i).SelectSingleNode("OID").InnerText))
                System.Windows.Forms.Application.DoEvents()
            Next
            Me.ComboBox4.DisplayMember = "Key"
            Me.ComboBox4.ValueMember = "Value"
        End If
        If Not (Me.ComboBox3.SelectedItem Is Nothing) Then
            ' Streets keyed by MainAddrElementID to the region itself; the locality handler reuses
            ' this query as its fallback when no locality is selected.
            Dim NodeColl As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(Me.ComboBox3.SelectedItem, DictionaryEntry).Value + "']")
            For i As Integer = 0 To NodeColl.Count - 1
                Me.ComboBox5.Items.Add(New DictionaryEntry(NodeColl.Item(i).SelectSingleNode("Name").InnerText, NodeColl.Item(i).SelectSingleNode("OID").InnerText))
                System.Windows.Forms.Application.DoEvents()
            Next
            Me.ComboBox5.DisplayMember = "Key"
            Me.ComboBox5.ValueMember = "Value"
        End If
    End Sub

    ''' <summary>
    ''' Chooses the street source: the selected locality's streets, or the region's streets when no
    ''' locality is selected.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

        ' The street list is always emptied, but the street text and detail boxes are reset only
        ' when a locality name is present, so clearing the locality keeps the house, flat and
        ' other details typed so far.
        Me.ComboBox5.Items.Clear()
        If Me.ComboBox4.Text <> "" Then
            Me.ComboBox5.Text = ""
            TextBox_PostAddr_House.Text = ""
            TextBox_PostAddr_Building.Text = ""
            TextBox_PostAddr_Corpus.Text = ""
            TextBox_PostAddr_Flat.Text = ""
            TextBox_PostAddr_Description.Text = ""
        End If

        ' Example: locality L selected loads streets with MainAddrElementID = L's OID; with index
        ' -1 the Else branch loads streets of the selected region R instead.
        If Not (Me.ComboBox4.SelectedIndex = (-1)) Then

            If Not (Me.ComboBox4.SelectedItem Is Nothing) Then
                Dim NodeColl As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(Me.ComboBox4.SelectedItem, DictionaryEntry).Value + "']")
                For i As Integer = 0 To NodeColl.Count - 1
                    Me.ComboBox5.Items.Add(New DictionaryEntry(NodeColl.Item(i).SelectSingleNode("Name").InnerText, NodeColl.Item(i).SelectSingleNode("OID").InnerText))
                    System.Windows.Forms.Application.DoEvents()
                Next
                Me.ComboBox5.DisplayMember = "Key"
                Me.ComboBox5.ValueMember = "Value"
            End If
        Else
            ' With neither locality nor region selected, ComboBox5 stays empty.
            If (Me.ComboBox3.SelectedIndex = (-1)) Then Return

            If Not (Me.ComboBox3.SelectedItem Is Nothing) Then
                Dim NodeColl As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(Me.ComboBox3.SelectedItem, DictionaryEntry).Value + "']")
                For i As Integer = 0 To NodeColl.Count - 1
                    Me.ComboBox5.Items.Add(New DictionaryEntry(NodeColl.Item(i).SelectSingleNode("Name").InnerText, NodeColl.Item(i).SelectSingleNode("OID").InnerText))
                    System.Windows.Forms.Application.DoEvents()
                Next
                Me.ComboBox5.DisplayMember = "Key"
                Me.ComboBox5.ValueMember = "Value"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blanking the locality text by typing does not reset the selection, so on leaving the box the
    ''' index is forced to -1 and the handler is called directly, which reloads the region's
    ''' streets; the direct call also covers an index that was already -1, when no
    ''' SelectedIndexChanged event is raised.
    ''' </summary>
    Private Sub ComboBox4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.Leave
        If Me.ComboBox4.Text = "" Then
            Me.ComboBox4.SelectedIndex = -1
            Me.ComboBox4_SelectedIndexChanged(Me.ComboBox4, System.EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' The cost buttons differ only in the helper called; each passes the costs grid, Button3,
    ''' aOID, the fixed kind "Communication", BCostUpdate, DCostUpdate and IsRefreshStats.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim costSetObj As New CostSettings With {
                .BtnApply = Button3,
                .DGV = dgvCosts,
                .ObjectOID = aOID,
                .ObjectName = "Communication"
            }
        RemoveCost(costSetObj, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        'ПАРАМЕТРЫ СВЯЗИ УДАЛЕНИЕ
        If Not Me.DGV_TechParam.CurrentRow Is Nothing Then
            ' Only the focused row is removed; with no current row nothing happens and Button3
            ' keeps its state.
            Me.DGV_TechParam.Rows.Remove(Me.DGV_TechParam.CurrentRow)
            Me.Button3.Enabled = True
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        'ПАРАМЕТРЫ СВЯЗИ ДОБАВЛЕНИЕ
        FormTechParam.ComboBox4.Text = ""
        FormTechParam.ComboBox5.Text = ""
        FormTechParam.MaskedTextBox6.Text = ""
        FormTechParam.ResOK = False
        FormTechParam.Text = "Добавление"
        FormTechParam.ShowDialog()
        If FormTechParam.ResOK = True Then
            ' Column order is 0 = ComboBox4 text, 1 = MaskedTextBox6 text, 2 = ComboBox5 text; the
            ' edit handler relies on the same mapping.
            Dim ts(2) As String
            ts(0) = FormTechParam.ComboBox4.Text
            ts(1) = FormTechParam.MaskedTextBox6.Text
            ts(2) = FormTechParam.ComboBox5.Text
            ' Cast to Object() so the three strings fill three cells of one new row.
            Me.DGV_TechParam.Rows.Add(CType(ts, Object()))
            Me.Button3.Enabled = True
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        'ПАРАМЕТРЫ СВЯЗИ РЕДАКТИРОВАНИЕ
        If Not Me.DGV_TechParam.CurrentRow Is Nothing Then
            ' Preloads the dialog from the current row using the same column mapping, so the
            ' dialog opens with the row's existing values.
            FormTechParam.ComboBox4.Text = Me.DGV_TechParam.CurrentRow.Cells(0).Value
            FormTechParam.ComboBox5.Text = Me.DGV_TechParam.CurrentRow.Cells(2).Value
            FormTechParam.MaskedTextBox6.Text = Me.DGV_TechParam.CurrentRow.Cells(1).Value
            FormTechParam.ResOK = False
            FormTechParam.Text = "Редактирование"
            FormTechParam.ShowDialog()
            If FormTechParam.ResOK = True Then
                Dim ts(2) As String
                ' Results are written back in place to the same row, not added as a new one.
                Me.DGV_TechParam.CurrentRow.Cells(0).Value = FormTechParam.ComboBox4.Text
                Me.DGV_TechParam.CurrentRow.Cells(2).Value = FormTechParam.ComboBox5.Text
                Me.DGV_TechParam.CurrentRow.Cells(1).Value = FormTechParam.MaskedTextBox6.Text
                Me.Button3.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a cost through AddCost with the same settings as the other cost buttons.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim costSetObj As New CostSettings With {
                .BtnApply = Button3,
                .DGV = dgvCosts,
                .ObjectOID = aOID,
                .ObjectName = "Communication"
            }
        AddCost(costSetObj, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    ''' <summary>
    ''' Edits a cost through UpdateCost with the same settings as the other cost buttons.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim costSetObj As New CostSettings With {
                .BtnApply = Button3,
                .DGV = dgvCosts,
                .ObjectOID = aOID,
                .ObjectName = "Communication"
            }
        UpdateCost(costSetObj, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub MaskedTextBox8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox8.Leave
        ' A dot is swapped for a comma only for the IsNumeric test, so "12.5" is checked as
        ' "12,5"; the box keeps the text as typed, and any text that fails the test is erased.
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' A DateTimePicker cannot hold no value, so a blank date is shown by switching to a Custom
    ''' format of a single space; the Format itself then marks "no date". Clicking again while
    ''' already blank does nothing and leaves Button3 as it is.
    ''' </summary>
    Private Sub B_Petition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Petition.Click
        If Me.DTP_PetitionDate.Format <> DateTimePickerFormat.Custom Then
            Me.DTP_PetitionDate.Text = ""
            Me.DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            Me.DTP_PetitionDate.CustomFormat = " "
            Me.Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any pick restores the Long format so the date shows again; CloseUp is handled too, so
    ''' reopening the calendar on a blanked picker and choosing the date it still holds (no
    ''' ValueChanged) still redisplays it.
    ''' </summary>
    Private Sub DTP_PetitionDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp
        If Me.DTP_PetitionDate.Format <> DateTimePickerFormat.Long Then
            Me.DTP_PetitionDate.Format = DateTimePickerFormat.Long
        End If
        Me.Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' The law buttons pass only the laws grid and Button3; no object id is sent.
    ''' </summary>
    Private Sub btnAddLaw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLaw.Click
        Dim lawSetObj As New LawSettings With {
            .BtnApply = Button3,
            .DGV = dgvLaws
        }
        AddLaw(lawSetObj)
    End Sub

    Private Sub btnEditLaw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditLaw.Click
        Dim lawSetObj As New LawSettings With {
            .BtnApply = Button3,
            .DGV = dgvLaws
        }
        UpdateLaw(lawSetObj)
    End Sub

    Private Sub btnRemoveLaw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveLaw.Click
        Dim lawSetObj As New LawSettings With {
            .BtnApply = Button3,
            .DGV = dgvLaws
        }
        RemoveLaw(lawSetObj)
    End Sub

    Private Sub MaskedTextBox6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox6.Leave
        Dim mtbCad As MaskedTextBox = DirectCast(sender, MaskedTextBox)
        ' Anything other than exactly four characters, as reported by the mask's Text, is erased;
        ' for example "12" becomes empty while "1234" is kept.
        If mtbCad.Text.Length <> 4 Then
            mtbCad.Text = ""
        Else

        End If
    End Sub

    ''' <summary>
    ''' The tech-passport buttons follow the law pattern with the tech-passport grid.
    ''' </summary>
    Private Sub btnAddTechPassport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTechPassport.Click
        Dim techPassSetObj As New TechPassportSettings With {
            .BtnApply = Button3,
            .DGV = dgvTechPassports
        }
        AddTechPassport(techPassSetObj)
    End Sub

    Private Sub btnEditTechPassport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTechPassport.Click
        Dim techPassSetObj As New TechPassportSettings With {
            .BtnApply = Button3,
            .DGV = dgvTechPassports
        }
        UpdateTechPassport(techPassSetObj)
    End Sub

    Private Sub btnDeleteTechPassport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTechPassport.Click
        Dim techPassSetObj As New TechPassportSettings With {
            .BtnApply = Button3,
            .DGV = dgvTechPassports
        }
        RemoveTechPassport(techPassSetObj)
    End Sub

    ''' <summary>
    ''' The cad-passport buttons follow the same pattern with the cad-passport grid.
    ''' </summary>
    Private Sub btnAddCadPassport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCadPassport.Click
        Dim cadPassSetObj As New CadPassportSettings With {
            .BtnApply = Button3,
            .DGV = dgvCadPassports
        }
        AddCadPassport(cadPassSetObj)
    End Sub

    Private Sub btnEditCadPassport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCadPassport.Click
        Dim cadPassSetObj As New CadPassportSettings With {
            .BtnApply = Button3,
            .DGV = dgvCadPassports
        }
        UpdateCadPassport(cadPassSetObj)
    End Sub

    Private Sub btnDeleteCadPassport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCadPassport.Click
        Dim cadPassSetObj As New CadPassportSettings With {
            .BtnApply = Button3,
            .DGV = dgvCadPassports
        }
        RemoveCadPassport(cadPassSetObj)
    End Sub

    ''' <summary>
    ''' Same blanking scheme as the petition date: a single-space Custom format stands for "no
    ''' date".
    ''' </summary>
    Private Sub btnOnBalanceDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnBalanceDate.Click
        If Me.dtpOnBalanceDate.Format <> DateTimePickerFormat.Custom Then
            Me.dtpOnBalanceDate.Text = ""
            Me.dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            Me.dtpOnBalanceDate.CustomFormat = " "
            Me.Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Restores the Long format on any pick or dropdown close, so a blanked balance date becomes
    ''' visible again.
    ''' </summary>
    Private Sub dtpOnBalanceDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If Me.dtpOnBalanceDate.Format <> DateTimePickerFormat.Long Then
            Me.dtpOnBalanceDate.Format = DateTimePickerFormat.Long
        End If
        Me.Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Attachments are tied to the object through aOID and the fixed kind "Constr/Commn", along
    ''' with the attachments grid and Button3.
    ''' </summary>
    Private Sub btnAddAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAttachment.Click
        Dim settings As New AttachmentSettings With {
            .objectID = aOID,
            .objectKindID = "Constr/Commn",
            .BtnApply = Button3,
            .DGV = dgvAttachments
        }

        AddAttachment(settings)
    End Sub

    ''' <summary>
    ''' Edits an attachment through UpdateAttachment with the same settings as adding.
    ''' </summary>
    Private Sub btnEditAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditAttachment.Click
        Dim settings As New AttachmentSettings With {
            .objectID = aOID,
            .objectKindID = "Constr/Commn",
            .BtnApply = Button3,
            .DGV = dgvAttachments
        }

        UpdateAttachment(settings)
    End Sub

    ''' <summary>
    ''' Removes an attachment through RemoveAttachment with the same settings as adding.
    ''' </summary>
    Private Sub btnRemoveAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAttachment.Click
        Dim settings As New AttachmentSettings With {
            .objectID = aOID,
            .objectKindID = "Constr/Commn",
            .BtnApply = Button3,
            .DGV = dgvAttachments
        }

        RemoveAttachment(settings)
    End Sub

#End Region

End Class
