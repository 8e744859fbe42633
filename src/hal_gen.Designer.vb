Partial Class hal_gen
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _comp_con_23 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_24 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_25 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_26 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_27 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _Label1_32 As System.Windows.Forms.Label
	Public WithEvents _Line50_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_33 As System.Windows.Forms.Label
	Public WithEvents _Line50_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_34 As System.Windows.Forms.Label
	Public WithEvents _Line50_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_35 As System.Windows.Forms.Label
	Public WithEvents _Line50_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_36 As System.Windows.Forms.Label
	Public WithEvents _Line50_5 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hal_gen))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button()
		Me._comp_con_23 = New System.Windows.Forms.TextBox()
		Me._comp_con_24 = New System.Windows.Forms.TextBox()
		Me._comp_con_25 = New System.Windows.Forms.TextBox()
		Me._comp_con_26 = New System.Windows.Forms.TextBox()
		Me._comp_con_27 = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me._Label1_32 = New System.Windows.Forms.Label()
		Me._Line50_1 = New System.Windows.Forms.Label()
		Me._Label1_33 = New System.Windows.Forms.Label()
		Me._Line50_2 = New System.Windows.Forms.Label()
		Me._Label1_34 = New System.Windows.Forms.Label()
		Me._Line50_3 = New System.Windows.Forms.Label()
		Me._Label1_35 = New System.Windows.Forms.Label()
		Me._Line50_4 = New System.Windows.Forms.Label()
		Me._Label1_36 = New System.Windows.Forms.Label()
		Me._Line50_5 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(569, 479)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(259, 90)
		Me.Command1.TabIndex = 5
		Me.Command1.Text = "&Okay"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'_comp_con_23
		'
		Me._comp_con_23.AcceptsReturn = True
		Me._comp_con_23.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_23.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_23.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_23.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_23.Location = New System.Drawing.Point(418, 166)
		Me._comp_con_23.MaxLength = 0
		Me._comp_con_23.Name = "_comp_con_23"
		Me._comp_con_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_23.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_23.TabIndex = 0
		'
		'_comp_con_24
		'
		Me._comp_con_24.AcceptsReturn = True
		Me._comp_con_24.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_24.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_24.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_24.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_24.Location = New System.Drawing.Point(418, 254)
		Me._comp_con_24.MaxLength = 0
		Me._comp_con_24.Name = "_comp_con_24"
		Me._comp_con_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_24.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_24.TabIndex = 1
		'
		'_comp_con_25
		'
		Me._comp_con_25.AcceptsReturn = True
		Me._comp_con_25.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_25.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_25.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_25.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_25.Location = New System.Drawing.Point(418, 346)
		Me._comp_con_25.MaxLength = 0
		Me._comp_con_25.Name = "_comp_con_25"
		Me._comp_con_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_25.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_25.TabIndex = 2
		'
		'_comp_con_26
		'
		Me._comp_con_26.AcceptsReturn = True
		Me._comp_con_26.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_26.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_26.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_26.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_26.Location = New System.Drawing.Point(418, 446)
		Me._comp_con_26.MaxLength = 0
		Me._comp_con_26.Name = "_comp_con_26"
		Me._comp_con_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_26.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_26.TabIndex = 3
		'
		'_comp_con_27
		'
		Me._comp_con_27.AcceptsReturn = True
		Me._comp_con_27.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_27.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_27.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_27.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_27.Location = New System.Drawing.Point(418, 531)
		Me._comp_con_27.MaxLength = 0
		Me._comp_con_27.Name = "_comp_con_27"
		Me._comp_con_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_27.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_27.TabIndex = 4
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Blue
		Me.Label5.Location = New System.Drawing.Point(13, 21)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(1208, 125)
		Me.Label5.TabIndex = 12
		Me.Label5.Text = "Enter value for each of the required groups. Click the ""Okay"" button to confirm " & _
    "when completed."
		'
		'_Label1_32
		'
		Me._Label1_32.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_32.Location = New System.Drawing.Point(132, 157)
		Me._Label1_32.Name = "_Label1_32"
		Me._Label1_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_32.Size = New System.Drawing.Size(240, 71)
		Me._Label1_32.TabIndex = 11
		Me._Label1_32.Text = "CI (1,2 C)"
		'
		'_Line50_1
		'
		Me._Line50_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line50_1.Location = New System.Drawing.Point(60, 175)
		Me._Line50_1.Name = "_Line50_1"
		Me._Line50_1.Size = New System.Drawing.Size(27, 0)
		Me._Line50_1.TabIndex = 13
		'
		'_Label1_33
		'
		Me._Label1_33.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_33.Location = New System.Drawing.Point(151, 252)
		Me._Label1_33.Name = "_Label1_33"
		Me._Label1_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_33.Size = New System.Drawing.Size(227, 83)
		Me._Label1_33.TabIndex = 10
		Me._Label1_33.Text = "CI (3,4 C)"
		'
		'_Line50_2
		'
		Me._Line50_2.BackColor = System.Drawing.SystemColors.Window
		Me._Line50_2.Location = New System.Drawing.Point(52, 268)
		Me._Line50_2.Name = "_Line50_2"
		Me._Line50_2.Size = New System.Drawing.Size(24, 4)
		Me._Line50_2.TabIndex = 14
		'
		'_Label1_34
		'
		Me._Label1_34.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_34.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_34.Location = New System.Drawing.Point(164, 342)
		Me._Label1_34.Name = "_Label1_34"
		Me._Label1_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_34.Size = New System.Drawing.Size(211, 81)
		Me._Label1_34.TabIndex = 9
		Me._Label1_34.Text = "Br"
		'
		'_Line50_3
		'
		Me._Line50_3.BackColor = System.Drawing.SystemColors.Window
		Me._Line50_3.Location = New System.Drawing.Point(76, 367)
		Me._Line50_3.Name = "_Line50_3"
		Me._Line50_3.Size = New System.Drawing.Size(27, 5)
		Me._Line50_3.TabIndex = 15
		'
		'_Label1_35
		'
		Me._Label1_35.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_35.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_35.Location = New System.Drawing.Point(172, 439)
		Me._Label1_35.Name = "_Label1_35"
		Me._Label1_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_35.Size = New System.Drawing.Size(190, 76)
		Me._Label1_35.TabIndex = 8
		Me._Label1_35.Text = "F"
		'
		'_Line50_4
		'
		Me._Line50_4.BackColor = System.Drawing.SystemColors.Window
		Me._Line50_4.Location = New System.Drawing.Point(76, 467)
		Me._Line50_4.Name = "_Line50_4"
		Me._Line50_4.Size = New System.Drawing.Size(27, 4)
		Me._Line50_4.TabIndex = 16
		'
		'_Label1_36
		'
		Me._Label1_36.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_36.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_36.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_36.Location = New System.Drawing.Point(178, 531)
		Me._Label1_36.Name = "_Label1_36"
		Me._Label1_36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_36.Size = New System.Drawing.Size(184, 70)
		Me._Label1_36.TabIndex = 7
		Me._Label1_36.Text = "I"
		'
		'_Line50_5
		'
		Me._Line50_5.BackColor = System.Drawing.SystemColors.Window
		Me._Line50_5.Location = New System.Drawing.Point(87, 552)
		Me._Line50_5.Name = "_Line50_5"
		Me._Line50_5.Size = New System.Drawing.Size(27, 5)
		Me._Line50_5.TabIndex = 17
		'
		'hal_gen
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(16, 37)
		Me.AutoScroll = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.ClientSize = New System.Drawing.Size(1299, 616)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me._comp_con_23)
		Me.Controls.Add(Me._comp_con_24)
		Me.Controls.Add(Me._comp_con_25)
		Me.Controls.Add(Me._comp_con_26)
		Me.Controls.Add(Me._comp_con_27)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me._Label1_32)
		Me.Controls.Add(Me._Line50_1)
		Me.Controls.Add(Me._Label1_33)
		Me.Controls.Add(Me._Line50_2)
		Me.Controls.Add(Me._Label1_34)
		Me.Controls.Add(Me._Line50_3)
		Me.Controls.Add(Me._Label1_35)
		Me.Controls.Add(Me._Line50_4)
		Me.Controls.Add(Me._Label1_36)
		Me.Controls.Add(Me._Line50_5)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 28)
		Me.MinimizeBox = False
		Me.Name = "hal_gen"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Halogen"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
