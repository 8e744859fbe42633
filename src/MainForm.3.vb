Imports WMPLib 'to allow the use of media player in .net windows form ;project add reference in com directory select Windows Media Player; Propoerty add reference class Microsoft.mediaplayer.interop
'NOTE . WMPLib dot notation intellisence function CTRL -j will show a listing of parameters

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Private Sub InitializeComponentPart3()
        '
        '_dis_x_2_
        '
        Me._dis_x_2_.TabIndex = 90
        Me._dis_x_2_.Text = "Label1"
        '
        '_dis_x_1_
        '
        Me._dis_x_1_.AutoSize = True
        Me._dis_x_1_.Location = New System.Drawing.Point(1331, 214)
        Me._dis_x_1_.Name = "_dis_x_1_"
        Me._dis_x_1_.Size = New System.Drawing.Size(109, 36)
        Me._dis_x_1_.TabIndex = 89
        Me._dis_x_1_.Text = "Label1"
        '
        '_dis_x_0_
        '
        Me._dis_x_0_.AutoSize = True
        Me._dis_x_0_.Location = New System.Drawing.Point(1331, 142)
        Me._dis_x_0_.Name = "_dis_x_0_"
        Me._dis_x_0_.Size = New System.Drawing.Size(109, 36)
        Me._dis_x_0_.TabIndex = 88
        Me._dis_x_0_.Text = "Label1"
        '
        '_Lab_an_5_
        '
        Me._Lab_an_5_.AutoSize = True
        Me._Lab_an_5_.Location = New System.Drawing.Point(744, 467)
        Me._Lab_an_5_.Name = "_Lab_an_5_"
        Me._Lab_an_5_.Size = New System.Drawing.Size(109, 36)
        Me._Lab_an_5_.TabIndex = 87
        Me._Lab_an_5_.Text = "Label1"
        '
        '_Lab_an_4_
        '
        Me._Lab_an_4_.AutoSize = True
        Me._Lab_an_4_.Location = New System.Drawing.Point(744, 415)
        Me._Lab_an_4_.Name = "_Lab_an_4_"
        Me._Lab_an_4_.Size = New System.Drawing.Size(109, 36)
        Me._Lab_an_4_.TabIndex = 86
        Me._Lab_an_4_.Text = "Label1"
        '
        '_Lab_an_3_
        '
        Me._Lab_an_3_.AutoSize = True
        Me._Lab_an_3_.Location = New System.Drawing.Point(744, 352)
        Me._Lab_an_3_.Name = "_Lab_an_3_"
        Me._Lab_an_3_.Size = New System.Drawing.Size(109, 36)
        Me._Lab_an_3_.TabIndex = 85
        Me._Lab_an_3_.Text = "Label1"
        '
        '_Lab_an_2_
        '
        Me._Lab_an_2_.AutoSize = True
        Me._Lab_an_2_.Location = New System.Drawing.Point(744, 302)
        Me._Lab_an_2_.Name = "_Lab_an_2_"
        Me._Lab_an_2_.Size = New System.Drawing.Size(109, 36)
        Me._Lab_an_2_.TabIndex = 84
        Me._Lab_an_2_.Text = "Label1"
        '
        '_Lab_an_1_
        '
        Me._Lab_an_1_.AutoSize = True
        Me._Lab_an_1_.Location = New System.Drawing.Point(744, 220)
        Me._Lab_an_1_.Name = "_Lab_an_1_"
        Me._Lab_an_1_.Size = New System.Drawing.Size(109, 36)
        Me._Lab_an_1_.TabIndex = 83
        Me._Lab_an_1_.Text = "Label1"
        '
        '_Lab_an_0_
        '
        Me._Lab_an_0_.AutoSize = True
        Me._Lab_an_0_.Location = New System.Drawing.Point(744, 154)
        Me._Lab_an_0_.Name = "_Lab_an_0_"
        Me._Lab_an_0_.Size = New System.Drawing.Size(109, 36)
        Me._Lab_an_0_.TabIndex = 82
        Me._Lab_an_0_.Text = "Label1"
        '
        '_L7_5_
        '
        Me._L7_5_.AutoSize = True
        Me._L7_5_.Location = New System.Drawing.Point(15, 452)
        Me._L7_5_.Name = "_L7_5_"
        Me._L7_5_.Size = New System.Drawing.Size(109, 36)
        Me._L7_5_.TabIndex = 81
        Me._L7_5_.Text = "Label1"
        '
        '_L7_1_
        '
        Me._L7_1_.AutoSize = True
        Me._L7_1_.Location = New System.Drawing.Point(15, 199)
        Me._L7_1_.Name = "_L7_1_"
        Me._L7_1_.Size = New System.Drawing.Size(109, 36)
        Me._L7_1_.TabIndex = 80
        Me._L7_1_.Text = "Label1"
        '
        '_L7_4_
        '
        Me._L7_4_.AutoSize = True
        Me._L7_4_.Location = New System.Drawing.Point(15, 395)
        Me._L7_4_.Name = "_L7_4_"
        Me._L7_4_.Size = New System.Drawing.Size(109, 36)
        Me._L7_4_.TabIndex = 79
        Me._L7_4_.Text = "Label1"
        '
        '_L7_3_
        '
        Me._L7_3_.AutoSize = True
        Me._L7_3_.Location = New System.Drawing.Point(15, 339)
        Me._L7_3_.Name = "_L7_3_"
        Me._L7_3_.Size = New System.Drawing.Size(109, 36)
        Me._L7_3_.TabIndex = 78
        Me._L7_3_.Text = "Label1"
        '
        '_L7_2_
        '
        Me._L7_2_.AutoSize = True
        Me._L7_2_.Location = New System.Drawing.Point(15, 267)
        Me._L7_2_.Name = "_L7_2_"
        Me._L7_2_.Size = New System.Drawing.Size(109, 36)
        Me._L7_2_.TabIndex = 77
        Me._L7_2_.Text = "Label1"
        '
        '_L7_0_
        '
        Me._L7_0_.AutoSize = True
        Me._L7_0_.Location = New System.Drawing.Point(15, 136)
        Me._L7_0_.Name = "_L7_0_"
        Me._L7_0_.Size = New System.Drawing.Size(109, 36)
        Me._L7_0_.TabIndex = 76
        Me._L7_0_.Text = "Label1"
        '
        '_distr_5
        '
        Me._distr_5.BackColor = System.Drawing.SystemColors.Control
        Me._distr_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._distr_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._distr_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._distr_5.Location = New System.Drawing.Point(2466, 341)
        Me._distr_5.Name = "_distr_5"
        Me._distr_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._distr_5.Size = New System.Drawing.Size(45, 37)
        Me._distr_5.TabIndex = 47
        Me._distr_5.UseVisualStyleBackColor = False
        Me._distr_5.Visible = False
        '
        'txt_x6
        '
        Me.txt_x6.AcceptsReturn = True
        Me.txt_x6.BackColor = System.Drawing.SystemColors.Window
        Me.txt_x6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_x6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_x6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_x6.Location = New System.Drawing.Point(3034, 452)
        Me.txt_x6.MaxLength = 0
        Me.txt_x6.Name = "txt_x6"
        Me.txt_x6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_x6.Size = New System.Drawing.Size(77, 44)
        Me.txt_x6.TabIndex = 18
        '
        'txt_a6
        '
        Me.txt_a6.AcceptsReturn = True
        Me.txt_a6.BackColor = System.Drawing.SystemColors.Window
        Me.txt_a6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_a6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_a6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_a6.Location = New System.Drawing.Point(1159, 452)
        Me.txt_a6.MaxLength = 0
        Me.txt_a6.Name = "txt_a6"
        Me.txt_a6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_a6.Size = New System.Drawing.Size(157, 44)
        Me.txt_a6.TabIndex = 12
        Me.txt_a6.Text = "1"
        '
        'txt_f6
        '
        Me.txt_f6.AcceptsReturn = True
        Me.txt_f6.BackColor = System.Drawing.SystemColors.Window
        Me.txt_f6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f6.Location = New System.Drawing.Point(564, 444)
        Me.txt_f6.MaxLength = 0
        Me.txt_f6.Name = "txt_f6"
        Me.txt_f6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f6.Size = New System.Drawing.Size(165, 44)
        Me.txt_f6.TabIndex = 6
        Me.txt_f6.Text = "1"
        '
        'y1d
        '
        Me.y1d.AcceptsReturn = True
        Me.y1d.BackColor = System.Drawing.SystemColors.Window
        Me.y1d.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.y1d.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.y1d.ForeColor = System.Drawing.SystemColors.WindowText
        Me.y1d.Location = New System.Drawing.Point(2526, 532)
        Me.y1d.MaxLength = 0
        Me.y1d.Name = "y1d"
        Me.y1d.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.y1d.Size = New System.Drawing.Size(78, 44)
        Me.y1d.TabIndex = 20
        Me.y1d.Visible = False
        '
        'yd
        '
        Me.yd.AcceptsReturn = True
        Me.yd.BackColor = System.Drawing.SystemColors.Window
        Me.yd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.yd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.yd.Location = New System.Drawing.Point(2364, 536)
        Me.yd.MaxLength = 0
        Me.yd.Name = "yd"
        Me.yd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.yd.Size = New System.Drawing.Size(147, 44)
        Me.yd.TabIndex = 19
        Me.yd.Visible = False
        '
        'tcal
        '
        Me.tcal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tcal.Cursor = System.Windows.Forms.Cursors.Default
        Me.tcal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcal.ForeColor = System.Drawing.Color.Red
        Me.tcal.Location = New System.Drawing.Point(1791, 393)
        Me.tcal.Name = "tcal"
        Me.tcal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tcal.Size = New System.Drawing.Size(348, 96)
        Me.tcal.TabIndex = 21
        Me.tcal.Text = "&Calculate"
        Me.tcal.UseVisualStyleBackColor = False
        Me.tcal.Visible = False
        '
        '_distr_4
        '
        Me._distr_4.BackColor = System.Drawing.SystemColors.Control
        Me._distr_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._distr_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._distr_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._distr_4.Location = New System.Drawing.Point(2336, 277)
        Me._distr_4.Name = "_distr_4"
        Me._distr_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._distr_4.Size = New System.Drawing.Size(45, 37)
        Me._distr_4.TabIndex = 37
        Me._distr_4.UseVisualStyleBackColor = False
        Me._distr_4.Visible = False
        '
        '_distr_3
        '
        Me._distr_3.BackColor = System.Drawing.SystemColors.Control
        Me._distr_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._distr_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._distr_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._distr_3.Location = New System.Drawing.Point(2336, 536)
        Me._distr_3.Name = "_distr_3"
        Me._distr_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._distr_3.Size = New System.Drawing.Size(43, 37)
        Me._distr_3.TabIndex = 36
        Me._distr_3.UseVisualStyleBackColor = False
        Me._distr_3.Visible = False
        '
        'txt_x5
        '
        Me.txt_x5.AcceptsReturn = True
        Me.txt_x5.BackColor = System.Drawing.SystemColors.Window
        Me.txt_x5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_x5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_x5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_x5.Location = New System.Drawing.Point(3034, 389)
        Me.txt_x5.MaxLength = 0
        Me.txt_x5.Name = "txt_x5"
        Me.txt_x5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_x5.Size = New System.Drawing.Size(77, 44)
        Me.txt_x5.TabIndex = 17
        '
        'txt_a5
        '
        Me.txt_a5.AcceptsReturn = True
        Me.txt_a5.BackColor = System.Drawing.SystemColors.Window
        Me.txt_a5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_a5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_a5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_a5.Location = New System.Drawing.Point(1159, 399)
        Me.txt_a5.MaxLength = 0
        Me.txt_a5.Name = "txt_a5"
        Me.txt_a5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_a5.Size = New System.Drawing.Size(157, 44)
        Me.txt_a5.TabIndex = 11
        Me.txt_a5.Text = "1"
        '
        'txt_f5
        '
        Me.txt_f5.AcceptsReturn = True
        Me.txt_f5.BackColor = System.Drawing.SystemColors.Window
        Me.txt_f5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f5.Location = New System.Drawing.Point(564, 388)
        Me.txt_f5.MaxLength = 0
        Me.txt_f5.Name = "txt_f5"
        Me.txt_f5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f5.Size = New System.Drawing.Size(165, 44)
        Me.txt_f5.TabIndex = 5
        Me.txt_f5.Text = "1"
        '
        'txt_x4
        '
        Me.txt_x4.AcceptsReturn = True
        Me.txt_x4.BackColor = System.Drawing.SystemColors.Window
        Me.txt_x4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_x4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_x4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_x4.Location = New System.Drawing.Point(3034, 321)
        Me.txt_x4.MaxLength = 0
        Me.txt_x4.Name = "txt_x4"
        Me.txt_x4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_x4.Size = New System.Drawing.Size(77, 44)
        Me.txt_x4.TabIndex = 16
        '
        'txt_a4
        '
        Me.txt_a4.AcceptsReturn = True
        Me.txt_a4.BackColor = System.Drawing.SystemColors.Window
        Me.txt_a4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_a4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_a4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_a4.Location = New System.Drawing.Point(1159, 335)
        Me.txt_a4.MaxLength = 0
        Me.txt_a4.Name = "txt_a4"
        Me.txt_a4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_a4.Size = New System.Drawing.Size(157, 44)
        Me.txt_a4.TabIndex = 10
        Me.txt_a4.Text = "1"
        '
        'txt_f4
        '
        Me.txt_f4.AcceptsReturn = True
        Me.txt_f4.BackColor = System.Drawing.SystemColors.Window
        Me.txt_f4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f4.Location = New System.Drawing.Point(564, 325)
        Me.txt_f4.MaxLength = 0
        Me.txt_f4.Name = "txt_f4"
        Me.txt_f4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f4.Size = New System.Drawing.Size(165, 44)
        Me.txt_f4.TabIndex = 4
        Me.txt_f4.Text = "1"
        '
        'txt_x3
        '
        Me.txt_x3.AcceptsReturn = True
        Me.txt_x3.BackColor = System.Drawing.SystemColors.Window
        Me.txt_x3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_x3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_x3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_x3.Location = New System.Drawing.Point(1834, 294)
        Me.txt_x3.MaxLength = 0
        Me.txt_x3.Name = "txt_x3"
        Me.txt_x3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_x3.Size = New System.Drawing.Size(170, 44)
        Me.txt_x3.TabIndex = 15
        Me.txt_x3.Text = "1"
        '
        'txt_a3
        '
        Me.txt_a3.AcceptsReturn = True
        Me.txt_a3.BackColor = System.Drawing.SystemColors.Window
        Me.txt_a3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_a3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_a3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_a3.Location = New System.Drawing.Point(1159, 267)
        Me.txt_a3.MaxLength = 0
        Me.txt_a3.Name = "txt_a3"
        Me.txt_a3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_a3.Size = New System.Drawing.Size(157, 44)
        Me.txt_a3.TabIndex = 9
        Me.txt_a3.Text = "1"
        '
        'txt_f3
        '
        Me.txt_f3.AcceptsReturn = True
        Me.txt_f3.BackColor = System.Drawing.SystemColors.Window
        Me.txt_f3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f3.Location = New System.Drawing.Point(564, 265)
        Me.txt_f3.MaxLength = 0
        Me.txt_f3.Name = "txt_f3"
        Me.txt_f3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f3.Size = New System.Drawing.Size(165, 44)
        Me.txt_f3.TabIndex = 3
        Me.txt_f3.Text = "1"
        '
        'txt_x2
        '
        Me.txt_x2.AcceptsReturn = True
        Me.txt_x2.BackColor = System.Drawing.SystemColors.Window
        Me.txt_x2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_x2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_x2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_x2.Location = New System.Drawing.Point(1834, 224)
        Me.txt_x2.MaxLength = 0
        Me.txt_x2.Name = "txt_x2"
        Me.txt_x2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_x2.Size = New System.Drawing.Size(170, 44)
        Me.txt_x2.TabIndex = 14
        Me.txt_x2.Text = "1"
        '
        'txt_a2
        '
        Me.txt_a2.AcceptsReturn = True
        Me.txt_a2.BackColor = System.Drawing.SystemColors.Window
        Me.txt_a2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_a2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_a2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_a2.Location = New System.Drawing.Point(1159, 208)
        Me.txt_a2.MaxLength = 0
        Me.txt_a2.Name = "txt_a2"
        Me.txt_a2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_a2.Size = New System.Drawing.Size(157, 44)
        Me.txt_a2.TabIndex = 8
        Me.txt_a2.Text = "1"
        '
        'txt_f2
        '
        Me.txt_f2.AcceptsReturn = True
        Me.txt_f2.BackColor = System.Drawing.SystemColors.Window
        Me.txt_f2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f2.Location = New System.Drawing.Point(564, 203)
        Me.txt_f2.MaxLength = 0
        Me.txt_f2.Name = "txt_f2"
        Me.txt_f2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f2.Size = New System.Drawing.Size(165, 44)
        Me.txt_f2.TabIndex = 2
        Me.txt_f2.Text = "1"
        '
        'txt_x1
        '
        Me.txt_x1.AcceptsReturn = True
        Me.txt_x1.BackColor = System.Drawing.SystemColors.Window
        Me.txt_x1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_x1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_x1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_x1.Location = New System.Drawing.Point(1834, 156)
        Me.txt_x1.MaxLength = 0
        Me.txt_x1.Name = "txt_x1"
        Me.txt_x1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_x1.Size = New System.Drawing.Size(170, 44)
        Me.txt_x1.TabIndex = 13
        Me.txt_x1.Text = "1"
        '
        'txt_a1
        '
        Me.txt_a1.AcceptsReturn = True
        Me.txt_a1.BackColor = System.Drawing.SystemColors.Window
        Me.txt_a1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_a1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_a1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_a1.Location = New System.Drawing.Point(1159, 142)
        Me.txt_a1.MaxLength = 0
        Me.txt_a1.Name = "txt_a1"
        Me.txt_a1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_a1.Size = New System.Drawing.Size(157, 44)
        Me.txt_a1.TabIndex = 7
        Me.txt_a1.Text = "1"
        '
        'txt_f1
        '
        Me.txt_f1.AcceptsReturn = True
        Me.txt_f1.BackColor = System.Drawing.SystemColors.Window
        Me.txt_f1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f1.Location = New System.Drawing.Point(564, 142)
        Me.txt_f1.MaxLength = 0
        Me.txt_f1.Name = "txt_f1"
        Me.txt_f1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f1.Size = New System.Drawing.Size(165, 44)
        Me.txt_f1.TabIndex = 1
        Me.txt_f1.Text = "1"
        '
        '_dis_x_5
        '
        Me._dis_x_5.BackColor = System.Drawing.SystemColors.Window
        Me._dis_x_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._dis_x_5.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._dis_x_5.ForeColor = System.Drawing.Color.Blue
        Me._dis_x_5.Location = New System.Drawing.Point(1316, 481)
        Me._dis_x_5.Name = "_dis_x_5"
        Me._dis_x_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._dis_x_5.Size = New System.Drawing.Size(244, 56)
        Me._dis_x_5.TabIndex = 59
        Me._dis_x_5.Text = "x 6 ="
        '
        '_dis_x_4
        '
        Me._dis_x_4.BackColor = System.Drawing.SystemColors.Window
        Me._dis_x_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._dis_x_4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._dis_x_4.ForeColor = System.Drawing.Color.Blue
        Me._dis_x_4.Location = New System.Drawing.Point(1316, 421)
        Me._dis_x_4.Name = "_dis_x_4"
        Me._dis_x_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._dis_x_4.Size = New System.Drawing.Size(244, 58)
        Me._dis_x_4.TabIndex = 58
        Me._dis_x_4.Text = "x 5 ="
        '
        '_dis_x_3
        '
        Me._dis_x_3.BackColor = System.Drawing.SystemColors.Window
        Me._dis_x_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._dis_x_3.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._dis_x_3.ForeColor = System.Drawing.Color.Blue
        Me._dis_x_3.Location = New System.Drawing.Point(1316, 356)
        Me._dis_x_3.Name = "_dis_x_3"
        Me._dis_x_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._dis_x_3.Size = New System.Drawing.Size(244, 57)
        Me._dis_x_3.TabIndex = 57
        Me._dis_x_3.Text = "x 4 ="
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(2526, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(343, 43)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Lengths (m)"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(2676, 532)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(193, 52)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "y1  ="
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(2619, 536)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(77, 58)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "y  = "
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(2254, 136)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(125, 63)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Distributed Load"
        Me.Label15.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Window
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(744, 60)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(520, 63)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Angle, A, (Degrees)"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Window
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(1331, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(424, 53)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Distance, x, (m)"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Window
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(6, 66)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(279, 57)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Forces"
        '
        'P_cal
        '
        Me.P_cal.ForeColor = System.Drawing.Color.Red
        Me.P_cal.Location = New System.Drawing.Point(2979, 463)
        Me.P_cal.Name = "P_cal"
        Me.P_cal.Size = New System.Drawing.Size(87, 110)
        Me.P_cal.TabIndex = 21
        Me.P_cal.Text = "&Calculate"
        Me.P_cal.Visible = False
        '
        'TextBox_equ10
        '
        Me.TextBox_equ10.Location = New System.Drawing.Point(660, 808)
        Me.TextBox_equ10.Name = "TextBox_equ10"
        Me.TextBox_equ10.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ10.TabIndex = 19
        Me.TextBox_equ10.Text = "9"
        '
        'lab_equname
        '
        Me.lab_equname.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lab_equname.ForeColor = System.Drawing.Color.Red
        Me.lab_equname.Location = New System.Drawing.Point(15, 13)
        Me.lab_equname.Name = "lab_equname"
        Me.lab_equname.Size = New System.Drawing.Size(1883, 45)
        Me.lab_equname.TabIndex = 22
        Me.lab_equname.Text = "Default Equation Name"
        '
        'TextBox_equ9
        '
        Me.TextBox_equ9.Location = New System.Drawing.Point(660, 728)
        Me.TextBox_equ9.Name = "TextBox_equ9"
        Me.TextBox_equ9.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ9.TabIndex = 18
        Me.TextBox_equ9.Text = "8"
        '
        'TextBox_equ4
        '
        Me.TextBox_equ4.Location = New System.Drawing.Point(660, 328)
        Me.TextBox_equ4.Name = "TextBox_equ4"
        Me.TextBox_equ4.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ4.TabIndex = 13
        Me.TextBox_equ4.Text = "3"
        '
        'TextBox_equ8
        '
        Me.TextBox_equ8.Location = New System.Drawing.Point(660, 658)
        Me.TextBox_equ8.Name = "TextBox_equ8"
        Me.TextBox_equ8.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ8.TabIndex = 17
        Me.TextBox_equ8.Text = "7"
        '
        'TextBox_equ5
        '
        Me.TextBox_equ5.Location = New System.Drawing.Point(660, 408)
        Me.TextBox_equ5.Name = "TextBox_equ5"
        Me.TextBox_equ5.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ5.TabIndex = 14
        Me.TextBox_equ5.Text = "4"
        '
        'TextBox_equ7
        '
        Me.TextBox_equ7.Location = New System.Drawing.Point(660, 568)
        Me.TextBox_equ7.Name = "TextBox_equ7"
        Me.TextBox_equ7.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ7.TabIndex = 16
        Me.TextBox_equ7.Text = "6"
        '
        'TextBox_equ1
        '
        Me.TextBox_equ1.Location = New System.Drawing.Point(660, 82)
        Me.TextBox_equ1.Name = "TextBox_equ1"
        Me.TextBox_equ1.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ1.TabIndex = 10
        Me.TextBox_equ1.Text = "1"
        '
        'TextBox_equ6
        '
        Me.TextBox_equ6.Location = New System.Drawing.Point(660, 488)
        Me.TextBox_equ6.Name = "TextBox_equ6"
        Me.TextBox_equ6.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ6.TabIndex = 15
        Me.TextBox_equ6.Text = "5"
        '
        'TextBox_equ2
        '
        Me.TextBox_equ2.Location = New System.Drawing.Point(660, 168)
        Me.TextBox_equ2.Name = "TextBox_equ2"
        Me.TextBox_equ2.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ2.TabIndex = 11
        Me.TextBox_equ2.Text = "1"
        '
        'TextBox_equ3
        '
        Me.TextBox_equ3.Location = New System.Drawing.Point(660, 248)
        Me.TextBox_equ3.Name = "TextBox_equ3"
        Me.TextBox_equ3.Size = New System.Drawing.Size(185, 44)
        Me.TextBox_equ3.TabIndex = 12
        Me.TextBox_equ3.Text = "2"
        '
        'SplitContainer7
        '
        Me.SplitContainer7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.AutoScroll = True
        Me.SplitContainer7.Panel1.Controls.Add(Me.picbox_equations)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.AutoScroll = True
        Me.SplitContainer7.Panel2.Controls.Add(Me.lbtitleresults)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_prs_131)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_71)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_prs_121)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_prs_111)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_61)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_51)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_prs_101)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_prs_91)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_41)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_31)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_prs_81)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_21)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_prs_71)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_ans_11)
        Me.SplitContainer7.Panel2.Controls.Add(Me.lab_solution1)
        Me.SplitContainer7.Size = New System.Drawing.Size(2060, 9796)
        Me.SplitContainer7.SplitterDistance = 929
        Me.SplitContainer7.TabIndex = 23
        '
        'picbox_equations
        '
        Me.picbox_equations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picbox_equations.Location = New System.Drawing.Point(0, 0)
        Me.picbox_equations.Name = "picbox_equations"
        Me.picbox_equations.Size = New System.Drawing.Size(925, 9792)
        Me.picbox_equations.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_equations.TabIndex = 20
        Me.picbox_equations.TabStop = False
        '
        'lbtitleresults
        '
        Me.lbtitleresults.BackColor = System.Drawing.SystemColors.Window
        Me.lbtitleresults.ForeColor = System.Drawing.Color.Red
        Me.lbtitleresults.Location = New System.Drawing.Point(6, 2)
        Me.lbtitleresults.Name = "lbtitleresults"
        Me.lbtitleresults.Size = New System.Drawing.Size(793, 49)
        Me.lbtitleresults.TabIndex = 29
        Me.lbtitleresults.Text = "Results :"
        '
        'lab_ans_prs_131
        '
        Me.lab_ans_prs_131.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_ans_prs_131.AutoSize = True
        Me.lab_ans_prs_131.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_prs_131.Location = New System.Drawing.Point(32459, 748)
        Me.lab_ans_prs_131.Name = "lab_ans_prs_131"
        Me.lab_ans_prs_131.Size = New System.Drawing.Size(129, 37)
        Me.lab_ans_prs_131.TabIndex = 28
        Me.lab_ans_prs_131.Text = "Label12"
        '
        'lab_ans_71
        '
        Me.lab_ans_71.AutoSize = True
        Me.lab_ans_71.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_71.Location = New System.Drawing.Point(6, 740)
        Me.lab_ans_71.Name = "lab_ans_71"
        Me.lab_ans_71.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_71.TabIndex = 27
        Me.lab_ans_71.Text = "Label7"
        '
        'lab_ans_prs_121
        '
        Me.lab_ans_prs_121.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_ans_prs_121.AutoSize = True
        Me.lab_ans_prs_121.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_prs_121.Location = New System.Drawing.Point(32459, 678)
        Me.lab_ans_prs_121.Name = "lab_ans_prs_121"
        Me.lab_ans_prs_121.Size = New System.Drawing.Size(129, 37)
        Me.lab_ans_prs_121.TabIndex = 26
        Me.lab_ans_prs_121.Text = "Label12"
        '
        'lab_ans_prs_111
        '
        Me.lab_ans_prs_111.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_ans_prs_111.AutoSize = True
        Me.lab_ans_prs_111.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_prs_111.Location = New System.Drawing.Point(32459, 604)
        Me.lab_ans_prs_111.Name = "lab_ans_prs_111"
        Me.lab_ans_prs_111.Size = New System.Drawing.Size(127, 37)
        Me.lab_ans_prs_111.TabIndex = 25
        Me.lab_ans_prs_111.Text = "Label11"
        '
        'lab_ans_61
        '
        Me.lab_ans_61.AutoSize = True
        Me.lab_ans_61.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_61.Location = New System.Drawing.Point(6, 658)
        Me.lab_ans_61.Name = "lab_ans_61"
        Me.lab_ans_61.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_61.TabIndex = 24
        Me.lab_ans_61.Text = "Label6"
        '
        'lab_ans_51
        '
        Me.lab_ans_51.AutoSize = True
        Me.lab_ans_51.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_51.Location = New System.Drawing.Point(6, 584)
        Me.lab_ans_51.Name = "lab_ans_51"
        Me.lab_ans_51.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_51.TabIndex = 23
        Me.lab_ans_51.Text = "Label5"
        '
        'lab_ans_prs_101
        '
        Me.lab_ans_prs_101.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_ans_prs_101.AutoSize = True
        Me.lab_ans_prs_101.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_prs_101.Location = New System.Drawing.Point(32459, 510)
        Me.lab_ans_prs_101.Name = "lab_ans_prs_101"
        Me.lab_ans_prs_101.Size = New System.Drawing.Size(129, 37)
        Me.lab_ans_prs_101.TabIndex = 22
        Me.lab_ans_prs_101.Text = "Label10"
        '
        'lab_ans_prs_91
        '
        Me.lab_ans_prs_91.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_ans_prs_91.AutoSize = True
        Me.lab_ans_prs_91.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_prs_91.Location = New System.Drawing.Point(32459, 419)
        Me.lab_ans_prs_91.Name = "lab_ans_prs_91"
        Me.lab_ans_prs_91.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_prs_91.TabIndex = 21
        Me.lab_ans_prs_91.Text = "Label9"
        '
        'lab_ans_41
        '
        Me.lab_ans_41.AutoSize = True
        Me.lab_ans_41.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_41.Location = New System.Drawing.Point(6, 489)
        Me.lab_ans_41.Name = "lab_ans_41"
        Me.lab_ans_41.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_41.TabIndex = 20
        Me.lab_ans_41.Text = "Label4"
        '
        'lab_ans_31
        '
        Me.lab_ans_31.AutoSize = True
        Me.lab_ans_31.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_31.Location = New System.Drawing.Point(6, 399)
        Me.lab_ans_31.Name = "lab_ans_31"
        Me.lab_ans_31.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_31.TabIndex = 19
        Me.lab_ans_31.Text = "Label3"
        '
        'lab_ans_prs_81
        '
        Me.lab_ans_prs_81.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_ans_prs_81.AutoSize = True
        Me.lab_ans_prs_81.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_prs_81.Location = New System.Drawing.Point(32459, 314)
        Me.lab_ans_prs_81.Name = "lab_ans_prs_81"
        Me.lab_ans_prs_81.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_prs_81.TabIndex = 18
        Me.lab_ans_prs_81.Text = "Label8"
        '
        'lab_ans_21
        '
        Me.lab_ans_21.AutoSize = True
        Me.lab_ans_21.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_21.Location = New System.Drawing.Point(6, 294)
        Me.lab_ans_21.Name = "lab_ans_21"
        Me.lab_ans_21.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_21.TabIndex = 17
        Me.lab_ans_21.Text = "Label2"
        '
        'lab_ans_prs_71
        '
        Me.lab_ans_prs_71.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_ans_prs_71.AutoSize = True
        Me.lab_ans_prs_71.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_prs_71.Location = New System.Drawing.Point(32459, 214)
        Me.lab_ans_prs_71.Name = "lab_ans_prs_71"
        Me.lab_ans_prs_71.Size = New System.Drawing.Size(113, 37)
        Me.lab_ans_prs_71.TabIndex = 16
        Me.lab_ans_prs_71.Text = "Label7"
        '
        'lab_ans_11
        '
        Me.lab_ans_11.AutoSize = True
        Me.lab_ans_11.BackColor = System.Drawing.SystemColors.Window
        Me.lab_ans_11.Location = New System.Drawing.Point(6, 193)
        Me.lab_ans_11.Name = "lab_ans_11"
        Me.lab_ans_11.Size = New System.Drawing.Size(111, 37)
        Me.lab_ans_11.TabIndex = 15
        Me.lab_ans_11.Text = "Label1"
        '
        'lab_solution1
        '
        Me.lab_solution1.AutoSize = True
        Me.lab_solution1.BackColor = System.Drawing.SystemColors.Window
        Me.lab_solution1.Location = New System.Drawing.Point(6, 80)
        Me.lab_solution1.Name = "lab_solution1"
        Me.lab_solution1.Size = New System.Drawing.Size(111, 37)
        Me.lab_solution1.TabIndex = 14
        Me.lab_solution1.Text = "Label1"
        '
        'rtxt_instr
        '
        Me.rtxt_instr.BackColor = System.Drawing.SystemColors.HighlightText
        Me.rtxt_instr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtxt_instr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtxt_instr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtxt_instr.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rtxt_instr.Location = New System.Drawing.Point(0, 0)
        Me.rtxt_instr.Name = "rtxt_instr"
        Me.rtxt_instr.Size = New System.Drawing.Size(1172, 153)
        Me.rtxt_instr.TabIndex = 25
        Me.rtxt_instr.Text = ""
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteCustomSource.AddRange(New String() {"#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11", "FAD1100-00E", "DF--E11-011F1", "xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$"})
        Me.ComboBox2.Items.AddRange(New Object() {"#12378654", "9876y3423", "testing", "ok", "next item", "good", "234rthok", "GOOD", "9876PO09I", "OKTOGO", "FORGET IT", "NO GOD", "653345ERERFDFGGHH", "NOGOD23", "987612##$", "&HJKGR123455", "IUJ##CHLOR", "YH#$12GH", "908765342", "AMMONUIM", "STRUCTURE", "PLASTIC1234", "ADMSDF123", "##FGHTRE$$", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11", "FAD1100-00E", "DF--E11-011F1", "xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$"})
        Me.ComboBox2.Location = New System.Drawing.Point(1459, 251)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(155, 45)
        Me.ComboBox2.TabIndex = 44
        Me.ComboBox2.Text = "ComboBox2"
        Me.ComboBox2.Visible = False
        '
        'cmbdatalist
        '
        Me.cmbdatalist.Enabled = False
        Me.cmbdatalist.Items.AddRange(New Object() {"xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11", "FAD1100-00E", "DF--E11-011F1", "xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11", "FAD1100-00E", "DF--E11-011F1", "xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11", "FAD1100-00E", "DF--E11-011F1", "xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$"})
        Me.cmbdatalist.Location = New System.Drawing.Point(1489, 177)
        Me.cmbdatalist.Name = "cmbdatalist"
        Me.cmbdatalist.Size = New System.Drawing.Size(165, 45)
        Me.cmbdatalist.TabIndex = 49
        Me.cmbdatalist.Text = "datalist"
        Me.cmbdatalist.Visible = False
        '
        'Processapps
        '
        Me.Processapps.StartInfo.Domain = ""
        Me.Processapps.StartInfo.LoadUserProfile = False
        Me.Processapps.StartInfo.Password = Nothing
        Me.Processapps.StartInfo.StandardErrorEncoding = Nothing
        Me.Processapps.StartInfo.StandardOutputEncoding = Nothing
        Me.Processapps.StartInfo.UserName = ""
        Me.Processapps.SynchronizingObject = Me
        '
        'Processhelp
        '
        Me.Processhelp.StartInfo.Domain = ""
        Me.Processhelp.StartInfo.LoadUserProfile = False
        Me.Processhelp.StartInfo.Password = Nothing
        Me.Processhelp.StartInfo.StandardErrorEncoding = Nothing
        Me.Processhelp.StartInfo.StandardOutputEncoding = Nothing
        Me.Processhelp.StartInfo.UserName = ""
        Me.Processhelp.SynchronizingObject = Me
        '
        'tabmain
        '
        Me.tabmain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabmain.Controls.Add(Me.Tabunits)
        Me.tabmain.Controls.Add(Me.Tabequations)
        Me.tabmain.Controls.Add(Me.tabperiodic)
        Me.tabmain.Controls.Add(Me.tabmediaweb)
        Me.tabmain.Controls.Add(Me.TabWebPage)
        Me.tabmain.Controls.Add(Me.tabprosim)
        Me.tabmain.Controls.Add(Me.tabchemdesigner)
        Me.tabmain.Controls.Add(Me.TabPgraphs)
        Me.tabmain.Controls.Add(Me.Tabnutrition)
        Me.tabmain.Controls.Add(Me.Tabenumbers)
        Me.tabmain.Controls.Add(Me.tabcalc)
        Me.tabmain.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub
End Class
