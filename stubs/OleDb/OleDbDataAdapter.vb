' Stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder (see OleDbConnection.vb).
' Update is DbDataAdapter's own; the four commands are the stand-in's OleDbCommand. Fill reads as
' DbDataAdapter does, into a copy of the table, and then adds the rows one at a time: Mono's grids
' miss the rows of a bulk load, which they hear of as no change at all.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Function Fill(dataSet As DataSet, srcTable As String, dataReader As IDataReader, startRecord As Integer, maxRecords As Integer) As Integer
            Dim name = DataTableMappingCollection.GetTableMappingBySchemaAction(TableMappings, srcTable, srcTable, MissingMappingAction.Passthrough).DataSetTable
            Dim table = If(dataSet.Tables.Contains(name), dataSet.Tables(name), dataSet.Tables.Add(name))
            Return Fill(New DataTable() {table}, dataReader, startRecord, maxRecords)
        End Function

        Protected Overrides Function Fill(dataTables() As DataTable, dataReader As IDataReader, startRecord As Integer, maxRecords As Integer) As Integer
            Dim table = dataTables(0)
            Dim copy = table.Clone()
            Dim count = MyBase.Fill(New DataTable() {copy}, dataReader, startRecord, maxRecords)
            For Each column As DataColumn In copy.Columns
                If Not table.Columns.Contains(column.ColumnName) Then table.Columns.Add(column.ColumnName, column.DataType)
            Next
            For Each row As DataRow In copy.Rows
                table.LoadDataRow(row.ItemArray, True)
            Next
            Return count
        End Function

    End Class

    Public Class OleDbCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            DataAdapter = adapter
        End Sub

        Public Property DataAdapter As OleDbDataAdapter

    End Class

End Namespace
