<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class processsettings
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
        Me.btnclosesetpro = New System.Windows.Forms.Button
        Me.btnapplysetpro = New System.Windows.Forms.Button
        Me.chksaveprosimdata = New System.Windows.Forms.CheckBox
        Me.btnprosimdataselect = New System.Windows.Forms.Button
        Me.lbdatafilesaveprosim = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnclosesetpro
        '
        Me.btnclosesetpro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclosesetpro.Location = New System.Drawing.Point(242, 576)
        Me.btnclosesetpro.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.btnclosesetpro.Name = "btnclosesetpro"
        Me.btnclosesetpro.Size = New System.Drawing.Size(238, 65)
        Me.btnclosesetpro.TabIndex = 1
        Me.btnclosesetpro.Text = "&Close"
        Me.btnclosesetpro.UseVisualStyleBackColor = True
        '
        'btnapplysetpro
        '
        Me.btnapplysetpro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnapplysetpro.Location = New System.Drawing.Point(736, 576)
        Me.btnapplysetpro.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.btnapplysetpro.Name = "btnapplysetpro"
        Me.btnapplysetpro.Size = New System.Drawing.Size(238, 65)
        Me.btnapplysetpro.TabIndex = 2
        Me.btnapplysetpro.Text = "&Apply"
        Me.btnapplysetpro.UseVisualStyleBackColor = True
        '
        'chksaveprosimdata
        '
        Me.chksaveprosimdata.Location = New System.Drawing.Point(28, 155)
        Me.chksaveprosimdata.Margin = New System.Windows.Forms.Padding(7)
        Me.chksaveprosimdata.Name = "chksaveprosimdata"
        Me.chksaveprosimdata.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chksaveprosimdata.Size = New System.Drawing.Size(900, 111)
        Me.chksaveprosimdata.TabIndex = 13
        Me.chksaveprosimdata.Text = "Save flow data to file (1 second intervals) "
        Me.chksaveprosimdata.UseVisualStyleBackColor = True
        '
        'btnprosimdataselect
        '
        Me.btnprosimdataselect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnprosimdataselect.Location = New System.Drawing.Point(38, 393)
        Me.btnprosimdataselect.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.btnprosimdataselect.Name = "btnprosimdataselect"
        Me.btnprosimdataselect.Size = New System.Drawing.Size(97, 65)
        Me.btnprosimdataselect.TabIndex = 12
        Me.btnprosimdataselect.Text = "...."
        Me.btnprosimdataselect.UseVisualStyleBackColor = True
        '
        'lbdatafilesaveprosim
        '
        Me.lbdatafilesaveprosim.AutoSize = True
        Me.lbdatafilesaveprosim.Location = New System.Drawing.Point(31, 490)
        Me.lbdatafilesaveprosim.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbdatafilesaveprosim.Name = "lbdatafilesaveprosim"
        Me.lbdatafilesaveprosim.Size = New System.Drawing.Size(202, 37)
        Me.lbdatafilesaveprosim.TabIndex = 11
        Me.lbdatafilesaveprosim.Text = "c:\prosim.dat"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 298)
        Me.Label4.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(557, 37)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "File Directory and name to save data :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.Location = New System.Drawing.Point(50, 19)
        Me.Label1.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(969, 126)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Adjust the Process time/Capture Results/File save options. Click the APPLY Butto" & _
            "n to apply the required changes."
        '
        'processsettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(19.0!, 37.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1274, 796)
        Me.Controls.Add(Me.chksaveprosimdata)
        Me.Controls.Add(Me.btnprosimdataselect)
        Me.Controls.Add(Me.lbdatafilesaveprosim)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnapplysetpro)
        Me.Controls.Add(Me.btnclosesetpro)
        Me.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.MinimizeBox = False
        Me.Name = "processsettings"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "processsettings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnclosesetpro As System.Windows.Forms.Button
    Friend WithEvents btnapplysetpro As System.Windows.Forms.Button
    Friend WithEvents chksaveprosimdata As System.Windows.Forms.CheckBox
    Friend WithEvents btnprosimdataselect As System.Windows.Forms.Button
    Friend WithEvents lbdatafilesaveprosim As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
