''' <summary>
''' Shows a month calendar tied to one text box: frmInit stores the box and preselects its date, and
''' picking a date writes it back as yyyy-MM-dd and closes the form.
''' </summary>
Public Class frmCalendar_Picker
    Dim localctl As Windows.Forms.Control
    Public Sub frmInit(ByRef ctl As TextBox)
        localctl = ctl
        If ctl.Text <> "" Then
            ' Assigning the text to a date property converts it implicitly, so the box must hold
            ' text readable as a date.
            MonthCalendar1.SelectionStart = ctl.Text
            MonthCalendar1.SelectionEnd = ctl.Text

        End If
    End Sub
    Private Sub frmCalendar_Picker_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        localctl.Text = MonthCalendar1.SelectionStart
        localctl.Text = Format(CDate(localctl.Text), "yyyy-MM-dd")
        Me.Close()
        Me.Dispose()
    End Sub
End Class
