''' <summary>
''' Part write-off of one Stuff record: asks how many of its Count to write off, then opens
''' StuffAddEditForm in its part write-off mode, which saves a new record with that count and
''' lowers the source's Count by it. The caller sets aOID and saves the card afterwards.
''' </summary>
Public Class PartWriteOff
    Public aOID As String
    Private maxCount As Integer

    Private Sub PartWriteOff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default instance is reused, so every field is refilled from the record.
        lblName.Text = ""
        mtbWriteOffCount.Text = ""
        maxCount = 0
        Dim aNode As Xml.XmlNode = MainForm.XMLOrg.SelectSingleNode("meta/Stuffs/Stuff/OID[. ='" & aOID & "']")
        If aNode IsNot Nothing Then
            aNode = aNode.ParentNode
            lblName.Text = aNode.SelectSingleNode("Name").InnerText
            Integer.TryParse(aNode.SelectSingleNode("Count").InnerText, maxCount)
        End If
        ' An empty or zero stored count stands for 1, as StuffAddEditForm shows it.
        If maxCount <= 0 Then maxCount = 1
        lblCount.Text = CStr(maxCount)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim count As Integer
        ' A part leaves at least one on the source record.
        If Not Integer.TryParse(mtbWriteOffCount.Text, count) OrElse count < 1 OrElse count >= maxCount Then
            MsgBox("Количество для списания должно быть целым числом больше 0 и меньше " & CStr(maxCount) & ".", MsgBoxStyle.Information)
            Exit Sub
        End If

        With New StuffAddEditForm
            .aOID = ""
            .copyOID = ""
            .partWriteOffOID = aOID
            .partWriteOffCount = count
            .maxWriteOffCount = maxCount
            .IsRefreshStats = True
            .ParamCount = 1
            .Text = "Частичное списание"
            .ShowDialog()
            .Dispose()
        End With
        Me.Close()
    End Sub
End Class
