''' <summary>
''' Edits one RoadGeneralInfoStructure held in a public field and reports the outcome in ResOK. Load
''' copies the object's date and lengths into a date picker and masked boxes, or creates a new
''' object if none was assigned. A missing date is shown by switching the picker to Custom format
''' with a one-space pattern, and OK refuses to save while the picker is in that state. Leaving any
''' length box recomputes the subtotals and total from the six component boxes and rewrites all ten
''' boxes.
''' </summary>
Public Class RoadGeneralInfoAddEditForm
    ' поля с контролами, которые будут заполнены
    Public ResOK As Boolean
    ''' <summary>
    ''' Edited in place on OK; Load creates it when it is Nothing, so the OK handler always has an
    ''' instance to write into.
    ''' </summary>
    Public RoadGeneralInfoObject As RoadGeneralInfoStructure

    ''' <summary>
    ''' The date is the only required field. The picker counts as blank exactly when its format is
    ''' Custom, because no other code path sets Custom.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim Res As Boolean = True
        ' проверяем поля

        If dtpDate.Format = DateTimePickerFormat.Custom Then Res = False

        Return Res

    End Function

    Private Sub BtnDataTPClear_Click(sender As Object, e As EventArgs) Handles BtnDataTPClear.Click
        ' Already blank, so there is nothing to clear.
        If dtpDate.Format = DateTimePickerFormat.Custom Then Exit Sub

        ' The pattern is set before the format switch so that the picker renders as empty once
        ' Custom takes effect.
        dtpDate.CustomFormat = " "
        dtpDate.Format = DateTimePickerFormat.Custom
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ResOK = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
            Exit Sub
        End If
        ResOK = True

        With RoadGeneralInfoObject
            ' The Value is taken only when the picker is not blank, so the saved date always has a
            ' value, even though Load accepts an object without one.
            .RoadGeneralInfoDate = dtpDate.Value
            .DirtSurfaceLength = mtbDirtSurfaceLength.Text
            .ImpPavedSurfaceLength = mtbImpPavedSurfaceLength.Text
            .ImpPavedSurfaceLength1 = mtbImpPavedSurfaceLength1.Text
            .ImpPavedSurfaceLength2 = mtbImpPavedSurfaceLength2.Text
            .ImpPavedSurfaceLength3 = mtbImpPavedSurfaceLength3.Text
            .PavedSurfaceLength = mtbPavedSurfaceLength.Text
            .TotalLength = mtbTotalLength.Text
            .TransPavedSurfaceLength = mtbTransPavedSurfaceLength.Text
            .TransPavedSurfaceLength1 = mtbTransPavedSurfaceLength1.Text
            .TransPavedSurfaceLength2 = mtbTransPavedSurfaceLength2.Text

        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' Also handles CloseUp, so opening and closing the dropdown without changing the date still
    ''' ends the blank state. The format is reassigned only when it differs.
    ''' </summary>
    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged, dtpDate.CloseUp
        If Not dtpDate.Format = DateTimePickerFormat.Long Then dtpDate.Format = DateTimePickerFormat.Long
    End Sub

    Private Sub RoadGeneralInfoAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With no object passed in, the controls keep their designer defaults.
        If RoadGeneralInfoObject Is Nothing Then
            RoadGeneralInfoObject = New RoadGeneralInfoStructure
        Else
            With RoadGeneralInfoObject
                ' An object without a date opens with the picker in the blank Custom state.
                If .RoadGeneralInfoDate.HasValue Then
                    dtpDate.Format = DateTimePickerFormat.Long
                    dtpDate.Value = .RoadGeneralInfoDate.Value
                Else
                    dtpDate.Format = DateTimePickerFormat.Custom
                    dtpDate.CustomFormat = " "
                End If

                mtbDirtSurfaceLength.Text = .DirtSurfaceLength
                mtbImpPavedSurfaceLength.Text = .ImpPavedSurfaceLength
                mtbImpPavedSurfaceLength1.Text = .ImpPavedSurfaceLength1
                mtbImpPavedSurfaceLength2.Text = .ImpPavedSurfaceLength2
                mtbImpPavedSurfaceLength3.Text = .ImpPavedSurfaceLength3
                mtbPavedSurfaceLength.Text = .PavedSurfaceLength
                mtbTotalLength.Text = .TotalLength
                mtbTransPavedSurfaceLength.Text = .TransPavedSurfaceLength
                mtbTransPavedSurfaceLength1.Text = .TransPavedSurfaceLength1
                mtbTransPavedSurfaceLength2.Text = .TransPavedSurfaceLength2

            End With
        End If
    End Sub


    Private Sub mtb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbTransPavedSurfaceLength.KeyPress, mtbTransPavedSurfaceLength2.KeyPress, mtbTransPavedSurfaceLength1.KeyPress, mtbTotalLength.KeyPress, mtbPavedSurfaceLength.KeyPress, mtbImpPavedSurfaceLength3.KeyPress, mtbImpPavedSurfaceLength2.KeyPress, mtbImpPavedSurfaceLength1.KeyPress, mtbImpPavedSurfaceLength.KeyPress, mtbDirtSurfaceLength.KeyPress

        ' Typed commas become dots. mtb_Leave turns dots back into commas before parsing.
        If e.KeyChar = "," Then
            e.KeyChar = "."
        End If

        ' A typed space is replaced, so it does not reach the box as a space.
        If e.KeyChar = " " Then
            e.KeyChar = ""
        End If

    End Sub

    Private Sub mtb_Leave(sender As Object, e As EventArgs) Handles mtbTransPavedSurfaceLength.Leave, mtbTransPavedSurfaceLength2.Leave, mtbTransPavedSurfaceLength1.Leave, mtbTotalLength.Leave, mtbPavedSurfaceLength.Leave, mtbImpPavedSurfaceLength3.Leave, mtbImpPavedSurfaceLength2.Leave, mtbImpPavedSurfaceLength1.Leave, mtbImpPavedSurfaceLength.Leave, mtbDirtSurfaceLength.Leave

        ' All ten length boxes share this handler.
        Dim mtb As MaskedTextBox = DirectCast(sender, MaskedTextBox)

        ' The value is checked with dots turned into commas. Non-numeric or empty input is
        ' cleared, and no recalculation runs in that case.
        If Not IsNumeric(mtb.Text.Replace(".", ",")) Then
            mtb.Text = ""
        Else
            Dim ImpPavedSurfaceLength1 As Double = 0
            Dim ImpPavedSurfaceLength2 As Double = 0
            Dim ImpPavedSurfaceLength3 As Double = 0
            Dim TransPavedSurfaceLength1 As Double = 0
            Dim TransPavedSurfaceLength2 As Double = 0
            Dim DirtSurfaceLength As Double = 0
            Dim TotalLength As Double = 0
            Dim PavedSurfaceLength As Double = 0
            Dim ImpPavedSurfaceLength As Double = 0
            Dim TransPavedSurfaceLength As Double = 0


            ' Only the six component boxes are read; any that do not parse count as 0.
            If IsNumeric(mtbImpPavedSurfaceLength1.Text.Replace(".", ",")) Then
                ImpPavedSurfaceLength1 = CDbl(mtbImpPavedSurfaceLength1.Text.Replace(".", ","))
            End If

            If IsNumeric(mtbImpPavedSurfaceLength2.Text.Replace(".", ",")) Then
                ImpPavedSurfaceLength2 = CDbl(mtbImpPavedSurfaceLength2.Text.Replace(".", ","))
            End If

            If IsNumeric(mtbImpPavedSurfaceLength3.Text.Replace(".", ",")) Then
                ImpPavedSurfaceLength3 = CDbl(mtbImpPavedSurfaceLength3.Text.Replace(".", ","))
            End If

            If IsNumeric(mtbTransPavedSurfaceLength1.Text.Replace(".", ",")) Then
                TransPavedSurfaceLength1 = CDbl(mtbTransPavedSurfaceLength1.Text.Replace(".", ","))
            End If

            If IsNumeric(mtbTransPavedSurfaceLength2.Text.Replace(".", ",")) Then
                TransPavedSurfaceLength2 = CDbl(mtbTransPavedSurfaceLength2.Text.Replace(".", ","))
            End If

            If IsNumeric(mtbDirtSurfaceLength.Text.Replace(".", ",")) Then
                DirtSurfaceLength = CDbl(mtbDirtSurfaceLength.Text.Replace(".", ","))
            End If

            ' For example, component values of 1.5, 2 and 0 give 3.5, transition values of 3 and 0
            ' give 3, paved is 6.5, and adding dirt 4 gives a total of 10.5.
            ImpPavedSurfaceLength = ImpPavedSurfaceLength1 + ImpPavedSurfaceLength2 + ImpPavedSurfaceLength3
            TransPavedSurfaceLength = TransPavedSurfaceLength1 + TransPavedSurfaceLength2

            PavedSurfaceLength = ImpPavedSurfaceLength + TransPavedSurfaceLength
            TotalLength = PavedSurfaceLength + DirtSurfaceLength
            ' Everything is written back, so empty components show 0. Values typed into the four
            ' derived boxes are always overwritten by the computed sums.
            mtbImpPavedSurfaceLength1.Text = ImpPavedSurfaceLength1.ToString
            mtbImpPavedSurfaceLength2.Text = ImpPavedSurfaceLength2.ToString
            mtbImpPavedSurfaceLength3.Text = ImpPavedSurfaceLength3.ToString
            mtbTransPavedSurfaceLength1.Text = TransPavedSurfaceLength1.ToString
            mtbTransPavedSurfaceLength2.Text = TransPavedSurfaceLength2.ToString
            mtbDirtSurfaceLength.Text = DirtSurfaceLength.ToString
            mtbTotalLength.Text = TotalLength.ToString
            mtbPavedSurfaceLength.Text = PavedSurfaceLength.ToString
            mtbImpPavedSurfaceLength.Text = ImpPavedSurfaceLength.ToString
            mtbTransPavedSurfaceLength.Text = TransPavedSurfaceLength.ToString
        End If


    End Sub
End Class
