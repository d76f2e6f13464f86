''' <summary>
''' Edits the DefaultCostDate setting in MainForm's Local.xml. The picker's Format carries the
''' state: Custom with a single-space CustomFormat shows a blank field meaning "no date", and Long
''' means a date is set. Load, Clear, picking a date and OK all switch between these two states, and
''' OK writes the date or an empty string back. Button2 closes without writing anything.
''' </summary>
Public Class Properties
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    Private Sub BtnCalendarClear_Click(sender As Object, e As EventArgs) Handles BtnCalendarClear.Click
        ' Only a picker that shows a date is cleared; a blank one is left alone.
        If DateTimePicker1.Format <> DateTimePickerFormat.Custom Then
            ' Value is set before Format. Setting Value fires ValueChanged, which switches to
            ' Long, so setting Custom last keeps the field blank.
            DateTimePicker1.Value = CDate("01.01.1901")
            DateTimePicker1.CustomFormat = " "
            DateTimePicker1.Format = DateTimePickerFormat.Custom
        End If
    End Sub

    Private Sub Properties_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        ' An empty node leaves the picker blank in Custom format. Otherwise the text is parsed by
        ' CDate and shown in Long format.
        If Not MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText = "" Then
            DateTimePicker1.Format = DateTimePickerFormat.Long
            DateTimePicker1.Value = CDate(MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim before As String = MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText
        ' Long format means a date was chosen, and the Date is stored as text through implicit
        ' conversion. Custom means blank, which is stored as "".
        If DateTimePicker1.Format <> DateTimePickerFormat.Custom Then
            MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText = DateTimePicker1.Value
        Else
            MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText = ""
        End If
        ' A changed setting marks the card as edited, so that saving (and the close prompt and the
        ' autosave) writes it to Local.xml.
        If MainForm.XMLLocal.SelectSingleNode("meta/DefaultCostDate").InnerText <> before Then MainForm.SetOrgIsEdited(False)
        Me.Close()

    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker1.CloseUp
        ' Choosing or closing the calendar turns a blank picker into a dated one.
        If DateTimePicker1.Format <> DateTimePickerFormat.Long Then DateTimePicker1.Format = DateTimePickerFormat.Long
    End Sub
End Class
