''' <summary>
''' Dialog that asks for a transfer method and, for the method keyed "2", whether to unload objects
''' and rates. Load resets the layout and fills the combo box through GeneralUtils.FillUploadTypes.
''' Apply validates the choice, copies it into the public fields and sets SucessResult. Cancel or
''' closing the window leaves SucessResult False. The caller reads the fields once the form has
''' closed.
''' </summary>
Public Class UploadSettingsForm
    Public SucessResult As Boolean = False
    Public UploadTypeID As String = ""
    Public UnloadObjects As Boolean = False
    Public UnloadRates As Boolean = False

    Private Function ValidateData() As Boolean

        ' Index -1 means nothing is selected; Apply then shows the message and the form stays
        ' open.
        If Me.cbUploadType.SelectedIndex = -1 Then
            MsgBox("Не заполнено поле ""Способ передачи"".")
            Return False
        End If

        Return True
    End Function

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        If Not Me.ValidateData Then
            Exit Sub
        End If

        ' Items are DictionaryEntry pairs, and only the key is kept as the ID. SucessResult is set
        ' before Close so the caller can tell Apply apart from Cancel.
        Me.UploadTypeID = CType(Me.cbUploadType.SelectedItem, DictionaryEntry).Key
        Me.SucessResult = True

        Me.UnloadObjects = Me.cbUnloadObjects.Checked
        Me.UnloadRates = Me.cbUnloadRates.Checked
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Compact layout: buttons at Y 56, height 125, panel hidden and both boxes cleared, so the
    ''' unload flags stay False unless type "2" is chosen.
    ''' </summary>
    Private Sub SetDefaultSettings()
        Me.btnApply.Location = New Point(115, 56)
        Me.btnCancel.Location = New Point(196, 56)
        Me.Height = 125
        Me.pUnloadItems.Visible = False
        Me.cbUnloadObjects.Checked = False
        Me.cbUnloadRates.Checked = False
    End Sub

    Private Sub UploadSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefaultSettings()
        GeneralUtils.FillUploadTypes(Me.cbUploadType)
        Application.DoEvents()
    End Sub

    Private Sub UploadSettingsForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub cbUploadType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbUploadType.SelectedIndexChanged
        ' Resetting first makes the shift absolute rather than cumulative: with a panel 40 high,
        ' choosing "2" twice still gives buttons at Y 96 and height 165, and choosing another type
        ' collapses the panel again.
        SetDefaultSettings()
        If Me.cbUploadType.SelectedIndex <> -1 Then
            If CType(Me.cbUploadType.SelectedItem, DictionaryEntry).Key = "2" Then
                Dim dY As Integer = Me.pUnloadItems.Height
                Me.btnApply.Location = New Point(Me.btnApply.Location.X, Me.btnApply.Location.Y + dY)
                Me.btnCancel.Location = New Point(Me.btnCancel.Location.X, Me.btnCancel.Location.Y + dY)
                Me.Height += dY
                Me.pUnloadItems.Visible = True
                Me.cbUnloadObjects.Checked = True
                Me.cbUnloadRates.Checked = True
            End If
        End If
    End Sub
End Class
