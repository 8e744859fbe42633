Partial Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        lbinstru_2.Text = "1.Enter Compound structure , by placing a number within the Text Box for each element/bond /structure within the Compound :"
        Me.tbox_molw.Location = New System.Drawing.Point(1896, 557)
        Me.tbox_molw.Name = "tbox_molw"
        Me.tbox_molw.Size = New System.Drawing.Size(165, 44)
        Me.tbox_molw.TabIndex = 128
        Me.lab_32.ForeColor = System.Drawing.Color.Red
        Me.lab_32.Location = New System.Drawing.Point(696, 685)
        Me.lab_32.Name = "lab_32"
        Me.lab_32.Size = New System.Drawing.Size(138, 57)
        Me.lab_32.TabIndex = 127
        Me.lab_32.Text = "RINGS:"
        Me.lab_31.ForeColor = System.Drawing.Color.Blue
        Me.lab_31.Location = New System.Drawing.Point(684, 251)
        Me.lab_31.Name = "lab_31"
        Me.lab_31.Size = New System.Drawing.Size(285, 57)
        Me.lab_31.TabIndex = 126
        Me.lab_31.Text = "Terminal"
        Me.lab_30.ForeColor = System.Drawing.Color.Red
        Me.lab_30.Location = New System.Drawing.Point(609, 146)
        Me.lab_30.Name = "lab_30"
        Me.lab_30.Size = New System.Drawing.Size(315, 58)
        Me.lab_30.TabIndex = 125
        Me.lab_30.Text = "Double Bond :"
        Me.lab_29.AutoEllipsis = True
        Me.lab_29.ForeColor = System.Drawing.Color.DarkBlue
        Me.lab_29.Location = New System.Drawing.Point(1140, 549)
        Me.lab_29.Name = "lab_29"
        Me.lab_29.Size = New System.Drawing.Size(744, 61)
        Me.lab_29.TabIndex = 124
        Me.lab_29.Text = "Molecular Weight ="
        Me.lab_28.AutoEllipsis = True
        Me.lab_28.ForeColor = System.Drawing.Color.DarkBlue
        Me.lab_28.Location = New System.Drawing.Point(1140, 452)
        Me.lab_28.Name = "lab_28"
        Me.lab_28.Size = New System.Drawing.Size(744, 64)
        Me.lab_28.TabIndex = 123
        Me.lab_28.Text = "Density of Saturated Vapour, kg/m^3 ="
        Me.lab_27.AutoEllipsis = True
        Me.lab_27.ForeColor = System.Drawing.Color.DarkBlue
        Me.lab_27.Location = New System.Drawing.Point(1140, 352)
        Me.lab_27.Name = "lab_27"
        Me.lab_27.Size = New System.Drawing.Size(744, 63)
        Me.lab_27.TabIndex = 122
        Me.lab_27.Text = "Liquid Density, kg/m^3 ="
        Me.Lab_26.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_26.Location = New System.Drawing.Point(709, 1018)
        Me.Lab_26.Name = "Lab_26"
        Me.Lab_26.Size = New System.Drawing.Size(275, 57)
        Me.Lab_26.TabIndex = 121
        Me.Lab_26.Text = "6 - membered"
        Me.Lab_25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_25.Location = New System.Drawing.Point(709, 933)
        Me.Lab_25.Name = "Lab_25"
        Me.Lab_25.Size = New System.Drawing.Size(275, 58)
        Me.Lab_25.TabIndex = 120
        Me.Lab_25.Text = "5 - membered"
        Me.Lab_24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_24.Location = New System.Drawing.Point(709, 859)
        Me.Lab_24.Name = "Lab_24"
        Me.Lab_24.Size = New System.Drawing.Size(275, 58)
        Me.Lab_24.TabIndex = 119
        Me.Lab_24.Text = "4 - membered"
        Me.Lab_23.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_23.Location = New System.Drawing.Point(709, 785)
        Me.Lab_23.Name = "Lab_23"
        Me.Lab_23.Size = New System.Drawing.Size(285, 58)
        Me.Lab_23.TabIndex = 118
        Me.Lab_23.Text = "3-membered"
        Me.Lab_22.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_22.Location = New System.Drawing.Point(709, 584)
        Me.Lab_22.Name = "Lab_22"
        Me.Lab_22.Size = New System.Drawing.Size(200, 53)
        Me.Lab_22.TabIndex = 117
        Me.Lab_22.Text = "Triple Bond "
        Me.Lab_21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_21.Location = New System.Drawing.Point(709, 463)
        Me.Lab_21.Name = "Lab_21"
        Me.Lab_21.Size = New System.Drawing.Size(225, 57)
        Me.Lab_21.TabIndex = 116
        Me.Lab_21.Text = "3,4 - position"
        Me.Lab_20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_20.Location = New System.Drawing.Point(709, 331)
        Me.Lab_20.Name = "Lab_20"
        Me.Lab_20.Size = New System.Drawing.Size(230, 78)
        Me.Lab_20.TabIndex = 115
        Me.Lab_20.Text = "2,3- position"
        Me.Lab_19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_19.Location = New System.Drawing.Point(306, 462)
        Me.Lab_19.Name = "Lab_19"
        Me.Lab_19.Size = New System.Drawing.Size(144, 56)
        Me.Lab_19.TabIndex = 114
        Me.Lab_19.Text = "As"
        Me.Lab_18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_18.Location = New System.Drawing.Point(306, 384)
        Me.Lab_18.Name = "Lab_18"
        Me.Lab_18.Size = New System.Drawing.Size(144, 58)
        Me.Lab_18.TabIndex = 113
        Me.Lab_18.Text = "Sn"
        Me.Lab_17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_17.Location = New System.Drawing.Point(306, 304)
        Me.Lab_17.Name = "Lab_17"
        Me.Lab_17.Size = New System.Drawing.Size(144, 58)
        Me.Lab_17.TabIndex = 112
        Me.Lab_17.Text = "Al"
        Me.Lab_16.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_16.Location = New System.Drawing.Point(306, 224)
        Me.Lab_16.Name = "Lab_16"
        Me.Lab_16.Size = New System.Drawing.Size(144, 60)
        Me.Lab_16.TabIndex = 111
        Me.Lab_16.Text = "Si"
        Me.Lab_15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_15.Location = New System.Drawing.Point(306, 146)
        Me.Lab_15.Name = "Lab_15"
        Me.Lab_15.Size = New System.Drawing.Size(144, 57)
        Me.Lab_15.TabIndex = 110
        Me.Lab_15.Text = "Se"
        Me.Lab_14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_14.Location = New System.Drawing.Point(39, 997)
        Me.Lab_14.Name = "Lab_14"
        Me.Lab_14.Size = New System.Drawing.Size(145, 57)
        Me.Lab_14.TabIndex = 109
        Me.Lab_14.Text = "I"
        Me.Lab_13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_13.Location = New System.Drawing.Point(39, 917)
        Me.Lab_13.Name = "Lab_13"
        Me.Lab_13.Size = New System.Drawing.Size(145, 57)
        Me.Lab_13.TabIndex = 108
        Me.Lab_13.Text = "Br"
        Me.Lab_11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_11.Location = New System.Drawing.Point(39, 843)
        Me.Lab_11.Name = "Lab_11"
        Me.Lab_11.Size = New System.Drawing.Size(145, 53)
        Me.Lab_11.TabIndex = 107
        Me.Lab_11.Text = "Cl"
        Me.Lab_10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_10.Location = New System.Drawing.Point(39, 771)
        Me.Lab_10.Name = "Lab_10"
        Me.Lab_10.Size = New System.Drawing.Size(145, 57)
        Me.Lab_10.TabIndex = 106
        Me.Lab_10.Text = "F"
        Me.Lab_8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_8.Location = New System.Drawing.Point(39, 685)
        Me.Lab_8.Name = "Lab_8"
        Me.Lab_8.Size = New System.Drawing.Size(145, 57)
        Me.Lab_8.TabIndex = 105
        Me.Lab_8.Text = "P"
        Me.Lab_7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_7.Location = New System.Drawing.Point(39, 617)
        Me.Lab_7.Name = "Lab_7"
        Me.Lab_7.Size = New System.Drawing.Size(145, 57)
        Me.Lab_7.TabIndex = 104
        Me.Lab_7.Text = "S"
        Me.Lab_6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_6.Location = New System.Drawing.Point(39, 543)
        Me.Lab_6.Name = "Lab_6"
        Me.Lab_6.Size = New System.Drawing.Size(145, 57)
        Me.Lab_6.TabIndex = 103
        Me.Lab_6.Text = "N"
        Me.Lab_5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_5.Location = New System.Drawing.Point(39, 462)
        Me.Lab_5.Name = "Lab_5"
        Me.Lab_5.Size = New System.Drawing.Size(145, 56)
        Me.Lab_5.TabIndex = 102
        Me.Lab_5.Text = "O2"
        Me.Lab_4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_4.Location = New System.Drawing.Point(39, 378)
        Me.Lab_4.Name = "Lab_4"
        Me.Lab_4.Size = New System.Drawing.Size(145, 58)
        Me.Lab_4.TabIndex = 101
        Me.Lab_4.Text = "O"
        Me.Lab_3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_3.Location = New System.Drawing.Point(39, 304)
        Me.Lab_3.Name = "Lab_3"
        Me.Lab_3.Size = New System.Drawing.Size(165, 78)
        Me.Lab_3.TabIndex = 100
        Me.Lab_3.Text = "H in (OH)"
        Me.Lab_2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_2.Location = New System.Drawing.Point(39, 222)
        Me.Lab_2.Name = "Lab_2"
        Me.Lab_2.Size = New System.Drawing.Size(145, 56)
        Me.Lab_2.TabIndex = 99
        Me.Lab_2.Text = "H"
        Me.Lab_1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_1.Location = New System.Drawing.Point(39, 146)
        Me.Lab_1.Name = "Lab_1"
        Me.Lab_1.Size = New System.Drawing.Size(145, 57)
        Me.Lab_1.TabIndex = 98
        Me.Lab_1.Text = "C"
        '
        'btn_apply1
        '
        Me.btn_apply1.ForeColor = System.Drawing.Color.Red
        Me.btn_apply1.Location = New System.Drawing.Point(1896, 647)
        Me.btn_apply1.Name = "btn_apply1"
        Me.btn_apply1.Size = New System.Drawing.Size(165, 74)
        Me.btn_apply1.TabIndex = 97
        Me.btn_apply1.Text = "&Calculate"
        Me.btn_apply1.Visible = False
        '
        'tbox_sd
        '
        Me.tbox_sd.Location = New System.Drawing.Point(1896, 452)
        Me.tbox_sd.Name = "tbox_sd"
        Me.tbox_sd.Size = New System.Drawing.Size(165, 44)
        Me.tbox_sd.TabIndex = 96
        '
        'tbox_id
        '
        Me.tbox_id.Location = New System.Drawing.Point(1896, 356)
        Me.tbox_id.Name = "tbox_id"
        Me.tbox_id.Size = New System.Drawing.Size(165, 44)
        Me.tbox_id.TabIndex = 95
        '
        'tbox_24
        '
        Me.tbox_24.Location = New System.Drawing.Point(1026, 1013)
        Me.tbox_24.Name = "tbox_24"
        Me.tbox_24.Size = New System.Drawing.Size(90, 44)
        Me.tbox_24.TabIndex = 94
        '
        'tbox_23
        '
        Me.tbox_23.Location = New System.Drawing.Point(1026, 933)
        Me.tbox_23.Name = "tbox_23"
        Me.tbox_23.Size = New System.Drawing.Size(90, 44)
        Me.tbox_23.TabIndex = 93
        '
        'tbox_22
        '
        Me.tbox_22.Location = New System.Drawing.Point(1026, 853)
        Me.tbox_22.Name = "tbox_22"
        Me.tbox_22.Size = New System.Drawing.Size(90, 44)
        Me.tbox_22.TabIndex = 92
        '
        'tbox_21
        '
        Me.tbox_21.Location = New System.Drawing.Point(1026, 779)
        Me.tbox_21.Name = "tbox_21"
        Me.tbox_21.Size = New System.Drawing.Size(90, 44)
        Me.tbox_21.TabIndex = 91
        '
        'tbox_20
        '
        Me.tbox_20.Location = New System.Drawing.Point(1026, 584)
        Me.tbox_20.Name = "tbox_20"
        Me.tbox_20.Size = New System.Drawing.Size(90, 44)
        Me.tbox_20.TabIndex = 90
        '
        'tbox_19
        '
        Me.tbox_19.Location = New System.Drawing.Point(1026, 463)
        Me.tbox_19.Name = "tbox_19"
        Me.tbox_19.Size = New System.Drawing.Size(90, 44)
        Me.tbox_19.TabIndex = 89
        '
        'tbox_18
        '
        Me.tbox_18.Location = New System.Drawing.Point(1026, 335)
        Me.tbox_18.Name = "tbox_18"
        Me.tbox_18.Size = New System.Drawing.Size(90, 44)
        Me.tbox_18.TabIndex = 88
        '
        'tbox_17
        '
        Me.tbox_17.Location = New System.Drawing.Point(474, 458)
        Me.tbox_17.Name = "tbox_17"
        Me.tbox_17.Size = New System.Drawing.Size(87, 44)
        Me.tbox_17.TabIndex = 87
        '
        'tbox_16
        '
        Me.tbox_16.Location = New System.Drawing.Point(474, 378)
        Me.tbox_16.Name = "tbox_16"
        Me.tbox_16.Size = New System.Drawing.Size(87, 44)
        Me.tbox_16.TabIndex = 86
        '
        'tbox_15
        '
        Me.tbox_15.Location = New System.Drawing.Point(474, 304)
        Me.tbox_15.Name = "tbox_15"
        Me.tbox_15.Size = New System.Drawing.Size(87, 44)
        Me.tbox_15.TabIndex = 85
        '
        'tbox_14
        '
        Me.tbox_14.Location = New System.Drawing.Point(474, 224)
        Me.tbox_14.Name = "tbox_14"
        Me.tbox_14.Size = New System.Drawing.Size(87, 44)
        Me.tbox_14.TabIndex = 84
        '
        'tbox_13
        '
        Me.tbox_13.Location = New System.Drawing.Point(474, 146)
        Me.tbox_13.Name = "tbox_13"
        Me.tbox_13.Size = New System.Drawing.Size(87, 44)
        Me.tbox_13.TabIndex = 83
        '
        'tbox_12
        '
        Me.tbox_12.Location = New System.Drawing.Point(204, 999)
        Me.tbox_12.Name = "tbox_12"
        Me.tbox_12.Size = New System.Drawing.Size(90, 44)
        Me.tbox_12.TabIndex = 82
        '
        'tbox_11
        '
        Me.tbox_11.Location = New System.Drawing.Point(204, 919)
        Me.tbox_11.Name = "tbox_11"
        Me.tbox_11.Size = New System.Drawing.Size(90, 44)
        Me.tbox_11.TabIndex = 81
        '
        'tbox_10
        '
        Me.tbox_10.Location = New System.Drawing.Point(204, 843)
        Me.tbox_10.Name = "tbox_10"
        Me.tbox_10.Size = New System.Drawing.Size(90, 44)
        Me.tbox_10.TabIndex = 80
        '
        'tbox_9
        '
        Me.tbox_9.Location = New System.Drawing.Point(204, 769)
        Me.tbox_9.Name = "tbox_9"
        Me.tbox_9.Size = New System.Drawing.Size(90, 44)
        Me.tbox_9.TabIndex = 79
        '
        'tbox_8
        '
        Me.tbox_8.Location = New System.Drawing.Point(204, 685)
        Me.tbox_8.Name = "tbox_8"
        Me.tbox_8.Size = New System.Drawing.Size(90, 44)
        Me.tbox_8.TabIndex = 78
        '
        'tbox_7
        '
        Me.tbox_7.Location = New System.Drawing.Point(204, 606)
        Me.tbox_7.Name = "tbox_7"
        Me.tbox_7.Size = New System.Drawing.Size(90, 44)
        Me.tbox_7.TabIndex = 77
        '
        'tbox_6
        '
        Me.tbox_6.Location = New System.Drawing.Point(204, 536)
        Me.tbox_6.Name = "tbox_6"
        Me.tbox_6.Size = New System.Drawing.Size(90, 44)
        Me.tbox_6.TabIndex = 76
        '
        'Tbox_5
        '
        Me.Tbox_5.Location = New System.Drawing.Point(204, 456)
        Me.Tbox_5.Name = "Tbox_5"
        Me.Tbox_5.Size = New System.Drawing.Size(90, 44)
        Me.Tbox_5.TabIndex = 75
        '
        'TBox_4
        '
        Me.TBox_4.Location = New System.Drawing.Point(204, 378)
        Me.TBox_4.Name = "TBox_4"
        Me.TBox_4.Size = New System.Drawing.Size(90, 44)
        Me.TBox_4.TabIndex = 74
        '
        'tbox_3
        '
        Me.tbox_3.Location = New System.Drawing.Point(204, 304)
        Me.tbox_3.Name = "tbox_3"
        Me.tbox_3.Size = New System.Drawing.Size(90, 44)
        Me.tbox_3.TabIndex = 73
        '
        'tbox_2
        '
        Me.tbox_2.Location = New System.Drawing.Point(204, 222)
        Me.tbox_2.Name = "tbox_2"
        Me.tbox_2.Size = New System.Drawing.Size(90, 44)
        Me.tbox_2.TabIndex = 72
        '
        'tbox_1
        '
        Me.tbox_1.Location = New System.Drawing.Point(204, 142)
        Me.tbox_1.Name = "tbox_1"
        Me.tbox_1.Size = New System.Drawing.Size(90, 44)
        Me.tbox_1.TabIndex = 71
        '
        'Tabequations
        '
        Me.Tabequations.AutoScroll = True
        Me.Tabequations.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Tabequations.Controls.Add(Me.pan_heat)
        Me.Tabequations.Controls.Add(Me.panel_equations)
        Me.Tabequations.Location = New System.Drawing.Point(4, 49)
        Me.Tabequations.Name = "Tabequations"
        Me.Tabequations.Padding = New System.Windows.Forms.Padding(3)
        Me.Tabequations.Size = New System.Drawing.Size(2843, 821)
        Me.Tabequations.TabIndex = 1
        Me.Tabequations.Text = "Equations"
        Me.Tabequations.ToolTipText = "Solve equations for numerous subjects."
        '
        'pan_heat
        '
        Me.pan_heat.AutoScroll = True
        Me.pan_heat.BackColor = System.Drawing.SystemColors.Window
        Me.pan_heat.Controls.Add(Me.Frame3)
        Me.pan_heat.Controls.Add(Me.Frame1)
        Me.pan_heat.Controls.Add(Me.Frame2)
        Me.pan_heat.Controls.Add(Me.Frame8)
        Me.pan_heat.Controls.Add(Me.Frame9)
        Me.pan_heat.Location = New System.Drawing.Point(2166, 1264)
        Me.pan_heat.Name = "pan_heat"
        Me.pan_heat.Size = New System.Drawing.Size(159, 214)
        Me.pan_heat.TabIndex = 48
        Me.pan_heat.Visible = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Window
        Me.Frame3.Controls.Add(Me.pbStreams)
        Me.Frame3.Controls.Add(Me.DataGridView2)
        Me.Frame3.Controls.Add(Me.Button1)
        Me.Frame3.Controls.Add(Me.cdilution)
        Me.Frame3.Controls.Add(Me.redilutionf)
        Me.Frame3.Controls.Add(Me.Frame7)
        Me.Frame3.Controls.Add(Me.dresults)
        Me.Frame3.Controls.Add(Me.massoutf)
        Me.Frame3.Controls.Add(Me.Frame6)
        Me.Frame3.Controls.Add(Me.Frame5)
        Me.Frame3.Controls.Add(Me.Frame4)
        Me.Frame3.Controls.Add(Me.Label51)
        Me.Frame3.Controls.Add(Me.Label52)
        Me.Frame3.Controls.Add(Me.Label53)
        Me.Frame3.Controls.Add(Me.Label54)
        Me.Frame3.Controls.Add(Me.Label55)
        Me.Frame3.Controls.Add(Me.Label56)
        Me.Frame3.Controls.Add(Me.Label57)
        Me.Frame3.Controls.Add(Me.Label58)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.Color.Red
        Me.Frame3.Location = New System.Drawing.Point(2704, 695)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(170, 121)
        Me.Frame3.TabIndex = 161
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Stream Calculations"
        Me.Frame3.Visible = False
        '
        'pbStreams
        '
        Me.pbStreams.Image = CType(resources.GetObject("pbStreams.Image"), System.Drawing.Image)
        Me.pbStreams.Location = New System.Drawing.Point(904, 214)
        Me.pbStreams.Name = "pbStreams"
        Me.pbStreams.Size = New System.Drawing.Size(971, 497)
        Me.pbStreams.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbStreams.TabIndex = 157
        Me.pbStreams.TabStop = False
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column4, Me.Column5})
        Me.DataGridView2.Location = New System.Drawing.Point(15, 569)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowTemplate.Height = 24
        Me.DataGridView2.Size = New System.Drawing.Size(874, 179)
        Me.DataGridView2.TabIndex = 156
        '
        'Column0
        '
        Me.Column0.HeaderText = ""
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = ""
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = ""
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(306, 504)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 53)
        Me.Button1.TabIndex = 155
        Me.Button1.Text = "&Save"
        '
        'cdilution
        '
        Me.cdilution.BackColor = System.Drawing.SystemColors.Window
        Me.cdilution.Controls.Add(Me._stream_info_1)
        Me.cdilution.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cdilution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cdilution.Location = New System.Drawing.Point(15, 341)
        Me.cdilution.Name = "cdilution"
        Me.cdilution.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cdilution.Size = New System.Drawing.Size(561, 138)
        Me.cdilution.TabIndex = 131
        Me.cdilution.TabStop = False
        Me.cdilution.Text = "% of substance 1 in stream 1"
        '
        '_stream_info_1
        '
        Me._stream_info_1.AcceptsReturn = True
        Me._stream_info_1.BackColor = System.Drawing.SystemColors.Window
        Me._stream_info_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._stream_info_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._stream_info_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._stream_info_1.Location = New System.Drawing.Point(24, 62)
        Me._stream_info_1.MaxLength = 0
        Me._stream_info_1.Name = "_stream_info_1"
        Me._stream_info_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._stream_info_1.Size = New System.Drawing.Size(220, 44)
        Me._stream_info_1.TabIndex = 1
        '
        'redilutionf
        '
        Me.redilutionf.BackColor = System.Drawing.SystemColors.Window
        Me.redilutionf.Controls.Add(Me._stream_info_5)
        Me.redilutionf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.redilutionf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.redilutionf.Location = New System.Drawing.Point(1890, 473)
        Me.redilutionf.Name = "redilutionf"
        Me.redilutionf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.redilutionf.Size = New System.Drawing.Size(555, 148)
        Me.redilutionf.TabIndex = 130
        Me.redilutionf.TabStop = False
        Me.redilutionf.Text = "% of substance 1 in stream 3"
        '
        '_stream_info_5
        '
        Me._stream_info_5.AcceptsReturn = True
        Me._stream_info_5.BackColor = System.Drawing.SystemColors.Window
        Me._stream_info_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._stream_info_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._stream_info_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._stream_info_5.Location = New System.Drawing.Point(34, 60)
        Me._stream_info_5.MaxLength = 0
        Me._stream_info_5.Name = "_stream_info_5"
        Me._stream_info_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._stream_info_5.Size = New System.Drawing.Size(217, 44)
        Me._stream_info_5.TabIndex = 5
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Window
        Me.Frame7.Controls.Add(Me._stream_info_0)
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(15, 193)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(576, 138)
        Me.Frame7.TabIndex = 129
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Total mass of stream 1"
        '
        '_stream_info_0
        '
        Me._stream_info_0.AcceptsReturn = True
        Me._stream_info_0.BackColor = System.Drawing.SystemColors.Window
        Me._stream_info_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._stream_info_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._stream_info_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._stream_info_0.Location = New System.Drawing.Point(36, 55)
        Me._stream_info_0.MaxLength = 0
        Me._stream_info_0.Name = "_stream_info_0"
        Me._stream_info_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._stream_info_0.Size = New System.Drawing.Size(219, 44)
        Me._stream_info_0.TabIndex = 0
        '
        'dresults
        '
        Me.dresults.BackColor = System.Drawing.SystemColors.Window
        Me.dresults.Cursor = System.Windows.Forms.Cursors.Default
        Me.dresults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dresults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dresults.Location = New System.Drawing.Point(24, 500)
        Me.dresults.Name = "dresults"
        Me.dresults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dresults.Size = New System.Drawing.Size(227, 57)
        Me.dresults.TabIndex = 6
        Me.dresults.Text = "&Calculate"
        Me.dresults.UseVisualStyleBackColor = False
        '
        'massoutf
        '
        Me.massoutf.BackColor = System.Drawing.SystemColors.Window
        Me.massoutf.Controls.Add(Me._stream_info_4)
        Me.massoutf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.massoutf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.massoutf.Location = New System.Drawing.Point(1890, 296)
        Me.massoutf.Name = "massoutf"
        Me.massoutf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.massoutf.Size = New System.Drawing.Size(484, 142)
        Me.massoutf.TabIndex = 128
        Me.massoutf.TabStop = False
        Me.massoutf.Text = "Total mass of stream 3"
        '
        '_stream_info_4
        '
        Me._stream_info_4.AcceptsReturn = True
        Me._stream_info_4.BackColor = System.Drawing.SystemColors.Window
        Me._stream_info_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._stream_info_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._stream_info_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._stream_info_4.Location = New System.Drawing.Point(169, 56)
        Me._stream_info_4.MaxLength = 0
        Me._stream_info_4.Name = "_stream_info_4"
        Me._stream_info_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._stream_info_4.Size = New System.Drawing.Size(215, 44)
        Me._stream_info_4.TabIndex = 4
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Window
        Me.Frame6.Controls.Add(Me._stream_info_2)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(1131, 55)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(420, 130)
        Me.Frame6.TabIndex = 127
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Total Mass Stream 2"
        '
        '_stream_info_2
        '
        Me._stream_info_2.AcceptsReturn = True
        Me._stream_info_2.BackColor = System.Drawing.SystemColors.Window
        Me._stream_info_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._stream_info_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._stream_info_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._stream_info_2.Location = New System.Drawing.Point(90, 60)
        Me._stream_info_2.MaxLength = 0
        Me._stream_info_2.Name = "_stream_info_2"
        Me._stream_info_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._stream_info_2.Size = New System.Drawing.Size(219, 44)
        Me._stream_info_2.TabIndex = 2
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Window
        Me.Frame5.Controls.Add(Me._stream_info_3)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(1596, 55)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(579, 130)
        Me.Frame5.TabIndex = 126
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "% of substance 1 in stream 2"
        '
        '_stream_info_3
        '
        Me._stream_info_3.AcceptsReturn = True
        Me._stream_info_3.BackColor = System.Drawing.SystemColors.Window
        Me._stream_info_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._stream_info_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._stream_info_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._stream_info_3.Location = New System.Drawing.Point(156, 60)
        Me._stream_info_3.MaxLength = 0
        Me._stream_info_3.Name = "_stream_info_3"
        Me._stream_info_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._stream_info_3.Size = New System.Drawing.Size(219, 44)
        Me._stream_info_3.TabIndex = 3
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Window
        Me.Frame4.Controls.Add(Me.per_sub_2_str1)
        Me.Frame4.Controls.Add(Me.per_sub2_str2)
        Me.Frame4.Controls.Add(Me.per_sub2_str3)
        Me.Frame4.Controls.Add(Me.Check1)
        Me.Frame4.Controls.Add(Me.Label47)
        Me.Frame4.Controls.Add(Me.Label48)
        Me.Frame4.Controls.Add(Me.Label49)
        Me.Frame4.Enabled = False
        Me.Frame4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(1890, 637)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(216, 85)
        Me.Frame4.TabIndex = 118
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Percentage of Substance 2"
        Me.Frame4.Visible = False
        '
        'per_sub_2_str1
        '
        Me.per_sub_2_str1.AcceptsReturn = True
        Me.per_sub_2_str1.BackColor = System.Drawing.SystemColors.Window
        Me.per_sub_2_str1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.per_sub_2_str1.Enabled = False
        Me.per_sub_2_str1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.per_sub_2_str1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.per_sub_2_str1.Location = New System.Drawing.Point(336, 183)
        Me.per_sub_2_str1.MaxLength = 0
        Me.per_sub_2_str1.Name = "per_sub_2_str1"
        Me.per_sub_2_str1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.per_sub_2_str1.Size = New System.Drawing.Size(99, 44)
        Me.per_sub_2_str1.TabIndex = 122
        Me.per_sub_2_str1.Text = "50"
        '
        'per_sub2_str2
        '
        Me.per_sub2_str2.AcceptsReturn = True
        Me.per_sub2_str2.BackColor = System.Drawing.SystemColors.Window
        Me.per_sub2_str2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.per_sub2_str2.Enabled = False
        Me.per_sub2_str2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.per_sub2_str2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.per_sub2_str2.Location = New System.Drawing.Point(336, 296)
        Me.per_sub2_str2.MaxLength = 0
        Me.per_sub2_str2.Name = "per_sub2_str2"
        Me.per_sub2_str2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.per_sub2_str2.Size = New System.Drawing.Size(99, 44)
        Me.per_sub2_str2.TabIndex = 121
        Me.per_sub2_str2.Text = "50"
        '
        'per_sub2_str3
        '
        Me.per_sub2_str3.AcceptsReturn = True
        Me.per_sub2_str3.BackColor = System.Drawing.SystemColors.Window
        Me.per_sub2_str3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.per_sub2_str3.Enabled = False
        Me.per_sub2_str3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.per_sub2_str3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.per_sub2_str3.Location = New System.Drawing.Point(336, 388)
        Me.per_sub2_str3.MaxLength = 0
        Me.per_sub2_str3.Name = "per_sub2_str3"
        Me.per_sub2_str3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.per_sub2_str3.Size = New System.Drawing.Size(99, 44)
        Me.per_sub2_str3.TabIndex = 120
        Me.per_sub2_str3.Text = "50"
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(24, 68)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(460, 72)
        Me.Check1.TabIndex = 119
        Me.Check1.Text = "InFlow = OutFlow"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(24, 183)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(242, 47)
        Me.Label47.TabIndex = 125
        Me.Label47.Text = "Stream 1"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(24, 296)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(220, 72)
        Me.Label48.TabIndex = 124
        Me.Label48.Text = "Stream 2"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(24, 388)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(220, 70)
        Me.Label49.TabIndex = 123
        Me.Label49.Text = "Stream 3"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(1296, 1161)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(0, 36)
        Me.Label51.TabIndex = 140
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(1656, 1276)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(0, 36)
        Me.Label52.TabIndex = 139
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(1656, 1184)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(0, 36)
        Me.Label53.TabIndex = 138
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.SystemColors.Window
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Enabled = False
        Me.Label54.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(45, 119)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(336, 48)
        Me.Label54.TabIndex = 137
        Me.Label54.Text = "Total mass stream 1 required"
        Me.Label54.Visible = False
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Window
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(26, 55)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(304, 64)
        Me.Label55.TabIndex = 136
        Me.Label55.Text = "Stream 1"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Window
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(846, 134)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(219, 65)
        Me.Label56.TabIndex = 135
        Me.Label56.Text = "Stream 2"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Window
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Enabled = False
        Me.Label57.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(750, 45)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(336, 43)
        Me.Label57.TabIndex = 134
        Me.Label57.Text = "Total mass stream 2 required"
        Me.Label57.Visible = False
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.SystemColors.Window
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(1884, 214)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(291, 74)
        Me.Label58.TabIndex = 133
        Me.Label58.Text = "Stream 3"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Window
        Me.Frame1.Controls.Add(Me.SplitContainer11)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.Red
        Me.Frame1.Location = New System.Drawing.Point(34, 29)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(2617, 1258)
        Me.Frame1.TabIndex = 160
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Heat Balance"
        Me.Frame1.Visible = False
        '
        'SplitContainer11
        '
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer11.Location = New System.Drawing.Point(3, 40)
        Me.SplitContainer11.Name = "SplitContainer11"
        Me.SplitContainer11.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer11.Panel1
        '
        Me.SplitContainer11.Panel1.AutoScroll = True
        Me.SplitContainer11.Panel1.Controls.Add(Me.Temp_change)
        Me.SplitContainer11.Panel1.Controls.Add(Me.fstreams)
        Me.SplitContainer11.Panel1.Controls.Add(Me.PBHBal1)
        Me.SplitContainer11.Panel1.Controls.Add(Me.pchange)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Label43)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_3)
        Me.SplitContainer11.Panel1.Controls.Add(Me.ncomp)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_4)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Text4)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_5)
        Me.SplitContainer11.Panel1.Controls.Add(Me.h_change)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_6)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_2)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_7)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Label8_0)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_8)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_1)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_9)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Label7_0)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_10)
        Me.SplitContainer11.Panel1.Controls.Add(Me.prod_comp)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Text5_11)
        Me.SplitContainer11.Panel1.Controls.Add(Me.com_name)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Command1)
        Me.SplitContainer11.Panel1.Controls.Add(Me.en_okay)
        Me.SplitContainer11.Panel1.Controls.Add(Me.pstreams)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Label38)
        Me.SplitContainer11.Panel1.Controls.Add(Me.en_print)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Command2)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Label22)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Label20)
        Me.SplitContainer11.Panel1.Controls.Add(Me.next_comp)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Label2_0)
        Me.SplitContainer11.Panel1.Controls.Add(Me.n_num_lab)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Label3_0)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Label39)
        Me.SplitContainer11.Panel1.Controls.Add(Me._Label10_1)
        Me.SplitContainer11.Panel1.Controls.Add(Me.Label21)
        Me.SplitContainer11.Panel1.Controls.Add(Me.nstream)
        '
        'SplitContainer11.Panel2
        '
        Me.SplitContainer11.Panel2.AutoScroll = True
        Me.SplitContainer11.Panel2.Controls.Add(Me.DataGridHeat)
        Me.SplitContainer11.Size = New System.Drawing.Size(2611, 1215)
        Me.SplitContainer11.SplitterDistance = 810
        Me.SplitContainer11.TabIndex = 126
        '
        'Temp_change
        '
        Me.Temp_change.AcceptsReturn = True
        Me.Temp_change.BackColor = System.Drawing.SystemColors.Window
        Me.Temp_change.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Temp_change.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Temp_change.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Temp_change.Location = New System.Drawing.Point(611, 689)
        Me.Temp_change.MaxLength = 0
        Me.Temp_change.Name = "Temp_change"
        Me.Temp_change.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Temp_change.Size = New System.Drawing.Size(100, 44)
        Me.Temp_change.TabIndex = 46
        Me.Temp_change.Text = "1"
        '
        'fstreams
        '
        Me.fstreams.AcceptsReturn = True
        Me.fstreams.BackColor = System.Drawing.SystemColors.Window
        Me.fstreams.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fstreams.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fstreams.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fstreams.Location = New System.Drawing.Point(660, 45)
        Me.fstreams.MaxLength = 0
        Me.fstreams.Name = "fstreams"
        Me.fstreams.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fstreams.Size = New System.Drawing.Size(141, 44)
        Me.fstreams.TabIndex = 36
        '
        'PBHBal1
        '
        Me.PBHBal1.Image = CType(resources.GetObject("PBHBal1.Image"), System.Drawing.Image)
        Me.PBHBal1.Location = New System.Drawing.Point(1434, 154)
        Me.PBHBal1.Name = "PBHBal1"
        Me.PBHBal1.Size = New System.Drawing.Size(812, 592)
        Me.PBHBal1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBHBal1.TabIndex = 125
        Me.PBHBal1.TabStop = False
        '
        'pchange
        '
        Me.pchange.AcceptsReturn = True
        Me.pchange.BackColor = System.Drawing.SystemColors.Window
        Me.pchange.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.pchange.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pchange.ForeColor = System.Drawing.SystemColors.WindowText
        Me.pchange.Location = New System.Drawing.Point(1551, 45)
        Me.pchange.MaxLength = 0
        Me.pchange.Name = "pchange"
        Me.pchange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pchange.Size = New System.Drawing.Size(125, 44)
        Me.pchange.TabIndex = 39
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Window
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Blue
    End Sub
    End Class
