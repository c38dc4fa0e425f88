''' <summary>
''' Edits the dbpfad value under the current user's registry key: loading fills TextBox1 from it,
''' Button1 picks a file with a dialog, Button2 writes the box back and closes, and any close shows
''' Form1 again.
''' </summary>
Public Class Konfig
    ' The same key and value that Form1.OnLoad reads.
    Private Const Schluessel As String = "Software\MelmeLin\Bilcontrol"

    Private Sub Konfig_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Schluessel)
        If key IsNot Nothing Then
            ' With the key present but no dbpfad value, GetValue returns the empty string; with no
            ' key the box is left as it is.
            TextBox1.Text = key.GetValue("dbpfad", "")
            key.Close()
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.Filter = "Access files (*.mdb)|*.mdb|All files (*.*)|*.*"
        If openFileDialog1.ShowDialog = DialogResult.OK Then
            TextBox1.Text = openFileDialog1.FileName
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' CreateSubKey opens the key, or creates it where it is missing.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Schluessel)
        ' The text is stored as it stands, even when empty.
        key.SetValue("dbpfad", TextBox1.Text)
        key.Close()
        Me.Close()
    End Sub
    Private Sub Konfig_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Show()
    End Sub
End Class
