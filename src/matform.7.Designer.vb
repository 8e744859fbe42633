Partial Class matform
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me._La9_1.Size = New System.Drawing.Size(392, 39)
        Me._La9_1.TabIndex = 399
        Me._La9_2.BackColor = System.Drawing.SystemColors.Window
        Me._La9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._La9_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._La9_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.La9.SetIndex(Me._La9_2, CType(2, Short))
        Me._La9_2.Location = New System.Drawing.Point(869, 430)
        Me._La9_2.Name = "_La9_2"
        Me._La9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._La9_2.Size = New System.Drawing.Size(392, 39)
        Me._La9_2.TabIndex = 398
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_1, CType(1, Short))
        Me._Label3_1.Location = New System.Drawing.Point(501, 65)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(54, 41)
        Me._Label3_1.TabIndex = 397
        Me._Label3_1.Text = "x2"
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_2, CType(2, Short))
        Me._Label3_2.Location = New System.Drawing.Point(955, 65)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(54, 41)
        Me._Label3_2.TabIndex = 396
        Me._Label3_2.Text = "x3"
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_3, CType(3, Short))
        Me._Label3_3.Location = New System.Drawing.Point(69, 282)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(54, 41)
        Me._Label3_3.TabIndex = 395
        Me._Label3_3.Text = "x4"
        Me._Label3_4.AutoSize = True
        Me._Label3_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_4, CType(4, Short))
        Me._Label3_4.Location = New System.Drawing.Point(523, 282)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(54, 41)
        Me._Label3_4.TabIndex = 394
        Me._Label3_4.Text = "x5"
        Me._Label3_5.AutoSize = True
        Me._Label3_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_5, CType(5, Short))
        Me._Label3_5.Location = New System.Drawing.Point(912, 282)
        Me._Label3_5.Name = "_Label3_5"
        Me._Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_5.Size = New System.Drawing.Size(54, 41)
        Me._Label3_5.TabIndex = 393
        Me._Label3_5.Text = "x6"
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_6, CType(6, Short))
        Me._Label3_6.Location = New System.Drawing.Point(64, 493)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(54, 41)
        Me._Label3_6.TabIndex = 392
        Me._Label3_6.Text = "x7"
        Me._Label3_7.AutoSize = True
        Me._Label3_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_7, CType(7, Short))
        Me._Label3_7.Location = New System.Drawing.Point(523, 493)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(54, 41)
        Me._Label3_7.TabIndex = 391
        Me._Label3_7.Text = "x8"
        Me._Label3_8.AutoSize = True
        Me._Label3_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_8, CType(8, Short))
        Me._Label3_8.Location = New System.Drawing.Point(995, 493)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_8.Size = New System.Drawing.Size(54, 41)
        Me._Label3_8.TabIndex = 390
        Me._Label3_8.Text = "x9"
        Me._Label3_9.AutoSize = True
        Me._Label3_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_9, CType(9, Short))
        Me._Label3_9.Location = New System.Drawing.Point(1357, 493)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_9.Size = New System.Drawing.Size(74, 41)
        Me._Label3_9.TabIndex = 389
        Me._Label3_9.Text = "x10"
        Me._Lal5_0.BackColor = System.Drawing.SystemColors.Window
        Me._Lal5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal5_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal5_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal5.SetIndex(Me._Lal5_0, CType(0, Short))
        Me._Lal5_0.Location = New System.Drawing.Point(11, 557)
        Me._Lal5_0.Name = "_Lal5_0"
        Me._Lal5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal5_0.Size = New System.Drawing.Size(392, 40)
        Me._Lal5_0.TabIndex = 388
        Me._Lal6_0.BackColor = System.Drawing.SystemColors.Window
        Me._Lal6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal6_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal6_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal6.SetIndex(Me._Lal6_0, CType(0, Short))
        Me._Lal6_0.Location = New System.Drawing.Point(429, 557)
        Me._Lal6_0.Name = "_Lal6_0"
        Me._Lal6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal6_0.Size = New System.Drawing.Size(422, 44)
        Me._Lal6_0.TabIndex = 387
        Me._Lal7_0.BackColor = System.Drawing.SystemColors.Window
        Me._Lal7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal7_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal7_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal7.SetIndex(Me._Lal7_0, CType(0, Short))
        Me._Lal7_0.Location = New System.Drawing.Point(869, 557)
        Me._Lal7_0.Name = "_Lal7_0"
        Me._Lal7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal7_0.Size = New System.Drawing.Size(395, 44)
        Me._Lal7_0.TabIndex = 386
        Me._Lal8_0.BackColor = System.Drawing.SystemColors.Window
        Me._Lal8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal8_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal8_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal8.SetIndex(Me._Lal8_0, CType(0, Short))
        Me._Lal8_0.Location = New System.Drawing.Point(1280, 557)
        Me._Lal8_0.Name = "_Lal8_0"
        Me._Lal8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal8_0.Size = New System.Drawing.Size(395, 44)
        Me._Lal8_0.TabIndex = 385
        Me._Lal5_1.BackColor = System.Drawing.SystemColors.Window
        Me._Lal5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal5_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal5_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal5.SetIndex(Me._Lal5_1, CType(1, Short))
        Me._Lal5_1.Location = New System.Drawing.Point(11, 604)
        Me._Lal5_1.Name = "_Lal5_1"
        Me._Lal5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal5_1.Size = New System.Drawing.Size(392, 39)
        Me._Lal5_1.TabIndex = 384
        Me._Lal5_2.BackColor = System.Drawing.SystemColors.Window
        Me._Lal5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal5_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal5_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal5.SetIndex(Me._Lal5_2, CType(2, Short))
        Me._Lal5_2.Location = New System.Drawing.Point(11, 650)
        Me._Lal5_2.Name = "_Lal5_2"
        Me._Lal5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal5_2.Size = New System.Drawing.Size(392, 39)
        Me._Lal5_2.TabIndex = 383
        Me._Lal6_1.BackColor = System.Drawing.SystemColors.Window
        Me._Lal6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal6_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal6_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal6.SetIndex(Me._Lal6_1, CType(1, Short))
        Me._Lal6_1.Location = New System.Drawing.Point(429, 604)
        Me._Lal6_1.Name = "_Lal6_1"
        Me._Lal6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal6_1.Size = New System.Drawing.Size(422, 41)
        Me._Lal6_1.TabIndex = 382
        Me._Lal6_2.BackColor = System.Drawing.SystemColors.Window
        Me._Lal6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal6_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal6_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal6.SetIndex(Me._Lal6_2, CType(2, Short))
        Me._Lal6_2.Location = New System.Drawing.Point(429, 650)
        Me._Lal6_2.Name = "_Lal6_2"
        Me._Lal6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal6_2.Size = New System.Drawing.Size(422, 41)
        Me._Lal6_2.TabIndex = 381
        Me._Lal7_1.BackColor = System.Drawing.SystemColors.Window
        Me._Lal7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal7_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal7_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal7.SetIndex(Me._Lal7_1, CType(1, Short))
        Me._Lal7_1.Location = New System.Drawing.Point(869, 604)
        Me._Lal7_1.Name = "_Lal7_1"
        Me._Lal7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal7_1.Size = New System.Drawing.Size(395, 41)
        Me._Lal7_1.TabIndex = 380
        Me._Lal7_2.BackColor = System.Drawing.SystemColors.Window
        Me._Lal7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal7_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal7_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal7.SetIndex(Me._Lal7_2, CType(2, Short))
        Me._Lal7_2.Location = New System.Drawing.Point(869, 650)
        Me._Lal7_2.Name = "_Lal7_2"
        Me._Lal7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal7_2.Size = New System.Drawing.Size(395, 41)
        Me._Lal7_2.TabIndex = 379
        Me._Lal8_1.BackColor = System.Drawing.SystemColors.Window
        Me._Lal8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal8_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal8_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal8.SetIndex(Me._Lal8_1, CType(1, Short))
        Me._Lal8_1.Location = New System.Drawing.Point(1280, 604)
        Me._Lal8_1.Name = "_Lal8_1"
        Me._Lal8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal8_1.Size = New System.Drawing.Size(395, 41)
        Me._Lal8_1.TabIndex = 378
        Me._Lal8_2.BackColor = System.Drawing.SystemColors.Window
        Me._Lal8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Lal8_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Lal8_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lal8.SetIndex(Me._Lal8_2, CType(2, Short))
        Me._Lal8_2.Location = New System.Drawing.Point(1280, 650)
        Me._Lal8_2.Name = "_Lal8_2"
        Me._Lal8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Lal8_2.Size = New System.Drawing.Size(395, 41)
        Me._Lal8_2.TabIndex = 377
        Me._Frame1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Frame1_0.Controls.Add(Me._m1_5)
        Me._Frame1_0.Controls.Add(Me._m1_4)
        Me._Frame1_0.Controls.Add(Me._m1_3)
        Me._Frame1_0.Controls.Add(Me._m1_2)
        Me._Frame1_0.Controls.Add(Me._m1_1)
        Me._Frame1_0.Controls.Add(Me._m1_0)
        Me._Frame1_0.Controls.Add(Me._m1_6)
        Me._Frame1_0.Controls.Add(Me._m1_7)
        Me._Frame1_0.Controls.Add(Me._m1_8)
        Me._Frame1_0.Controls.Add(Me._m1_9)
        Me._Frame1_0.Controls.Add(Me._m1_10)
        Me._Frame1_0.Controls.Add(Me._m1_11)
        Me._Frame1_0.Controls.Add(Me._m1_12)
        Me._Frame1_0.Controls.Add(Me._m1_13)
        Me._Frame1_0.Controls.Add(Me._m1_14)
        Me._Frame1_0.Controls.Add(Me._m1_15)
        Me._Frame1_0.Controls.Add(Me._m1_16)
        Me._Frame1_0.Controls.Add(Me._m1_17)
        Me._Frame1_0.Controls.Add(Me._m1_18)
        Me._Frame1_0.Controls.Add(Me._m1_19)
        Me._Frame1_0.Controls.Add(Me._m1_20)
        Me._Frame1_0.Controls.Add(Me._m1_21)
        Me._Frame1_0.Controls.Add(Me._m1_22)
        Me._Frame1_0.Controls.Add(Me._m1_23)
        Me._Frame1_0.Controls.Add(Me._m1_24)
        Me._Frame1_0.Controls.Add(Me._m1_25)
        Me._Frame1_0.Controls.Add(Me._m1_26)
        Me._Frame1_0.Controls.Add(Me._m1_27)
        Me._Frame1_0.Controls.Add(Me._m1_28)
        Me._Frame1_0.Controls.Add(Me._m1_29)
        Me._Frame1_0.Controls.Add(Me._m1_30)
        Me._Frame1_0.Controls.Add(Me._m1_31)
        Me._Frame1_0.Controls.Add(Me._m1_32)
        Me._Frame1_0.Controls.Add(Me._m1_33)
        Me._Frame1_0.Controls.Add(Me._m1_34)
        Me._Frame1_0.Controls.Add(Me._m1_35)
        Me._Frame1_0.Controls.Add(Me._m1_36)
        Me._Frame1_0.Controls.Add(Me._m1_37)
        Me._Frame1_0.Controls.Add(Me._m1_38)
        Me._Frame1_0.Controls.Add(Me._m1_39)
        Me._Frame1_0.Controls.Add(Me._m1_40)
        Me._Frame1_0.Controls.Add(Me._m1_41)
        Me._Frame1_0.Controls.Add(Me._m1_42)
        Me._Frame1_0.Controls.Add(Me._m1_43)
        Me._Frame1_0.Controls.Add(Me._m1_44)
        Me._Frame1_0.Controls.Add(Me._m1_45)
        Me._Frame1_0.Controls.Add(Me._m1_46)
        Me._Frame1_0.Controls.Add(Me._m1_47)
        Me._Frame1_0.Controls.Add(Me._m1_48)
        Me._Frame1_0.Controls.Add(Me._m1_49)
        Me._Frame1_0.Controls.Add(Me._m1_50)
        Me._Frame1_0.Controls.Add(Me._m1_51)
        Me._Frame1_0.Controls.Add(Me._m1_52)
        Me._Frame1_0.Controls.Add(Me._m1_53)
        Me._Frame1_0.Controls.Add(Me._m1_54)
        Me._Frame1_0.Controls.Add(Me._m1_55)
        Me._Frame1_0.Controls.Add(Me._m1_56)
        Me._Frame1_0.Controls.Add(Me._m1_57)
        Me._Frame1_0.Controls.Add(Me._m1_58)
        Me._Frame1_0.Controls.Add(Me._m1_59)
        Me._Frame1_0.Controls.Add(Me._m1_60)
        Me._Frame1_0.Controls.Add(Me._m1_61)
        Me._Frame1_0.Controls.Add(Me._m1_62)
        Me._Frame1_0.Controls.Add(Me._m1_63)
        Me._Frame1_0.Controls.Add(Me._m1_64)
        Me._Frame1_0.Controls.Add(Me._m1_65)
        Me._Frame1_0.Controls.Add(Me._m1_66)
        Me._Frame1_0.Controls.Add(Me._m1_67)
        Me._Frame1_0.Controls.Add(Me._m1_68)
        Me._Frame1_0.Controls.Add(Me._m1_69)
        Me._Frame1_0.Controls.Add(Me._m1_70)
        Me._Frame1_0.Controls.Add(Me._m1_71)
        Me._Frame1_0.Controls.Add(Me._m1_72)
        Me._Frame1_0.Controls.Add(Me._m1_73)
        Me._Frame1_0.Controls.Add(Me._m1_74)
        Me._Frame1_0.Controls.Add(Me._m1_75)
        Me._Frame1_0.Controls.Add(Me._m1_76)
        Me._Frame1_0.Controls.Add(Me._m1_77)
        Me._Frame1_0.Controls.Add(Me._m1_78)
        Me._Frame1_0.Controls.Add(Me._m1_79)
        Me._Frame1_0.Controls.Add(Me._m1_80)
        Me._Frame1_0.Controls.Add(Me._m1_81)
        Me._Frame1_0.Controls.Add(Me._m1_82)
        Me._Frame1_0.Controls.Add(Me._m1_83)
        Me._Frame1_0.Controls.Add(Me._m1_84)
        Me._Frame1_0.Controls.Add(Me._m1_85)
        Me._Frame1_0.Controls.Add(Me._m1_86)
        Me._Frame1_0.Controls.Add(Me._m1_87)
        Me._Frame1_0.Controls.Add(Me._m1_88)
        Me._Frame1_0.Controls.Add(Me._m1_89)
        Me._Frame1_0.Controls.Add(Me._m1_90)
        Me._Frame1_0.Controls.Add(Me._m1_91)
        Me._Frame1_0.Controls.Add(Me._m1_92)
        Me._Frame1_0.Controls.Add(Me._m1_93)
        Me._Frame1_0.Controls.Add(Me._m1_94)
        Me._Frame1_0.Controls.Add(Me._m1_95)
        Me._Frame1_0.Controls.Add(Me._m1_96)
        Me._Frame1_0.Controls.Add(Me._m1_97)
        Me._Frame1_0.Controls.Add(Me._m1_98)
        Me._Frame1_0.Controls.Add(Me._m1_99)
        Me._Frame1_0.Controls.Add(Me._x11_0)
        Me._Frame1_0.Controls.Add(Me._x11_1)
        Me._Frame1_0.Controls.Add(Me._x11_2)
        Me._Frame1_0.Controls.Add(Me._x11_3)
        Me._Frame1_0.Controls.Add(Me._x11_4)
        Me._Frame1_0.Controls.Add(Me._x11_5)
        Me._Frame1_0.Controls.Add(Me._x11_6)
        Me._Frame1_0.Controls.Add(Me._x11_7)
        Me._Frame1_0.Controls.Add(Me._x11_8)
        Me._Frame1_0.Controls.Add(Me._x11_9)
        Me._Frame1_0.Controls.Add(Me.Line1)
        Me._Frame1_0.Controls.Add(Me.Line2)
        Me._Frame1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame1_0.ForeColor = System.Drawing.Color.Red
        Me.Frame1.SetIndex(Me._Frame1_0, CType(0, Short))
        Me._Frame1_0.Location = New System.Drawing.Point(2099, 113)
        Me._Frame1_0.Name = "_Frame1_0"
        Me._Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_0.Size = New System.Drawing.Size(434, 296)
        Me._Frame1_0.TabIndex = 11
        Me._Frame1_0.TabStop = False
        Me._Frame1_0.Text = "Matrix 1"
        Me._m1_5.AcceptsReturn = True
        Me._m1_5.BackColor = System.Drawing.SystemColors.Window
        Me._m1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_5, CType(5, Short))
        Me._m1_5.Location = New System.Drawing.Point(27, 384)
        Me._m1_5.MaxLength = 0
        Me._m1_5.Name = "_m1_5"
        Me._m1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_5.Size = New System.Drawing.Size(104, 44)
        Me._m1_5.TabIndex = 121
        Me._m1_5.Visible = False
        Me._m1_4.AcceptsReturn = True
        Me._m1_4.BackColor = System.Drawing.SystemColors.Window
        Me._m1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_4, CType(4, Short))
        Me._m1_4.Location = New System.Drawing.Point(27, 319)
        Me._m1_4.MaxLength = 0
        Me._m1_4.Name = "_m1_4"
        Me._m1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_4.Size = New System.Drawing.Size(104, 44)
        Me._m1_4.TabIndex = 120
        Me._m1_4.Visible = False
        Me._m1_3.AcceptsReturn = True
        Me._m1_3.BackColor = System.Drawing.SystemColors.Window
        Me._m1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_3, CType(3, Short))
        Me._m1_3.Location = New System.Drawing.Point(27, 257)
        Me._m1_3.MaxLength = 0
        Me._m1_3.Name = "_m1_3"
        Me._m1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_3.Size = New System.Drawing.Size(104, 44)
        Me._m1_3.TabIndex = 119
        Me._m1_3.Visible = False
        Me._m1_2.AcceptsReturn = True
        Me._m1_2.BackColor = System.Drawing.SystemColors.Window
        Me._m1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_2, CType(2, Short))
        Me._m1_2.Location = New System.Drawing.Point(27, 194)
        Me._m1_2.MaxLength = 0
        Me._m1_2.Name = "_m1_2"
        Me._m1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_2.Size = New System.Drawing.Size(104, 44)
        Me._m1_2.TabIndex = 118
        Me._m1_2.Visible = False
        Me._m1_1.AcceptsReturn = True
        Me._m1_1.BackColor = System.Drawing.SystemColors.Window
        Me._m1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_1, CType(1, Short))
        Me._m1_1.Location = New System.Drawing.Point(27, 127)
        Me._m1_1.MaxLength = 0
        Me._m1_1.Name = "_m1_1"
        Me._m1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_1.Size = New System.Drawing.Size(104, 44)
        Me._m1_1.TabIndex = 117
        Me._m1_1.Visible = False
        Me._m1_0.AcceptsReturn = True
        Me._m1_0.BackColor = System.Drawing.SystemColors.Window
        Me._m1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_0, CType(0, Short))
        Me._m1_0.Location = New System.Drawing.Point(27, 65)
        Me._m1_0.MaxLength = 0
        Me._m1_0.Name = "_m1_0"
        Me._m1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_0.Size = New System.Drawing.Size(104, 44)
        Me._m1_0.TabIndex = 116
        Me._m1_0.Visible = False
        Me._m1_6.AcceptsReturn = True
        Me._m1_6.BackColor = System.Drawing.SystemColors.Window
        Me._m1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_6, CType(6, Short))
        Me._m1_6.Location = New System.Drawing.Point(27, 446)
        Me._m1_6.MaxLength = 0
        Me._m1_6.Name = "_m1_6"
        Me._m1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_6.Size = New System.Drawing.Size(104, 44)
        Me._m1_6.TabIndex = 115
        Me._m1_6.Visible = False
        Me._m1_7.AcceptsReturn = True
        Me._m1_7.BackColor = System.Drawing.SystemColors.Window
        Me._m1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_7, CType(7, Short))
        Me._m1_7.Location = New System.Drawing.Point(27, 513)
        Me._m1_7.MaxLength = 0
        Me._m1_7.Name = "_m1_7"
        Me._m1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_7.Size = New System.Drawing.Size(104, 44)
        Me._m1_7.TabIndex = 114
        Me._m1_7.Visible = False
        Me._m1_8.AcceptsReturn = True
        Me._m1_8.BackColor = System.Drawing.SystemColors.Window
        Me._m1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_8, CType(8, Short))
        Me._m1_8.Location = New System.Drawing.Point(27, 576)
        Me._m1_8.MaxLength = 0
        Me._m1_8.Name = "_m1_8"
        Me._m1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_8.Size = New System.Drawing.Size(104, 44)
        Me._m1_8.TabIndex = 113
        Me._m1_8.Visible = False
        Me._m1_9.AcceptsReturn = True
        Me._m1_9.BackColor = System.Drawing.SystemColors.Window
        Me._m1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_9, CType(9, Short))
        Me._m1_9.Location = New System.Drawing.Point(27, 638)
        Me._m1_9.MaxLength = 0
        Me._m1_9.Name = "_m1_9"
        Me._m1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_9.Size = New System.Drawing.Size(104, 44)
        Me._m1_9.TabIndex = 112
        Me._m1_9.Visible = False
        Me._m1_10.AcceptsReturn = True
        Me._m1_10.BackColor = System.Drawing.SystemColors.Window
        Me._m1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_10, CType(10, Short))
        Me._m1_10.Location = New System.Drawing.Point(139, 65)
        Me._m1_10.MaxLength = 0
        Me._m1_10.Name = "_m1_10"
        Me._m1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_10.Size = New System.Drawing.Size(104, 44)
        Me._m1_10.TabIndex = 111
        Me._m1_10.Visible = False
        Me._m1_11.AcceptsReturn = True
        Me._m1_11.BackColor = System.Drawing.SystemColors.Window
        Me._m1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_11, CType(11, Short))
        Me._m1_11.Location = New System.Drawing.Point(139, 127)
        Me._m1_11.MaxLength = 0
        Me._m1_11.Name = "_m1_11"
        Me._m1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_11.Size = New System.Drawing.Size(104, 44)
        Me._m1_11.TabIndex = 110
        Me._m1_11.Visible = False
        Me._m1_12.AcceptsReturn = True
        Me._m1_12.BackColor = System.Drawing.SystemColors.Window
        Me._m1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_12, CType(12, Short))
        Me._m1_12.Location = New System.Drawing.Point(139, 194)
        Me._m1_12.MaxLength = 0
        Me._m1_12.Name = "_m1_12"
        Me._m1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_12.Size = New System.Drawing.Size(104, 44)
        Me._m1_12.TabIndex = 109
        Me._m1_12.Visible = False
        Me._m1_13.AcceptsReturn = True
        Me._m1_13.BackColor = System.Drawing.SystemColors.Window
        Me._m1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_13, CType(13, Short))
        Me._m1_13.Location = New System.Drawing.Point(139, 257)
        Me._m1_13.MaxLength = 0
        Me._m1_13.Name = "_m1_13"
        Me._m1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_13.Size = New System.Drawing.Size(104, 44)
        Me._m1_13.TabIndex = 108
        Me._m1_13.Visible = False
        Me._m1_14.AcceptsReturn = True
        Me._m1_14.BackColor = System.Drawing.SystemColors.Window
        Me._m1_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_14, CType(14, Short))
        Me._m1_14.Location = New System.Drawing.Point(139, 319)
        Me._m1_14.MaxLength = 0
        Me._m1_14.Name = "_m1_14"
        Me._m1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_14.Size = New System.Drawing.Size(104, 44)
        Me._m1_14.TabIndex = 107
        Me._m1_14.Visible = False
        Me._m1_15.AcceptsReturn = True
        Me._m1_15.BackColor = System.Drawing.SystemColors.Window
        Me._m1_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_15, CType(15, Short))
        Me._m1_15.Location = New System.Drawing.Point(139, 384)
        Me._m1_15.MaxLength = 0
        Me._m1_15.Name = "_m1_15"
        Me._m1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_15.Size = New System.Drawing.Size(104, 44)
        Me._m1_15.TabIndex = 106
        Me._m1_15.Visible = False
        Me._m1_16.AcceptsReturn = True
        Me._m1_16.BackColor = System.Drawing.SystemColors.Window
        Me._m1_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_16, CType(16, Short))
        Me._m1_16.Location = New System.Drawing.Point(139, 446)
        Me._m1_16.MaxLength = 0
        Me._m1_16.Name = "_m1_16"
        Me._m1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_16.Size = New System.Drawing.Size(104, 44)
        Me._m1_16.TabIndex = 105
        Me._m1_16.Visible = False
        Me._m1_17.AcceptsReturn = True
        Me._m1_17.BackColor = System.Drawing.SystemColors.Window
        Me._m1_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_17, CType(17, Short))
        Me._m1_17.Location = New System.Drawing.Point(139, 513)
        Me._m1_17.MaxLength = 0
        Me._m1_17.Name = "_m1_17"
        Me._m1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_17.Size = New System.Drawing.Size(104, 44)
        Me._m1_17.TabIndex = 104
        Me._m1_17.Visible = False
        Me._m1_18.AcceptsReturn = True
        Me._m1_18.BackColor = System.Drawing.SystemColors.Window
        Me._m1_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_18, CType(18, Short))
        Me._m1_18.Location = New System.Drawing.Point(139, 576)
        Me._m1_18.MaxLength = 0
        Me._m1_18.Name = "_m1_18"
        Me._m1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_18.Size = New System.Drawing.Size(104, 44)
        Me._m1_18.TabIndex = 103
        Me._m1_18.Visible = False
        Me._m1_19.AcceptsReturn = True
        Me._m1_19.BackColor = System.Drawing.SystemColors.Window
        Me._m1_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_19, CType(19, Short))
        Me._m1_19.Location = New System.Drawing.Point(139, 638)
        Me._m1_19.MaxLength = 0
        Me._m1_19.Name = "_m1_19"
        Me._m1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_19.Size = New System.Drawing.Size(104, 44)
        Me._m1_19.TabIndex = 102
        Me._m1_19.Visible = False
        Me._m1_20.AcceptsReturn = True
        Me._m1_20.BackColor = System.Drawing.SystemColors.Window
        Me._m1_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_20, CType(20, Short))
        Me._m1_20.Location = New System.Drawing.Point(251, 65)
        Me._m1_20.MaxLength = 0
        Me._m1_20.Name = "_m1_20"
        Me._m1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_20.Size = New System.Drawing.Size(104, 44)
        Me._m1_20.TabIndex = 101
        Me._m1_20.Visible = False
        Me._m1_21.AcceptsReturn = True
        Me._m1_21.BackColor = System.Drawing.SystemColors.Window
        Me._m1_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_21, CType(21, Short))
        Me._m1_21.Location = New System.Drawing.Point(251, 127)
        Me._m1_21.MaxLength = 0
        Me._m1_21.Name = "_m1_21"
        Me._m1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_21.Size = New System.Drawing.Size(104, 44)
        Me._m1_21.TabIndex = 100
        Me._m1_21.Visible = False
        Me._m1_22.AcceptsReturn = True
        Me._m1_22.BackColor = System.Drawing.SystemColors.Window
        Me._m1_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_22, CType(22, Short))
        Me._m1_22.Location = New System.Drawing.Point(251, 194)
        Me._m1_22.MaxLength = 0
        Me._m1_22.Name = "_m1_22"
        Me._m1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_22.Size = New System.Drawing.Size(104, 44)
        Me._m1_22.TabIndex = 99
        Me._m1_22.Visible = False
        Me._m1_23.AcceptsReturn = True
        Me._m1_23.BackColor = System.Drawing.SystemColors.Window
        Me._m1_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_23, CType(23, Short))
        Me._m1_23.Location = New System.Drawing.Point(251, 257)
        Me._m1_23.MaxLength = 0
        Me._m1_23.Name = "_m1_23"
        Me._m1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_23.Size = New System.Drawing.Size(104, 44)
        Me._m1_23.TabIndex = 98
        Me._m1_23.Visible = False
        Me._m1_24.AcceptsReturn = True
        Me._m1_24.BackColor = System.Drawing.SystemColors.Window
        Me._m1_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_24, CType(24, Short))
        Me._m1_24.Location = New System.Drawing.Point(251, 319)
        Me._m1_24.MaxLength = 0
        Me._m1_24.Name = "_m1_24"
        Me._m1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_24.Size = New System.Drawing.Size(104, 44)
        Me._m1_24.TabIndex = 97
        Me._m1_24.Visible = False
        Me._m1_25.AcceptsReturn = True
        Me._m1_25.BackColor = System.Drawing.SystemColors.Window
        Me._m1_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_25, CType(25, Short))
        Me._m1_25.Location = New System.Drawing.Point(251, 384)
        Me._m1_25.MaxLength = 0
        Me._m1_25.Name = "_m1_25"
        Me._m1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_25.Size = New System.Drawing.Size(104, 44)
        Me._m1_25.TabIndex = 96
        Me._m1_25.Visible = False
        Me._m1_26.AcceptsReturn = True
        Me._m1_26.BackColor = System.Drawing.SystemColors.Window
        Me._m1_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_26, CType(26, Short))
        Me._m1_26.Location = New System.Drawing.Point(251, 446)
        Me._m1_26.MaxLength = 0
        Me._m1_26.Name = "_m1_26"
        Me._m1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_26.Size = New System.Drawing.Size(104, 44)
        Me._m1_26.TabIndex = 95
        Me._m1_26.Visible = False
        Me._m1_27.AcceptsReturn = True
        Me._m1_27.BackColor = System.Drawing.SystemColors.Window
        Me._m1_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_27, CType(27, Short))
        Me._m1_27.Location = New System.Drawing.Point(251, 513)
        Me._m1_27.MaxLength = 0
        Me._m1_27.Name = "_m1_27"
        Me._m1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_27.Size = New System.Drawing.Size(104, 44)
        Me._m1_27.TabIndex = 94
        Me._m1_27.Visible = False
        Me._m1_28.AcceptsReturn = True
        Me._m1_28.BackColor = System.Drawing.SystemColors.Window
        Me._m1_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_28, CType(28, Short))
        Me._m1_28.Location = New System.Drawing.Point(251, 576)
        Me._m1_28.MaxLength = 0
        Me._m1_28.Name = "_m1_28"
        Me._m1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_28.Size = New System.Drawing.Size(104, 44)
        Me._m1_28.TabIndex = 93
        Me._m1_28.Visible = False
        Me._m1_29.AcceptsReturn = True
        Me._m1_29.BackColor = System.Drawing.SystemColors.Window
        Me._m1_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_29, CType(29, Short))
        Me._m1_29.Location = New System.Drawing.Point(251, 638)
        Me._m1_29.MaxLength = 0
        Me._m1_29.Name = "_m1_29"
        Me._m1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_29.Size = New System.Drawing.Size(104, 44)
        Me._m1_29.TabIndex = 92
        Me._m1_29.Visible = False
        Me._m1_30.AcceptsReturn = True
        Me._m1_30.BackColor = System.Drawing.SystemColors.Window
        Me._m1_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_30, CType(30, Short))
        Me._m1_30.Location = New System.Drawing.Point(363, 65)
        Me._m1_30.MaxLength = 0
        Me._m1_30.Name = "_m1_30"
        Me._m1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_30.Size = New System.Drawing.Size(96, 44)
        Me._m1_30.TabIndex = 91
        Me._m1_30.Visible = False
        Me._m1_31.AcceptsReturn = True
        Me._m1_31.BackColor = System.Drawing.SystemColors.Window
        Me._m1_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_31, CType(31, Short))
        Me._m1_31.Location = New System.Drawing.Point(363, 127)
        Me._m1_31.MaxLength = 0
        Me._m1_31.Name = "_m1_31"
        Me._m1_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_31.Size = New System.Drawing.Size(96, 44)
        Me._m1_31.TabIndex = 90
        Me._m1_31.Visible = False
        Me._m1_32.AcceptsReturn = True
        Me._m1_32.BackColor = System.Drawing.SystemColors.Window
        Me._m1_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_32, CType(32, Short))
        Me._m1_32.Location = New System.Drawing.Point(363, 194)
        Me._m1_32.MaxLength = 0
        Me._m1_32.Name = "_m1_32"
        Me._m1_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_32.Size = New System.Drawing.Size(96, 44)
        Me._m1_32.TabIndex = 89
        Me._m1_32.Visible = False
        Me._m1_33.AcceptsReturn = True
        Me._m1_33.BackColor = System.Drawing.SystemColors.Window
        Me._m1_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_33, CType(33, Short))
        Me._m1_33.Location = New System.Drawing.Point(363, 257)
        Me._m1_33.MaxLength = 0
        Me._m1_33.Name = "_m1_33"
        Me._m1_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_33.Size = New System.Drawing.Size(96, 44)
        Me._m1_33.TabIndex = 88
        Me._m1_33.Visible = False
        Me._m1_34.AcceptsReturn = True
        Me._m1_34.BackColor = System.Drawing.SystemColors.Window
        Me._m1_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_34, CType(34, Short))
        Me._m1_34.Location = New System.Drawing.Point(363, 319)
        Me._m1_34.MaxLength = 0
        Me._m1_34.Name = "_m1_34"
        Me._m1_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_34.Size = New System.Drawing.Size(96, 44)
        Me._m1_34.TabIndex = 87
    End Sub
#End Region
End Class
