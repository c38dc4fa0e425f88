Public Class Form2
    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        ' TextBox1 tells which of Form1's buttons opened the calendar: 1 Belegdatum,
        ' 2 Überweisungsdatum, 3 Erstattungsdatum.
        Dim datum As String = e.Start.ToString("d.M.yyyy")
        Select Case TextBox1.Text
            Case "1"
                Form1.TextBox5.Text = datum
            Case "2"
                Form1.TextBox6.Text = datum
            Case "3"
                Form1.TextBox7.Text = datum
        End Select
        Me.Close()
    End Sub
End Class
