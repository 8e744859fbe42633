<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmplaylistname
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmplaylistname))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtmusiclstname = New System.Windows.Forms.TextBox()
        Me.chkaddfiles = New System.Windows.Forms.CheckBox()
        Me.btncreatemuslist = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 90)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(314, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter Muslist Name :"
        '
        'txtmusiclstname
        '
        Me.txtmusiclstname.Location = New System.Drawing.Point(406, 90)
        Me.txtmusiclstname.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.txtmusiclstname.Name = "txtmusiclstname"
        Me.txtmusiclstname.Size = New System.Drawing.Size(365, 44)
        Me.txtmusiclstname.TabIndex = 1
        '
        'chkaddfiles
        '
        Me.chkaddfiles.AutoSize = True
        Me.chkaddfiles.Location = New System.Drawing.Point(12, 238)
        Me.chkaddfiles.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.chkaddfiles.Name = "chkaddfiles"
        Me.chkaddfiles.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkaddfiles.Size = New System.Drawing.Size(547, 41)
        Me.chkaddfiles.TabIndex = 2
        Me.chkaddfiles.Text = "Add selected files to new musiclist"
        Me.chkaddfiles.UseVisualStyleBackColor = True
        '
        'btncreatemuslist
        '
        Me.btncreatemuslist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncreatemuslist.Location = New System.Drawing.Point(283, 331)
        Me.btncreatemuslist.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.btncreatemuslist.Name = "btncreatemuslist"
        Me.btncreatemuslist.Size = New System.Drawing.Size(178, 69)
        Me.btncreatemuslist.TabIndex = 3
        Me.btncreatemuslist.Text = "Create"
        Me.btncreatemuslist.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Location = New System.Drawing.Point(520, 331)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(178, 69)
        Me.btncancel.TabIndex = 4
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'frmplaylistname
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(19.0!, 37.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CancelButton = Me.btncancel
        Me.ClientSize = New System.Drawing.Size(820, 438)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btncreatemuslist)
        Me.Controls.Add(Me.chkaddfiles)
        Me.Controls.Add(Me.txtmusiclstname)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmplaylistname"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create New MusicList"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtmusiclstname As System.Windows.Forms.TextBox
    Friend WithEvents chkaddfiles As System.Windows.Forms.CheckBox
    Friend WithEvents btncreatemuslist As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
End Class
