' STAND-IN for the Jet OLE DB provider (System.Data.OleDb). Mono does not implement OleDb and the Jet
' engine is Windows-only, so these types, compiled into the program, take the place of System.Data's
' and hand the work on to SQLite (Mono.Data.Sqlite). Only the members the program calls are here.
' "Data Source=...\<Name>.mdb" opens <Name>.db in the folder named by JALNONEX_BASES, else in the
' Bases folder beside JalnoNex.exe; a missing file is created from the schema Bases\<Name>.sql.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly name, database As String

        Public Sub New(connectionString As String)
            Dim source = connectionString.Split(";"c).First(Function(part) part.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase))
            name = Path.GetFileNameWithoutExtension(source.Substring(source.IndexOf("="c) + 1).Trim().Replace("\"c, "/"c))
            Dim folder = If(Environment.GetEnvironmentVariable("JALNONEX_BASES"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Bases"))
            database = Path.Combine(folder, name & ".db")
            Sqlite = New SqliteConnection("Data Source=" & database)
        End Sub

        Public Sub Open()
            Dim schema As String = Nothing
            If Not File.Exists(database) Then schema = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Bases", name & ".sql"))
            Sqlite.Open()
            If schema IsNot Nothing Then
                Using create As New SqliteCommand(schema, Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly command As SqliteCommand

        Public Sub New(commandText As String, connection As OleDbConnection)
            command = New SqliteCommand(commandText, connection.Sqlite)
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return command.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return command.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectCommandText As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.selectCommandText = selectCommandText
            connection = selectConnection
        End Sub

        ''' <summary>Like DbDataAdapter.Fill: a closed connection is opened for the fill and closed again.</summary>
        Public Function Fill(dataTable As DataTable) As Integer
            Dim wasClosed = connection.Sqlite.State <> ConnectionState.Open
            If wasClosed Then connection.Open()
            Try
                Using adapter As New SqliteDataAdapter(selectCommandText, connection.Sqlite)
                    Return adapter.Fill(dataTable)
                End Using
            Finally
                If wasClosed Then connection.Close()
            End Try
        End Function
    End Class

End Namespace
