''' <summary>
''' Fills the Student table of the dataset when the form loads, with the grid's data source cleared
''' during the fill and then set to the binding source.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DataGridView1.DataSource = Nothing
        Me.StudentTableAdapter.Fill(Me.StudentAdminDataSet.Student)
        Me.DataGridView1.DataSource = Me.StudentBindingSource

    End Sub
End Class
