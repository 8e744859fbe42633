<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class sul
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
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _s_s_3 As System.Windows.Forms.TextBox
	Public WithEvents _s_s_2 As System.Windows.Forms.TextBox
	Public WithEvents _s_s_1 As System.Windows.Forms.TextBox
	Public WithEvents _s_s_0 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _Line1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Line1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Line1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Line1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sul))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me._s_s_3 = New System.Windows.Forms.TextBox
        Me._s_s_2 = New System.Windows.Forms.TextBox
        Me._s_s_1 = New System.Windows.Forms.TextBox
        Me._s_s_0 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me._Line1_0 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Line1_1 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Line1_2 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Line1_3 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(757, 346)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(197, 83)
        Me.Command2.TabIndex = 5
        Me.Command2.Text = "e&Xit"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(757, 217)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(197, 85)
        Me.Command1.TabIndex = 4
        Me.Command1.Text = "&Okay"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_s_s_3
        '
        Me._s_s_3.AcceptsReturn = True
        Me._s_s_3.BackColor = System.Drawing.SystemColors.Window
        Me._s_s_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._s_s_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._s_s_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._s_s_3.Location = New System.Drawing.Point(234, 395)
        Me._s_s_3.MaxLength = 0
        Me._s_s_3.Name = "_s_s_3"
        Me._s_s_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._s_s_3.Size = New System.Drawing.Size(80, 44)
        Me._s_s_3.TabIndex = 3
        '
        '_s_s_2
        '
        Me._s_s_2.AcceptsReturn = True
        Me._s_s_2.BackColor = System.Drawing.SystemColors.Window
        Me._s_s_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._s_s_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._s_s_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._s_s_2.Location = New System.Drawing.Point(234, 321)
        Me._s_s_2.MaxLength = 0
        Me._s_s_2.Name = "_s_s_2"
        Me._s_s_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._s_s_2.Size = New System.Drawing.Size(80, 44)
        Me._s_s_2.TabIndex = 2
        '
        '_s_s_1
        '
        Me._s_s_1.AcceptsReturn = True
        Me._s_s_1.BackColor = System.Drawing.SystemColors.Window
        Me._s_s_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._s_s_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._s_s_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._s_s_1.Location = New System.Drawing.Point(234, 244)
        Me._s_s_1.MaxLength = 0
        Me._s_s_1.Name = "_s_s_1"
        Me._s_s_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._s_s_1.Size = New System.Drawing.Size(80, 44)
        Me._s_s_1.TabIndex = 1
        '
        '_s_s_0
        '
        Me._s_s_0.AcceptsReturn = True
        Me._s_s_0.BackColor = System.Drawing.SystemColors.Window
        Me._s_s_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._s_s_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._s_s_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._s_s_0.Location = New System.Drawing.Point(234, 154)
        Me._s_s_0.MaxLength = 0
        Me._s_s_0.Name = "_s_s_0"
        Me._s_s_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._s_s_0.Size = New System.Drawing.Size(80, 44)
        Me._s_s_0.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(27, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(1077, 113)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Enter a value for each of the required groups. Click the ""Okay"" button to confir" & _
            "m when completed."
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_0.Location = New System.Drawing.Point(58, 170)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(48, 3)
        Me._Line1_0.TabIndex = 11
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(122, 150)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(86, 67)
        Me._Label1_0.TabIndex = 9
        Me._Label1_0.Text = "F"
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_1.Location = New System.Drawing.Point(58, 258)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(48, 3)
        Me._Line1_1.TabIndex = 12
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(122, 240)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(86, 69)
        Me._Label1_1.TabIndex = 8
        Me._Label1_1.Text = "CI"
        '
        '_Line1_2
        '
        Me._Line1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_2.Location = New System.Drawing.Point(64, 339)
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.Size = New System.Drawing.Size(42, 5)
        Me._Line1_2.TabIndex = 13
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(122, 321)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(88, 67)
        Me._Label1_2.TabIndex = 7
        Me._Label1_2.Text = "Br"
        '
        '_Line1_3
        '
        Me._Line1_3.BackColor = System.Drawing.SystemColors.Window
        Me._Line1_3.Location = New System.Drawing.Point(58, 420)
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.Size = New System.Drawing.Size(48, 2)
        Me._Line1_3.TabIndex = 14
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(122, 402)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(86, 67)
        Me._Label1_3.TabIndex = 6
        Me._Label1_3.Text = "I"
        '
        'sul
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(16, 37)
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1125, 474)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me._s_s_3)
        Me.Controls.Add(Me._s_s_2)
        Me.Controls.Add(Me._s_s_1)
        Me.Controls.Add(Me._s_s_0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me._Line1_0)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Line1_1)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Line1_2)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Line1_3)
        Me.Controls.Add(Me._Label1_3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MinimizeBox = False
        Me.Name = "sul"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sulphur"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
