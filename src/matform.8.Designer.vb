Partial Class matform
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'rmat
        '
        rmat.UseVisualStyleBackColor = False
        '
        'dmat
        '
        dmat.AcceptsReturn = True
        dmat.BackColor = System.Drawing.SystemColors.Window
        dmat.Cursor = System.Windows.Forms.Cursors.IBeam
        dmat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dmat.ForeColor = System.Drawing.SystemColors.WindowText
        dmat.Location = New System.Drawing.Point(269, 69)
        dmat.MaxLength = 0
        dmat.Name = "dmat"
        dmat.RightToLeft = System.Windows.Forms.RightToLeft.No
        dmat.Size = New System.Drawing.Size(99, 44)
        dmat.TabIndex = 127
        dmat.Text = "1"
        '
        'amat
        '
        amat.AcceptsReturn = True
        amat.BackColor = System.Drawing.SystemColors.Window
        amat.Cursor = System.Windows.Forms.Cursors.IBeam
        amat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        amat.ForeColor = System.Drawing.SystemColors.WindowText
        amat.Location = New System.Drawing.Point(261, 180)
        amat.MaxLength = 0
        amat.Name = "amat"
        amat.RightToLeft = System.Windows.Forms.RightToLeft.No
        amat.Size = New System.Drawing.Size(102, 49)
        amat.TabIndex = 126
        amat.Text = ".5"
        '
        'rant
        '
        rant.BackColor = System.Drawing.SystemColors.Control
        rant.Cursor = System.Windows.Forms.Cursors.Default
        rant.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rant.ForeColor = System.Drawing.SystemColors.ControlText
        rant.Location = New System.Drawing.Point(1125, 42)
        rant.Name = "rant"
        rant.RightToLeft = System.Windows.Forms.RightToLeft.No
        rant.Size = New System.Drawing.Size(200, 85)
        rant.TabIndex = 125
        rant.Text = "&Ranti"
        rant.UseVisualStyleBackColor = False
        '
        'rflex
        '
        rflex.BackColor = System.Drawing.SystemColors.Control
        rflex.Cursor = System.Windows.Forms.Cursors.Default
        rflex.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rflex.ForeColor = System.Drawing.SystemColors.ControlText
        rflex.Location = New System.Drawing.Point(1499, 153)
        rflex.Name = "rflex"
        rflex.RightToLeft = System.Windows.Forms.RightToLeft.No
        rflex.Size = New System.Drawing.Size(210, 83)
        rflex.TabIndex = 124
        rflex.Text = "R&flex"
        rflex.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Label2.BackColor = System.Drawing.SystemColors.Control
        Label2.Cursor = System.Windows.Forms.Cursors.Default
        Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Blue
        Label2.Location = New System.Drawing.Point(629, 148)
        Label2.Name = "Label2"
        Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label2.Size = New System.Drawing.Size(390, 90)
        Label2.TabIndex = 134
        Label2.Text = "Rotation about origin clockwise"
        '
        'Label6
        '
        Label6.BackColor = System.Drawing.SystemColors.Control
        Label6.Cursor = System.Windows.Forms.Cursors.Default
        Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Blue
        Label6.Location = New System.Drawing.Point(1485, 51)
        Label6.Name = "Label6"
        Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label6.Size = New System.Drawing.Size(310, 111)
        Label6.TabIndex = 132
        Label6.Text = "Reflection in y=mx"
        '
        'Label7
        '
        Label7.BackColor = System.Drawing.SystemColors.Control
        Label7.Cursor = System.Windows.Forms.Cursors.Default
        Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.Location = New System.Drawing.Point(21, 58)
        Label7.Name = "Label7"
        Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label7.Size = New System.Drawing.Size(232, 102)
        Label7.TabIndex = 131
        Label7.Text = "Diangnal Matrix"
        '
        'Label8
        '
        Label8.BackColor = System.Drawing.SystemColors.Control
        Label8.Cursor = System.Windows.Forms.Cursors.Default
        Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Blue
        Label8.Location = New System.Drawing.Point(13, 171)
        Label8.Name = "Label8"
        Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label8.Size = New System.Drawing.Size(200, 67)
        Label8.TabIndex = 130
        Label8.Text = "Angle"
        '
        'Label5
        '
        Label5.BackColor = System.Drawing.SystemColors.Control
        Label5.Cursor = System.Windows.Forms.Cursors.Default
        Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Blue
        Label5.Location = New System.Drawing.Point(691, 682)
        Label5.Name = "Label5"
        Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label5.Size = New System.Drawing.Size(450, 104)
        Label5.TabIndex = 133
        Label5.Text = "Rotaion about origin anticlockwise "
        '
        'Frame2
        '
        Frame2.BackColor = System.Drawing.SystemColors.Window
        Frame2.Controls.Add(matadd)
        Frame2.Controls.Add(matmult)
        Frame2.Controls.Add(matsub)
        Frame2.Controls.Add(t1)
        Frame2.Controls.Add(t2)
        Frame2.Controls.Add(ncol)
        Frame2.Controls.Add(mapply)
        Frame2.Controls.Add(_smat_0)
        Frame2.Controls.Add(_smat_1)
        Frame2.Controls.Add(_smat_2)
        Frame2.Controls.Add(_smat_3)
        Frame2.Controls.Add(_smat_4)
        Frame2.Controls.Add(_smat_5)
        Frame2.Controls.Add(_smat_6)
        Frame2.Controls.Add(_smat_7)
        Frame2.Controls.Add(_smat_8)
        Frame2.Controls.Add(_smat_9)
        Frame2.Controls.Add(_smat_10)
        Frame2.Controls.Add(_smat_11)
        Frame2.Controls.Add(_smat_12)
        Frame2.Controls.Add(_smat_13)
        Frame2.Controls.Add(_smat_14)
        Frame2.Controls.Add(_smat_15)
        Frame2.Controls.Add(_smat_16)
        Frame2.Controls.Add(_smat_17)
        Frame2.Controls.Add(_smat_18)
        Frame2.Controls.Add(_smat_19)
        Frame2.Controls.Add(_smat_20)
        Frame2.Controls.Add(_smat_21)
        Frame2.Controls.Add(_smat_22)
        Frame2.Controls.Add(_smat_23)
        Frame2.Controls.Add(_smat_24)
        Frame2.Controls.Add(_smat_25)
        Frame2.Controls.Add(_smat_26)
        Frame2.Controls.Add(_smat_27)
        Frame2.Controls.Add(_smat_28)
        Frame2.Controls.Add(_smat_29)
        Frame2.Controls.Add(_smat_30)
        Frame2.Controls.Add(_smat_31)
        Frame2.Controls.Add(_smat_32)
        Frame2.Controls.Add(_smat_33)
        Frame2.Controls.Add(_smat_34)
        Frame2.Controls.Add(_smat_35)
        Frame2.Controls.Add(_smat_36)
        Frame2.Controls.Add(_smat_37)
        Frame2.Controls.Add(_smat_38)
        Frame2.Controls.Add(_smat_39)
        Frame2.Controls.Add(_smat_40)
        Frame2.Controls.Add(_smat_41)
        Frame2.Controls.Add(_smat_42)
        Frame2.Controls.Add(_smat_43)
        Frame2.Controls.Add(_smat_44)
        Frame2.Controls.Add(_smat_45)
        Frame2.Controls.Add(_smat_46)
        Frame2.Controls.Add(_smat_47)
        Frame2.Controls.Add(_smat_48)
        Frame2.Controls.Add(_smat_49)
        Frame2.Controls.Add(_smat_50)
        Frame2.Controls.Add(_smat_51)
        Frame2.Controls.Add(_smat_52)
        Frame2.Controls.Add(_smat_53)
        Frame2.Controls.Add(_smat_54)
        Frame2.Controls.Add(_smat_55)
        Frame2.Controls.Add(_smat_56)
        Frame2.Controls.Add(_smat_57)
        Frame2.Controls.Add(_smat_58)
        Frame2.Controls.Add(_smat_59)
        Frame2.Controls.Add(_smat_60)
        Frame2.Controls.Add(_smat_61)
        Frame2.Controls.Add(_smat_62)
        Frame2.Controls.Add(_smat_63)
        Frame2.Controls.Add(_smat_64)
        Frame2.Controls.Add(_smat_65)
        Frame2.Controls.Add(_smat_66)
        Frame2.Controls.Add(_smat_67)
        Frame2.Controls.Add(_smat_68)
        Frame2.Controls.Add(_smat_69)
        Frame2.Controls.Add(_smat_70)
        Frame2.Controls.Add(_smat_71)
        Frame2.Controls.Add(_smat_72)
        Frame2.Controls.Add(_smat_73)
        Frame2.Controls.Add(_smat_74)
        Frame2.Controls.Add(_smat_75)
        Frame2.Controls.Add(_smat_76)
        Frame2.Controls.Add(_smat_77)
        Frame2.Controls.Add(_smat_78)
        Frame2.Controls.Add(_smat_79)
        Frame2.Controls.Add(_smat_80)
        Frame2.Controls.Add(_smat_81)
        Frame2.Controls.Add(_smat_82)
        Frame2.Controls.Add(_smat_83)
        Frame2.Controls.Add(_smat_84)
        Frame2.Controls.Add(_smat_85)
        Frame2.Controls.Add(_smat_86)
        Frame2.Controls.Add(_smat_87)
        Frame2.Controls.Add(_smat_88)
        Frame2.Controls.Add(_smat_89)
        Frame2.Controls.Add(_smat_90)
        Frame2.Controls.Add(_smat_91)
        Frame2.Controls.Add(_smat_92)
        Frame2.Controls.Add(_smat_93)
        Frame2.Controls.Add(_smat_94)
        Frame2.Controls.Add(_smat_95)
        Frame2.Controls.Add(_smat_96)
        Frame2.Controls.Add(_smat_97)
        Frame2.Controls.Add(_smat_98)
        Frame2.Controls.Add(_smat_99)
        Frame2.Controls.Add(_mans_0)
        Frame2.Controls.Add(_mans_1)
        Frame2.Controls.Add(_mans_2)
        Frame2.Controls.Add(_mans_3)
        Frame2.Controls.Add(_mans_4)
        Frame2.Controls.Add(_mans_5)
        Frame2.Controls.Add(_mans_6)
        Frame2.Controls.Add(_mans_7)
        Frame2.Controls.Add(_mans_8)
        Frame2.Controls.Add(_mans_9)
        Frame2.Controls.Add(Label9)
        Frame2.Controls.Add(Label10)
        Frame2.Controls.Add(Label11)
        Frame2.Controls.Add(Label12)
        Frame2.Controls.Add(Frame8)
        Frame2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Frame2.ForeColor = System.Drawing.Color.Red
        Frame2.Location = New System.Drawing.Point(27, 569)
        Frame2.Name = "Frame2"
        Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Frame2.Size = New System.Drawing.Size(2584, 1094)
        Frame2.TabIndex = 235
        Frame2.TabStop = False
        Frame2.Text = "Solution Matrix"
        '
        'matadd
        '
        matadd.BackColor = System.Drawing.SystemColors.Control
        matadd.Cursor = System.Windows.Forms.Cursors.Default
        matadd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        matadd.ForeColor = System.Drawing.SystemColors.ControlText
        matadd.Location = New System.Drawing.Point(579, 224)
        matadd.Name = "matadd"
        matadd.RightToLeft = System.Windows.Forms.RightToLeft.No
        matadd.Size = New System.Drawing.Size(288, 93)
        matadd.TabIndex = 244
        matadd.Text = "&Addition"
        matadd.UseVisualStyleBackColor = False
        '
        'matmult
        '
        matmult.BackColor = System.Drawing.SystemColors.Control
        matmult.Cursor = System.Windows.Forms.Cursors.Default
        matmult.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        matmult.ForeColor = System.Drawing.SystemColors.ControlText
        matmult.Location = New System.Drawing.Point(579, 324)
        matmult.Name = "matmult"
        matmult.RightToLeft = System.Windows.Forms.RightToLeft.No
        matmult.Size = New System.Drawing.Size(288, 88)
        matmult.TabIndex = 243
        matmult.Text = "&Multiply"
        matmult.UseVisualStyleBackColor = False
        '
        'matsub
        '
        matsub.BackColor = System.Drawing.SystemColors.Control
        matsub.Cursor = System.Windows.Forms.Cursors.Default
        matsub.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        matsub.ForeColor = System.Drawing.SystemColors.ControlText
        matsub.Location = New System.Drawing.Point(579, 423)
        matsub.Name = "matsub"
        matsub.RightToLeft = System.Windows.Forms.RightToLeft.No
        matsub.Size = New System.Drawing.Size(288, 90)
        matsub.TabIndex = 242
        matsub.Text = "&Subtract"
        matsub.UseVisualStyleBackColor = False
        '
        't1
        '
        t1.BackColor = System.Drawing.SystemColors.Control
        t1.Cursor = System.Windows.Forms.Cursors.Default
        t1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        t1.ForeColor = System.Drawing.SystemColors.ControlText
        t1.Location = New System.Drawing.Point(579, 523)
        t1.Name = "t1"
        t1.RightToLeft = System.Windows.Forms.RightToLeft.No
        t1.Size = New System.Drawing.Size(288, 90)
        t1.TabIndex = 241
        t1.Text = "&Transpose 1"
        t1.UseVisualStyleBackColor = False
        '
        't2
        '
        t2.BackColor = System.Drawing.SystemColors.Control
        t2.Cursor = System.Windows.Forms.Cursors.Default
        t2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        t2.ForeColor = System.Drawing.SystemColors.ControlText
        t2.Location = New System.Drawing.Point(581, 620)
        t2.Name = "t2"
        t2.RightToLeft = System.Windows.Forms.RightToLeft.No
        t2.Size = New System.Drawing.Size(288, 88)
        t2.TabIndex = 240
        t2.Text = "T&ranspose 2"
        t2.UseVisualStyleBackColor = False
        '
        'ncol
        '
        ncol.AcceptsReturn = True
        ncol.BackColor = System.Drawing.SystemColors.Window
        ncol.Cursor = System.Windows.Forms.Cursors.IBeam
        ncol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ncol.ForeColor = System.Drawing.SystemColors.WindowText
        ncol.Location = New System.Drawing.Point(576, 111)
        ncol.MaxLength = 0
        ncol.Name = "ncol"
        ncol.RightToLeft = System.Windows.Forms.RightToLeft.No
        ncol.Size = New System.Drawing.Size(91, 49)
        ncol.TabIndex = 238
        ncol.Text = "1"
        '
        'mapply
        '
        mapply.BackColor = System.Drawing.SystemColors.Control
        mapply.Cursor = System.Windows.Forms.Cursors.Default
        mapply.Enabled = False
        mapply.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        mapply.ForeColor = System.Drawing.SystemColors.ControlText
        mapply.Location = New System.Drawing.Point(576, 569)
        mapply.Name = "mapply"
        mapply.RightToLeft = System.Windows.Forms.RightToLeft.No
        mapply.Size = New System.Drawing.Size(288, 97)
        mapply.TabIndex = 236
        mapply.Text = "A&pply"
        mapply.UseVisualStyleBackColor = False
        mapply.Visible = False
        '
        '_smat_0
        '
        _smat_0.AutoSize = True
        _smat_0.BackColor = System.Drawing.SystemColors.Window
        _smat_0.Cursor = System.Windows.Forms.Cursors.Default
        _smat_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_0, CType(0, Short))
        _smat_0.Location = New System.Drawing.Point(1061, 72)
        _smat_0.Name = "_smat_0"
        _smat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_0.Size = New System.Drawing.Size(0, 36)
        _smat_0.TabIndex = 358
        _smat_0.Visible = False
        '
        '_smat_1
        '
        _smat_1.AutoSize = True
        _smat_1.BackColor = System.Drawing.SystemColors.Window
        _smat_1.Cursor = System.Windows.Forms.Cursors.Default
        _smat_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_1, CType(1, Short))
        _smat_1.Location = New System.Drawing.Point(1040, 136)
        _smat_1.Name = "_smat_1"
        _smat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_1.Size = New System.Drawing.Size(0, 36)
        _smat_1.TabIndex = 357
        _smat_1.Visible = False
        '
        '_smat_2
        '
        _smat_2.AutoSize = True
        _smat_2.BackColor = System.Drawing.SystemColors.Window
        _smat_2.Cursor = System.Windows.Forms.Cursors.Default
        _smat_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_2, CType(2, Short))
        _smat_2.Location = New System.Drawing.Point(960, 201)
        _smat_2.Name = "_smat_2"
        _smat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_2.Size = New System.Drawing.Size(0, 36)
        _smat_2.TabIndex = 356
        _smat_2.Visible = False
        '
        '_smat_3
        '
        _smat_3.AutoSize = True
        _smat_3.BackColor = System.Drawing.SystemColors.Window
        _smat_3.Cursor = System.Windows.Forms.Cursors.Default
        _smat_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_3, CType(3, Short))
        _smat_3.Location = New System.Drawing.Point(960, 261)
        _smat_3.Name = "_smat_3"
        _smat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_3.Size = New System.Drawing.Size(0, 36)
        _smat_3.TabIndex = 355
        _smat_3.Visible = False
        '
        '_smat_4
        '
        _smat_4.AutoSize = True
        _smat_4.BackColor = System.Drawing.SystemColors.Window
        _smat_4.Cursor = System.Windows.Forms.Cursors.Default
        _smat_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_4, CType(4, Short))
        _smat_4.Location = New System.Drawing.Point(947, 319)
        _smat_4.Name = "_smat_4"
        _smat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_4.Size = New System.Drawing.Size(0, 36)
        _smat_4.TabIndex = 354
        _smat_4.Visible = False
        '
        '_smat_5
        '
        _smat_5.AutoSize = True
        _smat_5.BackColor = System.Drawing.SystemColors.Window
        _smat_5.Cursor = System.Windows.Forms.Cursors.Default
        _smat_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_5, CType(5, Short))
        _smat_5.Location = New System.Drawing.Point(971, 382)
        _smat_5.Name = "_smat_5"
        _smat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_5.Size = New System.Drawing.Size(0, 36)
        _smat_5.TabIndex = 353
        _smat_5.Visible = False
        '
        '_smat_6
        '
        _smat_6.AutoSize = True
        _smat_6.BackColor = System.Drawing.SystemColors.Window
        _smat_6.Cursor = System.Windows.Forms.Cursors.Default
        _smat_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_6, CType(6, Short))
        _smat_6.Location = New System.Drawing.Point(1040, 391)
        _smat_6.Name = "_smat_6"
        _smat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_6.Size = New System.Drawing.Size(0, 36)
        _smat_6.TabIndex = 352
        _smat_6.Visible = False
        '
        '_smat_7
        '
        _smat_7.AutoSize = True
        _smat_7.BackColor = System.Drawing.SystemColors.Window
        _smat_7.Cursor = System.Windows.Forms.Cursors.Default
        _smat_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_7, CType(7, Short))
        _smat_7.Location = New System.Drawing.Point(1173, 419)
        _smat_7.Name = "_smat_7"
        _smat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_7.Size = New System.Drawing.Size(0, 36)
        _smat_7.TabIndex = 351
        _smat_7.Visible = False
        '
        '_smat_8
        '
        _smat_8.AutoSize = True
        _smat_8.BackColor = System.Drawing.SystemColors.Window
        _smat_8.Cursor = System.Windows.Forms.Cursors.Default
        _smat_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_8, CType(8, Short))
        _smat_8.Location = New System.Drawing.Point(1051, 409)
        _smat_8.Name = "_smat_8"
        _smat_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_8.Size = New System.Drawing.Size(0, 36)
        _smat_8.TabIndex = 350
        _smat_8.Visible = False
        '
        '_smat_9
        '
        _smat_9.AutoSize = True
        _smat_9.BackColor = System.Drawing.SystemColors.Window
        _smat_9.Cursor = System.Windows.Forms.Cursors.Default
        _smat_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_9, CType(9, Short))
        _smat_9.Location = New System.Drawing.Point(1216, 444)
        _smat_9.Name = "_smat_9"
        _smat_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_9.Size = New System.Drawing.Size(0, 36)
        _smat_9.TabIndex = 349
        _smat_9.Visible = False
        '
        '_smat_10
        '
        _smat_10.AutoSize = True
        _smat_10.BackColor = System.Drawing.SystemColors.Window
        _smat_10.Cursor = System.Windows.Forms.Cursors.Default
        _smat_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_10, CType(10, Short))
        _smat_10.Location = New System.Drawing.Point(1123, 90)
        _smat_10.Name = "_smat_10"
        _smat_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_10.Size = New System.Drawing.Size(0, 36)
        _smat_10.TabIndex = 348
        _smat_10.Visible = False
        '
        '_smat_11
        '
        _smat_11.AutoSize = True
        _smat_11.BackColor = System.Drawing.SystemColors.Window
        _smat_11.Cursor = System.Windows.Forms.Cursors.Default
        _smat_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_11, CType(11, Short))
        _smat_11.Location = New System.Drawing.Point(899, 111)
        _smat_11.Name = "_smat_11"
        _smat_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_11.Size = New System.Drawing.Size(0, 36)
        _smat_11.TabIndex = 347
        _smat_11.Visible = False
        '
        '_smat_12
        '
        _smat_12.AutoSize = True
        _smat_12.BackColor = System.Drawing.SystemColors.Window
        _smat_12.Cursor = System.Windows.Forms.Cursors.Default
        _smat_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_12, CType(12, Short))
        _smat_12.Location = New System.Drawing.Point(1072, 146)
        _smat_12.Name = "_smat_12"
        _smat_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_12.Size = New System.Drawing.Size(0, 36)
        _smat_12.TabIndex = 346
        _smat_12.Visible = False
        '
        '_smat_13
        '
        _smat_13.AutoSize = True
        _smat_13.BackColor = System.Drawing.SystemColors.Window
        _smat_13.Cursor = System.Windows.Forms.Cursors.Default
        _smat_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_13, CType(13, Short))
        _smat_13.Location = New System.Drawing.Point(1397, 236)
        _smat_13.Name = "_smat_13"
        _smat_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_13.Size = New System.Drawing.Size(0, 36)
        _smat_13.TabIndex = 345
        _smat_13.Visible = False
        '
        '_smat_14
        '
        _smat_14.AutoSize = True
        _smat_14.BackColor = System.Drawing.SystemColors.Window
        _smat_14.Cursor = System.Windows.Forms.Cursors.Default
        _smat_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_14, CType(14, Short))
        _smat_14.Location = New System.Drawing.Point(909, 190)
        _smat_14.Name = "_smat_14"
        _smat_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_14.Size = New System.Drawing.Size(0, 36)
        _smat_14.TabIndex = 344
        _smat_14.Visible = False
        '
        '_smat_15
        '
        _smat_15.AutoSize = True
        _smat_15.BackColor = System.Drawing.SystemColors.Window
        _smat_15.Cursor = System.Windows.Forms.Cursors.Default
        _smat_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_15, CType(15, Short))
        _smat_15.Location = New System.Drawing.Point(1021, 273)
        _smat_15.Name = "_smat_15"
        _smat_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_15.Size = New System.Drawing.Size(0, 36)
        _smat_15.TabIndex = 343
        _smat_15.Visible = False
        '
        '_smat_16
        '
        _smat_16.AutoSize = True
        _smat_16.BackColor = System.Drawing.SystemColors.Window
        _smat_16.Cursor = System.Windows.Forms.Cursors.Default
        _smat_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_16, CType(16, Short))
        _smat_16.Location = New System.Drawing.Point(1051, 372)
        _smat_16.Name = "_smat_16"
        _smat_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_16.Size = New System.Drawing.Size(0, 36)
        _smat_16.TabIndex = 342
        _smat_16.Visible = False
        '
        '_smat_17
        '
        _smat_17.AutoSize = True
        _smat_17.BackColor = System.Drawing.SystemColors.Window
        _smat_17.Cursor = System.Windows.Forms.Cursors.Default
        _smat_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_17, CType(17, Short))
        _smat_17.Location = New System.Drawing.Point(1267, 382)
        _smat_17.Name = "_smat_17"
        _smat_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_17.Size = New System.Drawing.Size(0, 36)
        _smat_17.TabIndex = 341
        _smat_17.Visible = False
        '
        '_smat_18
        '
        _smat_18.AutoSize = True
        _smat_18.BackColor = System.Drawing.SystemColors.Window
        _smat_18.Cursor = System.Windows.Forms.Cursors.Default
        _smat_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_18, CType(18, Short))
        _smat_18.Location = New System.Drawing.Point(1072, 428)
        _smat_18.Name = "_smat_18"
        _smat_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_18.Size = New System.Drawing.Size(0, 36)
        _smat_18.TabIndex = 340
        _smat_18.Visible = False
        '
        '_smat_19
        '
        _smat_19.AutoSize = True
        _smat_19.BackColor = System.Drawing.SystemColors.Window
        _smat_19.Cursor = System.Windows.Forms.Cursors.Default
        _smat_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_19, CType(19, Short))
        _smat_19.Location = New System.Drawing.Point(1141, 456)
        _smat_19.Name = "_smat_19"
        _smat_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_19.Size = New System.Drawing.Size(0, 36)
        _smat_19.TabIndex = 339
        _smat_19.Visible = False
        '
        '_smat_20
        '
        _smat_20.AutoSize = True
        _smat_20.BackColor = System.Drawing.SystemColors.Window
        _smat_20.Cursor = System.Windows.Forms.Cursors.Default
        _smat_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_20, CType(20, Short))
        _smat_20.Location = New System.Drawing.Point(1227, 125)
        _smat_20.Name = "_smat_20"
        _smat_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_20.Size = New System.Drawing.Size(0, 36)
        _smat_20.TabIndex = 338
        _smat_20.Visible = False
        '
        '_smat_21
        '
        _smat_21.AutoSize = True
        _smat_21.BackColor = System.Drawing.SystemColors.Window
        _smat_21.Cursor = System.Windows.Forms.Cursors.Default
        _smat_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_21, CType(21, Short))
        _smat_21.Location = New System.Drawing.Point(1195, 183)
        _smat_21.Name = "_smat_21"
        _smat_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_21.Size = New System.Drawing.Size(0, 36)
        _smat_21.TabIndex = 337
        _smat_21.Visible = False
        '
        '_smat_22
        '
        _smat_22.AutoSize = True
        _smat_22.BackColor = System.Drawing.SystemColors.Window
        _smat_22.Cursor = System.Windows.Forms.Cursors.Default
        _smat_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_22, CType(22, Short))
        _smat_22.Location = New System.Drawing.Point(1061, 291)
        _smat_22.Name = "_smat_22"
        _smat_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_22.Size = New System.Drawing.Size(0, 36)
        _smat_22.TabIndex = 336
        _smat_22.Visible = False
        '
        '_smat_23
        '
        _smat_23.AutoSize = True
        _smat_23.BackColor = System.Drawing.SystemColors.Window
        _smat_23.Cursor = System.Windows.Forms.Cursors.Default
        _smat_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_23, CType(23, Short))
        _smat_23.Location = New System.Drawing.Point(1115, 345)
        _smat_23.Name = "_smat_23"
        _smat_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_23.Size = New System.Drawing.Size(0, 36)
        _smat_23.TabIndex = 335
        _smat_23.Visible = False
        '
        '_smat_24
        '
        _smat_24.AutoSize = True
        _smat_24.BackColor = System.Drawing.SystemColors.Window
        _smat_24.Cursor = System.Windows.Forms.Cursors.Default
        _smat_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_24, CType(24, Short))
        _smat_24.Location = New System.Drawing.Point(1040, 419)
        _smat_24.Name = "_smat_24"
        _smat_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_24.Size = New System.Drawing.Size(0, 36)
        _smat_24.TabIndex = 334
        _smat_24.Visible = False
        '
        '_smat_25
        '
        _smat_25.AutoSize = True
        _smat_25.BackColor = System.Drawing.SystemColors.Window
        _smat_25.Cursor = System.Windows.Forms.Cursors.Default
        _smat_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_25, CType(25, Short))
        _smat_25.Location = New System.Drawing.Point(1285, 465)
        _smat_25.Name = "_smat_25"
        _smat_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_25.Size = New System.Drawing.Size(0, 36)
        _smat_25.TabIndex = 333
        _smat_25.Visible = False
        '
        '_smat_26
        '
        _smat_26.AutoSize = True
        _smat_26.BackColor = System.Drawing.SystemColors.Window
        _smat_26.Cursor = System.Windows.Forms.Cursors.Default
        _smat_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_26, CType(26, Short))
        _smat_26.Location = New System.Drawing.Point(1195, 428)
        _smat_26.Name = "_smat_26"
        _smat_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_26.Size = New System.Drawing.Size(0, 36)
        _smat_26.TabIndex = 332
        _smat_26.Visible = False
        '
        '_smat_27
        '
        _smat_27.AutoSize = True
        _smat_27.BackColor = System.Drawing.SystemColors.Window
        _smat_27.Cursor = System.Windows.Forms.Cursors.Default
        _smat_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_27, CType(27, Short))
        _smat_27.Location = New System.Drawing.Point(1245, 398)
        _smat_27.Name = "_smat_27"
        _smat_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_27.Size = New System.Drawing.Size(0, 36)
        _smat_27.TabIndex = 331
        _smat_27.Visible = False
        '
        '_smat_28
        '
        _smat_28.AutoSize = True
        _smat_28.BackColor = System.Drawing.SystemColors.Window
        _smat_28.Cursor = System.Windows.Forms.Cursors.Default
        _smat_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_28, CType(28, Short))
        _smat_28.Location = New System.Drawing.Point(1339, 428)
        _smat_28.Name = "_smat_28"
        _smat_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_28.Size = New System.Drawing.Size(0, 36)
        _smat_28.TabIndex = 330
        _smat_28.Visible = False
        '
        '_smat_29
        '
        _smat_29.AutoSize = True
        _smat_29.BackColor = System.Drawing.SystemColors.Window
        _smat_29.Cursor = System.Windows.Forms.Cursors.Default
        _smat_29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_29, CType(29, Short))
        _smat_29.Location = New System.Drawing.Point(1227, 419)
        _smat_29.Name = "_smat_29"
        _smat_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_29.Size = New System.Drawing.Size(0, 36)
        _smat_29.TabIndex = 329
        _smat_29.Visible = False
        '
        '_smat_30
        '
        _smat_30.AutoSize = True
        _smat_30.BackColor = System.Drawing.SystemColors.Window
        _smat_30.Cursor = System.Windows.Forms.Cursors.Default
        _smat_30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_30, CType(30, Short))
        _smat_30.Location = New System.Drawing.Point(1184, 90)
        _smat_30.Name = "_smat_30"
        _smat_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_30.Size = New System.Drawing.Size(0, 36)
        _smat_30.TabIndex = 328
        _smat_30.Visible = False
        '
        '_smat_31
        '
        _smat_31.AutoSize = True
        _smat_31.BackColor = System.Drawing.SystemColors.Window
        _smat_31.Cursor = System.Windows.Forms.Cursors.Default
        _smat_31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_31, CType(31, Short))
        _smat_31.Location = New System.Drawing.Point(1285, 116)
        _smat_31.Name = "_smat_31"
        _smat_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_31.Size = New System.Drawing.Size(0, 36)
        _smat_31.TabIndex = 327
        _smat_31.Visible = False
        '
        '_smat_32
        '
        _smat_32.AutoSize = True
        _smat_32.BackColor = System.Drawing.SystemColors.Window
        _smat_32.Cursor = System.Windows.Forms.Cursors.Default
        _smat_32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_32, CType(32, Short))
        _smat_32.Location = New System.Drawing.Point(1339, 171)
        _smat_32.Name = "_smat_32"
        _smat_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_32.Size = New System.Drawing.Size(0, 36)
        _smat_32.TabIndex = 326
        _smat_32.Visible = False
        '
        '_smat_33
        '
        _smat_33.AutoSize = True
        _smat_33.BackColor = System.Drawing.SystemColors.Window
        _smat_33.Cursor = System.Windows.Forms.Cursors.Default
        _smat_33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_33, CType(33, Short))
        _smat_33.Location = New System.Drawing.Point(1245, 199)
        _smat_33.Name = "_smat_33"
        _smat_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_33.Size = New System.Drawing.Size(0, 36)
        _smat_33.TabIndex = 325
        _smat_33.Visible = False
        '
        '_smat_34
        '
        _smat_34.AutoSize = True
        _smat_34.BackColor = System.Drawing.SystemColors.Window
        _smat_34.Cursor = System.Windows.Forms.Cursors.Default
        _smat_34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_34, CType(34, Short))
        _smat_34.Location = New System.Drawing.Point(1245, 245)
        _smat_34.Name = "_smat_34"
        _smat_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_34.Size = New System.Drawing.Size(0, 36)
        _smat_34.TabIndex = 324
        _smat_34.Visible = False
        '
        '_smat_35
        '
        _smat_35.AutoSize = True
        _smat_35.BackColor = System.Drawing.SystemColors.Window
        _smat_35.Cursor = System.Windows.Forms.Cursors.Default
        _smat_35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_35, CType(35, Short))
        _smat_35.Location = New System.Drawing.Point(1227, 298)
        _smat_35.Name = "_smat_35"
        _smat_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_35.Size = New System.Drawing.Size(0, 36)
        _smat_35.TabIndex = 323
        _smat_35.Visible = False
        '
        '_smat_36
        '
        _smat_36.AutoSize = True
        _smat_36.BackColor = System.Drawing.SystemColors.Window
        _smat_36.Cursor = System.Windows.Forms.Cursors.Default
        _smat_36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_36, CType(36, Short))
        _smat_36.Location = New System.Drawing.Point(1245, 345)
        _smat_36.Name = "_smat_36"
        _smat_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_36.Size = New System.Drawing.Size(0, 36)
        _smat_36.TabIndex = 322
        _smat_36.Visible = False
        '
        '_smat_37
        '
        _smat_37.AutoSize = True
        _smat_37.BackColor = System.Drawing.SystemColors.Window
        _smat_37.Cursor = System.Windows.Forms.Cursors.Default
        _smat_37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_37, CType(37, Short))
        _smat_37.Location = New System.Drawing.Point(1245, 391)
        _smat_37.Name = "_smat_37"
        _smat_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_37.Size = New System.Drawing.Size(0, 36)
        _smat_37.TabIndex = 321
        _smat_37.Visible = False
        '
        '_smat_38
        '
        _smat_38.AutoSize = True
        _smat_38.BackColor = System.Drawing.SystemColors.Window
        _smat_38.Cursor = System.Windows.Forms.Cursors.Default
        _smat_38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_38, CType(38, Short))
        _smat_38.Location = New System.Drawing.Point(1235, 428)
        _smat_38.Name = "_smat_38"
        _smat_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_38.Size = New System.Drawing.Size(0, 36)
        _smat_38.TabIndex = 320
        _smat_38.Visible = False
        '
        '_smat_39
        '
        _smat_39.AutoSize = True
        _smat_39.BackColor = System.Drawing.SystemColors.Window
        _smat_39.Cursor = System.Windows.Forms.Cursors.Default
        _smat_39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_39, CType(39, Short))
        _smat_39.Location = New System.Drawing.Point(1277, 472)
        _smat_39.Name = "_smat_39"
        _smat_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_39.Size = New System.Drawing.Size(0, 36)
        _smat_39.TabIndex = 319
        _smat_39.Visible = False
        '
        '_smat_40
        '
        _smat_40.AutoSize = True
        _smat_40.BackColor = System.Drawing.SystemColors.Window
        _smat_40.Cursor = System.Windows.Forms.Cursors.Default
        _smat_40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_40, CType(40, Short))
        _smat_40.Location = New System.Drawing.Point(1277, 62)
        _smat_40.Name = "_smat_40"
        _smat_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_40.Size = New System.Drawing.Size(0, 36)
        _smat_40.TabIndex = 318
        _smat_40.Visible = False
        '
        '_smat_41
        '
        _smat_41.AutoSize = True
        _smat_41.BackColor = System.Drawing.SystemColors.Window
        _smat_41.Cursor = System.Windows.Forms.Cursors.Default
        _smat_41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_41, CType(41, Short))
        _smat_41.Location = New System.Drawing.Point(1267, 116)
        _smat_41.Name = "_smat_41"
        _smat_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_41.Size = New System.Drawing.Size(0, 36)
        _smat_41.TabIndex = 317
        _smat_41.Visible = False
        '
        '_smat_42
        '
        _smat_42.AutoSize = True
        _smat_42.BackColor = System.Drawing.SystemColors.Window
        _smat_42.Cursor = System.Windows.Forms.Cursors.Default
        _smat_42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_42, CType(42, Short))
        _smat_42.Location = New System.Drawing.Point(1173, 190)
        _smat_42.Name = "_smat_42"
        _smat_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_42.Size = New System.Drawing.Size(0, 36)
        _smat_42.TabIndex = 316
        _smat_42.Visible = False
        '
        '_smat_43
        '
        _smat_43.AutoSize = True
        _smat_43.BackColor = System.Drawing.SystemColors.Window
        _smat_43.Cursor = System.Windows.Forms.Cursors.Default
        _smat_43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _smat_43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.smat.SetIndex(_smat_43, CType(43, Short))
        _smat_43.Location = New System.Drawing.Point(1195, 236)
        _smat_43.Name = "_smat_43"
        _smat_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        _smat_43.Size = New System.Drawing.Size(0, 36)
        _smat_43.TabIndex = 315
        _smat_43.Visible = False
        '
        '_smat_44
        '
        _smat_44.AutoSize = True
        _smat_44.BackColor = System.Drawing.SystemColors.Window
        _smat_44.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

#End Region
End Class
