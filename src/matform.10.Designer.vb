Friend Partial Class matform
Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.
		'Do not modify it using the code editor.

Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(matform))
Me.Label12.Text = "Resulting Matrix Column :"
Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.Frame8.BackColor = System.Drawing.SystemColors.Window
Me.Frame8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame8.Location = New System.Drawing.Point(27, 752)
Me.Frame8.Name = "Frame8"
Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame8.Size = New System.Drawing.Size(536, 136)
Me.Frame8.TabIndex = 239
Me.Frame8.TabStop = False
Me.Frame8.Text = "Inverse"
Me.Frame8.Visible = False
Me.Frame3.BackColor = System.Drawing.SystemColors.Window
Me.Frame3.Controls.Add(Me.matsq)
Me.Frame3.Controls.Add(Me.matset)
Me.Frame3.Controls.Add(Me.mat_reset)
Me.Frame3.Controls.Add(Me.Label1)
Me.Frame3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame3.ForeColor = System.Drawing.Color.Red
Me.Frame3.Location = New System.Drawing.Point(32, 83)
Me.Frame3.Name = "Frame3"
Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame3.Size = New System.Drawing.Size(1555, 148)
Me.Frame3.TabIndex = 8
Me.Frame3.TabStop = False
Me.Frame3.Text = "Matrix Type"
Me.matsq.AcceptsReturn = True
Me.matsq.BackColor = System.Drawing.SystemColors.Window
Me.matsq.Cursor = System.Windows.Forms.Cursors.IBeam
Me.matsq.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.matsq.ForeColor = System.Drawing.SystemColors.WindowText
Me.matsq.Location = New System.Drawing.Point(859, 53)
Me.matsq.MaxLength = 0
Me.matsq.Name = "matsq"
Me.matsq.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.matsq.Size = New System.Drawing.Size(82, 49)
Me.matsq.TabIndex = 0
Me.matsq.Text = "2"
Me.matset.BackColor = System.Drawing.SystemColors.Control
Me.matset.Cursor = System.Windows.Forms.Cursors.Default
Me.matset.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.matset.ForeColor = System.Drawing.SystemColors.ControlText
Me.matset.Location = New System.Drawing.Point(1056, 49)
Me.matset.Name = "matset"
Me.matset.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.matset.Size = New System.Drawing.Size(256, 78)
Me.matset.TabIndex = 1
Me.matset.Text = "&Okay"
Me.matset.UseVisualStyleBackColor = False
Me.mat_reset.BackColor = System.Drawing.SystemColors.Control
Me.mat_reset.Cursor = System.Windows.Forms.Cursors.Default
Me.mat_reset.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.mat_reset.ForeColor = System.Drawing.SystemColors.ControlText
Me.mat_reset.Location = New System.Drawing.Point(1323, 49)
Me.mat_reset.Name = "mat_reset"
Me.mat_reset.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.mat_reset.Size = New System.Drawing.Size(208, 78)
Me.mat_reset.TabIndex = 2
Me.mat_reset.Text = "&Reset"
Me.mat_reset.UseVisualStyleBackColor = False
Me.Label1.BackColor = System.Drawing.SystemColors.Window
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.Color.Blue
Me.Label1.Location = New System.Drawing.Point(21, 53)
Me.Label1.Name = "Label1"
Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label1.Size = New System.Drawing.Size(814, 63)
Me.Label1.TabIndex = 10
Me.Label1.Text = "Enter Square Matrix Dimensions (2-10)"
Me.Frame9.BackColor = System.Drawing.SystemColors.Window
Me.Frame9.Controls.Add(Me.cmdmat2)
Me.Frame9.Controls.Add(Me.cmdopermat)
Me.Frame9.Controls.Add(Me.cmdsolmat)
Me.Frame9.Controls.Add(Me.cmdmat1)
Me.Frame9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame9.ForeColor = System.Drawing.Color.Red
Me.Frame9.Location = New System.Drawing.Point(32, 324)
Me.Frame9.Name = "Frame9"
Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame9.Size = New System.Drawing.Size(1381, 136)
Me.Frame9.TabIndex = 7
Me.Frame9.TabStop = False
Me.Frame9.Text = "Matix Selection and Operation buttons"
Me.cmdmat2.BackColor = System.Drawing.SystemColors.Control
Me.cmdmat2.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdmat2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdmat2.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdmat2.Location = New System.Drawing.Point(307, 62)
Me.cmdmat2.Name = "cmdmat2"
Me.cmdmat2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdmat2.Size = New System.Drawing.Size(256, 70)
Me.cmdmat2.TabIndex = 4
Me.cmdmat2.Text = "M&atrix2"
Me.cmdmat2.UseVisualStyleBackColor = False
Me.cmdopermat.BackColor = System.Drawing.SystemColors.Control
Me.cmdopermat.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdopermat.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdopermat.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdopermat.Location = New System.Drawing.Point(613, 60)
Me.cmdopermat.Name = "cmdopermat"
Me.cmdopermat.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdopermat.Size = New System.Drawing.Size(320, 72)
Me.cmdopermat.TabIndex = 5
Me.cmdopermat.Text = "&Operation Matix"
Me.cmdopermat.UseVisualStyleBackColor = False
Me.cmdsolmat.BackColor = System.Drawing.SystemColors.Control
Me.cmdsolmat.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdsolmat.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdsolmat.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdsolmat.Location = New System.Drawing.Point(1005, 65)
Me.cmdsolmat.Name = "cmdsolmat"
Me.cmdsolmat.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdsolmat.Size = New System.Drawing.Size(350, 67)
Me.cmdsolmat.TabIndex = 6
Me.cmdsolmat.Text = "&Solution Matrix"
Me.cmdsolmat.UseVisualStyleBackColor = False
Me.cmdmat1.BackColor = System.Drawing.SystemColors.Control
Me.cmdmat1.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdmat1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdmat1.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdmat1.Location = New System.Drawing.Point(27, 62)
Me.cmdmat1.Name = "cmdmat1"
Me.cmdmat1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdmat1.Size = New System.Drawing.Size(229, 70)
Me.cmdmat1.TabIndex = 3
Me.cmdmat1.Text = "&Matrix 1"
Me.cmdmat1.UseVisualStyleBackColor = False
Me._Label13_1.BackColor = System.Drawing.SystemColors.Window
Me._Label13_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label13_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label13_1.ForeColor = System.Drawing.Color.Blue
Me.Label13.SetIndex(Me._Label13_1, CType(1, Short))
Me._Label13_1.Location = New System.Drawing.Point(32, 227)
Me._Label13_1.Name = "_Label13_1"
Me._Label13_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label13_1.Size = New System.Drawing.Size(1867, 92)
Me._Label13_1.TabIndex = 418
Me._Label13_1.Text = "Step 2 Enter Details of the Matrices and perform operations to produced the resul" & _
"tant Matrix. Use the Buttons below to switch between matrices."
Me._Label13_0.BackColor = System.Drawing.SystemColors.Window
Me._Label13_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label13_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label13_0.ForeColor = System.Drawing.Color.Blue
Me.Label13.SetIndex(Me._Label13_0, CType(0, Short))
Me._Label13_0.Location = New System.Drawing.Point(35, 0)
Me._Label13_0.Name = "_Label13_0"
Me._Label13_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label13_0.Size = New System.Drawing.Size(1866, 83)
Me._Label13_0.TabIndex = 417
Me._Label13_0.Text = "Step 1  Enter the dimensions of a square Matrix :"
Me.AutoScaleBaseSize = New System.Drawing.Size(16, 37)
Me.AutoScroll = True
Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
Me.ClientSize = New System.Drawing.Size(2644, 1487)
Me.Controls.Add(Me.mdo)
Me.Controls.Add(Me.Frame2)
Me.Controls.Add(Me.Frame3)
Me.Controls.Add(Me.Frame9)
Me.Controls.Add(Me._Label13_1)
Me.Controls.Add(Me._Label13_0)
Me.Controls.Add(Me._Frame1_0)
Me.Controls.Add(Me.Frame4)
Me.Controls.Add(Me._Frame1_1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(268, 60)
Me.MinimizeBox = False
Me.Name = "matform"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Matrices"
Me.Frame4.ResumeLayout(False)
Me.Frame4.PerformLayout()
Me.Frame5.ResumeLayout(False)
Me.Frame5.PerformLayout()
Me.Frame6.ResumeLayout(False)
Me._Frame1_0.ResumeLayout(False)
Me._Frame1_0.PerformLayout()
Me._Frame1_1.ResumeLayout(False)
Me._Frame1_1.PerformLayout()
Me.Frame7.ResumeLayout(False)
Me.Frame7.PerformLayout()
Me.Frame2.ResumeLayout(False)
Me.Frame2.PerformLayout()
Me.Frame3.ResumeLayout(False)
Me.Frame3.PerformLayout()
Me.Frame9.ResumeLayout(False)
CType(Me.Frame1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.La4, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.La5, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.La6, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.La7, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.La8, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.La9, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Lal5, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Lal6, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Lal7, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Lal8, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.m1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.mans, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.smat, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.x11, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
#End Region
End Class
