' The start and the forms Form2, Konfig and info, joined as the program joins them.
Public Class FormTests
    Inherits Umgebung

    <Fact>
    Public Sub StartOhneSchluesselZeigtLeeresFenster()
        Dim app As New Global.Arztrech.My.MyApplication()
        ' OnCreateMainForm is not public, so reflection calls it; the assertion then shows that
        ' the program starts with the same default Form1 instance that the tests show.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.Same(Forms.Form1, app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        ' The base constructor deleted the registry key, so this Form1 loads with no dbpfad and
        ' its boxes stay empty.
        Dim f = Starte()
        Assert.True(f.Visible)
        Assert.Equal("", f.Label13.Text)
        Assert.Equal("", f.TextBox1.Text)
        Assert.Equal("", f.TextBox5.Text)
        ' A dbpfad naming a file that is no database: a message, then the same empty window.
        f.Dispose()
        ' With the default instance cleared, the next access to Forms.Form1 creates a new form
        ' whose load runs again.
        Forms.Form1 = Nothing
        File.WriteAllText(Db, "keine Datenbank")
        Dim meldungen As Integer = 0
        ' A message box runs its own modal loop and would hold StarteMitDb; the timer ticks inside
        ' that loop and closes every form of type MessageBoxForm, counting them.
        Dim uhr As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler uhr.Tick, Sub()
                                 ' A copy is walked because closing a form changes
                                 ' Application.OpenForms.
                                 For Each m As Form In New ArrayList(Application.OpenForms)
                                     If m.GetType().Name = "MessageBoxForm" Then meldungen += 1 : m.Close()
                                 Next
                             End Sub
        f = StarteMitDb()
        uhr.Dispose()
        Assert.Equal(1, meldungen)
        Assert.True(f.Visible)
        Assert.Equal("", f.Label13.Text)
    End Sub

    <Fact>
    Public Sub KalenderSchreibtDenTagInDasFeldDesKnopfs()
        Dim f = StarteMitDb()
        f.Button12.PerformClick()
        Dim kalender = Forms.Form2
        Assert.True(kalender.Visible)
        ' A day chosen in the calendar, as a click on it raises DateSelected.
        kalender.MonthCalendar1.GetType().GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(kalender.MonthCalendar1, New Object() {New DateRangeEventArgs(#3/7/2011#, #3/7/2011#)})
        ' Only the field of Button12 changes, and the date appears as d.M.yyyy without leading
        ' zeros.
        Assert.Equal("7.3.2011", f.TextBox6.Text)
        Assert.Equal("5.3.2011", f.TextBox5.Text)
        Assert.True(kalender.IsDisposed)
        f.Button7.PerformClick()
        ' Rows(1) in ID order is R-1, because Umgebung inserts R-2 first.
        Assert.Equal(#3/7/2011#, Zeilen().Rows(1)("UEDatum"))
    End Sub

    <Fact>
    Public Sub KonfigSchreibtDbPfadFuerDenNaechstenStart()
        Dim f = Starte()
        f.KonfigurationToolStripMenuItem.PerformClick()
        Dim k As Global.Arztrech.Konfig = Application.OpenForms("Konfig")
        Assert.False(f.Visible)
        k.TextBox1.Text = Db
        k.Button2.PerformClick()
        Assert.Equal(Db, Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MelmeLin\Bilcontrol").GetValue("dbpfad"))
        Assert.True(f.Visible)
        Forms.Form1 = Nothing
        ' A new Form1 reads the stored dbpfad and shows it in Label13.
        Assert.Equal(Db, Starte().Label13.Text)
    End Sub

    <Fact>
    Public Sub InfoZeigtTitelUndGibtForm1Zurueck()
        Dim f = Starte()
        f.InfoToolStripMenuItem.PerformClick()
        Dim i As Global.Arztrech.info = Application.OpenForms("info")
        Assert.False(f.Visible)
        Assert.Equal("Arztrechnungs- und Rezeptverwaltung V 3.1", i.Label4.Text)
        i.Button1.PerformClick()
        Assert.True(i.IsDisposed)
        Assert.True(f.Visible)
    End Sub
End Class
