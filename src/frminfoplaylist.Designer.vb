<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frminfoplaylist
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
        Me.lbtotltime = New System.Windows.Forms.Label()
        Me.btnokplaylist = New System.Windows.Forms.Button()
        Me.playlistinfoListView = New System.Windows.Forms.ListView()
        Me.name1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Size1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.sdirname = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.sduration = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.stitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.sbitrate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.totsizeplaylist = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbtotltime
        '
        Me.lbtotltime.AutoSize = True
        Me.lbtotltime.Location = New System.Drawing.Point(13, 18)
        Me.lbtotltime.Name = "lbtotltime"
        Me.lbtotltime.Size = New System.Drawing.Size(87, 17)
        Me.lbtotltime.TabIndex = 5
        Me.lbtotltime.Text = "Total Time : "
        '
        'btnokplaylist
        '
        Me.btnokplaylist.Location = New System.Drawing.Point(683, 11)
        Me.btnokplaylist.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnokplaylist.Name = "btnokplaylist"
        Me.btnokplaylist.Size = New System.Drawing.Size(74, 32)
        Me.btnokplaylist.TabIndex = 4
        Me.btnokplaylist.Text = "&Ok"
        Me.btnokplaylist.UseVisualStyleBackColor = True
        '
        'playlistinfoListView
        '
        Me.playlistinfoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.name1, Me.Size1, Me.sdirname, Me.sduration, Me.stitle, Me.sbitrate})
        Me.playlistinfoListView.FullRowSelect = True
        Me.playlistinfoListView.GridLines = True
        Me.playlistinfoListView.HideSelection = False
        Me.playlistinfoListView.Location = New System.Drawing.Point(12, 55)
        Me.playlistinfoListView.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.playlistinfoListView.Name = "playlistinfoListView"
        Me.playlistinfoListView.Size = New System.Drawing.Size(748, 321)
        Me.playlistinfoListView.TabIndex = 3
        Me.playlistinfoListView.UseCompatibleStateImageBehavior = False
        '
        'name1
        '
        Me.name1.Text = "FileName"
        '
        'Size1
        '
        Me.Size1.Text = "Size"
        '
        'sdirname
        '
        Me.sdirname.Text = "File Location"
        '
        'sduration
        '
        Me.sduration.Text = "Time (hr:mm:ss)"
        '
        'stitle
        '
        Me.stitle.Text = "Title"
        '
        'sbitrate
        '
        Me.sbitrate.Text = "Bit Rate"
        '
        'totsizeplaylist
        '
        Me.totsizeplaylist.AutoSize = True
        Me.totsizeplaylist.Location = New System.Drawing.Point(245, 18)
        Me.totsizeplaylist.Name = "totsizeplaylist"
        Me.totsizeplaylist.Size = New System.Drawing.Size(131, 17)
        Me.totsizeplaylist.TabIndex = 6
        Me.totsizeplaylist.Text = "Total Size (bytes) : "
        '
        'frminfoplaylist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 387)
        Me.Controls.Add(Me.totsizeplaylist)
        Me.Controls.Add(Me.lbtotltime)
        Me.Controls.Add(Me.btnokplaylist)
        Me.Controls.Add(Me.playlistinfoListView)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frminfoplaylist"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Burn File Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbtotltime As System.Windows.Forms.Label
    Friend WithEvents btnokplaylist As System.Windows.Forms.Button
    Public WithEvents playlistinfoListView As System.Windows.Forms.ListView
    Friend WithEvents name1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Size1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents sdirname As System.Windows.Forms.ColumnHeader
    Friend WithEvents sduration As System.Windows.Forms.ColumnHeader
    Friend WithEvents stitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents sbitrate As System.Windows.Forms.ColumnHeader
    Friend WithEvents totsizeplaylist As System.Windows.Forms.Label
End Class
