' Stand-in for the Jet OLE DB provider (Microsoft Access), which Mono does not have: the
' System.Data.OleDb classes that Form1 uses, with only the members it calls. The real work is
' handed on to SQLite through Mono.Data.Sqlite; the connection string's Data Source names an
' SQLite database file (see README.md). Compiled into the program, these types take precedence
' over System.Data's own OleDb types, which throw NotImplementedException under Mono.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim teile As New Common.DbConnectionStringBuilder()
            teile.ConnectionString = connectionString
            ' Like Jet, a missing file is an error, not a new empty database.
            Inner = New SqliteConnection("Data Source=" & CStr(teile("Data Source")) & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Inner = New SqliteDataAdapter(selectCommandText, selectConnection.Inner)
        End Sub

        Public Property MissingSchemaAction As MissingSchemaAction
            Get
                Return Inner.MissingSchemaAction
            End Get
            Set(ByVal value As MissingSchemaAction)
                Inner.MissingSchemaAction = value
            End Set
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Inner.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
            ' UPDATE and DELETE find the row by its primary key alone: a date that another tool
            ' stored as '2011-03-05' would otherwise never equal the value read back.
            Inner.ConflictOption = ConflictOption.OverwriteChanges
        End Sub
    End Class

End Namespace
