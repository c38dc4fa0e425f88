Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' The default instance, which Form2, Konfig and info reach as Form1.
            Me.MainForm = Global.Arztrech.Form1
        End Sub
    End Class
End Namespace
