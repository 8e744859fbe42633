Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

#Region "Windows Form Designer generated code "
	Private Sub InitializeComponentPart8()
		Line43.Location = New System.Drawing.Point(626, 109)
		Line43.Name = "Line43"
		Line43.Size = New System.Drawing.Size(49, 2)
		Line43.TabIndex = 204
		Label68.BackColor = System.Drawing.SystemColors.Window
		Label68.Cursor = System.Windows.Forms.Cursors.Default
		Label68.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label68.ForeColor = System.Drawing.Color.Blue
		Label68.Location = New System.Drawing.Point(15, 319)
		Label68.Name = "Label68"
		Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label68.Size = New System.Drawing.Size(375, 57)
		Label68.TabIndex = 187
		Label68.Text = "MASS :"
		Label69.BackColor = System.Drawing.SystemColors.Window
		Label69.Cursor = System.Windows.Forms.Cursors.Default
		Label69.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label69.ForeColor = System.Drawing.Color.Blue
		Label69.Location = New System.Drawing.Point(19, 409)
		Label69.Name = "Label69"
		Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label69.Size = New System.Drawing.Size(281, 60)
		Label69.TabIndex = 186
		Label69.Text = "MOL - WT :"
		_Label7_5.BackColor = System.Drawing.SystemColors.Window
		_Label7_5.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label7_5.ForeColor = System.Drawing.SystemColors.ControlText
		_Label7_5.Location = New System.Drawing.Point(9, 880)
		_Label7_5.Name = "_Label7_5"
		_Label7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_5.Size = New System.Drawing.Size(297, 53)
		_Label7_5.TabIndex = 185
		_Label8_7.BackColor = System.Drawing.SystemColors.Window
		_Label8_7.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label8_7.ForeColor = System.Drawing.SystemColors.ControlText
		_Label8_7.Location = New System.Drawing.Point(9, 954)
		_Label8_7.Name = "_Label8_7"
		_Label8_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_7.Size = New System.Drawing.Size(300, 47)
		_Label8_7.TabIndex = 184
		_Label10_0.BackColor = System.Drawing.SystemColors.Window
		_Label10_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label10_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label10_0.ForeColor = System.Drawing.SystemColors.ControlText
		_Label10_0.Location = New System.Drawing.Point(1721, 399)
		_Label10_0.Name = "_Label10_0"
		_Label10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label10_0.Size = New System.Drawing.Size(43, 51)
		_Label10_0.TabIndex = 183
		_Label7_1.AutoSize = True
		_Label7_1.BackColor = System.Drawing.SystemColors.Control
		_Label7_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
		_Label7_1.Location = New System.Drawing.Point(366, 888)
		_Label7_1.Name = "_Label7_1"
		_Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_1.Size = New System.Drawing.Size(0, 36)
		_Label7_1.TabIndex = 182
		_Label8_6.AutoSize = True
		_Label8_6.BackColor = System.Drawing.SystemColors.Control
		_Label8_6.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label8_6.ForeColor = System.Drawing.SystemColors.ControlText
		_Label8_6.Location = New System.Drawing.Point(366, 954)
		_Label8_6.Name = "_Label8_6"
		_Label8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_6.Size = New System.Drawing.Size(0, 36)
		_Label8_6.TabIndex = 181
		_Label7_2.AutoSize = True
		_Label7_2.BackColor = System.Drawing.SystemColors.Control
		_Label7_2.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label7_2.ForeColor = System.Drawing.SystemColors.ControlText
		_Label7_2.Location = New System.Drawing.Point(799, 882)
		_Label7_2.Name = "_Label7_2"
		_Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_2.Size = New System.Drawing.Size(0, 36)
		_Label7_2.TabIndex = 180
		_Label8_5.AutoSize = True
		_Label8_5.BackColor = System.Drawing.SystemColors.Control
		_Label8_5.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label8_5.ForeColor = System.Drawing.SystemColors.ControlText
		_Label8_5.Location = New System.Drawing.Point(801, 954)
		_Label8_5.Name = "_Label8_5"
		_Label8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_5.Size = New System.Drawing.Size(0, 36)
		_Label8_5.TabIndex = 179
		_Label7_3.AutoSize = True
		_Label7_3.BackColor = System.Drawing.SystemColors.Control
		_Label7_3.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label7_3.ForeColor = System.Drawing.SystemColors.ControlText
		_Label7_3.Location = New System.Drawing.Point(1326, 882)
		_Label7_3.Name = "_Label7_3"
		_Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_3.Size = New System.Drawing.Size(0, 36)
		_Label7_3.TabIndex = 178
		_Label8_3.AutoSize = True
		_Label8_3.BackColor = System.Drawing.SystemColors.Control
		_Label8_3.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label8_3.ForeColor = System.Drawing.SystemColors.ControlText
		_Label8_3.Location = New System.Drawing.Point(1326, 954)
		_Label8_3.Name = "_Label8_3"
		_Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_3.Size = New System.Drawing.Size(0, 36)
		_Label8_3.TabIndex = 177
		_Label7_4.BackColor = System.Drawing.SystemColors.Window
		_Label7_4.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label7_4.ForeColor = System.Drawing.SystemColors.ControlText
		_Label7_4.Location = New System.Drawing.Point(1500, 452)
		_Label7_4.Name = "_Label7_4"
		_Label7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_4.Size = New System.Drawing.Size(96, 52)
		_Label7_4.TabIndex = 176
		_Label8_4.BackColor = System.Drawing.SystemColors.Window
		_Label8_4.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label8_4.ForeColor = System.Drawing.SystemColors.ControlText
		_Label8_4.Location = New System.Drawing.Point(1560, 600)
		_Label8_4.Name = "_Label8_4"
		_Label8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_4.Size = New System.Drawing.Size(96, 48)
		_Label8_4.TabIndex = 175
		_Label9_4.BackColor = System.Drawing.SystemColors.Control
		_Label9_4.Cursor = System.Windows.Forms.Cursors.Default
		_Label9_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label9_4.ForeColor = System.Drawing.SystemColors.ControlText
		_Label9_4.Location = New System.Drawing.Point(1721, 399)
		_Label9_4.Name = "_Label9_4"
		_Label9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label9_4.Size = New System.Drawing.Size(25, 51)
		_Label9_4.TabIndex = 174
		Label70.BackColor = System.Drawing.SystemColors.Window
		Label70.Cursor = System.Windows.Forms.Cursors.Default
		Label70.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label70.ForeColor = System.Drawing.SystemColors.ControlText
		Label70.Location = New System.Drawing.Point(9, 746)
		Label70.Name = "Label70"
		Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label70.Size = New System.Drawing.Size(342, 60)
		Label70.TabIndex = 173
		Label70.Text = "Chem. Name"
		Label71.BackColor = System.Drawing.SystemColors.Window
		Label71.Cursor = System.Windows.Forms.Cursors.Default
		Label71.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label71.ForeColor = System.Drawing.SystemColors.ControlText
		Label71.Location = New System.Drawing.Point(375, 746)
		Label71.Name = "Label71"
		Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label71.Size = New System.Drawing.Size(339, 56)
		Label71.TabIndex = 172
		Label71.Text = "Mole Given"
		Label72.BackColor = System.Drawing.SystemColors.Window
		Label72.Cursor = System.Windows.Forms.Cursors.Default
		Label72.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label72.ForeColor = System.Drawing.SystemColors.ControlText
		Label72.Location = New System.Drawing.Point(786, 746)
		Label72.Name = "Label72"
		Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label72.Size = New System.Drawing.Size(378, 54)
		Label72.TabIndex = 171
		Label72.Text = "Mole Required"
		Label73.BackColor = System.Drawing.SystemColors.Window
		Label73.Cursor = System.Windows.Forms.Cursors.Default
		Label73.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label73.ForeColor = System.Drawing.SystemColors.ControlText
		Label73.Location = New System.Drawing.Point(1251, 746)
		Label73.Name = "Label73"
		Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label73.Size = New System.Drawing.Size(615, 56)
		Label73.TabIndex = 170
		Label73.Text = "Mole remaining/produced"
		Line42.BackColor = System.Drawing.SystemColors.WindowText
		Line42.Location = New System.Drawing.Point(651, 156)
		Line42.Name = "Line42"
		Line42.Size = New System.Drawing.Size(0, 43)
		Line42.TabIndex = 207
		Line41.BackColor = System.Drawing.SystemColors.WindowText
		Line41.Location = New System.Drawing.Point(626, 177)
		Line41.Name = "Line41"
		Line41.Size = New System.Drawing.Size(49, 2)
		Line41.TabIndex = 208
		Label74.BackColor = System.Drawing.SystemColors.Window
		Label74.Cursor = System.Windows.Forms.Cursors.Default
		Label74.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label74.ForeColor = System.Drawing.Color.Blue
		Label74.Location = New System.Drawing.Point(15, 489)
		Label74.Name = "Label74"
		Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label74.Size = New System.Drawing.Size(336, 72)
		Label74.TabIndex = 168
		Label74.Text = "Volume :"
		Label74.Visible = False
		_Line1_1.BackColor = System.Drawing.SystemColors.WindowText
		_Line1_1.Location = New System.Drawing.Point(1226, 177)
		_Line1_1.Name = "_Line1_1"
		_Line1_1.Size = New System.Drawing.Size(120, 2)
		_Line1_1.TabIndex = 213
		tabperiodic.AutoScroll = True
		tabperiodic.BackColor = System.Drawing.SystemColors.Window
		tabperiodic.Controls.Add(Label111)
		tabperiodic.Controls.Add(lbuuo)
		tabperiodic.Controls.Add(lbuus)
		tabperiodic.Controls.Add(lblv)
		tabperiodic.Controls.Add(lbuup)
		tabperiodic.Controls.Add(lbfl)
		tabperiodic.Controls.Add(lbuut)
		tabperiodic.Controls.Add(lbw)
		tabperiodic.Controls.Add(lbsb)
		tabperiodic.Controls.Add(lbpsi)
		tabperiodic.Controls.Add(uub)
		tabperiodic.Controls.Add(unn)
		tabperiodic.Controls.Add(uun)
		tabperiodic.Controls.Add(Label66)
		tabperiodic.Controls.Add(Label75)
		tabperiodic.Controls.Add(Label76)
		tabperiodic.Controls.Add(Label82)
		tabperiodic.Controls.Add(Label83)
		tabperiodic.Controls.Add(Label84)
		tabperiodic.Controls.Add(Line15)
		tabperiodic.Controls.Add(Label85)
		tabperiodic.Controls.Add(Label87)
		tabperiodic.Controls.Add(Label88)
		tabperiodic.Controls.Add(Label89)
		tabperiodic.Controls.Add(Label90)
		tabperiodic.Controls.Add(Label91)
		tabperiodic.Controls.Add(Label92)
		tabperiodic.Controls.Add(Label93)
		tabperiodic.Controls.Add(Line13)
		tabperiodic.Controls.Add(Line12)
		tabperiodic.Controls.Add(Line11)
		tabperiodic.Controls.Add(Line10)
		tabperiodic.Controls.Add(Line9)
		tabperiodic.Controls.Add(Line8)
		tabperiodic.Controls.Add(Line7)
		tabperiodic.Controls.Add(Line6)
		tabperiodic.Controls.Add(Line5)
		tabperiodic.Controls.Add(Line4)
		tabperiodic.Controls.Add(Line3)
		tabperiodic.Controls.Add(Label94)
		tabperiodic.Controls.Add(Label95)
		tabperiodic.Controls.Add(_Label121_13)
		tabperiodic.Controls.Add(_Label121_12)
		tabperiodic.Controls.Add(_Label121_11)
		tabperiodic.Controls.Add(_Label121_10)
		tabperiodic.Controls.Add(_Label121_9)
		tabperiodic.Controls.Add(_Label121_8)
		tabperiodic.Controls.Add(_Label121_7)
		tabperiodic.Controls.Add(_Label121_6)
		tabperiodic.Controls.Add(_Label121_5)
		tabperiodic.Controls.Add(_Label121_4)
		tabperiodic.Controls.Add(_Label121_3)
		tabperiodic.Controls.Add(_Label121_2)
		tabperiodic.Controls.Add(_Label121_1)
		tabperiodic.Controls.Add(Label129)
		tabperiodic.Controls.Add(Label128)
		tabperiodic.Controls.Add(Label127)
		tabperiodic.Controls.Add(Label126)
		tabperiodic.Controls.Add(Label125)
		tabperiodic.Controls.Add(Label124)
		tabperiodic.Controls.Add(Label123)
		tabperiodic.Controls.Add(Label122)
		tabperiodic.Controls.Add(_Label121_0)
		tabperiodic.Controls.Add(he)
		tabperiodic.Controls.Add(H)
		tabperiodic.Controls.Add(lr)
		tabperiodic.Controls.Add(lu)
		tabperiodic.Controls.Add(no)
		tabperiodic.Controls.Add(md)
		tabperiodic.Controls.Add(yb)
		tabperiodic.Controls.Add(tm)
		tabperiodic.Controls.Add(ac)
		tabperiodic.Controls.Add(fm)
		tabperiodic.Controls.Add(es1)
		tabperiodic.Controls.Add(er)
		tabperiodic.Controls.Add(ho)
		tabperiodic.Controls.Add(cf)
		tabperiodic.Controls.Add(bk)
		tabperiodic.Controls.Add(dy)
		tabperiodic.Controls.Add(tb)
		tabperiodic.Controls.Add(cm)
		tabperiodic.Controls.Add(am)
		tabperiodic.Controls.Add(gd)
		tabperiodic.Controls.Add(eu)
		tabperiodic.Controls.Add(pu)
		tabperiodic.Controls.Add(np)
		tabperiodic.Controls.Add(sm)
		tabperiodic.Controls.Add(pm)
		tabperiodic.Controls.Add(u)
		tabperiodic.Controls.Add(pa)
		tabperiodic.Controls.Add(Nd)
		tabperiodic.Controls.Add(pr)
		tabperiodic.Controls.Add(th)
		tabperiodic.Controls.Add(ce)
		tabperiodic.Controls.Add(la)
		tabperiodic.Controls.Add(rn)
		tabperiodic.Controls.Add(at)
		tabperiodic.Controls.Add(xe)
		tabperiodic.Controls.Add(l)
		tabperiodic.Controls.Add(kr)
		tabperiodic.Controls.Add(br)
		tabperiodic.Controls.Add(ar)
		tabperiodic.Controls.Add(cl)
		tabperiodic.Controls.Add(ne)
		tabperiodic.Controls.Add(f)
		tabperiodic.Controls.Add(po)
		tabperiodic.Controls.Add(bi)
		tabperiodic.Controls.Add(te)
		tabperiodic.Controls.Add(se)
		tabperiodic.Controls.Add(as_Renamed)
		tabperiodic.Controls.Add(lbs)
		tabperiodic.Controls.Add(p)
		tabperiodic.Controls.Add(o)
		tabperiodic.Controls.Add(n)
		tabperiodic.Controls.Add(pb)
		tabperiodic.Controls.Add(sn)
		tabperiodic.Controls.Add(tI)
		tabperiodic.Controls.Add(ge)
		tabperiodic.Controls.Add(In_Renamed)
		tabperiodic.Controls.Add(ga)
		tabperiodic.Controls.Add(c)
		tabperiodic.Controls.Add(aI)
		tabperiodic.Controls.Add(fr)
		tabperiodic.Controls.Add(une)
		tabperiodic.Controls.Add(uno)
		tabperiodic.Controls.Add(hg)
		tabperiodic.Controls.Add(au)
		tabperiodic.Controls.Add(cd)
		tabperiodic.Controls.Add(ag)
		tabperiodic.Controls.Add(zn)
		tabperiodic.Controls.Add(cu)
		tabperiodic.Controls.Add(uns)
		tabperiodic.Controls.Add(unh)
		tabperiodic.Controls.Add(pt)
		tabperiodic.Controls.Add(ir)
		tabperiodic.Controls.Add(pd)
		tabperiodic.Controls.Add(rh)
		tabperiodic.Controls.Add(ni)
		tabperiodic.Controls.Add(co)
		tabperiodic.Controls.Add(unp)
		tabperiodic.Controls.Add(os)
		tabperiodic.Controls.Add(re)
		tabperiodic.Controls.Add(ru)
		tabperiodic.Controls.Add(tc)
		tabperiodic.Controls.Add(fe)
		tabperiodic.Controls.Add(mn)
		tabperiodic.Controls.Add(ta)
		tabperiodic.Controls.Add(mo)
		tabperiodic.Controls.Add(nb)
		tabperiodic.Controls.Add(cr)
		tabperiodic.Controls.Add(v)
		tabperiodic.Controls.Add(unq)
		tabperiodic.Controls.Add(act)
		tabperiodic.Controls.Add(hf)
		tabperiodic.Controls.Add(lan)
		tabperiodic.Controls.Add(zr)
		tabperiodic.Controls.Add(y)
		tabperiodic.Controls.Add(ti1)
		tabperiodic.Controls.Add(sc)
		tabperiodic.Controls.Add(ra)
		tabperiodic.Controls.Add(lbb)
		tabperiodic.Controls.Add(ba)
		tabperiodic.Controls.Add(cs)
		tabperiodic.Controls.Add(sr)
		tabperiodic.Controls.Add(rb)
		tabperiodic.Controls.Add(ca)
		tabperiodic.Controls.Add(lbk)
		tabperiodic.Controls.Add(mg)
		tabperiodic.Controls.Add(na)
		tabperiodic.Controls.Add(be)
		tabperiodic.Controls.Add(li)
		tabperiodic.Location = New System.Drawing.Point(4, 49)
		tabperiodic.Name = "tabperiodic"
		tabperiodic.Size = New System.Drawing.Size(2843, 821)
		tabperiodic.TabIndex = 16
		tabperiodic.Text = "Periodic Table"
		Label111.BackColor = System.Drawing.SystemColors.Window
		Label111.Cursor = System.Windows.Forms.Cursors.Default
		Label111.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label111.ForeColor = System.Drawing.SystemColors.ControlText
		Label111.Location = New System.Drawing.Point(15, 20)
		Label111.Name = "Label111"
		Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label111.Size = New System.Drawing.Size(1901, 59)
		Label111.TabIndex = 341
		Label111.Text = "Mouse Hover or Mouse click on an element to view it's properties"
		lbuuo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		lbuuo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbuuo.Cursor = System.Windows.Forms.Cursors.Default
		lbuuo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbuuo.ForeColor = System.Drawing.SystemColors.ControlText
		lbuuo.Location = New System.Drawing.Point(1967, 859)
		lbuuo.Name = "lbuuo"
		lbuuo.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbuuo.Size = New System.Drawing.Size(107, 101)
		lbuuo.TabIndex = 340
		lbuuo.Text = "118  Uuo"
		lbuuo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lbuus.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		lbuus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbuus.Cursor = System.Windows.Forms.Cursors.Default
		lbuus.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbuus.ForeColor = System.Drawing.SystemColors.ControlText
		lbuus.Location = New System.Drawing.Point(1859, 859)
		lbuus.Name = "lbuus"
		lbuus.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbuus.Size = New System.Drawing.Size(110, 101)
		lbuus.TabIndex = 339
		lbuus.Text = "117  Uus"
		lbuus.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lblv.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		lblv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lblv.Cursor = System.Windows.Forms.Cursors.Default
		lblv.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lblv.ForeColor = System.Drawing.SystemColors.ControlText
		lblv.Location = New System.Drawing.Point(1757, 861)
		lblv.Name = "lblv"
		lblv.RightToLeft = System.Windows.Forms.RightToLeft.No
		lblv.Size = New System.Drawing.Size(105, 99)
		lblv.TabIndex = 338
		lblv.Text = "116  Lv"
		lblv.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lbuup.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		lbuup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbuup.Cursor = System.Windows.Forms.Cursors.Default
		lbuup.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbuup.ForeColor = System.Drawing.SystemColors.ControlText
		lbuup.Location = New System.Drawing.Point(1649, 865)
		lbuup.Name = "lbuup"
		lbuup.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbuup.Size = New System.Drawing.Size(108, 99)
		lbuup.TabIndex = 337
		lbuup.Text = "115  Uup"
		lbuup.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lbfl.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		lbfl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbfl.Cursor = System.Windows.Forms.Cursors.Default
		lbfl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbfl.ForeColor = System.Drawing.SystemColors.ControlText
		lbfl.Location = New System.Drawing.Point(1547, 865)
		lbfl.Name = "lbfl"
		lbfl.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbfl.Size = New System.Drawing.Size(111, 99)
		lbfl.TabIndex = 336
		lbfl.Text = "114    FI"
		lbfl.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lbuut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		lbuut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbuut.Cursor = System.Windows.Forms.Cursors.Default
		lbuut.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbuut.ForeColor = System.Drawing.SystemColors.ControlText
		lbuut.Location = New System.Drawing.Point(1439, 865)
		lbuut.Name = "lbuut"
		lbuut.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbuut.Size = New System.Drawing.Size(114, 99)
		lbuut.TabIndex = 335
		lbuut.Text = " 113  Uut"
		lbuut.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lbw.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		lbw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbw.Cursor = System.Windows.Forms.Cursors.Default
		lbw.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbw.ForeColor = System.Drawing.SystemColors.ControlText
		lbw.Location = New System.Drawing.Point(704, 758)
		lbw.Name = "lbw"
		lbw.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbw.Size = New System.Drawing.Size(110, 103)
		lbw.TabIndex = 334
		lbw.Text = " 74    W"
		lbw.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lbsb.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		lbsb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbsb.Cursor = System.Windows.Forms.Cursors.Default
		lbsb.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbsb.ForeColor = System.Drawing.SystemColors.ControlText
		lbsb.Location = New System.Drawing.Point(1652, 663)
		lbsb.Name = "lbsb"
		lbsb.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbsb.Size = New System.Drawing.Size(111, 101)
		lbsb.TabIndex = 333
		lbsb.Text = " 51    Sb"
		lbsb.TextAlign = System.Drawing.ContentAlignment.TopCenter
		lbpsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		lbpsi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		lbpsi.Cursor = System.Windows.Forms.Cursors.Default
		lbpsi.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbpsi.ForeColor = System.Drawing.SystemColors.ControlText
		lbpsi.Location = New System.Drawing.Point(1547, 462)
		lbpsi.Name = "lbpsi"
		lbpsi.RightToLeft = System.Windows.Forms.RightToLeft.No
		lbpsi.Size = New System.Drawing.Size(111, 101)
		lbpsi.TabIndex = 332
		lbpsi.Text = "14   Si"
		lbpsi.TextAlign = System.Drawing.ContentAlignment.TopCenter
		uub.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		uub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		uub.Cursor = System.Windows.Forms.Cursors.Default
		uub.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		uub.ForeColor = System.Drawing.SystemColors.ControlText
		uub.Location = New System.Drawing.Point(1337, 865)
		uub.Name = "uub"
		uub.RightToLeft = System.Windows.Forms.RightToLeft.No
		uub.Size = New System.Drawing.Size(105, 99)
		uub.TabIndex = 315
		uub.Text = "112  Cn"
		unn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		unn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		unn.Cursor = System.Windows.Forms.Cursors.Default
		unn.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		unn.ForeColor = System.Drawing.SystemColors.ControlText
		unn.Location = New System.Drawing.Point(1232, 859)
		unn.Name = "unn"
		unn.RightToLeft = System.Windows.Forms.RightToLeft.No
		unn.Size = New System.Drawing.Size(105, 105)
		unn.TabIndex = 314
		unn.Text = "111  Rg"
		uun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		uun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		uun.Cursor = System.Windows.Forms.Cursors.Default
		uun.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		uun.ForeColor = System.Drawing.SystemColors.ControlText
		uun.Location = New System.Drawing.Point(1127, 859)
		uun.Name = "uun"
		uun.RightToLeft = System.Windows.Forms.RightToLeft.No
		uun.Size = New System.Drawing.Size(105, 105)
		uun.TabIndex = 313
		uun.Text = "110  Ds"
		Label66.BackColor = System.Drawing.SystemColors.Window
		Label66.Cursor = System.Windows.Forms.Cursors.Default
		Label66.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label66.ForeColor = System.Drawing.SystemColors.ControlText
		Label66.Location = New System.Drawing.Point(1073, 300)
		Label66.Name = "Label66"
		Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label66.Size = New System.Drawing.Size(276, 72)
		Label66.TabIndex = 291
		Label66.Text = "Nonmetals"
		Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Label75.Cursor = System.Windows.Forms.Cursors.Default
		Label75.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label75.ForeColor = System.Drawing.SystemColors.ControlText
		Label75.Location = New System.Drawing.Point(897, 300)
		Label75.Name = "Label75"
		Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label75.Size = New System.Drawing.Size(101, 51)
		Label75.TabIndex = 300
		Label76.BackColor = System.Drawing.SystemColors.Window
		Label76.Cursor = System.Windows.Forms.Cursors.Default
		Label76.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label76.ForeColor = System.Drawing.SystemColors.ControlText
		Label76.Location = New System.Drawing.Point(1073, 232)
		Label76.Name = "Label76"
		Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label76.Size = New System.Drawing.Size(281, 66)
		Label76.TabIndex = 312
		Label76.Text = "Metalloids"
		Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Label82.Cursor = System.Windows.Forms.Cursors.Default
		Label82.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label82.ForeColor = System.Drawing.SystemColors.ControlText
		Label82.Location = New System.Drawing.Point(897, 232)
		Label82.Name = "Label82"
		Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label82.Size = New System.Drawing.Size(101, 49)
		Label82.TabIndex = 311
		Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Label83.Cursor = System.Windows.Forms.Cursors.Default
		Label83.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label83.ForeColor = System.Drawing.SystemColors.ControlText
		Label83.Location = New System.Drawing.Point(897, 164)
		Label83.Name = "Label83"
		Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label83.Size = New System.Drawing.Size(101, 45)
		Label83.TabIndex = 310
		Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Label84.Cursor = System.Windows.Forms.Cursors.Default
		Label84.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label84.ForeColor = System.Drawing.SystemColors.ControlText
		Label84.Location = New System.Drawing.Point(747, 164)
		Label84.Name = "Label84"
		Label84.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label84.Size = New System.Drawing.Size(101, 45)
		Label84.TabIndex = 309
		Line15.BackColor = System.Drawing.SystemColors.WindowText
		Line15.Location = New System.Drawing.Point(1109, 509)
		Line15.Name = "Line15"
		Line15.Size = New System.Drawing.Size(3, 25)
		Line15.TabIndex = 317
		Label85.BackColor = System.Drawing.SystemColors.Window
		Label85.Cursor = System.Windows.Forms.Cursors.Default
		Label85.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label85.ForeColor = System.Drawing.SystemColors.ControlText
		Label85.Location = New System.Drawing.Point(1352, 446)
		Label85.Name = "Label85"
		Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label85.Size = New System.Drawing.Size(77, 51)
		Label85.TabIndex = 308
		Label85.Text = "IIB"
		Label87.BackColor = System.Drawing.SystemColors.Window
		Label87.Cursor = System.Windows.Forms.Cursors.Default
		Label87.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label87.ForeColor = System.Drawing.SystemColors.ControlText
		Label87.Location = New System.Drawing.Point(1264, 446)
		Label87.Name = "Label87"
		Label87.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label87.Size = New System.Drawing.Size(79, 51)
		Label87.TabIndex = 307
		Label87.Text = "IB"
		Label88.BackColor = System.Drawing.SystemColors.Window
		Label88.Cursor = System.Windows.Forms.Cursors.Default
		Label88.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label88.ForeColor = System.Drawing.SystemColors.ControlText
		Label88.Location = New System.Drawing.Point(1062, 462)
		Label88.Name = "Label88"
		Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label88.Size = New System.Drawing.Size(77, 52)
		Label88.TabIndex = 306
		Label88.Text = "VIIIB"
		Label89.BackColor = System.Drawing.SystemColors.Window
		Label89.Cursor = System.Windows.Forms.Cursors.Default
		Label89.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label89.ForeColor = System.Drawing.SystemColors.ControlText
		Label89.Location = New System.Drawing.Point(827, 462)
		Label89.Name = "Label89"
		Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label89.Size = New System.Drawing.Size(77, 48)
		Label89.TabIndex = 305
		Label89.Text = "VIIB"
		Label90.BackColor = System.Drawing.SystemColors.Window
		Label90.Cursor = System.Windows.Forms.Cursors.Default
		Label90.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label90.ForeColor = System.Drawing.SystemColors.ControlText
		Label90.Location = New System.Drawing.Point(722, 462)
		Label90.Name = "Label90"
		Label90.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label90.Size = New System.Drawing.Size(77, 48)
		Label90.TabIndex = 304
		Label90.Text = "VIB"
		Label91.BackColor = System.Drawing.SystemColors.Window
		Label91.Cursor = System.Windows.Forms.Cursors.Default
		Label91.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label91.ForeColor = System.Drawing.SystemColors.ControlText
		Label91.Location = New System.Drawing.Point(617, 462)
		Label91.Name = "Label91"
		Label91.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label91.Size = New System.Drawing.Size(55, 48)
		Label91.TabIndex = 303
		Label91.Text = "VB"
		Label92.BackColor = System.Drawing.SystemColors.Window
		Label92.Cursor = System.Windows.Forms.Cursors.Default
		Label92.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label92.ForeColor = System.Drawing.SystemColors.ControlText
		Label92.Location = New System.Drawing.Point(512, 462)
		Label92.Name = "Label92"
		Label92.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label92.Size = New System.Drawing.Size(77, 48)
		Label92.TabIndex = 302
		Label92.Text = "IVB"
		Label93.BackColor = System.Drawing.SystemColors.Window
		Label93.Cursor = System.Windows.Forms.Cursors.Default
		Label93.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label93.ForeColor = System.Drawing.SystemColors.ControlText
		Label93.Location = New System.Drawing.Point(407, 462)
		Label93.Name = "Label93"
		Label93.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label93.Size = New System.Drawing.Size(77, 48)
		Label93.TabIndex = 301
		Label93.Text = "IIIB"
		Line13.BackColor = System.Drawing.SystemColors.WindowText
		Line13.Location = New System.Drawing.Point(1197, 403)
		Line13.Name = "Line13"
		Line13.Size = New System.Drawing.Size(191, 2)
		Line13.TabIndex = 319
		Line12.BackColor = System.Drawing.SystemColors.WindowText
		Line12.Location = New System.Drawing.Point(394, 403)
		Line12.Name = "Line12"
		Line12.Size = New System.Drawing.Size(424, 2)
		Line12.TabIndex = 320
		Line11.BackColor = System.Drawing.SystemColors.WindowText
		Line11.Location = New System.Drawing.Point(1594, 1182)
		Line11.Name = "Line11"
		Line11.Size = New System.Drawing.Size(542, 0)
		Line11.TabIndex = 321
		Line10.BackColor = System.Drawing.SystemColors.WindowText
		Line10.Location = New System.Drawing.Point(566, 1182)
		Line10.Name = "Line10"
		Line10.Size = New System.Drawing.Size(450, 0)
		Line10.TabIndex = 322
		Line9.BackColor = System.Drawing.SystemColors.WindowText
		Line9.Location = New System.Drawing.Point(1859, 762)
		Line9.Name = "Line9"
		Line9.Size = New System.Drawing.Size(3, 97)
		Line9.TabIndex = 323
		Line8.BackColor = System.Drawing.SystemColors.WindowText
		Line8.Location = New System.Drawing.Point(1757, 762)
		Line8.Name = "Line8"
		Line8.Size = New System.Drawing.Size(102, 2)
		Line8.TabIndex = 324
		Line7.BackColor = System.Drawing.SystemColors.WindowText
		Line7.Location = New System.Drawing.Point(1757, 663)
		Line7.Name = "Line7"
		Line7.Size = New System.Drawing.Size(0, 101)
		Line7.TabIndex = 325
		Line6.BackColor = System.Drawing.SystemColors.WindowText
		Line6.Location = New System.Drawing.Point(1649, 663)
		Line6.Name = "Line6"
		Line6.Size = New System.Drawing.Size(108, 5)
		Line6.TabIndex = 326
		Line5.BackColor = System.Drawing.SystemColors.WindowText
		Line5.Location = New System.Drawing.Point(1649, 559)
		Line5.Name = "Line5"
		Line5.Size = New System.Drawing.Size(3, 103)
		Line5.TabIndex = 327
		Line4.BackColor = System.Drawing.SystemColors.WindowText
		Line4.Location = New System.Drawing.Point(1547, 559)
		Line4.Name = "Line4"
		Line4.Size = New System.Drawing.Size(102, 4)
		Line4.TabIndex = 328
		Line3.BackColor = System.Drawing.SystemColors.WindowText
		Line3.Location = New System.Drawing.Point(1547, 462)
		Line3.Name = "Line3"
		Line3.Size = New System.Drawing.Size(0, 101)
		Line3.TabIndex = 329
		Label94.BackColor = System.Drawing.SystemColors.WindowText
		Label94.Location = New System.Drawing.Point(1439, 462)
		Label94.Name = "Label94"
		Label94.Size = New System.Drawing.Size(108, 0)
		Label94.TabIndex = 330
		Label95.BackColor = System.Drawing.SystemColors.WindowText
		Label95.Location = New System.Drawing.Point(1439, 366)
		Label95.Name = "Label95"
		Label95.Size = New System.Drawing.Size(3, 96)
		Label95.TabIndex = 331
		_Label121_13.BackColor = System.Drawing.SystemColors.Window
		_Label121_13.Cursor = System.Windows.Forms.Cursors.Default
		_Label121_13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label121_13.ForeColor = System.Drawing.SystemColors.ControlText
		_Label121_13.Location = New System.Drawing.Point(1741, 103)
		_Label121_13.Name = "_Label121_13"
		_Label121_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label121_13.Size = New System.Drawing.Size(273, 66)
		_Label121_13.TabIndex = 239
		_Label121_13.Text = "Noble gases"
		_Label121_12.BackColor = System.Drawing.SystemColors.Window
		_Label121_12.Cursor = System.Windows.Forms.Cursors.Default
		_Label121_12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label121_12.ForeColor = System.Drawing.SystemColors.ControlText
		_Label121_12.Location = New System.Drawing.Point(1073, 164)
		_Label121_12.Name = "_Label121_12"
		_Label121_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label121_12.Size = New System.Drawing.Size(279, 68)
		_Label121_12.TabIndex = 228
		_Label121_12.Text = "Metals"
		_Label121_11.BackColor = System.Drawing.SystemColors.Window
		_Label121_11.Cursor = System.Windows.Forms.Cursors.Default
		_Label121_11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label121_11.ForeColor = System.Drawing.SystemColors.ControlText
		_Label121_11.Location = New System.Drawing.Point(26, 1107)
		_Label121_11.Name = "_Label121_11"
		_Label121_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label121_11.Size = New System.Drawing.Size(276, 65)
		_Label121_11.TabIndex = 194
		_Label121_11.Text = "Actinise series"
		_Label121_10.BackColor = System.Drawing.SystemColors.Window
		_Label121_10.Cursor = System.Windows.Forms.Cursors.Default
		_Label121_10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label121_10.ForeColor = System.Drawing.SystemColors.ControlText
		_Label121_10.Location = New System.Drawing.Point(26, 1012)
		_Label121_10.Name = "_Label121_10"
		_Label121_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label121_10.Size = New System.Drawing.Size(333, 65)
		_Label121_10.TabIndex = 195
		_Label121_10.Text = "Lanthanide series"
		_Label121_9.BackColor = System.Drawing.SystemColors.Window
		_Label121_9.Cursor = System.Windows.Forms.Cursors.Default
		_Label121_9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label121_9.ForeColor = System.Drawing.SystemColors.ControlText
		_Label121_9.Location = New System.Drawing.Point(173, 103)
		_Label121_9.Name = "_Label121_9"
		_Label121_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label121_9.Size = New System.Drawing.Size(311, 84)
		_Label121_9.TabIndex = 202
		_Label121_9.Text = "Alkali metals"
		_Label121_8.BackColor = System.Drawing.SystemColors.Window
		_Label121_8.Cursor = System.Windows.Forms.Cursors.Default
		_Label121_8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_Label121_8.ForeColor = System.Drawing.SystemColors.ControlText
		_Label121_8.Location = New System.Drawing.Point(1975, 977)
		_Label121_8.Name = "_Label121_8"
		_Label121_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label121_8.Size = New System.Drawing.Size(407, 60)
		_Label121_8.TabIndex = 299
		_Label121_8.Text = "Inner transition metals"
		_Label121_7.BackColor = System.Drawing.SystemColors.Window
		_Label121_7.Cursor = System.Windows.Forms.Cursors.Default
		_Label121_7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	End Sub
#End Region
End Class
