Partial Public Class CircularForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents closeLabel As System.Windows.Forms.Label
    Friend WithEvents moveFormLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CircularForm))
        Me.closeLabel = New System.Windows.Forms.Label
        Me.moveFormLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'closeLabel
        '
        Me.closeLabel.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.closeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.closeLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.closeLabel.Location = New System.Drawing.Point(16, 272)
        Me.closeLabel.Name = "closeLabel"
        Me.closeLabel.Size = New System.Drawing.Size(240, 24)
        Me.closeLabel.TabIndex = 4
        Me.closeLabel.Text = "&Close"
        Me.closeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'moveFormLabel
        '
        Me.moveFormLabel.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.moveFormLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.moveFormLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moveFormLabel.Location = New System.Drawing.Point(16, 240)
        Me.moveFormLabel.Name = "moveFormLabel"
        Me.moveFormLabel.Size = New System.Drawing.Size(240, 24)
        Me.moveFormLabel.TabIndex = 3
        Me.moveFormLabel.Text = "Click here and drag to move the form"
        Me.moveFormLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CircularForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(272, 304)
        Me.Controls.Add(Me.closeLabel)
        Me.Controls.Add(Me.moveFormLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CircularForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Circular Form Example"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.ResumeLayout(False)

    End Sub

End Class
