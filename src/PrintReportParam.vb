''' <summary>
''' Gathers two checkbox choices into a PrintReportParams object, passes it to
''' MainForm.ShowPrintReport and then closes the dialog; the controls are disabled during that call
''' and re-enabled when the form closes.
''' </summary>
Public Class PrintReportParams
    Public ExcludeWriteOffObjects As Boolean
    Public ShowMoveColumn As Boolean
End Class

Public Class PrintReportParam

    Private Sub btnMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMake.Click
        ' Disabling every control stops a second click while the report is being made.
        For Each ctrl As Control In Controls
            ctrl.Enabled = False
        Next
        Dim ReportParams As New PrintReportParams With { _
            .ExcludeWriteOffObjects = cbExcludeWrittenOffObjects.Checked, _
            .ShowMoveColumn = cbShowMoveColumn.Checked _
        }

        MainForm.ShowPrintReport(ReportParams)

        Close()
    End Sub


    Private Sub PrintReportParam_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        For Each ctrl As Control In Controls
            ctrl.Enabled = True
        Next
    End Sub

End Class
