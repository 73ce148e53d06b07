' Stand-in for System.Data.OleDb.OleDbCommand (see OleDbConnection.vb). It hands the SQL to SQLite
' and does what Jet does and SQLite does not: `?` parameters bound by position, one to each `?`;
' DELETE * FROM; a value for a date (a DBDate or Date parameter, or text going into a date column)
' turned into a date when the command runs, so that text that is no date fails and writes nothing.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly list As New OleDbParameterCollection()

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Shadows Property Connection As OleDbConnection

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return list
            End Get
        End Property

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command = ForSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using command = ForSqlite()
                Return command.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ForSqlite().ExecuteReader(behavior)
        End Function

        ''' <summary>The SQLite command that does what this Jet command says.</summary>
        Private Function ForSqlite() As SqliteCommand
            Dim sql = Regex.Replace(CommandText, "DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
            ' With Connection unset this throws NullReferenceException, where the public
            ' OleDbCommand throws InvalidOperationException saying the Connection is not
            ' initialised.
            Dim command As New SqliteCommand(sql, Connection.Sqlite)
            Dim marks = Regex.Matches(sql, "'[^']*'|\?").Cast(Of Match)().Where(Function(m) m.Value = "?").ToList()
            Dim dateColumns As List(Of String) = Nothing
            For i = 0 To Math.Min(marks.Count, list.Count) - 1
                Dim p = CType(list(i), OleDbParameter)
                Dim value = p.Value
                If value Is Nothing Then value = DBNull.Value
                Dim isDate = p.OleDbType = OleDbType.DBDate OrElse p.OleDbType = OleDbType.Date OrElse TypeOf value Is Date
                If Not isDate AndAlso TypeOf value Is String Then
                    If dateColumns Is Nothing Then dateColumns = DateColumnsOf(sql)
                    isDate = dateColumns.Contains(ColumnAt(sql, marks, i))
                End If
                If isDate AndAlso value IsNot DBNull.Value Then value = CDate(value)
                command.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            Return command
        End Function

        ''' <summary>The column that the i-th `?` goes into or is compared with, where the SQL says.</summary>
        Private Shared Function ColumnAt(sql As String, marks As List(Of Match), i As Integer) As String
            Dim insert = Regex.Match(sql, "^\s*INSERT\s+INTO\s+[^(]+\(([^)]*)\)\s*VALUES", RegexOptions.IgnoreCase)
            If insert.Success Then
                Dim columns = insert.Groups(1).Value.Split(","c)
                Return If(i < columns.Length, columns(i).Trim().Trim("`"c, "["c, "]"c), "")
            End If
            Dim before = Regex.Match(sql.Substring(0, marks(i).Index), "[`\[]?(\w+)[`\]]?\s*=\s*$")
            Return If(before.Success, before.Groups(1).Value, "")
        End Function

        ''' <summary>The date columns of the table that the statement names.</summary>
        Private Function DateColumnsOf(sql As String) As List(Of String)
            Dim columns As New List(Of String)
            Dim table = Regex.Match(sql, "(?:INTO|UPDATE|FROM)\s+[`\[]?(\w+)", RegexOptions.IgnoreCase)
            If Not table.Success Then Return columns
            Using info As New SqliteCommand("PRAGMA table_info(`" & table.Groups(1).Value & "`)", Connection.Sqlite)
                Using reader = info.ExecuteReader()
                    While reader.Read()
                        Dim type = Convert.ToString(reader("type")).ToUpperInvariant()
                        If type.Contains("DATE") OrElse type.Contains("TIME") Then columns.Add(CStr(reader("name")))
                    End While
                End Using
            End Using
            Return columns
        End Function

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return list
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        ''' <summary>
        ''' Does nothing here, where the public class tries to cancel the running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing here, where the public class prepares the command at the provider and needs
        ''' an open connection.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

    End Class

End Namespace
