<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmviewsource
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmviewsource))
        Me.txtrichbox = New System.Windows.Forms.RichTextBox()
        Me.mnuviewsource = New System.Windows.Forms.ToolStrip()
        Me.ToolStripbtnsave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtncopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTxtfind = New System.Windows.Forms.ToolStripTextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.mnuviewsource.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtrichbox
        '
        Me.txtrichbox.BackColor = System.Drawing.Color.White
        Me.txtrichbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtrichbox.Location = New System.Drawing.Point(0, 0)
        Me.txtrichbox.Name = "txtrichbox"
        Me.txtrichbox.ReadOnly = True
        Me.txtrichbox.Size = New System.Drawing.Size(612, 226)
        Me.txtrichbox.TabIndex = 0
        Me.txtrichbox.Text = ""
        '
        'mnuviewsource
        '
        Me.mnuviewsource.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripbtnsave, Me.ToolStripbtncopy, Me.ToolStripTxtfind})
        Me.mnuviewsource.Location = New System.Drawing.Point(0, 0)
        Me.mnuviewsource.Name = "mnuviewsource"
        Me.mnuviewsource.Size = New System.Drawing.Size(612, 27)
        Me.mnuviewsource.TabIndex = 1
        Me.mnuviewsource.Text = "ToolStrip1"
        '
        'ToolStripbtnsave
        '
        Me.ToolStripbtnsave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtnsave.Image = CType(resources.GetObject("ToolStripbtnsave.Image"), System.Drawing.Image)
        Me.ToolStripbtnsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtnsave.Name = "ToolStripbtnsave"
        Me.ToolStripbtnsave.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripbtnsave.Text = "Save"
        '
        'ToolStripbtncopy
        '
        Me.ToolStripbtncopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtncopy.Image = CType(resources.GetObject("ToolStripbtncopy.Image"), System.Drawing.Image)
        Me.ToolStripbtncopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtncopy.Name = "ToolStripbtncopy"
        Me.ToolStripbtncopy.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripbtncopy.Text = "Copy"
        '
        'ToolStripTxtfind
        '
        Me.ToolStripTxtfind.Name = "ToolStripTxtfind"
        Me.ToolStripTxtfind.Size = New System.Drawing.Size(100, 27)
        Me.ToolStripTxtfind.Text = "Find"
        Me.ToolStripTxtfind.ToolTipText = "Search"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.mnuviewsource)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtrichbox)
        Me.SplitContainer1.Size = New System.Drawing.Size(612, 261)
        Me.SplitContainer1.SplitterDistance = 31
        Me.SplitContainer1.TabIndex = 2
        '
        'frmviewsource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(612, 261)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MinimizeBox = False
        Me.Name = "frmviewsource"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Source View"
        Me.mnuviewsource.ResumeLayout(False)
        Me.mnuviewsource.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtrichbox As System.Windows.Forms.RichTextBox
    Friend WithEvents mnuviewsource As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripbtnsave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtncopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTxtfind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
