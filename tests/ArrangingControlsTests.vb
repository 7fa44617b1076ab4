''' <summary>
''' Checks the arranging form as it opens, with every tree root expanded, the list view's columns
''' and first row filled, and the views docked and the button anchored. It also checks that the
''' close button disposes the form.
''' </summary>
Public Class ArrangingControlsTests
    Inherits FormTests(Of arrangingControlsForm)

    <Fact>
    Public Sub OpensWithRootsExpandedAndControlsArranged()
        Assert.All(form.leftTreeView.Nodes.Cast(Of TreeNode)(), Sub(root) Assert.True(root.IsExpanded))
        Assert.Equal({"Column - 1", "Column - 2"}, form.rightListView.Columns.Cast(Of ColumnHeader)().Select(Function(column) column.Text))
        ' The first subitem of an item is the item's own text, so this reads the whole first row.
        Assert.Equal({"row - 1", "Row - 2"}, form.rightListView.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text))
        Assert.Equal(DockStyle.Top, form.leftTreeView.Dock)
        Assert.Equal(DockStyle.Top, form.rightListView.Dock)
        Assert.Equal(AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, form.closeButton.Anchor)
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        form.closeButton.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
