Partial Friend Class oxy_gen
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

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(oxy_gen))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me._comp_con_20 = New System.Windows.Forms.TextBox
		Me._comp_con_21 = New System.Windows.Forms.TextBox
		Me._comp_con_22 = New System.Windows.Forms.TextBox
		Me._comp_con_13 = New System.Windows.Forms.TextBox
		Me._comp_con_14 = New System.Windows.Forms.TextBox
		Me._comp_con_15 = New System.Windows.Forms.TextBox
		Me._comp_con_16 = New System.Windows.Forms.TextBox
		Me._comp_con_17 = New System.Windows.Forms.TextBox
		Me._comp_con_18 = New System.Windows.Forms.TextBox
		Me._comp_con_19 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me._Label1_29 = New System.Windows.Forms.Label
		Me.Line46 = New System.Windows.Forms.Label
		Me.Line47 = New System.Windows.Forms.Label
		Me.Line48 = New System.Windows.Forms.Label
		Me._Label1_30 = New System.Windows.Forms.Label
		Me.Line49 = New System.Windows.Forms.Label
		Me._Label1_31 = New System.Windows.Forms.Label
		Me._Line50_0 = New System.Windows.Forms.Label
		Me._Label1_15 = New System.Windows.Forms.Label
		Me.Line32 = New System.Windows.Forms.Label
		Me.Line33 = New System.Windows.Forms.Label
		Me._Line31_2 = New System.Windows.Forms.Label
		Me._Line30_1 = New System.Windows.Forms.Label
		Me._Label1_16 = New System.Windows.Forms.Label
		Me._Line29_2 = New System.Windows.Forms.Label
		Me._Label1_17 = New System.Windows.Forms.Label
		Me.Line34 = New System.Windows.Forms.Label
		Me._Label1_18 = New System.Windows.Forms.Label
		Me.Line35 = New System.Windows.Forms.Label
		Me.Line36 = New System.Windows.Forms.Label
		Me.Line37 = New System.Windows.Forms.Label
		Me._Label1_19 = New System.Windows.Forms.Label
		Me._Label1_20 = New System.Windows.Forms.Label
		Me._Label1_21 = New System.Windows.Forms.Label
		Me._Label1_22 = New System.Windows.Forms.Label
		Me._Label1_23 = New System.Windows.Forms.Label
		Me._Line38_0 = New System.Windows.Forms.Label
		Me._Line39_0 = New System.Windows.Forms.Label
		Me._Line40_0 = New System.Windows.Forms.Label
		Me._Line41_0 = New System.Windows.Forms.Label
		Me._Label1_24 = New System.Windows.Forms.Label
		Me._Label1_25 = New System.Windows.Forms.Label
		Me._Label1_26 = New System.Windows.Forms.Label
		Me._Line38_1 = New System.Windows.Forms.Label
		Me._Line39_1 = New System.Windows.Forms.Label
		Me._Line40_1 = New System.Windows.Forms.Label
		Me._Line41_1 = New System.Windows.Forms.Label
		Me.Line42 = New System.Windows.Forms.Label
		Me._Label1_27 = New System.Windows.Forms.Label
		Me.Line43 = New System.Windows.Forms.Label
		Me._Label1_28 = New System.Windows.Forms.Label
		Me.Line44 = New System.Windows.Forms.Label
		Me.Line45 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Command1.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(542, 645)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(262, 84)
		Me.Command1.TabIndex = 10
		Me.Command1.Text = "&Okay"
		Me.Command1.UseVisualStyleBackColor = False
		Me._comp_con_20.AcceptsReturn = True
		Me._comp_con_20.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_20.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_20.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_20.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_20.Location = New System.Drawing.Point(722, 134)
		Me._comp_con_20.MaxLength = 0
		Me._comp_con_20.Name = "_comp_con_20"
		Me._comp_con_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_20.Size = New System.Drawing.Size(82, 38)
		Me._comp_con_20.TabIndex = 7
		Me._comp_con_21.AcceptsReturn = True
		Me._comp_con_21.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_21.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_21.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_21.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_21.Location = New System.Drawing.Point(722, 247)
		Me._comp_con_21.MaxLength = 0
		Me._comp_con_21.Name = "_comp_con_21"
		Me._comp_con_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_21.Size = New System.Drawing.Size(82, 38)
		Me._comp_con_21.TabIndex = 8
		Me._comp_con_22.AcceptsReturn = True
		Me._comp_con_22.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_22.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_22.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_22.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_22.Location = New System.Drawing.Point(722, 346)
		Me._comp_con_22.MaxLength = 0
		Me._comp_con_22.Name = "_comp_con_22"
		Me._comp_con_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_22.Size = New System.Drawing.Size(82, 38)
		Me._comp_con_22.TabIndex = 9
		Me._comp_con_13.AcceptsReturn = True
		Me._comp_con_13.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_13.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_13.Location = New System.Drawing.Point(328, 133)
		Me._comp_con_13.MaxLength = 0
		Me._comp_con_13.Name = "_comp_con_13"
		Me._comp_con_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_13.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_13.TabIndex = 0
		Me._comp_con_14.AcceptsReturn = True
		Me._comp_con_14.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_14.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_14.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_14.Location = New System.Drawing.Point(328, 219)
		Me._comp_con_14.MaxLength = 0
		Me._comp_con_14.Name = "_comp_con_14"
		Me._comp_con_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_14.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_14.TabIndex = 1
		Me._comp_con_15.AcceptsReturn = True
		Me._comp_con_15.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_15.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_15.Location = New System.Drawing.Point(328, 302)
		Me._comp_con_15.MaxLength = 0
		Me._comp_con_15.Name = "_comp_con_15"
		Me._comp_con_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_15.Size = New System.Drawing.Size(85, 38)
		Me._comp_con_15.TabIndex = 2
		Me._comp_con_16.AcceptsReturn = True
		Me._comp_con_16.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_16.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_16.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_16.Location = New System.Drawing.Point(336, 531)
		Me._comp_con_16.MaxLength = 0
		Me._comp_con_16.Name = "_comp_con_16"
		Me._comp_con_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_16.Size = New System.Drawing.Size(82, 38)
		Me._comp_con_16.TabIndex = 3
		Me._comp_con_17.AcceptsReturn = True
		Me._comp_con_17.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_17.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_17.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_17.Location = New System.Drawing.Point(338, 672)
		Me._comp_con_17.MaxLength = 0
		Me._comp_con_17.Name = "_comp_con_17"
		Me._comp_con_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_17.Size = New System.Drawing.Size(86, 38)
		Me._comp_con_17.TabIndex = 4
		Me._comp_con_18.AcceptsReturn = True
		Me._comp_con_18.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_18.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_18.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_18.Location = New System.Drawing.Point(748, 464)
		Me._comp_con_18.MaxLength = 0
		Me._comp_con_18.Name = "_comp_con_18"
		Me._comp_con_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_18.Size = New System.Drawing.Size(88, 38)
		Me._comp_con_18.TabIndex = 5
		Me._comp_con_19.AcceptsReturn = True
		Me._comp_con_19.BackColor = System.Drawing.SystemColors.Window
		Me._comp_con_19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._comp_con_19.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comp_con_19.ForeColor = System.Drawing.SystemColors.WindowText
		Me._comp_con_19.Location = New System.Drawing.Point(746, 553)
		Me._comp_con_19.MaxLength = 0
		Me._comp_con_19.Name = "_comp_con_19"
		Me._comp_con_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comp_con_19.Size = New System.Drawing.Size(88, 38)
		Me._comp_con_19.TabIndex = 6
		Me.Label5.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Blue
		Me.Label5.Location = New System.Drawing.Point(16, 9)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(1251, 107)
		Me.Label5.TabIndex = 29
		Me.Label5.Text = "Enter a value for each of the required groups. Click the ""Okay"" button to confir" & _
		"m when completed."
		Me._Label1_29.AutoSize = True
		Me._Label1_29.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_29.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_29.Location = New System.Drawing.Point(548, 138)
		Me._Label1_29.Name = "_Label1_29"
		Me._Label1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_29.Size = New System.Drawing.Size(98, 41)
		Me._Label1_29.TabIndex = 28
		Me._Label1_29.Text = "COH"
		Me.Line46.BackColor = System.Drawing.SystemColors.Window
		Me.Line46.Location = New System.Drawing.Point(564, 101)
		Me.Line46.Name = "Line46"
		Me.Line46.Size = New System.Drawing.Size(0, 33)
		Me.Line46.TabIndex = 30
		Me.Line47.BackColor = System.Drawing.SystemColors.Window
		Me.Line47.Location = New System.Drawing.Point(498, 150)
		Me.Line47.Name = "Line47"
		Me.Line47.Size = New System.Drawing.Size(40, 4)
		Me.Line47.TabIndex = 31
		Me.Line48.BackColor = System.Drawing.SystemColors.Window
		Me.Line48.Location = New System.Drawing.Point(564, 191)
		Me.Line48.Name = "Line48"
		Me.Line48.Size = New System.Drawing.Size(0, 33)
		Me.Line48.TabIndex = 32
		Me._Label1_30.AutoSize = True
		Me._Label1_30.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_30.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_30.Location = New System.Drawing.Point(546, 261)
		Me._Label1_30.Name = "_Label1_30"
		Me._Label1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_30.Size = New System.Drawing.Size(72, 41)
		Me._Label1_30.TabIndex = 27
		Me._Label1_30.Text = "OH"
		Me.Line49.BackColor = System.Drawing.SystemColors.Window
		Me.Line49.Location = New System.Drawing.Point(500, 279)
		Me.Line49.Name = "Line49"
		Me.Line49.Size = New System.Drawing.Size(38, 0)
		Me.Line49.TabIndex = 33
		Me._Label1_31.AutoSize = True
		Me._Label1_31.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_31.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_31.Location = New System.Drawing.Point(540, 353)
		Me._Label1_31.Name = "_Label1_31"
		Me._Label1_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_31.Size = New System.Drawing.Size(120, 41)
		Me._Label1_31.TabIndex = 26
		Me._Label1_31.Text = "ONO2"
		Me._Line50_0.BackColor = System.Drawing.SystemColors.Window
		Me._Line50_0.Location = New System.Drawing.Point(500, 372)
		Me._Line50_0.Name = "_Line50_0"
		Me._Line50_0.Size = New System.Drawing.Size(38, 0)
		Me._Line50_0.TabIndex = 34
		Me._Label1_15.AutoSize = True
		Me._Label1_15.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_15.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_15.Location = New System.Drawing.Point(146, 133)
		Me._Label1_15.Name = "_Label1_15"
		Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_15.Size = New System.Drawing.Size(46, 41)
		Me._Label1_15.TabIndex = 25
		Me._Label1_15.Text = "O"
		Me.Line32.BackColor = System.Drawing.SystemColors.Window
		Me.Line32.Location = New System.Drawing.Point(224, 145)
		Me.Line32.Name = "Line32"
		Me.Line32.Size = New System.Drawing.Size(26, 2)
		Me.Line32.TabIndex = 35
		Me.Line33.BackColor = System.Drawing.SystemColors.Window
		Me.Line33.Location = New System.Drawing.Point(96, 147)
		Me.Line33.Name = "Line33"
		Me.Line33.Size = New System.Drawing.Size(26, 2)
		Me.Line33.TabIndex = 36
		Me._Line31_2.BackColor = System.Drawing.SystemColors.Window
		Me._Line31_2.Location = New System.Drawing.Point(176, 246)
		Me._Line31_2.Name = "_Line31_2"
		Me._Line31_2.Size = New System.Drawing.Size(26, 3)
		Me._Line31_2.TabIndex = 37
		Me._Line30_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line30_1.Location = New System.Drawing.Point(176, 232)
		Me._Line30_1.Name = "_Line30_1"
		Me._Line30_1.Size = New System.Drawing.Size(26, 3)
		Me._Line30_1.TabIndex = 38
		Me._Label1_16.AutoSize = True
		Me._Label1_16.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_16.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_16.Location = New System.Drawing.Point(122, 221)
		Me._Label1_16.Name = "_Label1_16"
		Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_16.Size = New System.Drawing.Size(44, 41)
		Me._Label1_16.TabIndex = 24
		Me._Label1_16.Text = "C"
		Me._Line29_2.BackColor = System.Drawing.SystemColors.Window
		Me._Line29_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Line29_2.ForeColor = System.Drawing.Color.Black
		Me._Line29_2.Location = New System.Drawing.Point(88, 244)
		Me._Line29_2.Name = "_Line29_2"
		Me._Line29_2.Size = New System.Drawing.Size(26, 25)
		Me._Line29_2.TabIndex = 39
		Me._Line29_2.Text = "_Line29_2"
		Me._Label1_17.AutoSize = True
		Me._Label1_17.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_17.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_17.Location = New System.Drawing.Point(226, 219)
		Me._Label1_17.Name = "_Label1_17"
		Me._Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_17.Size = New System.Drawing.Size(44, 41)
		Me._Label1_17.TabIndex = 23
		Me._Label1_17.Text = "C"
		Me.Line34.BackColor = System.Drawing.SystemColors.Window
		Me.Line34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Line34.ForeColor = System.Drawing.Color.Black
		Me.Line34.Location = New System.Drawing.Point(82, 209)
		Me.Line34.Name = "Line34"
		Me.Line34.Size = New System.Drawing.Size(30, 26)
		Me.Line34.TabIndex = 40
		Me.Line34.Text = "Line34"
		Me._Label1_18.AutoSize = True
		Me._Label1_18.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_18.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_18.Location = New System.Drawing.Point(138, 302)
		Me._Label1_18.Name = "_Label1_18"
		Me._Label1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_18.Size = New System.Drawing.Size(44, 41)
		Me._Label1_18.TabIndex = 22
		Me._Label1_18.Text = "C"
		Me.Line35.BackColor = System.Drawing.SystemColors.Window
		Me.Line35.Location = New System.Drawing.Point(82, 323)
		Me.Line35.Name = "Line35"
		Me.Line35.Size = New System.Drawing.Size(27, 4)
		Me.Line35.TabIndex = 41
		Me.Line36.BackColor = System.Drawing.SystemColors.Window
		Me.Line36.Location = New System.Drawing.Point(194, 323)
		Me.Line36.Name = "Line36"
		Me.Line36.Size = New System.Drawing.Size(30, 4)
		Me.Line36.TabIndex = 42
		Me.Line37.BackColor = System.Drawing.SystemColors.Window
		Me.Line37.Location = New System.Drawing.Point(157, 355)
		Me.Line37.Name = "Line37"
		Me.Line37.Size = New System.Drawing.Size(3, 37)
		Me.Line37.TabIndex = 43
		Me._Label1_19.AutoSize = True
		Me._Label1_19.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_19.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_19.Location = New System.Drawing.Point(242, 302)
		Me._Label1_19.Name = "_Label1_19"
		Me._Label1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_19.Size = New System.Drawing.Size(46, 41)
		Me._Label1_19.TabIndex = 21
		Me._Label1_19.Text = "O"
		Me._Label1_20.AutoSize = True
		Me._Label1_20.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_20.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_20.Location = New System.Drawing.Point(141, 387)
		Me._Label1_20.Name = "_Label1_20"
		Me._Label1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_20.Size = New System.Drawing.Size(44, 41)
		Me._Label1_20.TabIndex = 20
		Me._Label1_20.Text = "H"
		Me._Label1_21.AutoSize = True
		Me._Label1_21.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_21.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_21.Location = New System.Drawing.Point(141, 480)
		Me._Label1_21.Name = "_Label1_21"
		Me._Label1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_21.Size = New System.Drawing.Size(46, 41)
		Me._Label1_21.TabIndex = 19
		Me._Label1_21.Text = "O"
		Me._Label1_22.AutoSize = True
		Me._Label1_22.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_22.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_22.Location = New System.Drawing.Point(141, 554)
		Me._Label1_22.Name = "_Label1_22"
		Me._Label1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_22.Size = New System.Drawing.Size(44, 41)
		Me._Label1_22.TabIndex = 18
		Me._Label1_22.Text = "C"
		Me._Label1_23.AutoSize = True
		Me._Label1_23.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_23.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_23.Location = New System.Drawing.Point(226, 552)
		Me._Label1_23.Name = "_Label1_23"
		Me._Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_23.Size = New System.Drawing.Size(72, 41)
		Me._Label1_23.TabIndex = 17
		Me._Label1_23.Text = "OH"
		Me._Line38_0.BackColor = System.Drawing.SystemColors.Window
		Me._Line38_0.Location = New System.Drawing.Point(154, 519)
		Me._Line38_0.Name = "_Line38_0"
		Me._Line38_0.Size = New System.Drawing.Size(3, 33)
		Me._Line38_0.TabIndex = 44
		Me._Line39_0.BackColor = System.Drawing.SystemColors.Window
		Me._Line39_0.Location = New System.Drawing.Point(144, 519)
		Me._Line39_0.Name = "_Line39_0"
		Me._Line39_0.Size = New System.Drawing.Size(2, 33)
		Me._Line39_0.TabIndex = 45
		Me._Line40_0.BackColor = System.Drawing.SystemColors.Window
		Me._Line40_0.Location = New System.Drawing.Point(189, 568)
		Me._Line40_0.Name = "_Line40_0"
		Me._Line40_0.Size = New System.Drawing.Size(35, 4)
		Me._Line40_0.TabIndex = 46
		Me._Line41_0.BackColor = System.Drawing.SystemColors.Window
		Me._Line41_0.Location = New System.Drawing.Point(109, 568)
		Me._Line41_0.Name = "_Line41_0"
		Me._Line41_0.Size = New System.Drawing.Size(21, 4)
		Me._Line41_0.TabIndex = 47
		Me._Label1_24.AutoSize = True
		Me._Label1_24.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_24.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_24.Location = New System.Drawing.Point(144, 623)
		Me._Label1_24.Name = "_Label1_24"
		Me._Label1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_24.Size = New System.Drawing.Size(46, 41)
		Me._Label1_24.TabIndex = 16
		Me._Label1_24.Text = "O"
		Me._Label1_25.AutoSize = True
		Me._Label1_25.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_25.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_25.Location = New System.Drawing.Point(144, 697)
		Me._Label1_25.Name = "_Label1_25"
		Me._Label1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_25.Size = New System.Drawing.Size(44, 41)
		Me._Label1_25.TabIndex = 15
		Me._Label1_25.Text = "C"
		Me._Label1_26.AutoSize = True
		Me._Label1_26.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_26.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_26.Location = New System.Drawing.Point(232, 693)
		Me._Label1_26.Name = "_Label1_26"
		Me._Label1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_26.Size = New System.Drawing.Size(46, 41)
		Me._Label1_26.TabIndex = 14
		Me._Label1_26.Text = "O"
		Me._Line38_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line38_1.Location = New System.Drawing.Point(157, 663)
		Me._Line38_1.Name = "_Line38_1"
		Me._Line38_1.Size = New System.Drawing.Size(3, 34)
		Me._Line38_1.TabIndex = 48
		Me._Line39_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line39_1.Location = New System.Drawing.Point(146, 663)
		Me._Line39_1.Name = "_Line39_1"
		Me._Line39_1.Size = New System.Drawing.Size(6, 34)
		Me._Line39_1.TabIndex = 49
		Me._Line40_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line40_1.Location = New System.Drawing.Point(192, 713)
		Me._Line40_1.Name = "_Line40_1"
		Me._Line40_1.Size = New System.Drawing.Size(34, 3)
		Me._Line40_1.TabIndex = 50
		Me._Line41_1.BackColor = System.Drawing.SystemColors.Window
		Me._Line41_1.Location = New System.Drawing.Point(112, 713)
		Me._Line41_1.Name = "_Line41_1"
		Me._Line41_1.Size = New System.Drawing.Size(24, 3)
		Me._Line41_1.TabIndex = 51
		Me.Line42.BackColor = System.Drawing.SystemColors.Window
		Me.Line42.Location = New System.Drawing.Point(272, 709)
		Me.Line42.Name = "Line42"
		Me.Line42.Size = New System.Drawing.Size(40, 2)
		Me.Line42.TabIndex = 52
		Me._Label1_27.AutoSize = True
		Me._Label1_27.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_27.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_27.Location = New System.Drawing.Point(551, 473)
		Me._Label1_27.Name = "_Label1_27"
		Me._Label1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_27.Size = New System.Drawing.Size(144, 41)
		Me._Label1_27.TabIndex = 13
		Me._Label1_27.Text = "CH2OH"
		Me.Line43.BackColor = System.Drawing.SystemColors.Window
		Me.Line43.Location = New System.Drawing.Point(498, 487)
		Me.Line43.Name = "Line43"
		Me.Line43.Size = New System.Drawing.Size(42, 4)
		Me.Line43.TabIndex = 53
		Me._Label1_28.AutoSize = True
		Me._Label1_28.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_28.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_28.Location = New System.Drawing.Point(552, 563)
		Me._Label1_28.Name = "_Label1_28"
		Me._Label1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_28.Size = New System.Drawing.Size(124, 41)
		Me._Label1_28.TabIndex = 12
		Me._Label1_28.Text = "CHOH"
		Me.Line44.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line44.Location = New System.Drawing.Point(498, 579)
		Me.Line44.Name = "Line44"
		Me.Line44.Size = New System.Drawing.Size(40, 0)
		Me.Line44.TabIndex = 54
		Me.Line45.BackColor = System.Drawing.SystemColors.Window
		Me.Line45.Location = New System.Drawing.Point(565, 530)
		Me.Line45.Name = "Line45"
		Me.Line45.Size = New System.Drawing.Size(3, 33)
		Me.Line45.TabIndex = 55
		Me.AutoScaleBaseSize = New System.Drawing.Size(16, 37)
		Me.AutoScroll = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.ClientSize = New System.Drawing.Size(1274, 764)
		Me.Controls.Add(Command1)
		Me.Controls.Add(_comp_con_20)
		Me.Controls.Add(_comp_con_21)
		Me.Controls.Add(_comp_con_22)
		Me.Controls.Add(_comp_con_13)
		Me.Controls.Add(_comp_con_14)
		Me.Controls.Add(_comp_con_15)
		Me.Controls.Add(_comp_con_16)
		Me.Controls.Add(_comp_con_17)
		Me.Controls.Add(_comp_con_18)
		Me.Controls.Add(_comp_con_19)
		Me.Controls.Add(_Label1_29)
		Me.Controls.Add(_Label1_30)
		Me.Controls.Add(_Label1_31)
		Me.Controls.Add(_Label1_15)
		Me.Controls.Add(_Label1_16)
		Me.Controls.Add(_Label1_17)
		Me.Controls.Add(_Label1_18)
		Me.Controls.Add(_Label1_19)
		Me.Controls.Add(_Label1_20)
		Me.Controls.Add(_Label1_21)
		Me.Controls.Add(_Label1_22)
		Me.Controls.Add(_Label1_23)
		Me.Controls.Add(_Label1_24)
		Me.Controls.Add(_Label1_25)
		Me.Controls.Add(_Label1_26)
		Me.Controls.Add(_Label1_27)
		Me.Controls.Add(_Label1_28)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Line46)
		Me.Controls.Add(Line47)
		Me.Controls.Add(Line48)
		Me.Controls.Add(Line49)
		Me.Controls.Add(_Line50_0)
		Me.Controls.Add(Line32)
		Me.Controls.Add(Line33)
		Me.Controls.Add(_Line31_2)
		Me.Controls.Add(_Line30_1)
		Me.Controls.Add(_Line29_2)
		Me.Controls.Add(Line34)
		Me.Controls.Add(Line35)
		Me.Controls.Add(Line36)
		Me.Controls.Add(Line37)
		Me.Controls.Add(_Line38_0)
		Me.Controls.Add(_Line39_0)
		Me.Controls.Add(_Line40_0)
		Me.Controls.Add(_Line41_0)
		Me.Controls.Add(_Line38_1)
		Me.Controls.Add(_Line39_1)
		Me.Controls.Add(_Line40_1)
		Me.Controls.Add(_Line41_1)
		Me.Controls.Add(Line42)
		Me.Controls.Add(Line43)
		Me.Controls.Add(Line44)
		Me.Controls.Add(Line45)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 28)
		Me.MinimizeBox = False
		Me.Name = "oxy_gen"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Oxygen"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _comp_con_20 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_21 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_22 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_13 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_14 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_15 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_16 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_17 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_18 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_19 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _Label1_29 As System.Windows.Forms.Label
	Public WithEvents Line46 As System.Windows.Forms.Label
	Public WithEvents Line47 As System.Windows.Forms.Label
	Public WithEvents Line48 As System.Windows.Forms.Label
	Public WithEvents _Label1_30 As System.Windows.Forms.Label
	Public WithEvents Line49 As System.Windows.Forms.Label
	Public WithEvents _Label1_31 As System.Windows.Forms.Label
	Public WithEvents _Line50_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_15 As System.Windows.Forms.Label
	Public WithEvents Line32 As System.Windows.Forms.Label
	Public WithEvents Line33 As System.Windows.Forms.Label
	Public WithEvents _Line31_2 As System.Windows.Forms.Label
	Public WithEvents _Line30_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_16 As System.Windows.Forms.Label
	Public WithEvents _Line29_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_17 As System.Windows.Forms.Label
	Public WithEvents Line34 As System.Windows.Forms.Label
	Public WithEvents _Label1_18 As System.Windows.Forms.Label
	Public WithEvents Line35 As System.Windows.Forms.Label
	Public WithEvents Line36 As System.Windows.Forms.Label
	Public WithEvents Line37 As System.Windows.Forms.Label
	Public WithEvents _Label1_19 As System.Windows.Forms.Label
	Public WithEvents _Label1_20 As System.Windows.Forms.Label
	Public WithEvents _Label1_21 As System.Windows.Forms.Label
	Public WithEvents _Label1_22 As System.Windows.Forms.Label
	Public WithEvents _Label1_23 As System.Windows.Forms.Label
	Public WithEvents _Line38_0 As System.Windows.Forms.Label
	Public WithEvents _Line39_0 As System.Windows.Forms.Label
	Public WithEvents _Line40_0 As System.Windows.Forms.Label
	Public WithEvents _Line41_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_24 As System.Windows.Forms.Label
	Public WithEvents _Label1_25 As System.Windows.Forms.Label
	Public WithEvents _Label1_26 As System.Windows.Forms.Label
	Public WithEvents _Line38_1 As System.Windows.Forms.Label
	Public WithEvents _Line39_1 As System.Windows.Forms.Label
	Public WithEvents _Line40_1 As System.Windows.Forms.Label
	Public WithEvents _Line41_1 As System.Windows.Forms.Label
	Public WithEvents Line42 As System.Windows.Forms.Label
	Public WithEvents _Label1_27 As System.Windows.Forms.Label
	Public WithEvents Line43 As System.Windows.Forms.Label
	Public WithEvents _Label1_28 As System.Windows.Forms.Label
	Public WithEvents Line44 As System.Windows.Forms.Label
	Public WithEvents Line45 As System.Windows.Forms.Label
End Class
