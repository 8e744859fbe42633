Partial Class in_a_ring
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	Public WithEvents _comp_con_10 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_9 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_11 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_12 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _Line2_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Line3_2 As System.Windows.Forms.Label
	Public WithEvents Line23 As System.Windows.Forms.Label
	Public WithEvents Line24 As System.Windows.Forms.Label
	Public WithEvents _Label1_12 As System.Windows.Forms.Label
	Public WithEvents Line25 As System.Windows.Forms.Label
	Public WithEvents Line26 As System.Windows.Forms.Label
	Public WithEvents Line27 As System.Windows.Forms.Label
	Public WithEvents Line28 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents _Line2_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Line3_1 As System.Windows.Forms.Label
	Public WithEvents Line21 As System.Windows.Forms.Label
	Public WithEvents Line22 As System.Windows.Forms.Label
	Public WithEvents _Line29_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_13 As System.Windows.Forms.Label
	Public WithEvents _Line30_0 As System.Windows.Forms.Label
	Public WithEvents _Line31_0 As System.Windows.Forms.Label
	Public WithEvents _Line31_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_14 As System.Windows.Forms.Label
	Public WithEvents _Line29_1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(in_a_ring))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button
        Me._comp_con_10 = New System.Windows.Forms.TextBox
        Me._comp_con_9 = New System.Windows.Forms.TextBox
        Me._comp_con_11 = New System.Windows.Forms.TextBox
        Me._comp_con_12 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me._Line2_2 = New System.Windows.Forms.Label
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._Line3_2 = New System.Windows.Forms.Label
        Me.Line23 = New System.Windows.Forms.Label
        Me.Line24 = New System.Windows.Forms.Label
        Me._Label1_12 = New System.Windows.Forms.Label
        Me.Line25 = New System.Windows.Forms.Label
        Me.Line26 = New System.Windows.Forms.Label
        Me.Line27 = New System.Windows.Forms.Label
        Me.Line28 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me._Line2_1 = New System.Windows.Forms.Label
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._Line3_1 = New System.Windows.Forms.Label
        Me.Line21 = New System.Windows.Forms.Label
        Me.Line22 = New System.Windows.Forms.Label
        Me._Line29_0 = New System.Windows.Forms.Label
        Me._Label1_13 = New System.Windows.Forms.Label
        Me._Line30_0 = New System.Windows.Forms.Label
        Me._Line31_0 = New System.Windows.Forms.Label
        Me._Line31_1 = New System.Windows.Forms.Label
        Me._Label1_14 = New System.Windows.Forms.Label
        Me._Line29_1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(585, 323)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(234, 95)
        Me.Command1.TabIndex = 4
        Me.Command1.Text = "&Okay"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_comp_con_10
        '
        Me._comp_con_10.AcceptsReturn = True
        Me._comp_con_10.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_10.Location = New System.Drawing.Point(585, 503)
        Me._comp_con_10.MaxLength = 0
        Me._comp_con_10.Name = "_comp_con_10"
        Me._comp_con_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_10.Size = New System.Drawing.Size(80, 44)
        Me._comp_con_10.TabIndex = 3
        '
        '_comp_con_9
        '
        Me._comp_con_9.AcceptsReturn = True
        Me._comp_con_9.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_9.Location = New System.Drawing.Point(343, 129)
        Me._comp_con_9.MaxLength = 0
        Me._comp_con_9.Name = "_comp_con_9"
        Me._comp_con_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_9.Size = New System.Drawing.Size(80, 44)
        Me._comp_con_9.TabIndex = 0
        '
        '_comp_con_11
        '
        Me._comp_con_11.AcceptsReturn = True
        Me._comp_con_11.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_11.Location = New System.Drawing.Point(343, 241)
        Me._comp_con_11.MaxLength = 0
        Me._comp_con_11.Name = "_comp_con_11"
        Me._comp_con_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_11.Size = New System.Drawing.Size(80, 44)
        Me._comp_con_11.TabIndex = 1
        '
        '_comp_con_12
        '
        Me._comp_con_12.AcceptsReturn = True
        Me._comp_con_12.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_12.Location = New System.Drawing.Point(348, 343)
        Me._comp_con_12.MaxLength = 0
        Me._comp_con_12.Name = "_comp_con_12"
        Me._comp_con_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_12.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_12.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(16, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(1284, 115)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Enter a value for each of the required groups. Click the ""Okay"" button to confirm" & _
            " when completed."
        '
        '_Line2_2
        '
        Me._Line2_2.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line2_2.Location = New System.Drawing.Point(104, 451)
        Me._Line2_2.Name = "_Line2_2"
        Me._Line2_2.Size = New System.Drawing.Size(5, 54)
        Me._Line2_2.TabIndex = 13
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(75, 503)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(86, 67)
        Me._Label1_11.TabIndex = 11
        Me._Label1_11.Text = "C"
        '
        '_Line3_2
        '
        Me._Line3_2.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line3_2.Location = New System.Drawing.Point(15, 517)
        Me._Line3_2.Name = "_Line3_2"
        Me._Line3_2.Size = New System.Drawing.Size(52, 3)
        Me._Line3_2.TabIndex = 14
        '
        'Line23
        '
        Me.Line23.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line23.Location = New System.Drawing.Point(145, 513)
        Me.Line23.Name = "Line23"
        Me.Line23.Size = New System.Drawing.Size(52, 2)
        Me.Line23.TabIndex = 15
        '
        'Line24
        '
        Me.Line24.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line24.Location = New System.Drawing.Point(145, 524)
        Me.Line24.Name = "Line24"
        Me.Line24.Size = New System.Drawing.Size(52, 5)
        Me.Line24.TabIndex = 16
        '
        '_Label1_12
        '
        Me._Label1_12.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_12.Location = New System.Drawing.Point(421, 501)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(88, 59)
        Me._Label1_12.TabIndex = 10
        Me._Label1_12.Text = "C"
        '
        'Line25
        '
        Me.Line25.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line25.Location = New System.Drawing.Point(369, 517)
        Me.Line25.Name = "Line25"
        Me.Line25.Size = New System.Drawing.Size(36, 3)
        Me.Line25.TabIndex = 17
        '
        'Line26
        '
        Me.Line26.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line26.Location = New System.Drawing.Point(447, 474)
        Me.Line26.Name = "Line26"
        Me.Line26.Size = New System.Drawing.Size(0, 24)
        Me.Line26.TabIndex = 18
        '
        'Line27
        '
        Me.Line27.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line27.Location = New System.Drawing.Point(499, 522)
        Me.Line27.Name = "Line27"
        Me.Line27.Size = New System.Drawing.Size(52, 2)
        Me.Line27.TabIndex = 19
        '
        'Line28
        '
        Me.Line28.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line28.Location = New System.Drawing.Point(447, 548)
        Me.Line28.Name = "Line28"
        Me.Line28.Size = New System.Drawing.Size(0, 48)
        Me.Line28.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(234, 501)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(104, 66)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "or"
        '
        '_Line2_1
        '
        Me._Line2_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line2_1.Location = New System.Drawing.Point(135, 105)
        Me._Line2_1.Name = "_Line2_1"
        Me._Line2_1.Size = New System.Drawing.Size(0, 24)
        Me._Line2_1.TabIndex = 21
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(109, 129)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(140, 74)
        Me._Label1_10.TabIndex = 8
        Me._Label1_10.Text = "CH"
        '
        '_Line3_1
        '
        Me._Line3_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line3_1.Location = New System.Drawing.Point(26, 145)
        Me._Line3_1.Name = "_Line3_1"
        Me._Line3_1.Size = New System.Drawing.Size(36, 3)
        Me._Line3_1.TabIndex = 22
        '
        'Line21
        '
        Me.Line21.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line21.Location = New System.Drawing.Point(213, 152)
        Me.Line21.Name = "Line21"
        Me.Line21.Size = New System.Drawing.Size(26, 0)
        Me.Line21.TabIndex = 23
        '
        'Line22
        '
        Me.Line22.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line22.Location = New System.Drawing.Point(213, 129)
        Me.Line22.Name = "Line22"
        Me.Line22.Size = New System.Drawing.Size(26, 2)
        Me.Line22.TabIndex = 24
        '
        '_Line29_0
        '
        Me._Line29_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line29_0.Location = New System.Drawing.Point(31, 255)
        Me._Line29_0.Name = "_Line29_0"
        Me._Line29_0.Size = New System.Drawing.Size(47, 2)
        Me._Line29_0.TabIndex = 25
        '
        '_Label1_13
        '
        Me._Label1_13.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(83, 241)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(114, 66)
        Me._Label1_13.TabIndex = 7
        Me._Label1_13.Text = "CH"
        '
        '_Line30_0
        '
        Me._Line30_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line30_0.Location = New System.Drawing.Point(205, 253)
        Me._Line30_0.Name = "_Line30_0"
        Me._Line30_0.Size = New System.Drawing.Size(52, 2)
        Me._Line30_0.TabIndex = 26
        '
        '_Line31_0
        '
        Me._Line31_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line31_0.Location = New System.Drawing.Point(205, 267)
        Me._Line31_0.Name = "_Line31_0"
        Me._Line31_0.Size = New System.Drawing.Size(52, 2)
        Me._Line31_0.TabIndex = 27
        '
        '_Line31_1
        '
        Me._Line31_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line31_1.Location = New System.Drawing.Point(213, 358)
        Me._Line31_1.Name = "_Line31_1"
        Me._Line31_1.Size = New System.Drawing.Size(52, 2)
        Me._Line31_1.TabIndex = 28
        '
        '_Label1_14
        '
        Me._Label1_14.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_14.Location = New System.Drawing.Point(88, 343)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(125, 57)
        Me._Label1_14.TabIndex = 6
        Me._Label1_14.Text = "CH2"
        '
        '_Line29_1
        '
        Me._Line29_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line29_1.Location = New System.Drawing.Point(31, 358)
        Me._Line29_1.Name = "_Line29_1"
        Me._Line29_1.Size = New System.Drawing.Size(57, 2)
        Me._Line29_1.TabIndex = 29
        '
        'in_a_ring
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(13, 31)
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1304, 629)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me._comp_con_10)
        Me.Controls.Add(Me._comp_con_9)
        Me.Controls.Add(Me._comp_con_11)
        Me.Controls.Add(Me._comp_con_12)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me._Line2_2)
        Me.Controls.Add(Me._Label1_11)
        Me.Controls.Add(Me._Line3_2)
        Me.Controls.Add(Me.Line23)
        Me.Controls.Add(Me.Line24)
        Me.Controls.Add(Me._Label1_12)
        Me.Controls.Add(Me.Line25)
        Me.Controls.Add(Me.Line26)
        Me.Controls.Add(Me.Line27)
        Me.Controls.Add(Me.Line28)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me._Line2_1)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._Line3_1)
        Me.Controls.Add(Me.Line21)
        Me.Controls.Add(Me.Line22)
        Me.Controls.Add(Me._Line29_0)
        Me.Controls.Add(Me._Label1_13)
        Me.Controls.Add(Me._Line30_0)
        Me.Controls.Add(Me._Line31_0)
        Me.Controls.Add(Me._Line31_1)
        Me.Controls.Add(Me._Label1_14)
        Me.Controls.Add(Me._Line29_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 6.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MinimizeBox = False
        Me.Name = "in_a_ring"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "In a Ring"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
