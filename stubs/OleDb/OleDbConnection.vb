' Stand-in for System.Data.OleDb.OleDbConnection, which throws under Mono and has no Access
' engine on this machine. It opens the file named by "Data Source=" as an SQLite database
' through Mono.Data.Sqlite. A database file that does not exist yet is made from the SQL script
' of the same name beside it (General.sql, Personalizacion.sql), which ships with the program.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Private ReadOnly _dataSource As String
        Private _sqlite As SqliteConnection

        ''' <summary>Only keeps the connection string; Open opens the file.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim partes As New DbConnectionStringBuilder()
            partes.ConnectionString = connectionString
            _dataSource = CStr(partes("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
        End Sub

        Public ReadOnly Property DataSource As String
            Get
                Return _dataSource
            End Get
        End Property

        ''' <summary>The open SQLite connection that ConexionNet runs its SQL on.</summary>
        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                Return _sqlite
            End Get
        End Property

        Public Sub Open()
            Dim nueva As Boolean = Not File.Exists(_dataSource)
            _sqlite = New SqliteConnection("Data Source=" & _dataSource)
            _sqlite.Open()
            Dim guion As String = Path.ChangeExtension(_dataSource, ".sql")
            If nueva AndAlso File.Exists(guion) Then
                Using comando As New SqliteCommand(File.ReadAllText(guion), _sqlite)
                    comando.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If _sqlite IsNot Nothing Then _sqlite.Close()
        End Sub

    End Class

End Namespace
