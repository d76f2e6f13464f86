' A dialog that edits one RoadConstrElementsStructure. Load copies the object's start, finish,
' length and bridge-info list into text boxes and a grid. The add, edit and delete buttons change
' only the grid rows, using RoadBridgeInfoAddEditForm for entry. OK then writes every field and
' the grid rows back to the same object and sets ResOK, which the caller reads after the dialog
' closes. In each row, cell 0 shows the date and cell 1 holds the BridgeInfoStructure itself.
Option Strict On

Public Class RoadConstrElementsAddEditForm

    ''' <summary>
    ''' Set True only by OK after validation and False by Cancel; closing the window any other way
    ''' leaves the value the caller set.
    ''' </summary>
    Public ResOK As Boolean
    Public RoadConstrElementsObject As RoadConstrElementsStructure

    ''' <summary>
    ''' Returns False when either the start or the finish box is empty; the length field is not
    ''' checked.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim res As Boolean = True
        With Me
            If String.IsNullOrEmpty(.tbStart.Text) Or String.IsNullOrEmpty(.tbFinish.Text) Then
                res = False
            Else

            End If
        End With
        Return res
    End Function


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ResOK = False
        Close()
    End Sub


    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
        Else
            ResOK = True
            With RoadConstrElementsObject
                .Finish = tbFinish.Text
                .Start = tbStart.Text
                .Length = mtbLength.Text
                If .BridgeInfos Is Nothing Then
                    .BridgeInfos = New List(Of BridgeInfoStructure)
                End If
                ' The list is emptied and refilled from the grid rows in display order, so rows
                ' deleted in the grid drop out and added rows appear.
                .BridgeInfos.Clear()
                For ri As Integer = 0 To dgvRoadBridgeInfo.RowCount - 1
                    ' Cell 1 holds the structure stored there by Load or by the add and edit
                    ' handlers.
                    .BridgeInfos.Add(DirectCast(dgvRoadBridgeInfo.Rows(ri).Cells(1).Value, BridgeInfoStructure))
                Next
            End With
            Close()
        End If
    End Sub

    Private Sub RoadConstrElementsAddEditForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' With no object passed in, a new one is created so that OK has something to fill, and the
        ' caller can read it back afterwards.
        If RoadConstrElementsObject Is Nothing Then
            RoadConstrElementsObject = New RoadConstrElementsStructure
        Else
            With RoadConstrElementsObject
                tbStart.Text = .Start
                tbFinish.Text = .Finish
                mtbLength.Text = .Length
                If .BridgeInfos IsNot Nothing Then
                    ' The array has three slots, indices 0 to 2, and only the first two are set.
                    Dim row(2) As Object
                    For i As Integer = 0 To .BridgeInfos.Count - 1
                        ' BridgeInfoDate is nullable, so a missing date leaves the cell empty
                        ' instead of failing on .Value.
                        If .BridgeInfos(i).BridgeInfoDate IsNot Nothing Then
                            row(0) = .BridgeInfos(i).BridgeInfoDate.Value.Date
                        Else
                            row(0) = Nothing
                        End If
                        row(1) = .BridgeInfos(i)
                        dgvRoadBridgeInfo.Rows.Add(row)
                    Next
                End If
            End With
        End If
    End Sub

    Private Sub btnAddRoadBridgeInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnAddRoadBridgeInfo.Click
        Dim rbiaef As New RoadBridgeInfoAddEditForm()
        With rbiaef
            .ResOK = False
            .Text = "Добавление"
            .ShowDialog()
            If .ResOK Then
                Dim row(2) As Object
                ' The shown date comes from the dialog's date picker, with its time part dropped.
                row(0) = .dtpDate.Value.Date
                row(1) = .BridgeInfoObject
                dgvRoadBridgeInfo.Rows.Add(row)
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnEditRoadBridgeInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnEditRoadBridgeInfo.Click
        If dgvRoadBridgeInfo.CurrentRow Is Nothing Then Exit Sub
        Dim RBI As BridgeInfoStructure = DirectCast(dgvRoadBridgeInfo.CurrentRow.Cells(1).Value, BridgeInfoStructure)
        If RBI Is Nothing Then Exit Sub
        Dim rbiaef As New RoadBridgeInfoAddEditForm()
        With rbiaef
            .BridgeInfoObject = RBI
            .ResOK = False
            .Text = "Редактирование"
            .ShowDialog()
            If .ResOK Then
                dgvRoadBridgeInfo.CurrentRow.Cells(0).Value = .BridgeInfoObject.BridgeInfoDate.Value.Date
                dgvRoadBridgeInfo.CurrentRow.Cells(1).Value = .BridgeInfoObject
            End If
            .Dispose()
        End With
    End Sub

    Private Sub btnDeleteRoadBridgeInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteRoadBridgeInfo.Click
        If dgvRoadBridgeInfo.CurrentRow Is Nothing Then Exit Sub
        ' Only the grid changes here; the object's list is rebuilt when OK is pressed.
        dgvRoadBridgeInfo.Rows.Remove(dgvRoadBridgeInfo.CurrentRow)
    End Sub
End Class
