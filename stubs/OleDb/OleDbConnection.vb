' Stand-in for System.Data.OleDb.OleDbConnection: Mono's OleDb throws NotImplementedException, and
' the Jet engine that the connection strings name has no Linux build. The .mdb file that Data
' Source names is a SQLite database, opened through Mono.Data.Sqlite.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Friend ReadOnly Sqlite As New SqliteConnection()
        Private text As String = ""

        Public Overrides Property ConnectionString As String
            Get
                Return text
            End Get
            Set(value As String)
                text = value
            End Set
        End Property

        Public Overrides Sub Open()
            Sqlite.ConnectionString = "Data Source=" & DatabaseFile() & ";FailIfMissing=True"
            Sqlite.Open()
        End Sub

        Public Overrides Sub Close()
            Sqlite.Close()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>
        ''' The file that Data Source names: |DataDirectory| is AppDomain's DataDirectory, else the
        ''' program's folder; a backslash is a separator; a path whose folder does not exist here
        ''' (another machine's drive) means the same file name in the DataDirectory.
        ''' </summary>
        Private Function DatabaseFile() As String
            Dim builder As New DbConnectionStringBuilder() With {.ConnectionString = text}
            Dim dataDirectory = CStr(AppDomain.CurrentDomain.GetData("DataDirectory"))
            If String.IsNullOrEmpty(dataDirectory) Then dataDirectory = AppDomain.CurrentDomain.BaseDirectory
            Dim file = CStr(builder("Data Source")).Replace("|DataDirectory|", dataDirectory & "\").Replace("\"c, Path.DirectorySeparatorChar)
            If Not Directory.Exists(Path.GetDirectoryName(file)) Then file = Path.Combine(dataDirectory, Path.GetFileName(file))
            Return file
        End Function

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return DatabaseFile()
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Sqlite.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand() With {.Connection = Me}
        End Function

    End Class

End Namespace
