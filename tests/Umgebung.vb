<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Base of the tests: a registry and a database of their own, and Form1 as the program starts it.
Public MustInherit Class Umgebung
    Implements IDisposable

    ' Mono keeps HKEY_CURRENT_USER under $HOME/.mono/registry; set once, before its first use.
    Private Shared ReadOnly Heim As String = Vorbereiten()
    Friend Shared ReadOnly Forms As Global.Arztrech.My.MyProject.MyForms = Global.Arztrech.My.MyProject.Forms
    Protected ReadOnly Db As String = Path.Combine(Heim, Guid.NewGuid().ToString() & ".db")

    Private Shared Function Vorbereiten() As String
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "arztrech-" & Guid.NewGuid().ToString())
        Directory.CreateDirectory(ordner)
        Environment.SetEnvironmentVariable("HOME", ordner)
        Return ordner
    End Function

    Public Sub New()
        ' The program shows and reads dates and amounts in the current culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\MelmeLin", False)
        Using cn As New SqliteConnection("Data Source=" & Db)
            cn.Open()
            Ausfuehren(cn, File.ReadAllText("Rechnung.sql"))
            ' Dates as plain text, the way sqlite3 stores them from the README's example.
            Zeile(cn, "R-2", "Dr. Berg", "2011-04-10", Nothing, 45.5D, Nothing, False)
            Zeile(cn, "R-1", "Dr. Adam", "2011-03-05", "2011-04-01", 80D, 72.5D, True)
            Zeile(cn, "R-3", "Dr. Cohn", "2011-05-01", Nothing, 120.25D, Nothing, False)
        End Using
    End Sub

    Private Shared Sub Ausfuehren(ByVal cn As SqliteConnection, ByVal sql As String, ByVal ParamArray werte() As Object)
        Using cmd As New SqliteCommand(sql, cn)
            For i As Integer = 0 To werte.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(werte(i), DBNull.Value))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub Zeile(ByVal cn As SqliteConnection, ByVal ParamArray werte() As Object)
        Ausfuehren(cn, "INSERT INTO Rechnung (RNr, Name, RDatum, ErstDat, RBetrag, ErstBetr, Erst) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", werte)
    End Sub

    ' The rows of the database file, in the order of their key.
    Protected Function Zeilen() As DataTable
        Dim dt As New DataTable()
        Using cn As New SqliteConnection("Data Source=" & Db)
            Call New SqliteDataAdapter("SELECT * FROM Rechnung ORDER BY ID", cn).Fill(dt)
        End Using
        Return dt
    End Function

    ' Shows the default instance of Form1, as the program's start does.
    Protected Function Starte() As Global.Arztrech.Form1
        Forms.Form1.Show()
        Application.DoEvents()
        Return Forms.Form1
    End Function

    ' Starts the program with dbpfad naming the test database.
    Protected Function StarteMitDb() As Global.Arztrech.Form1
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MelmeLin\Bilcontrol").SetValue("dbpfad", Db)
        Return Starte()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
    End Sub
End Class
