' Shows the rows of table Rechnung from an Access database, one record at a time, and lets the
' user edit, add, delete and save them. The database path comes from the current user's registry
' at load, or from a file chosen in the menu. Both load paths fill a DataTable through an
' OleDbDataAdapter and bind the controls to one shared BindingSource sorted by RDatum. Navigation
' and edit buttons move or change that BindingSource. Each of them then calls erstattet, which
' colours the form and shows or hides the refund fields according to the Erst value that Label10
' shows. Label13 holding a path is the sign that a table is loaded, and the buttons check it
' first.
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Win32

Public Class Form1
    ''' <summary>
    ''' The adapter is replaced on each load; the command builder attached to it supplies the
    ''' insert, update and delete commands that Button7's da.Update uses.
    ''' </summary>
    Private da As OleDbDataAdapter = Nothing
    ''' <summary>
    ''' The table filled by da and replaced on each load; bs points at it, and saving writes its
    ''' changed rows back.
    ''' </summary>
    Private dt As DataTable = Nothing
    ''' <summary>
    ''' The one BindingSource shared by every bound control; its Position is the current record for
    ''' all of them.
    ''' </summary>
    Dim bs As New BindingSource
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Dim key As RegistryKey
        ' The key is opened writable; if it is absent the form stays unbound and Label13 empty, so
        ' the buttons only warn.
        key = Registry.CurrentUser.OpenSubKey("Software\MelmeLin\Bilcontrol", True)

        Dim dbpfad As Object
        If key Is Nothing Then
            Return
        Else
            ' The stored value is the full path of the database file.
            dbpfad = key.GetValue("dbpfad")
            key.Close()
            Dim dbdatei As New System.IO.FileInfo(dbpfad)
            If dbdatei.Exists = False Then
                MsgBox("Datenbankpfad nicht vorhanden," & vbLf & "Überprüfen Sie die Konfiguration.", MsgBoxStyle.Critical)
                Return
            End If
        End If
        ' The Jet 4.0 provider reads .mdb files; the path goes straight into the connection
        ' string.
        Dim db As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & dbpfad & ";"
        Dim cn As New OleDbConnection(db)
        Dim strSql As String = "SELECT * FROM Rechnung"

        da = New OleDbDataAdapter(strSql, cn)
        ' AddWithKey makes Fill copy the primary key into dt, which the command builder needs to
        ' build update and delete commands.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ' cmb is not read again; creating it registers it with da, which is all the later Update
        ' needs.
        Dim cmb As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da)

        dt = New DataTable("Rechnung")
        Try
            cn.Open()
            da.Fill(dt)
        Catch ex As Exception
            ' A file that is no database, or has no table Rechnung, is reported like a missing one.
            MsgBox(ex.Message & vbLf & "Überprüfen Sie die Konfiguration.", MsgBoxStyle.Critical)
            Return
        Finally
            ' Runs also after the Return in Catch, so the connection is closed on every path.
            cn.Close()
        End Try
        bs.DataSource = dt
        ' Label13 stays empty until here, so an early return above leaves the buttons refusing to
        ' act.
        Label13.Text = dbpfad 'Speicherort der Datenbank anzeigen
        ' Speicherort is a document path per record; Button9 opens whatever Label1 shows.
        Me.Label1.DataBindings.Add("Text", bs, "Speicherort")
        Me.TextBox1.DataBindings.Add("Text", bs, "RNr")
        Me.TextBox2.DataBindings.Add("Text", bs, "Name")
        'Die nächsten drei Felder müssen konvertiert werden
        'Daher mit Binding initialisiert
        Dim b6 As New Binding("Text", bs, "RDatum")
        ' Format runs when a row value goes to the TextBox, Parse when the typed text goes back to
        ' the row.
        AddHandler b6.Format, AddressOf DateToDateString
        AddHandler b6.Parse, AddressOf DateStringToDate
        Me.TextBox5.DataBindings.Add(b6)
        Dim b7 As New Binding("Text", bs, "UEDatum")
        AddHandler b7.Format, AddressOf DateToDateString
        AddHandler b7.Parse, AddressOf DateStringToDate
        Me.TextBox6.DataBindings.Add(b7)
        Dim b8 As New Binding("Text", bs, "ErstDat")
        AddHandler b8.Format, AddressOf DateToDateString
        AddHandler b8.Parse, AddressOf DateStringToDate
        Me.TextBox7.DataBindings.Add(b8)
        'Die folgenden zwei Felder müssen konvertiert werden
        Dim b3 As New Binding("Text", bs, "RBetrag")
        AddHandler b3.Format, AddressOf DecToCurrString
        AddHandler b3.Parse, AddressOf CurrStringToDec
        Me.TextBox3.DataBindings.Add(b3)
        Dim b4 As New Binding("Text", bs, "ErstBetr")
        AddHandler b4.Format, AddressOf DecToCurrString
        AddHandler b4.Parse, AddressOf CurrStringToDec
        Me.TextBox4.DataBindings.Add(b4)
        Me.Label10.DataBindings.Add("Text", bs, "Erst")
        bs.Sort = "RDatum ASC"
        ' Label10 now shows the current row's Erst, so the colours and visible fields follow it.
        erstattet()
        ' Reached only when the table loaded; each early Return above skips it, and then the Load
        ' event is not raised.
        MyBase.OnLoad(e)
    End Sub
    Private Sub DateToDateString(ByVal sender As Object, _
    ByVal e As ConvertEventArgs)
        Try
            ' Day and month are written without leading zeros. A DBNull or unconvertible value
            ' throws, and the empty Catch leaves e.Value as it was for the binding to show.
            e.Value = Convert.ToDateTime(e.Value).ToString("d.M.yyyy")
        Catch exc As Exception
        End Try
    End Sub
    Private Sub DateStringToDate(ByVal sender As Object, _
        ByVal e As ConvertEventArgs)
        ' The text is read in the current culture's date format; an empty box clears the date.
        If e.Value = "" Then
            ' DBNull stores a database null instead of an empty string.
            e.Value = DBNull.Value
        Else
            e.Value = Convert.ToDateTime(e.Value)
        End If
    End Sub
    Private Sub DecToCurrString(ByVal sender As Object, _
    ByVal e As ConvertEventArgs)
        Try
            ' The "c" format uses the current culture's currency symbol and its two decimal
            ' places.
            e.Value = Convert.ToDecimal(e.Value).ToString("c")
        Catch exc As Exception
        End Try
    End Sub
    Private Sub CurrStringToDec(ByVal sender As Object, _
        ByVal e As ConvertEventArgs)
        ' Takes the text as a number in the current culture, with or without the currency sign
        ' that DecToCurrString writes, e.g. "12,50" or "12,50 €" under German culture gives 12.5.
        ' An empty box clears the amount.
        If e.Value = "" Then
            e.Value = DBNull.Value
        Else
            ' NumberStyles.Currency accepts a sign, thousands separators, decimals and the
            ' currency symbol.
            e.Value = Decimal.Parse(e.Value, Globalization.NumberStyles.Currency)
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty Label13 means no table is loaded; the same check guards each button below
        ' except Button8.
        If Label13.Text = "" Then
            MsgBox("Es wurde noch keine Datenbank geladen.", MsgBoxStyle.Exclamation, "Warnung!")
        Else
            ' Moving changes the row that Label10 shows, so erstattet is called after each move to
            ' recolour the form.
            bs.MoveFirst()
            erstattet()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Label13.Text = "" Then
            MsgBox("Es wurde noch keine Datenbank geladen.", MsgBoxStyle.Exclamation, "Warnung!")
        Else
            ' At the first record MovePrevious leaves the position unchanged.
            bs.MovePrevious()
            erstattet()
        End If


    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Label13.Text = "" Then
            MsgBox("Es wurde noch keine Datenbank geladen.", MsgBoxStyle.Exclamation, "Warnung!")
        Else
            bs.MoveNext()
            erstattet()
        End If


    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Label13.Text = "" Then
            MsgBox("Es wurde noch keine Datenbank geladen.", MsgBoxStyle.Exclamation, "Warnung!")
        Else
            bs.MoveLast()
            erstattet()
        End If


    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Label13.Text = "" Then
            MsgBox("Es wurde noch keine Datenbank geladen.", MsgBoxStyle.Exclamation, "Warnung!")
        Else
            ' Unchecking first makes CheckedChanged write "False" before the new row appears.
            CheckBox1.Checked = False
            ' The new row stays pending until EndEdit in Button7, or until Button8 cancels it.
            bs.AddNew()
            ' Mono's AddNew leaves the position on the previous record.
            bs.Position = bs.Count - 1
            ' Button7 writes every binding back, Label10's included, so the new row is saved with
            ' Erst False instead of an empty value.
            Label10.Text = "False"
            erstattet()
        End If


    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Label13.Text = "" Then
            MsgBox("Es wurde noch keine Datenbank geladen.", MsgBoxStyle.Exclamation, "Warnung!")
        Else
            ' The row is only marked deleted in dt; the database loses it on the next da.Update in
            ' Button7.
            bs.RemoveCurrent()
        End If


    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Label13.Text = "" Then
            MsgBox("Es wurde noch keine Datenbank geladen.", MsgBoxStyle.Exclamation, "Warnung!")
        Else
            If TextBox7.Text = "" Then
                ' The date is set as text in the current culture; the Parse handler converts it
                ' back when the bindings are written.
                TextBox7.Text = Date.Today
            End If
            ' Mono's EndEdit, unlike .NET's, does not take the controls' values into the row. They
            ' are taken inside the row's edit, so that a new Belegdatum does not move the row in the
            ' sort order before all of them are in.
            If bs.Current IsNot Nothing Then
                CType(bs.Current, DataRowView).BeginEdit()
                ' These are all bindings on bs, so every bound control, labels included, is
                ' written to the current row.
                For Each b As Binding In bs.CurrencyManager.Bindings
                    b.WriteValue()
                Next
            End If
            ' Commits the row edit, including a row pending from AddNew, before the adapter reads
            ' the row states.
            bs.EndEdit()
            ' Sends each added, changed or deleted row of dt to the database through the builder's
            ' commands.
            da.Update(dt)
        End If
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Drops uncommitted edits to the current row, including a row added by AddNew that has not
        ' been ended.
        bs.CancelEdit()

    End Sub
    ''' <summary>
    ''' Label10 is bound to Erst, so a Boolean true shows as "True". Green shows the refund date,
    ''' refund amount, their labels and Button13, and pink hides them.
    ''' </summary>
    Sub erstattet()
        ' The comparison is exact; a null Erst shows as empty text and takes the pink branch.
        If Label10.Text = "True" Then
            ' Setting Checked here raises CheckedChanged, which writes the same value to Label10.
            CheckBox1.Checked = True
            Me.BackColor = Color.LightGreen
            TextBox7.Visible = True
            Label8.Visible = True
            Label5.Visible = True
            TextBox4.Visible = True
            Button13.Visible = True
        Else
            CheckBox1.Checked = False
            Me.BackColor = Color.LightPink
            TextBox7.Visible = False
            Label8.Visible = False
            Label5.Visible = False
            TextBox4.Visible = False
            Button13.Visible = False
        End If

    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim myStream As FileStream
        Dim myFile As String
        ' Label1 holds the current row's Speicherort, or a file just picked with Button10.
        myFile = Label1.Text
        func_check_file_use(myFile)

        Try
            ' The open only probes the file; the exceptions it raises pick the warnings below.
            myStream = File.Open(myFile, FileMode.Open)
            myStream.Close()
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono's shell-execute does not open documents; the desktop's xdg-open does.
                Process.Start("xdg-open", """" & Label1.Text & """")
            Else
                ' The shell opens the document with the application registered for its type.
                Process.Start(Label1.Text)
            End If
        Catch ex As FileNotFoundException
            MsgBox("Die Datei existiert am angegebenen Ort nicht!" & vbLf & "Bitte überprüfen Sie den Speicherort der Datei.", MsgBoxStyle.Exclamation, "Warnung!")
            Return
        Catch ex As DirectoryNotFoundException
            MsgBox("Das angegebene Verzeichnis existiert nicht!" & vbLf & "Bitte überprüfen Sie den Verzeichnispfad.", MsgBoxStyle.Exclamation, "Warnung!")
            Return
        Catch ex As IOException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Warnung!")
            Return
        Catch ex As Exception
            ' Any other failure, for example missing access rights, shows the system message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Warnung!")
            Return
        Finally
        End Try

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Dim openFileDialog1 As New OpenFileDialog()
        Dim result As DialogResult = openFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            ' Only the label changes here; the path reaches the row's Speicherort when Button7
            ' writes the bindings.
            Label1.Text = openFileDialog1.FileName
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Writes the capitalised form that erstattet compares with.
        If CheckBox1.Checked = True Then
            Label10.Text = "True"
        Else
            Label10.Text = "False"
        End If
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' Buttons 11, 12 and 13 share the default Form2 instance and differ only in the value 1, 2
        ' or 3 put into its TextBox1 before it is shown.
        Form2.TextBox1.Text = "1"
        Form2.Show()
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        Form2.TextBox1.Text = "2"
        Form2.Show()
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        Form2.TextBox1.Text = "3"
        Form2.Show()

    End Sub
    ''' <summary>
    ''' End stops the whole program at once, without closing forms first.
    ''' </summary>
    Private Sub EndeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndeToolStripMenuItem.Click
        End
    End Sub
    Private Sub DatenbankLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatenbankLadenToolStripMenuItem.Click
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.Filter = "Access files (*.mdb)|*.mdb|All files (*.*)|*.*"
        ' On cancel the new dialog's FileName is empty, so the method returns and the table
        ' already loaded stays.
        If openFileDialog1.ShowDialog = DialogResult.OK Then
            Label13.Text = openFileDialog1.FileName
        ElseIf (openFileDialog1.FileName = "") Then
            Return
        End If
        'Die DB verarbeiten Source ist Access MDB 2003 Datei

        Dim db As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Label13.Text & ";"
        ' From here the steps repeat OnLoad's, but they work on the path just chosen.
        Dim cn As New OleDbConnection(db)
        Dim strSql As String = "SELECT * FROM Rechnung"

        da = New OleDbDataAdapter(strSql, cn)
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Dim cmb As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da)

        dt = New DataTable("Rechnung")
        Try
            cn.Open()
            da.Fill(dt)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Warnung!")
            ' The records shown still belong to the previous file; the buttons refuse them.
            Label13.Text = ""
            Return
        Finally
            cn.Close()
        End Try
        bs.DataSource = dt
        'Textfelder mit Daten aus der DB befüllen
        For Each c As Control In New Control() {Label1, TextBox1, TextBox2, TextBox5, TextBox6, TextBox7, TextBox3, TextBox4, Label10}
            c.DataBindings.Clear()
        Next

        Me.Label1.DataBindings.Add("Text", bs, "Speicherort")
        Me.TextBox1.DataBindings.Add("Text", bs, "RNr")
        Me.TextBox2.DataBindings.Add("Text", bs, "Name")
        'Die nächsten drei Felder müssen konvertiert werden
        'Daher mit Binding initialisiert
        Dim b6 As New Binding("Text", bs, "RDatum")
        AddHandler b6.Format, AddressOf DateToDateString
        AddHandler b6.Parse, AddressOf DateStringToDate
        Me.TextBox5.DataBindings.Add(b6)
        Dim b7 As New Binding("Text", bs, "UEDatum")
        AddHandler b7.Format, AddressOf DateToDateString
        AddHandler b7.Parse, AddressOf DateStringToDate
        Me.TextBox6.DataBindings.Add(b7)
        Dim b8 As New Binding("Text", bs, "ErstDat")
        AddHandler b8.Format, AddressOf DateToDateString
        AddHandler b8.Parse, AddressOf DateStringToDate
        Me.TextBox7.DataBindings.Add(b8)
        'Die folgenden zwei Felder müssen konvertiert werden
        Dim b3 As New Binding("Text", bs, "RBetrag")
        AddHandler b3.Format, AddressOf DecToCurrString
        AddHandler b3.Parse, AddressOf CurrStringToDec
        Me.TextBox3.DataBindings.Add(b3)
        Dim b4 As New Binding("Text", bs, "ErstBetr")
        AddHandler b4.Format, AddressOf DecToCurrString
        AddHandler b4.Parse, AddressOf CurrStringToDec
        Me.TextBox4.DataBindings.Add(b4)
        Me.Label10.DataBindings.Add("Text", bs, "Erst")
        bs.Sort = "RDatum ASC"
        ' Called after the new bindings are in place, so it reads the first row of the new file.
        erstattet()
    End Sub
    Private Sub KonfigurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KonfigurationToolStripMenuItem.Click
        ' This form is only hidden; whether it comes back depends on Konfig.
        Dim f As New Konfig
        f.Show()
        Me.Hide()
    End Sub
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        Dim f As New info
        f.Show()
        ' The info form's labels are filled after Show, while this form is hidden.
        f.Label1.Text = "© 2008 - 2011 by Telvidor Quavevik"
        f.Label4.Text = "Arztrechnungs- und Rezeptverwaltung V 3.1"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' By the time Click is raised Checked already holds the new state and CheckedChanged has set
    ''' Label10; this handler adds the call to erstattet so the colours follow the user's click.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.Click
        If CheckBox1.Checked = True Then
            Label10.Text = "True"
            erstattet()
        Else
            Label10.Text = "False"
            erstattet()
        End If
    End Sub
    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click
        ' The help file name is relative, so it is looked up from the current working directory.
        Help.ShowHelp(Me, "arztrechnung.chm")
    End Sub

    ''' <summary>
    ''' Tries to open the file with an exclusive read-write lock; failing to do so returns True,
    ''' meaning another process holds it. A missing file or a successful open returns False.
    ''' </summary>
    Function func_check_file_use(ByVal sub_filename) As Boolean
        ' FreeFile supplies a file number that no open file in this program uses yet.
        Dim file_number As Integer = FreeFile()
        If File.Exists(sub_filename) Then
            Try
                FileOpen(file_number, sub_filename, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
            Catch e As Exception
                func_check_file_use = True 'datei wird verwendet...
            Finally
                FileClose(file_number)
            End Try
        End If
    End Function
End Class
