''' <summary>
''' Menu click handlers edit one TreeView by expanding or collapsing every node, adding root,
''' sibling or child nodes with fixed captions, and deleting the selected node. The add and delete
''' handlers act on TreeView1.SelectedNode at click time.
''' </summary>
Public Class Form1

    Private Sub 展开所有节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 展开所有节点ToolStripMenuItem.Click
        TreeView1.ExpandAll()
    End Sub

    Private Sub 隐藏所有节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 隐藏所有节点ToolStripMenuItem.Click
        TreeView1.CollapseAll()
    End Sub

    Private Sub 增加同级节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 增加同级节点ToolStripMenuItem.Click
        ' With nothing selected, a sibling request falls back to adding a new root.
        If (TreeView1.SelectedNode Is Nothing) Then
            TreeView1.Nodes.Add(New TreeNode("根节点"))
            Return
        End If
        ' A root node has no Parent, so its siblings live directly in TreeView1.Nodes.
        If (TreeView1.SelectedNode.Parent IsNot Nothing) Then
            TreeView1.SelectedNode.Parent.Nodes.Add(New TreeNode("同级节点"))
        Else '如果是根节点
            TreeView1.Nodes.Add(New TreeNode("根节点"))
        End If
    End Sub

    Private Sub 增加子节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 增加子节点ToolStripMenuItem.Click
        If (TreeView1.SelectedNode Is Nothing) Then
            MessageBox.Show("没有选中任何节点")
        Else
            TreeView1.SelectedNode.Nodes.Add(New TreeNode("同级节点子节点"))
            ' Expanding everything makes the new child visible but also opens every other branch.
            TreeView1.ExpandAll() '展开所有节点
        End If
    End Sub

    Private Sub 删除节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除节点ToolStripMenuItem.Click
        If (Me.TreeView1.SelectedNode IsNot Nothing) Then
            ' Remove detaches the node together with all of its descendants.
            TreeView1.SelectedNode.Remove()
        End If
    End Sub
End Class
