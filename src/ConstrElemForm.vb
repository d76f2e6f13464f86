''' <summary>
''' Dialog for entering a construction element: on load it fills the material and element-kind combo
''' boxes from the main form's dictionaries. Button2 closes the form only when both combo boxes have
''' text. ResOK records which button closed it: True after Button2, False after Button1.
''' </summary>
Public Class ConstrElemForm
    Public ResOK As Boolean

    Private Function CheckText() As Boolean
        ' проверка введенных значений на корректность
        Dim OK As Boolean = True
        ' Both the material and the element kind must be non-empty. The kind is checked only once
        ' the material has passed.
        If cbMaterial.Text = "" Then
            ' проверка на пустоту обязательного поля
            OK = False
        Else
            If cbConstrElemKind.Text = "" Then
                ' проверка на пустоту обязательного поля
                OK = False
            Else

            End If
        End If

        Return OK
    End Function
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Cleared before closing, so a ResOK of True left from an earlier Button2 press does not
        ' survive a cancel.
        ResOK = False
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
        Else
            ResOK = True
            Me.Close()
        End If
    End Sub

    Private Sub MaskedTextBox6_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mtbExhPercent.Leave
        ' Dots become commas before the numeric test, so "12.5" is tested as "12,5". Text that
        ' still fails the test is erased rather than blocking focus.
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    Private Sub ConstrElemForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' With no root element in the dictionary document, loading is skipped and both combo boxes
        ' stay unfilled.
        If MainForm.XMLDictionaries.DocumentElement Is Nothing Then Exit Sub

        ' заполняем справочники
        MainForm.LoadDictionary("Material", cbMaterial)
        MainForm.LoadDictionary("ConstrElemKind", cbConstrElemKind)


    End Sub
End Class
