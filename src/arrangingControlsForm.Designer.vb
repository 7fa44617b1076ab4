Partial Public Class arrangingControlsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents rightListView As System.Windows.Forms.ListView
    Friend WithEvents leftTreeView As System.Windows.Forms.TreeView
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim listViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"row - 1", "Row - 2"}, -1)
        Me.columnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.columnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.closeButton = New System.Windows.Forms.Button
        Me.rightListView = New System.Windows.Forms.ListView
        Me.leftTreeView = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'columnHeader1
        '
        Me.columnHeader1.Text = "Column - 1"
        Me.columnHeader1.Width = 181
        '
        'columnHeader2
        '
        Me.columnHeader2.Text = "Column - 2"
        Me.columnHeader2.Width = 182
        '
        'closeButton
        '
        Me.closeButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closeButton.Location = New System.Drawing.Point(104, 296)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(204, 32)
        Me.closeButton.TabIndex = 6
        Me.closeButton.Text = "Close"
        '
        'rightListView
        '
        Me.rightListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader1, Me.columnHeader2})
        Me.rightListView.Dock = System.Windows.Forms.DockStyle.Top
        Me.rightListView.FullRowSelect = True
        Me.rightListView.GridLines = True
        Me.rightListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {listViewItem1})
        Me.rightListView.Location = New System.Drawing.Point(0, 120)
        Me.rightListView.MultiSelect = False
        Me.rightListView.Name = "rightListView"
        Me.rightListView.Size = New System.Drawing.Size(368, 144)
        Me.rightListView.TabIndex = 5
        Me.rightListView.View = System.Windows.Forms.View.Details
        '
        'leftTreeView
        '
        Me.leftTreeView.Dock = System.Windows.Forms.DockStyle.Top
        Me.leftTreeView.ImageIndex = -1
        Me.leftTreeView.Location = New System.Drawing.Point(0, 0)
        Me.leftTreeView.Name = "leftTreeView"
        Dim treeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Root Node One", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Child Node One"), New System.Windows.Forms.TreeNode("Child Node Two")})
        Dim treeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Root Node Two", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Child Node One"), New System.Windows.Forms.TreeNode("Child Node Two")})
        Me.leftTreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {treeNode1, treeNode2})
        Me.leftTreeView.SelectedImageIndex = -1
        Me.leftTreeView.Size = New System.Drawing.Size(368, 120)
        Me.leftTreeView.TabIndex = 4
        '
        'arrangingControlsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 349)
        Me.Controls.Add(Me.rightListView)
        Me.Controls.Add(Me.leftTreeView)
        Me.Controls.Add(Me.closeButton)
        Me.Name = "arrangingControlsForm"
        Me.Text = "Arranging Controls Example"
        Me.ResumeLayout(False)

    End Sub

End Class
