Partial Class ring
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents _r_r_5 As System.Windows.Forms.TextBox
	Public WithEvents _r_r_4 As System.Windows.Forms.TextBox
	Public WithEvents _r_r_3 As System.Windows.Forms.TextBox
	Public WithEvents _r_r_2 As System.Windows.Forms.TextBox
	Public WithEvents _r_r_1 As System.Windows.Forms.TextBox
	Public WithEvents _r_r_0 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _Line1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Line5_2 As System.Windows.Forms.Label
	Public WithEvents _Line6_1 As System.Windows.Forms.Label
	Public WithEvents _Line1_7 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _Line5_3 As System.Windows.Forms.Label
	Public WithEvents _Line7_1 As System.Windows.Forms.Label
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents _Line1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Line5_4 As System.Windows.Forms.Label
	Public WithEvents Line9 As System.Windows.Forms.Label
	Public WithEvents Line10 As System.Windows.Forms.Label
	Public WithEvents _Line1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Line2_0 As System.Windows.Forms.Label
	Public WithEvents _Line1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Line2_1 As System.Windows.Forms.Label
	Public WithEvents _Line3_0 As System.Windows.Forms.Label
	Public WithEvents _Line1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Line2_2 As System.Windows.Forms.Label
	Public WithEvents _Line3_1 As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ring))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me._r_r_5 = New System.Windows.Forms.TextBox
		Me._r_r_4 = New System.Windows.Forms.TextBox
		Me._r_r_3 = New System.Windows.Forms.TextBox
		Me._r_r_2 = New System.Windows.Forms.TextBox
		Me._r_r_1 = New System.Windows.Forms.TextBox
		Me._r_r_0 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me._Line1_6 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Line5_2 = New System.Windows.Forms.Label
		Me._Line6_1 = New System.Windows.Forms.Label
		Me._Line1_7 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._Line5_3 = New System.Windows.Forms.Label
		Me._Line7_1 = New System.Windows.Forms.Label
		Me.Line8 = New System.Windows.Forms.Label
		Me._Line1_8 = New System.Windows.Forms.Label
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Line5_4 = New System.Windows.Forms.Label
		Me.Line9 = New System.Windows.Forms.Label
		Me.Line10 = New System.Windows.Forms.Label
		Me._Line1_1 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Line2_0 = New System.Windows.Forms.Label
		Me._Line1_2 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Line2_1 = New System.Windows.Forms.Label
		Me._Line3_0 = New System.Windows.Forms.Label
		Me._Line1_3 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Line2_2 = New System.Windows.Forms.Label
		Me._Line3_1 = New System.Windows.Forms.Label
		Me.Line4 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(369, 400)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(224, 76)
		Me.Command1.TabIndex = 6
		Me.Command1.Text = "&Okay"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'_r_r_5
		'
		Me._r_r_5.AcceptsReturn = True
		Me._r_r_5.BackColor = System.Drawing.SystemColors.Window
		Me._r_r_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._r_r_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._r_r_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._r_r_5.Location = New System.Drawing.Point(709, 320)
		Me._r_r_5.MaxLength = 0
		Me._r_r_5.Name = "_r_r_5"
		Me._r_r_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._r_r_5.Size = New System.Drawing.Size(80, 44)
		Me._r_r_5.TabIndex = 5
		'
		'_r_r_4
		'
		Me._r_r_4.AcceptsReturn = True
		Me._r_r_4.BackColor = System.Drawing.SystemColors.Window
		Me._r_r_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._r_r_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._r_r_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._r_r_4.Location = New System.Drawing.Point(282, 306)
		Me._r_r_4.MaxLength = 0
		Me._r_r_4.Name = "_r_r_4"
		Me._r_r_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._r_r_4.Size = New System.Drawing.Size(80, 44)
		Me._r_r_4.TabIndex = 4
		'
		'_r_r_3
		'
		Me._r_r_3.AcceptsReturn = True
		Me._r_r_3.BackColor = System.Drawing.SystemColors.Window
		Me._r_r_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._r_r_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._r_r_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._r_r_3.Location = New System.Drawing.Point(700, 209)
		Me._r_r_3.MaxLength = 0
		Me._r_r_3.Name = "_r_r_3"
		Me._r_r_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._r_r_3.Size = New System.Drawing.Size(80, 44)
		Me._r_r_3.TabIndex = 3
		'
		'_r_r_2
		'
		Me._r_r_2.AcceptsReturn = True
		Me._r_r_2.BackColor = System.Drawing.SystemColors.Window
		Me._r_r_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._r_r_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._r_r_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._r_r_2.Location = New System.Drawing.Point(276, 234)
		Me._r_r_2.MaxLength = 0
		Me._r_r_2.Name = "_r_r_2"
		Me._r_r_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._r_r_2.Size = New System.Drawing.Size(80, 44)
		Me._r_r_2.TabIndex = 2
		'
		'_r_r_1
		'
		Me._r_r_1.AcceptsReturn = True
		Me._r_r_1.BackColor = System.Drawing.SystemColors.Window
		Me._r_r_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._r_r_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._r_r_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._r_r_1.Location = New System.Drawing.Point(700, 147)
		Me._r_r_1.MaxLength = 0
		Me._r_r_1.Name = "_r_r_1"
		Me._r_r_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._r_r_1.Size = New System.Drawing.Size(80, 44)
		Me._r_r_1.TabIndex = 1
		'
		'_r_r_0
		'
		Me._r_r_0.AcceptsReturn = True
		Me._r_r_0.BackColor = System.Drawing.SystemColors.Window
		Me._r_r_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._r_r_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._r_r_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._r_r_0.Location = New System.Drawing.Point(282, 147)
		Me._r_r_0.MaxLength = 0
		Me._r_r_0.Name = "_r_r_0"
		Me._r_r_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._r_r_0.Size = New System.Drawing.Size(80, 44)
		Me._r_r_0.TabIndex = 0
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Red
		Me.Label5.Location = New System.Drawing.Point(16, 12)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(955, 119)
		Me.Label5.TabIndex = 14
		Me.Label5.Text = "Enter a value for each of the required groups. Click the ""Okay"" button to confirm" & _
			" when completed."
		'
		'_Line1_6
		'
		Me._Line1_6.BackColor = System.Drawing.SystemColors.Window
		Me._Line1_6.Location = New System.Drawing.Point(452, 267)
		Me._Line1_6.Name = "_Line1_6"
		Me._Line1_6.Size = New System.Drawing.Size(32, 0)
		Me._Line1_6.TabIndex = 15
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(494, 246)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(83, 74)
		Me._Label1_6.TabIndex = 13
		Me._Label1_6.Text = "CH"
		'
		'_Line5_2
		'
		Me._Line5_2.BackColor = System.Drawing.SystemColors.Window
		Me._Line5_2.Location = New System.Drawing.Point(449, 256)
		Me._Line5_2.Name = "_Line5_2"
		Me._Line5_2.Size = New System.Drawing.Size(35, 2)
		Me._Line5_2.TabIndex = 16
		'
		'_Line6_1
		'
		Me._Line6_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line6_1.Location = New System.Drawing.Point(508, 209)
		Me._Line6_1.Name = "_Line6_1"
		Me._Line6_1.Size = New System.Drawing.Size(2, 37)
		Me._Line6_1.TabIndex = 17
		'
		'_Line1_7
		'
		Me._Line1_7.BackColor = System.Drawing.SystemColors.Window
		Me._Line1_7.Location = New System.Drawing.Point(20, 346)
		Me._Line1_7.Name = "_Line1_7"
		Me._Line1_7.Size = New System.Drawing.Size(46, 2)
		Me._Line1_7.TabIndex = 18
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_7.Location = New System.Drawing.Point(76, 329)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(80, 58)
		Me._Label1_7.TabIndex = 12
		Me._Label1_7.Text = "C"
		'
		'_Line5_3
		'
		Me._Line5_3.BackColor = System.Drawing.SystemColors.Window
		Me._Line5_3.Location = New System.Drawing.Point(18, 336)
		Me._Line5_3.Name = "_Line5_3"
		Me._Line5_3.Size = New System.Drawing.Size(45, 3)
		Me._Line5_3.TabIndex = 19
		'
		'_Line7_1
		'
		Me._Line7_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line7_1.Location = New System.Drawing.Point(516, 309)
		Me._Line7_1.Name = "_Line7_1"
		Me._Line7_1.Size = New System.Drawing.Size(2, 46)
		Me._Line7_1.TabIndex = 20
		'
		'Line8
		'
		Me.Line8.BackColor = System.Drawing.SystemColors.Window
		Me.Line8.Location = New System.Drawing.Point(124, 343)
		Me.Line8.Name = "Line8"
		Me.Line8.Size = New System.Drawing.Size(56, 3)
		Me.Line8.TabIndex = 21
		'
		'_Line1_8
		'
		Me._Line1_8.BackColor = System.Drawing.SystemColors.Window
		Me._Line1_8.Location = New System.Drawing.Point(447, 346)
		Me._Line1_8.Name = "_Line1_8"
		Me._Line1_8.Size = New System.Drawing.Size(32, 2)
		Me._Line1_8.TabIndex = 22
		'
		'_Label1_8
		'
		Me._Label1_8.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_8.Location = New System.Drawing.Point(495, 325)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_8.Size = New System.Drawing.Size(80, 60)
		Me._Label1_8.TabIndex = 11
		Me._Label1_8.Text = "C"
		'
		'_Line5_4
		'
		Me._Line5_4.BackColor = System.Drawing.SystemColors.Window
		Me._Line5_4.Location = New System.Drawing.Point(445, 336)
		Me._Line5_4.Name = "_Line5_4"
		Me._Line5_4.Size = New System.Drawing.Size(34, 3)
		Me._Line5_4.TabIndex = 23
		'
		'Line9
		'
		Me.Line9.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line9.Location = New System.Drawing.Point(567, 357)
		Me.Line9.Name = "Line9"
		Me.Line9.Size = New System.Drawing.Size(35, 0)
		Me.Line9.TabIndex = 24
		'
		'Line10
		'
		Me.Line10.BackColor = System.Drawing.SystemColors.Window
		Me.Line10.Location = New System.Drawing.Point(543, 343)
		Me.Line10.Name = "Line10"
		Me.Line10.Size = New System.Drawing.Size(62, 3)
		Me.Line10.TabIndex = 25
		'
		'_Line1_1
		'
		Me._Line1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line1_1.Location = New System.Drawing.Point(42, 168)
		Me._Line1_1.Name = "_Line1_1"
		Me._Line1_1.Size = New System.Drawing.Size(32, 2)
		Me._Line1_1.TabIndex = 26
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(84, 154)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(107, 51)
		Me._Label1_1.TabIndex = 10
		Me._Label1_1.Text = "CH2"
		'
		'_Line2_0
		'
		Me._Line2_0.BackColor = System.Drawing.SystemColors.Window
		Me._Line2_0.Location = New System.Drawing.Point(170, 170)
		Me._Line2_0.Name = "_Line2_0"
		Me._Line2_0.Size = New System.Drawing.Size(48, 2)
		Me._Line2_0.TabIndex = 27
		'
		'_Line1_2
		'
		Me._Line1_2.BackColor = System.Drawing.SystemColors.Window
		Me._Line1_2.Location = New System.Drawing.Point(452, 166)
		Me._Line1_2.Name = "_Line1_2"
		Me._Line1_2.Size = New System.Drawing.Size(32, 2)
		Me._Line1_2.TabIndex = 28
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(500, 154)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(104, 51)
		Me._Label1_2.TabIndex = 9
		Me._Label1_2.Text = "CH"
		'
		'_Line2_1
		'
		Me._Line2_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line2_1.Location = New System.Drawing.Point(508, 117)
		Me._Line2_1.Name = "_Line2_1"
		Me._Line2_1.Size = New System.Drawing.Size(2, 33)
		Me._Line2_1.TabIndex = 29
		'
		'_Line3_0
		'
		Me._Line3_0.BackColor = System.Drawing.SystemColors.Window
		Me._Line3_0.Location = New System.Drawing.Point(508, 191)
		Me._Line3_0.Name = "_Line3_0"
		Me._Line3_0.Size = New System.Drawing.Size(2, 42)
		Me._Line3_0.TabIndex = 30
		'
		'_Line1_3
		'
		Me._Line1_3.BackColor = System.Drawing.SystemColors.Window
		Me._Line1_3.Location = New System.Drawing.Point(28, 271)
		Me._Line1_3.Name = "_Line1_3"
		Me._Line1_3.Size = New System.Drawing.Size(32, 0)
		Me._Line1_3.TabIndex = 31
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(83, 233)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(61, 56)
		Me._Label1_3.TabIndex = 8
		Me._Label1_3.Text = "C"
		'
		'_Line2_2
		'
		Me._Line2_2.BackColor = System.Drawing.SystemColors.Window
		Me._Line2_2.Location = New System.Drawing.Point(84, 220)
		Me._Line2_2.Name = "_Line2_2"
		Me._Line2_2.Size = New System.Drawing.Size(2, 33)
		Me._Line2_2.TabIndex = 32
		'
		'_Line3_1
		'
		Me._Line3_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line3_1.Location = New System.Drawing.Point(84, 297)
		Me._Line3_1.Name = "_Line3_1"
		Me._Line3_1.Size = New System.Drawing.Size(2, 41)
		Me._Line3_1.TabIndex = 33
		'
		'Line4
		'
		Me.Line4.BackColor = System.Drawing.SystemColors.Window
		Me.Line4.Location = New System.Drawing.Point(126, 271)
		Me.Line4.Name = "Line4"
		Me.Line4.Size = New System.Drawing.Size(64, 3)
		Me.Line4.TabIndex = 34
		'
		'ring
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(16, 37)
		Me.AutoScroll = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.ClientSize = New System.Drawing.Size(1028, 490)
		Me.Controls.Add(Command1)
		Me.Controls.Add(_r_r_5)
		Me.Controls.Add(_r_r_4)
		Me.Controls.Add(_r_r_3)
		Me.Controls.Add(_r_r_2)
		Me.Controls.Add(_r_r_1)
		Me.Controls.Add(_r_r_0)
		Me.Controls.Add(Label5)
		Me.Controls.Add(_Line1_6)
		Me.Controls.Add(_Label1_6)
		Me.Controls.Add(_Line5_2)
		Me.Controls.Add(_Line6_1)
		Me.Controls.Add(_Line1_7)
		Me.Controls.Add(_Label1_7)
		Me.Controls.Add(_Line5_3)
		Me.Controls.Add(_Line7_1)
		Me.Controls.Add(Line8)
		Me.Controls.Add(_Line1_8)
		Me.Controls.Add(_Label1_8)
		Me.Controls.Add(_Line5_4)
		Me.Controls.Add(Line9)
		Me.Controls.Add(Line10)
		Me.Controls.Add(_Line1_1)
		Me.Controls.Add(_Label1_1)
		Me.Controls.Add(_Line2_0)
		Me.Controls.Add(_Line1_2)
		Me.Controls.Add(_Label1_2)
		Me.Controls.Add(_Line2_1)
		Me.Controls.Add(_Line3_0)
		Me.Controls.Add(_Line1_3)
		Me.Controls.Add(_Label1_3)
		Me.Controls.Add(_Line2_2)
		Me.Controls.Add(_Line3_1)
		Me.Controls.Add(Line4)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 28)
		Me.MinimizeBox = False
		Me.Name = "ring"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Ring"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
