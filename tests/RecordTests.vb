' The record jobs of Form1 on a database file made from the schema; each checks the file.
Public Class RecordTests
    Inherits Umgebung

    <Fact>
    Public Sub StartZeigtDenErstenBelegNachBelegdatum()
        Dim f = StarteMitDb()
        Assert.Equal(Db, f.Label13.Text)
        Assert.Equal("R-1", f.TextBox1.Text)
        Assert.Equal("5.3.2011", f.TextBox5.Text)
        Assert.Equal("80,00 €", f.TextBox3.Text)
        Assert.Equal("72,50 €", f.TextBox4.Text)
        Assert.Equal(Color.LightGreen, f.BackColor)
        Assert.True(f.TextBox7.Visible)
    End Sub

    <Fact>
    Public Sub NavigationFolgtDemBelegdatumUndErst()
        Dim f = StarteMitDb()
        ' First on the first record keeps it shown as reimbursed.
        f.Button1.PerformClick()
        Assert.True(f.CheckBox1.Checked)
        Assert.Equal(Color.LightGreen, f.BackColor)
        f.Button3.PerformClick()
        Assert.Equal("R-2", f.TextBox1.Text)
        Assert.Equal(Color.LightPink, f.BackColor)
        Assert.False(f.TextBox7.Visible)
        f.Button4.PerformClick()
        Assert.Equal("R-3", f.TextBox1.Text)
        f.Button2.PerformClick()
        Assert.Equal("R-2", f.TextBox1.Text)
        f.Button1.PerformClick()
        Assert.Equal("R-1", f.TextBox1.Text)
        Assert.Equal(Color.LightGreen, f.BackColor)
    End Sub

    <Fact>
    Public Sub NeuUndSpeichernLegtDieZeileAn()
        Dim f = StarteMitDb()
        f.Button5.PerformClick()
        Assert.Equal("", f.TextBox1.Text)
        Assert.Equal("", f.TextBox3.Text)
        f.TextBox1.Text = "R-4"
        f.TextBox2.Text = "Dr. Dorn"
        f.TextBox5.Text = "2.6.2011"
        f.TextBox3.Text = "12,50"
        f.Button7.PerformClick()
        Dim neu As DataRow = Zeilen().Rows(3)
        Assert.Equal("R-4", neu("RNr"))
        Assert.Equal("Dr. Dorn", neu("Name"))
        Assert.Equal(#6/2/2011#, neu("RDatum"))
        Assert.Equal(12.5D, neu("RBetrag"))
        Assert.Equal(False, neu("Erst"))
    End Sub

    <Fact>
    Public Sub AenderungenUndBelegablageWerdenGespeichert()
        Dim f = StarteMitDb()
        f.TextBox2.Text = "Dr. Adam-Riese"
        ' A later Belegdatum moves the record behind the others in Belegdatum order.
        f.TextBox5.Text = "1.6.2011"
        f.TextBox3.Text = "85,00 €"
        ' What Button10's file dialog sets.
        f.Label1.Text = "/belege/r1.pdf"
        f.Button7.PerformClick()
        Dim tabelle As DataTable = Zeilen()
        Dim r As DataRow = tabelle.Rows(1)
        Assert.Equal("Dr. Adam-Riese", r("Name"))
        Assert.Equal(#6/1/2011#, r("RDatum"))
        Assert.Equal(85D, r("RBetrag"))
        Assert.Equal("/belege/r1.pdf", r("Speicherort"))
        Assert.Equal(#4/1/2011#, r("ErstDat"))
        Assert.Equal(45.5D, tabelle.Rows(0)("RBetrag"))
        Assert.Equal(DBNull.Value, tabelle.Rows(0)("ErstDat"))
    End Sub

    <Fact>
    Public Sub ErstattetWirdMitHeutigemErstattungsdatumGespeichert()
        Dim f = StarteMitDb()
        f.Button3.PerformClick()
        ' A click on the box: it toggles Checked and raises Click.
        f.CheckBox1.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.CheckBox1, New Object() {EventArgs.Empty})
        Assert.Equal(Color.LightGreen, f.BackColor)
        Assert.Equal("", f.TextBox7.Text)
        f.Button7.PerformClick()
        Dim r As DataRow = Zeilen().Rows(0)
        Assert.Equal(True, r("Erst"))
        Assert.Equal(Date.Today, r("ErstDat"))
    End Sub

    <Fact>
    Public Sub LoeschenUndSpeichernEntferntDieZeile()
        Dim f = StarteMitDb()
        f.Button6.PerformClick()
        f.Button7.PerformClick()
        Assert.Equal(2, Zeilen().Rows.Count)
        Assert.Equal(0, Zeilen().Select("RNr = 'R-1'").Length)
    End Sub

    <Fact>
    Public Sub AbbrechenVerwirftDieAenderung()
        Dim f = StarteMitDb()
        f.TextBox2.Text = "Dr. Irrtum"
        ' Leaving the box takes its text into the row, as a click on Abbrechen does.
        Assert.True(f.ValidateChildren())
        f.Button8.PerformClick()
        Assert.Equal("Dr. Adam", f.TextBox2.Text)
        f.Button7.PerformClick()
        Assert.Equal("Dr. Adam", Zeilen().Rows(1)("Name"))
    End Sub

    <Fact>
    Public Sub FelderMitWaehrungOderLeerKoennenVerlassenWerden()
        Dim f = StarteMitDb()
        ' Leaving a box parses it, changed or not: "80,00 €" and the empty boxes of a new record.
        Assert.True(f.ValidateChildren())
        f.Button5.PerformClick()
        Assert.True(f.ValidateChildren())
        f.Button8.PerformClick()
        f.Button1.PerformClick()
        f.Button7.PerformClick()
        Assert.Equal(80D, Zeilen().Rows(1)("RBetrag"))
    End Sub
End Class
