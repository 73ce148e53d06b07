Imports TreeViewExam

Public Class TreeViewExamTests

    <Fact>
    Public Sub TheContextMenuBuildsExpandsCollapsesAndPrunesTheTree()
        Using f As New Form1()
            f.Show()
            Dim tree = f.TreeView1
            ' With the tree empty and nothing selected, adding a sibling creates a top-level node
            ' named 根节点.
            tree.Nodes.Clear()
            tree.SelectedNode = Nothing
            f.增加同级节点ToolStripMenuItem.PerformClick()
            Assert.Equal("根节点", tree.Nodes.Cast(Of TreeNode)().Single().Text)

            Dim root = tree.Nodes(0)
            tree.SelectedNode = root
            ' A sibling of the selected root is added at the top level with the same text.
            f.增加同级节点ToolStripMenuItem.PerformClick()
            Assert.Equal({"根节点", "根节点"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))

            ' The child goes under the selected root, and the root is expanded.
            f.增加子节点ToolStripMenuItem.PerformClick()
            Dim child = root.Nodes.Cast(Of TreeNode)().Single()
            Assert.Equal("同级节点子节点", child.Text)
            Assert.True(root.IsExpanded)

            tree.SelectedNode = child
            ' A sibling of a child is added inside the same parent, after it.
            f.增加同级节点ToolStripMenuItem.PerformClick()
            Assert.Equal({"同级节点子节点", "同级节点"}, root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.Equal(2, tree.Nodes.Count)

            f.隐藏所有节点ToolStripMenuItem.PerformClick()
            Assert.False(root.IsExpanded)
            f.展开所有节点ToolStripMenuItem.PerformClick()
            Assert.True(root.IsExpanded)

            tree.SelectedNode = child
            f.增加子节点ToolStripMenuItem.PerformClick()
            Dim grandchild = child.Nodes(0)
            ' Deleting the child removes its whole subtree, so the grandchild no longer belongs to
            ' any tree.
            f.删除节点ToolStripMenuItem.PerformClick()
            Assert.Equal({"同级节点"}, root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.Null(grandchild.TreeView)
            tree.SelectedNode = root.Nodes(0)
            f.删除节点ToolStripMenuItem.PerformClick()
            Assert.Empty(root.Nodes)
            Assert.Equal(2, tree.Nodes.Count)

            tree.SelectedNode = root
            ' Deleting a root leaves the other top-level node, which has no children.
            f.删除节点ToolStripMenuItem.PerformClick()
            Assert.Equal(1, tree.Nodes.Count)
            Assert.Empty(tree.Nodes(0).Nodes)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AddingAChildWithNothingSelectedSaysSo()
        Using f As New Form1()
            f.Show()
            f.TreeView1.SelectedNode = Nothing
            ' The count includes every subtree, so any node added anywhere would change it.
            Dim count = f.TreeView1.GetNodeCount(True)
            Dim shown = Answering(Sub() f.增加子节点ToolStripMenuItem.PerformClick(), Press(DialogResult.OK))
            Assert.Contains("没有选中任何节点", shown.Single())
            Assert.Equal(count, f.TreeView1.GetNodeCount(True))
            f.Close()
        End Using
    End Sub

End Class
