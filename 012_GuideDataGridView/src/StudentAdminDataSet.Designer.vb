Imports System.Data.OleDb

''' <summary>
''' The typed DataSet that Form1's grid shows: one table, Student, keyed on 学号.
''' </summary>
Partial Public Class StudentAdminDataSet
    Inherits DataSet

    Private ReadOnly tableStudent As New StudentDataTable()

    Public Sub New()
        DataSetName = "StudentAdminDataSet"
        Tables.Add(tableStudent)
    End Sub

    Public ReadOnly Property Student() As StudentDataTable
        Get
            Return tableStudent
        End Get
    End Property

    Partial Public Class StudentDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Student")
            Dim key As DataColumn = Columns.Add("学号", GetType(String))
            Columns.Add("姓名", GetType(String))
            Columns.Add("籍贯", GetType(String))
            PrimaryKey = New DataColumn() {key}
        End Sub
    End Class
End Class

Namespace StudentAdminDataSetTableAdapters

    ''' <summary>
    ''' Reads the Student table of StudentAdmin.mdb (My.Settings.StudentAdminConnectionString).
    ''' </summary>
    Partial Public Class StudentTableAdapter

        Public Property ClearBeforeFill() As Boolean = True

        Public Function Fill(ByVal dataTable As StudentAdminDataSet.StudentDataTable) As Integer
            Dim connection As New OleDbConnection()
            connection.ConnectionString = My.Settings.StudentAdminConnectionString
            Dim command As New OleDbCommand()
            command.Connection = connection
            command.CommandText = "SELECT 学号, 姓名, 籍贯 FROM Student"
            Dim adapter As New OleDbDataAdapter()
            adapter.SelectCommand = command
            If ClearBeforeFill Then dataTable.Clear()
            Return adapter.Fill(dataTable)
        End Function
    End Class
End Namespace
