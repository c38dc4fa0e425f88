''' <summary>
''' Information window: Button1 closes it, and any close shows Form1 again.
''' </summary>
Public Class info
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub info_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Show()
    End Sub
End Class
