<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alkane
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
	Public WithEvents _comp_con_0 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_1 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_2 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_3 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_4 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_5 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_6 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_7 As System.Windows.Forms.TextBox
	Public WithEvents _comp_con_8 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Line23 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Line22 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Line21 As System.Windows.Forms.Label
	Public WithEvents _Line1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Line1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Line2_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Line3_0 As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents Line6 As System.Windows.Forms.Label
	Public WithEvents Line7 As System.Windows.Forms.Label
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents Line9 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents Line10 As System.Windows.Forms.Label
	Public WithEvents Line11 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents Line12 As System.Windows.Forms.Label
	Public WithEvents Line13 As System.Windows.Forms.Label
	Public WithEvents Line14 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents Line15 As System.Windows.Forms.Label
	Public WithEvents Line16 As System.Windows.Forms.Label
	Public WithEvents _Line17_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _Line18_0 As System.Windows.Forms.Label
	Public WithEvents _Line19_0 As System.Windows.Forms.Label
	Public WithEvents _Line20_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Line17_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Line18_1 As System.Windows.Forms.Label
	Public WithEvents _Line19_1 As System.Windows.Forms.Label
	Public WithEvents _Line20_1 As System.Windows.Forms.Label
    'Note: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Alkane))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Command1 = New System.Windows.Forms.Button
        Me._comp_con_0 = New System.Windows.Forms.TextBox
        Me._comp_con_1 = New System.Windows.Forms.TextBox
        Me._comp_con_2 = New System.Windows.Forms.TextBox
        Me._comp_con_3 = New System.Windows.Forms.TextBox
        Me._comp_con_4 = New System.Windows.Forms.TextBox
        Me._comp_con_5 = New System.Windows.Forms.TextBox
        Me._comp_con_6 = New System.Windows.Forms.TextBox
        Me._comp_con_7 = New System.Windows.Forms.TextBox
        Me._comp_con_8 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Line23 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Line22 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line21 = New System.Windows.Forms.Label
        Me._Line1_0 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Line1_1 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Line2_0 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Line3_0 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line6 = New System.Windows.Forms.Label
        Me.Line7 = New System.Windows.Forms.Label
        Me.Line8 = New System.Windows.Forms.Label
        Me.Line9 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me.Line10 = New System.Windows.Forms.Label
        Me.Line11 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me.Line12 = New System.Windows.Forms.Label
        Me.Line13 = New System.Windows.Forms.Label
        Me.Line14 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me.Line15 = New System.Windows.Forms.Label
        Me.Line16 = New System.Windows.Forms.Label
        Me._Line17_0 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me._Line18_0 = New System.Windows.Forms.Label
        Me._Line19_0 = New System.Windows.Forms.Label
        Me._Line20_0 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me._Line17_1 = New System.Windows.Forms.Label
        Me._Label1_9 = New System.Windows.Forms.Label
        Me._Line18_1 = New System.Windows.Forms.Label
        Me._Line19_1 = New System.Windows.Forms.Label
        Me._Line20_1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(780, 165)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(203, 98)
        Me.Command1.TabIndex = 9
        Me.Command1.Text = "&Okay"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_comp_con_0
        '
        Me._comp_con_0.AcceptsReturn = True
        Me._comp_con_0.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._comp_con_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_0.Location = New System.Drawing.Point(265, 170)
        Me._comp_con_0.MaxLength = 0
        Me._comp_con_0.Name = "_comp_con_0"
        Me._comp_con_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_0.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_0.TabIndex = 0
        '
        '_comp_con_1
        '
        Me._comp_con_1.AcceptsReturn = True
        Me._comp_con_1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._comp_con_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_1.Location = New System.Drawing.Point(265, 258)
        Me._comp_con_1.MaxLength = 0
        Me._comp_con_1.Name = "_comp_con_1"
        Me._comp_con_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_1.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_1.TabIndex = 1
        '
        '_comp_con_2
        '
        Me._comp_con_2.AcceptsReturn = True
        Me._comp_con_2.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_2.Location = New System.Drawing.Point(265, 357)
        Me._comp_con_2.MaxLength = 0
        Me._comp_con_2.Name = "_comp_con_2"
        Me._comp_con_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_2.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_2.TabIndex = 2
        '
        '_comp_con_3
        '
        Me._comp_con_3.AcceptsReturn = True
        Me._comp_con_3.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_3.Location = New System.Drawing.Point(265, 458)
        Me._comp_con_3.MaxLength = 0
        Me._comp_con_3.Name = "_comp_con_3"
        Me._comp_con_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_3.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_3.TabIndex = 3
        '
        '_comp_con_4
        '
        Me._comp_con_4.AcceptsReturn = True
        Me._comp_con_4.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_4.Location = New System.Drawing.Point(265, 559)
        Me._comp_con_4.MaxLength = 0
        Me._comp_con_4.Name = "_comp_con_4"
        Me._comp_con_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_4.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_4.TabIndex = 4
        '
        '_comp_con_5
        '
        Me._comp_con_5.AcceptsReturn = True
        Me._comp_con_5.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_5.Location = New System.Drawing.Point(265, 682)
        Me._comp_con_5.MaxLength = 0
        Me._comp_con_5.Name = "_comp_con_5"
        Me._comp_con_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_5.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_5.TabIndex = 5
        '
        '_comp_con_6
        '
        Me._comp_con_6.AcceptsReturn = True
        Me._comp_con_6.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_6.Location = New System.Drawing.Point(265, 778)
        Me._comp_con_6.MaxLength = 0
        Me._comp_con_6.Name = "_comp_con_6"
        Me._comp_con_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_6.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_6.TabIndex = 6
        '
        '_comp_con_7
        '
        Me._comp_con_7.AcceptsReturn = True
        Me._comp_con_7.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_7.Location = New System.Drawing.Point(265, 876)
        Me._comp_con_7.MaxLength = 0
        Me._comp_con_7.Name = "_comp_con_7"
        Me._comp_con_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_7.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_7.TabIndex = 7
        '
        '_comp_con_8
        '
        Me._comp_con_8.AcceptsReturn = True
        Me._comp_con_8.BackColor = System.Drawing.SystemColors.Window
        Me._comp_con_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._comp_con_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comp_con_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._comp_con_8.Location = New System.Drawing.Point(265, 972)
        Me._comp_con_8.MaxLength = 0
        Me._comp_con_8.Name = "_comp_con_8"
        Me._comp_con_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comp_con_8.Size = New System.Drawing.Size(83, 44)
        Me._comp_con_8.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(16, -2)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(967, 150)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Enter a value for each of the required groups. Click the ""Okay"" button to confirm" & _
            " when completed."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(426, 928)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(245, 81)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Alkyene"
        '
        'Line23
        '
        Me.Line23.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line23.Location = New System.Drawing.Point(406, 879)
        Me.Line23.Name = "Line23"
        Me.Line23.Size = New System.Drawing.Size(5, 157)
        Me.Line23.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(421, 650)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(310, 76)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Olefin"
        '
        'Line22
        '
        Me.Line22.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line22.Location = New System.Drawing.Point(380, 561)
        Me.Line22.Name = "Line22"
        Me.Line22.Size = New System.Drawing.Size(5, 271)
        Me.Line22.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(390, 315)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(296, 81)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Alkane"
        '
        'Line21
        '
        Me.Line21.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line21.Location = New System.Drawing.Point(359, 165)
        Me.Line21.Name = "Line21"
        Me.Line21.Size = New System.Drawing.Size(2, 349)
        Me.Line21.TabIndex = 27
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_0.Location = New System.Drawing.Point(21, 177)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(52, 3)
        Me._Line1_0.TabIndex = 28
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(99, 162)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(106, 52)
        Me._Label1_0.TabIndex = 20
        Me._Label1_0.Text = "CH3"
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_1.Location = New System.Drawing.Point(21, 278)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(52, 0)
        Me._Line1_1.TabIndex = 29
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(99, 261)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(132, 49)
        Me._Label1_1.TabIndex = 19
        Me._Label1_1.Text = "CH2 --"
        '
        '_Line2_0
        '
        Me._Line2_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line2_0.Location = New System.Drawing.Point(133, 332)
        Me._Line2_0.Name = "_Line2_0"
        Me._Line2_0.Size = New System.Drawing.Size(2, 25)
        Me._Line2_0.TabIndex = 30
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(107, 357)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(132, 49)
        Me._Label1_2.TabIndex = 18
        Me._Label1_2.Text = "CH --"
        '
        '_Line3_0
        '
        Me._Line3_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line3_0.Location = New System.Drawing.Point(29, 374)
        Me._Line3_0.Name = "_Line3_0"
        Me._Line3_0.Size = New System.Drawing.Size(52, 0)
        Me._Line3_0.TabIndex = 31
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(133, 431)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(2, 27)
        Me.Line4.TabIndex = 32
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(81, 458)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(106, 49)
        Me._Label1_3.TabIndex = 17
        Me._Label1_3.Text = "CH"
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(29, 480)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(26, 2)
        Me.Line5.TabIndex = 33
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(185, 480)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(26, 2)
        Me.Line6.TabIndex = 34
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.Location = New System.Drawing.Point(133, 502)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(2, 27)
        Me.Line7.TabIndex = 35
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line8.Location = New System.Drawing.Point(29, 591)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(26, 2)
        Me.Line8.TabIndex = 36
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line9.Location = New System.Drawing.Point(29, 603)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(26, 3)
        Me.Line9.TabIndex = 37
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(81, 578)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(106, 52)
        Me._Label1_4.TabIndex = 16
        Me._Label1_4.Text = "CH2"
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line10.Location = New System.Drawing.Point(29, 689)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(26, 3)
        Me.Line10.TabIndex = 38
        '
        'Line11
        '
        Me.Line11.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line11.Location = New System.Drawing.Point(29, 702)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(26, 2)
        Me.Line11.TabIndex = 39
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(81, 677)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(106, 49)
        Me._Label1_5.TabIndex = 15
        Me._Label1_5.Text = "C--H"
        '
        'Line12
        '
        Me.Line12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line12.Location = New System.Drawing.Point(107, 652)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(2, 25)
        Me.Line12.TabIndex = 40
        '
        'Line13
        '
        Me.Line13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line13.Location = New System.Drawing.Point(107, 726)
        Me.Line13.Name = "Line13"
        Me.Line13.Size = New System.Drawing.Size(2, 25)
        Me.Line13.TabIndex = 41
        '
        'Line14
        '
        Me.Line14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line14.Location = New System.Drawing.Point(107, 778)
        Me.Line14.Name = "Line14"
        Me.Line14.Size = New System.Drawing.Size(2, 22)
        Me.Line14.TabIndex = 42
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(81, 800)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(106, 52)
        Me._Label1_6.TabIndex = 14
        Me._Label1_6.Text = "C--"
        '
        'Line15
        '
        Me.Line15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line15.Location = New System.Drawing.Point(29, 800)
        Me.Line15.Name = "Line15"
        Me.Line15.Size = New System.Drawing.Size(26, 2)
        Me.Line15.TabIndex = 43
        '
        'Line16
        '
        Me.Line16.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line16.Location = New System.Drawing.Point(29, 822)
        Me.Line16.Name = "Line16"
        Me.Line16.Size = New System.Drawing.Size(26, 5)
        Me.Line16.TabIndex = 44
        '
        '_Line17_0
        '
        Me._Line17_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line17_0.Location = New System.Drawing.Point(29, 898)
        Me._Line17_0.Name = "_Line17_0"
        Me._Line17_0.Size = New System.Drawing.Size(26, 3)
        Me._Line17_0.TabIndex = 45
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(81, 874)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(54, 52)
        Me._Label1_7.TabIndex = 13
        Me._Label1_7.Text = "C"
        '
        '_Line18_0
        '
        Me._Line18_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line18_0.Location = New System.Drawing.Point(156, 886)
        Me._Line18_0.Name = "_Line18_0"
        Me._Line18_0.Size = New System.Drawing.Size(26, 0)
        Me._Line18_0.TabIndex = 46
        '
        '_Line19_0
        '
        Me._Line19_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line19_0.Location = New System.Drawing.Point(156, 898)
        Me._Line19_0.Name = "_Line19_0"
        Me._Line19_0.Size = New System.Drawing.Size(26, 3)
        Me._Line19_0.TabIndex = 47
        '
        '_Line20_0
        '
        Me._Line20_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line20_0.Location = New System.Drawing.Point(159, 911)
        Me._Line20_0.Name = "_Line20_0"
        Me._Line20_0.Size = New System.Drawing.Size(26, 2)
        Me._Line20_0.TabIndex = 48
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(185, 874)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(54, 52)
        Me._Label1_8.TabIndex = 12
        Me._Label1_8.Text = "H"
        '
        '_Line17_1
        '
        Me._Line17_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line17_1.Location = New System.Drawing.Point(29, 997)
        Me._Line17_1.Name = "_Line17_1"
        Me._Line17_1.Size = New System.Drawing.Size(26, 5)
        Me._Line17_1.TabIndex = 49
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(81, 972)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(54, 52)
        Me._Label1_9.TabIndex = 11
        Me._Label1_9.Text = "C"
        '
        '_Line18_1
        '
        Me._Line18_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line18_1.Location = New System.Drawing.Point(159, 982)
        Me._Line18_1.Name = "_Line18_1"
        Me._Line18_1.Size = New System.Drawing.Size(26, 5)
        Me._Line18_1.TabIndex = 50
        '
        '_Line19_1
        '
        Me._Line19_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line19_1.Location = New System.Drawing.Point(159, 997)
        Me._Line19_1.Name = "_Line19_1"
        Me._Line19_1.Size = New System.Drawing.Size(26, 5)
        Me._Line19_1.TabIndex = 51
        '
        '_Line20_1
        '
        Me._Line20_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line20_1.Location = New System.Drawing.Point(159, 1009)
        Me._Line20_1.Name = "_Line20_1"
        Me._Line20_1.Size = New System.Drawing.Size(26, 3)
        Me._Line20_1.TabIndex = 52
        '
        'Alkane
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(13, 32)
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1381, 1009)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me._comp_con_0)
        Me.Controls.Add(Me._comp_con_1)
        Me.Controls.Add(Me._comp_con_2)
        Me.Controls.Add(Me._comp_con_3)
        Me.Controls.Add(Me._comp_con_4)
        Me.Controls.Add(Me._comp_con_5)
        Me.Controls.Add(Me._comp_con_6)
        Me.Controls.Add(Me._comp_con_7)
        Me.Controls.Add(Me._comp_con_8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Line23)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Line22)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line21)
        Me.Controls.Add(Me._Line1_0)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Line1_1)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Line2_0)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Line3_0)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me.Line12)
        Me.Controls.Add(Me.Line13)
        Me.Controls.Add(Me.Line14)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me.Line15)
        Me.Controls.Add(Me.Line16)
        Me.Controls.Add(Me._Line17_0)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me._Line18_0)
        Me.Controls.Add(Me._Line19_0)
        Me.Controls.Add(Me._Line20_0)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._Line17_1)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me._Line18_1)
        Me.Controls.Add(Me._Line19_1)
        Me.Controls.Add(Me._Line20_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 28)
        Me.MinimizeBox = False
        Me.Name = "Alkane"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alkane\Olefin\Alkyne"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
