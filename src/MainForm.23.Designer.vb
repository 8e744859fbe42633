Partial Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.planke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.planke.Size = New System.Drawing.Size(134, 108)
        Me.planke.TabIndex = 259
        Me.planke.Text = "pk"
        Me.planke.UseVisualStyleBackColor = False
        '
        'epson
        '
        Me.epson.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.epson.Cursor = System.Windows.Forms.Cursors.Default
        Me.epson.Font = New System.Drawing.Font("Symbol", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.epson.ForeColor = System.Drawing.SystemColors.ControlText
        Me.epson.Location = New System.Drawing.Point(1289, 545)
        Me.epson.Name = "epson"
        Me.epson.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.epson.Size = New System.Drawing.Size(134, 108)
        Me.epson.TabIndex = 258
        Me.epson.Text = "e"
        Me.epson.UseVisualStyleBackColor = False
        '
        'cme
        '
        Me.cme.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cme.Cursor = System.Windows.Forms.Cursors.Default
        Me.cme.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cme.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cme.Location = New System.Drawing.Point(1148, 90)
        Me.cme.Name = "cme"
        Me.cme.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cme.Size = New System.Drawing.Size(134, 108)
        Me.cme.TabIndex = 257
        Me.cme.Text = "Me"
        Me.cme.UseVisualStyleBackColor = False
        '
        'btnce
        '
        Me.btnce.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnce.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnce.Location = New System.Drawing.Point(1293, 205)
        Me.btnce.Name = "btnce"
        Me.btnce.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnce.Size = New System.Drawing.Size(134, 108)
        Me.btnce.TabIndex = 256
        Me.btnce.Text = "e"
        Me.btnce.UseVisualStyleBackColor = False
        '
        'cav
        '
        Me.cav.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cav.Cursor = System.Windows.Forms.Cursors.Default
        Me.cav.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cav.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cav.Location = New System.Drawing.Point(1148, 545)
        Me.cav.Name = "cav"
        Me.cav.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cav.Size = New System.Drawing.Size(134, 108)
        Me.cav.TabIndex = 255
        Me.cav.Text = "Av"
        Me.cav.UseVisualStyleBackColor = False
        '
        'lght
        '
        Me.lght.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lght.Cursor = System.Windows.Forms.Cursors.Default
        Me.lght.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lght.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lght.Location = New System.Drawing.Point(1293, 89)
        Me.lght.Name = "lght"
        Me.lght.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lght.Size = New System.Drawing.Size(134, 108)
        Me.lght.TabIndex = 254
        Me.lght.Text = "Light"
        Me.lght.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button22.Location = New System.Drawing.Point(145, 272)
        Me.Button22.Name = "Button22"
        Me.Button22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button22.Size = New System.Drawing.Size(125, 72)
        Me.Button22.TabIndex = 253
        Me.Button22.Text = "&Hype"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button23.Location = New System.Drawing.Point(14, 272)
        Me.Button23.Name = "Button23"
        Me.Button23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button23.Size = New System.Drawing.Size(125, 72)
        Me.Button23.TabIndex = 252
        Me.Button23.Text = "&Mode"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'grav
        '
        Me.grav.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.grav.Cursor = System.Windows.Forms.Cursors.Default
        Me.grav.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grav.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grav.Location = New System.Drawing.Point(1008, 204)
        Me.grav.Name = "grav"
        Me.grav.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grav.Size = New System.Drawing.Size(134, 108)
        Me.grav.TabIndex = 251
        Me.grav.Text = "g"
        Me.grav.UseVisualStyleBackColor = False
        '
        'btncosx
        '
        Me.btncosx.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btncosx.Cursor = System.Windows.Forms.Cursors.Default
        Me.btncosx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncosx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btncosx.Location = New System.Drawing.Point(145, 361)
        Me.btncosx.Name = "btncosx"
        Me.btncosx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btncosx.Size = New System.Drawing.Size(125, 72)
        Me.btncosx.TabIndex = 250
        Me.btncosx.Text = "cosx"
        Me.btncosx.UseVisualStyleBackColor = False
        '
        'btnsinx
        '
        Me.btnsinx.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnsinx.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnsinx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsinx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnsinx.Location = New System.Drawing.Point(14, 361)
        Me.btnsinx.Name = "btnsinx"
        Me.btnsinx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnsinx.Size = New System.Drawing.Size(125, 72)
        Me.btnsinx.TabIndex = 249
        Me.btnsinx.Text = "sinx"
        Me.btnsinx.UseVisualStyleBackColor = False
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.White
        Me.Label108.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label108.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(18, 193)
        Me.Label108.Name = "Label108"
        Me.Label108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label108.Size = New System.Drawing.Size(981, 62)
        Me.Label108.TabIndex = 283
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Line2.Location = New System.Drawing.Point(829, 545)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(2, 10)
        Me.Line2.TabIndex = 284
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Line1.Location = New System.Drawing.Point(918, 117)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(64, 31)
        Me.Line1.TabIndex = 285
        '
        'richcalcdisplay
        '
        Me.richcalcdisplay.Location = New System.Drawing.Point(24, 81)
        Me.richcalcdisplay.Name = "richcalcdisplay"
        Me.richcalcdisplay.Size = New System.Drawing.Size(894, 100)
        Me.richcalcdisplay.TabIndex = 248
        Me.richcalcdisplay.Text = ""
        '
        'inv
        '
        Me.inv.BackColor = System.Drawing.Color.Red
        Me.inv.Cursor = System.Windows.Forms.Cursors.Default
        Me.inv.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.inv.Location = New System.Drawing.Point(468, 16)
        Me.inv.Name = "inv"
        Me.inv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.inv.Size = New System.Drawing.Size(93, 39)
        Me.inv.TabIndex = 247
        Me.inv.Text = "inv"
        Me.inv.Visible = False
        '
        'hyp
        '
        Me.hyp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hyp.Cursor = System.Windows.Forms.Cursors.Default
        Me.hyp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hyp.Location = New System.Drawing.Point(372, 16)
        Me.hyp.Name = "hyp"
        Me.hyp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hyp.Size = New System.Drawing.Size(94, 39)
        Me.hyp.TabIndex = 246
        Me.hyp.Text = "HYP"
        Me.hyp.Visible = False
        '
        'shlight
        '
        Me.shlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shlight.Cursor = System.Windows.Forms.Cursors.Default
        Me.shlight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shlight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.shlight.Location = New System.Drawing.Point(21, 16)
        Me.shlight.Name = "shlight"
        Me.shlight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.shlight.Size = New System.Drawing.Size(92, 39)
        Me.shlight.TabIndex = 245
        Me.shlight.Text = "shift"
        Me.shlight.Visible = False
        '
        'lrad
        '
        Me.lrad.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lrad.Cursor = System.Windows.Forms.Cursors.Default
        Me.lrad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lrad.Location = New System.Drawing.Point(273, 16)
        Me.lrad.Name = "lrad"
        Me.lrad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lrad.Size = New System.Drawing.Size(93, 39)
        Me.lrad.TabIndex = 244
        Me.lrad.Text = "rad"
        Me.lrad.Visible = False
        '
        'ldeg
        '
        Me.ldeg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ldeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.ldeg.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ldeg.Location = New System.Drawing.Point(171, 16)
        Me.ldeg.Name = "ldeg"
        Me.ldeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ldeg.Size = New System.Drawing.Size(92, 39)
        Me.ldeg.TabIndex = 243
        Me.ldeg.Text = "deg"
        '
        'lmem
        '
        Me.lmem.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lmem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lmem.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lmem.Location = New System.Drawing.Point(111, 16)
        Me.lmem.Name = "lmem"
        Me.lmem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lmem.Size = New System.Drawing.Size(62, 39)
        Me.lmem.TabIndex = 242
        Me.lmem.Text = "M"
        Me.lmem.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11", "FAD1100-00E", "DF--E11-011F1", "xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$"})
        Me.ComboBox1.Items.AddRange(New Object() {"IWXZ-UJ##CHLOR", "YH#$12GH", "908765342", "WXZ-AMMONUIM", "STRUCTURE", "89#GHSALT", "NUCLEAR", "WXZ-CARBON", "GRAPHITE", "11CHEMXYZ3", "SUGAR", "WXZ-CHEESE", "CHLORINE", "ALCOHOL", "NOtestfghy", "WXZ-ATOMS1234@#XX -150", "CARBON1", "1011-SEALLTE-WXZ", "YESOKAY", "98#$THGFD", "KJHDM345", "WXZ-OKLMH234", "FINKJDNC", "OKLM456##", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###-310", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$-360", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11", "FAD1100-00E", "DF--E11-011F1", "xxx#$FAD11011FF@##", "101XX#$FAD11011FD#$", "&*@@@@#1FAD11011D", "@#@##@#FAD01011F1", "#$#$#@#$#11D11011FF", "@##$$#FAD1101100@#", "@#$##FAD11111FF@#$", "@#$#@F00011011FF@$#", "@##$#AAD1101111@#$", "@#$#@-##FAD11000FF@", "@#$@###@DDD11011FF", "FFF1101100@#$#@@###", "FAD11111AA@#$#@##11", "F10110-11FB@#$#@@##3", "EED11011-11ertee#$%$#$", "FAD1100-00EGFD@#$##@#", "DF--E11-011F1@#$#@##$", "TAD-T11-011$DDF-0101-660", "TYT-X$#-4456110-11-670", "0103-$%#-4567-101110-680"})
        Me.ComboBox1.Location = New System.Drawing.Point(1489, 82)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(155, 45)
        Me.ComboBox1.TabIndex = 56
        Me.ComboBox1.Text = "ComboBox1"
        Me.ComboBox1.Visible = False
        '
        'SplitContainermain
        '
        Me.SplitContainermain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainermain.Location = New System.Drawing.Point(0, 82)
        Me.SplitContainermain.Name = "SplitContainermain"
        Me.SplitContainermain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainermain.Panel1
        '
        Me.SplitContainermain.Panel1.Controls.Add(Me.SplitContainertreeviewinstru)
        '
        'SplitContainermain.Panel2
        '
        Me.SplitContainermain.Panel2.Controls.Add(Me.tabmain)
        Me.SplitContainermain.Size = New System.Drawing.Size(2851, 1031)
        Me.SplitContainermain.SplitterDistance = 153
        Me.SplitContainermain.TabIndex = 57
        '
        'SplitContainertreeviewinstru
        '
        Me.SplitContainertreeviewinstru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainertreeviewinstru.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainertreeviewinstru.Name = "SplitContainertreeviewinstru"
        '
        'SplitContainertreeviewinstru.Panel1
        '
        Me.SplitContainertreeviewinstru.Panel1.Controls.Add(Me.treeView1)
        '
        'SplitContainertreeviewinstru.Panel2
        '
        Me.SplitContainertreeviewinstru.Panel2.Controls.Add(Me.rtxt_instr)
        Me.SplitContainertreeviewinstru.Size = New System.Drawing.Size(2851, 153)
        Me.SplitContainertreeviewinstru.SplitterDistance = 1675
        Me.SplitContainertreeviewinstru.TabIndex = 26
        '
        'timburning
        '
        Me.timburning.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.HelpToolStripMenuItem1, Me.SettingsToolStripMenuItem, Me.ToolStripMenuItemandroid, Me.AudioToolsToolStripMenuItem, Me.AboutToolStripMenuItem1, Me.cmdmlists, Me.HelpToolStripMenuItem, Me.ToolStripMenuItem10, Me.webmenugoforward, Me.menuwebsearch, Me.menuwebgo, Me.menuwebrefresh, Me.ToolStripMenuhome, Me.menuwebstop, Me.WebPageToolStripMenuItem, Me.LbsurcitystatToolStripMenuItem, Me.mnuencrptstatus, Me.toolerror})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(2851, 60)
        Me.MenuStrip1.TabIndex = 60
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ExitToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ExitToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitProgramToolStripMenuItem})
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(100, 56)
        Me.ExitToolStripMenuItem.Text = "&Quit"
        Me.ExitToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ExitToolStripMenuItem.ToolTipText = "Exit the Program"
        '
        'QuitProgramToolStripMenuItem
        '
        Me.QuitProgramToolStripMenuItem.Name = "QuitProgramToolStripMenuItem"
        Me.QuitProgramToolStripMenuItem.Size = New System.Drawing.Size(364, 54)
        Me.QuitProgramToolStripMenuItem.Text = "&Quit program"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.HelpToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.SymbolsUsedToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(107, 56)
        Me.HelpToolStripMenuItem1.Text = "&Help"
        Me.HelpToolStripMenuItem1.ToolTipText = "Help Options"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(370, 54)
        Me.ToolStripMenuItem11.Text = "&Disk help"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(370, 54)
        Me.ToolStripMenuItem12.Text = "&Online help"
        '
        'SymbolsUsedToolStripMenuItem
        '
        Me.SymbolsUsedToolStripMenuItem.Name = "SymbolsUsedToolStripMenuItem"
        Me.SymbolsUsedToolStripMenuItem.Size = New System.Drawing.Size(370, 54)
        Me.SymbolsUsedToolStripMenuItem.Text = "&Symbols Used"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.SettingsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(159, 56)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        Me.SettingsToolStripMenuItem.ToolTipText = "View/Alter Program Settings"
        '
        'ToolStripMenuItemandroid
        '
        Me.ToolStripMenuItemandroid.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItemandroid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem39, Me.ToolStripMenuItem50})
        Me.ToolStripMenuItemandroid.Enabled = False
        Me.ToolStripMenuItemandroid.Image = CType(resources.GetObject("ToolStripMenuItemandroid.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemandroid.Name = "ToolStripMenuItemandroid"
        Me.ToolStripMenuItemandroid.Size = New System.Drawing.Size(32, 56)
        Me.ToolStripMenuItemandroid.Visible = False
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StoreListingToolStripMenuItem, Me.ToolStripMenuItem43, Me.ToolStripMenuItem44, Me.ToolStripMenuItem45, Me.ToolStripMenuItem48, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem49, Me.FootballToolStripMenuItem, Me.BadmintonToolStripMenuItem, Me.RadioOnlineMediaToolStripMenuItem, Me.PickleballToolStripMenuItem, Me.PaytimeToolStripMenuItem, Me.RacquetballToolStripMenuItem, Me.SquashToolStripMenuItem, Me.SudokuToolStripMenuItem, Me.TabletennisToolStripMenuItem, Me.TennisToolStripMenuItem})
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(425, 54)
        Me.ToolStripMenuItem39.Text = "GoogleAppStore"
        '
        'StoreListingToolStripMenuItem
        '
        Me.StoreListingToolStripMenuItem.Name = "StoreListingToolStripMenuItem"
        Me.StoreListingToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.StoreListingToolStripMenuItem.Text = "Store listing"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem43.Text = "ChemMathsDroid"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem44.Text = "Units Convert"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem45.Text = "EngineerTools"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem48.Text = "Lotto Random Number"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem46.Text = "Health Maintain"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem47.Text = "Nutrition & Health"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem49.Text = "ChemData"
        '
        'FootballToolStripMenuItem
        '
        Me.FootballToolStripMenuItem.Name = "FootballToolStripMenuItem"
        Me.FootballToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.FootballToolStripMenuItem.Text = "Football"
        '
        'BadmintonToolStripMenuItem
        '
        Me.BadmintonToolStripMenuItem.Name = "BadmintonToolStripMenuItem"
        Me.BadmintonToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.BadmintonToolStripMenuItem.Text = "Badminton"
        '
        'RadioOnlineMediaToolStripMenuItem
        '
        Me.RadioOnlineMediaToolStripMenuItem.Name = "RadioOnlineMediaToolStripMenuItem"
        Me.RadioOnlineMediaToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.RadioOnlineMediaToolStripMenuItem.Text = "Radio online media"
        '
        'PickleballToolStripMenuItem
        '
        Me.PickleballToolStripMenuItem.Name = "PickleballToolStripMenuItem"
        Me.PickleballToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.PickleballToolStripMenuItem.Text = "Pickleball"
        '
        'PaytimeToolStripMenuItem
        '
        Me.PaytimeToolStripMenuItem.Name = "PaytimeToolStripMenuItem"
        Me.PaytimeToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.PaytimeToolStripMenuItem.Text = "Paytime"
        '
        'RacquetballToolStripMenuItem
        '
        Me.RacquetballToolStripMenuItem.Name = "RacquetballToolStripMenuItem"
        Me.RacquetballToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.RacquetballToolStripMenuItem.Text = "Racquetball"
        '
        'SquashToolStripMenuItem
        '
        Me.SquashToolStripMenuItem.Name = "SquashToolStripMenuItem"
        Me.SquashToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.SquashToolStripMenuItem.Text = "Squash"
        '
        'SudokuToolStripMenuItem
        '
        Me.SudokuToolStripMenuItem.Name = "SudokuToolStripMenuItem"
        Me.SudokuToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.SudokuToolStripMenuItem.Text = "Sudoku"
        '
        'TabletennisToolStripMenuItem
        '
        Me.TabletennisToolStripMenuItem.Name = "TabletennisToolStripMenuItem"
        Me.TabletennisToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.TabletennisToolStripMenuItem.Text = "Tabletennis"
        '
        'TennisToolStripMenuItem
        '
        Me.TennisToolStripMenuItem.Name = "TennisToolStripMenuItem"
        Me.TennisToolStripMenuItem.Size = New System.Drawing.Size(515, 54)
        Me.TennisToolStripMenuItem.Text = "Tennis"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StoreListingToolStripMenuItem1, Me.ToolStripMenuItem51, Me.ToolStripMenuItem52, Me.ToolStripMenuItem53, Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57})
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(425, 54)
        Me.ToolStripMenuItem50.Text = "AmazonAppStore"
        Me.ToolStripMenuItem50.Visible = False
        '
        'StoreListingToolStripMenuItem1
        '
        Me.StoreListingToolStripMenuItem1.Name = "StoreListingToolStripMenuItem1"
        Me.StoreListingToolStripMenuItem1.Size = New System.Drawing.Size(515, 54)
        Me.StoreListingToolStripMenuItem1.Text = "Store listing"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem51.Text = "ChemMathsDroid"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem52.Text = "Units Convert"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem53.Text = "EngineerTools"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem54.Text = "Lotto Random Number"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem55.Text = "Health Maintain"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem56.Text = "Nutrition & Health"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(515, 54)
        Me.ToolStripMenuItem57.Text = "ChemData"
        '
        'AudioToolsToolStripMenuItem
        '
        Me.AudioToolsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AudioToolsToolStripMenuItem.Enabled = False
        Me.AudioToolsToolStripMenuItem.Name = "AudioToolsToolStripMenuItem"
        Me.AudioToolsToolStripMenuItem.Size = New System.Drawing.Size(113, 56)
        Me.AudioToolsToolStripMenuItem.Text = "Tools"
        Me.AudioToolsToolStripMenuItem.ToolTipText = "Display settings dialog."
        Me.AudioToolsToolStripMenuItem.Visible = False
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AboutToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AboutToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem15, Me.YouTubeChannelToolStripMenuItem, Me.AndroidToolStripMenuItem, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21})
        Me.AboutToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(94, 56)
        Me.AboutToolStripMenuItem1.Text = "&Info"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.AndroidToolStripMenuItem1})
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(423, 54)
        Me.ToolStripMenuItem15.Text = "&Web site"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(290, 54)
        Me.ToolStripMenuItem16.Text = "&Home"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(290, 54)
        Me.ToolStripMenuItem17.Text = "&Products"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(290, 54)
        Me.ToolStripMenuItem18.Text = "&Support"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(290, 54)
        Me.ToolStripMenuItem19.Text = "P&urchase"
        '
        'AndroidToolStripMenuItem1
        '
        Me.AndroidToolStripMenuItem1.Name = "AndroidToolStripMenuItem1"
        Me.AndroidToolStripMenuItem1.Size = New System.Drawing.Size(290, 54)
        Me.AndroidToolStripMenuItem1.Text = "&Android"
        '
        'YouTubeChannelToolStripMenuItem
        '
        Me.YouTubeChannelToolStripMenuItem.Name = "YouTubeChannelToolStripMenuItem"
        Me.YouTubeChannelToolStripMenuItem.Size = New System.Drawing.Size(423, 54)
        Me.YouTubeChannelToolStripMenuItem.Text = "YouTube Channel"
        '
        'AndroidToolStripMenuItem
        '
        Me.AndroidToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoogleAppStoreToolStripMenuItem, Me.AmazonAppStoreToolStripMenuItem})
        Me.AndroidToolStripMenuItem.Name = "AndroidToolStripMenuItem"
        Me.AndroidToolStripMenuItem.Size = New System.Drawing.Size(423, 54)
        Me.AndroidToolStripMenuItem.Text = "Android"
        '
        'GoogleAppStoreToolStripMenuItem
        '
        Me.GoogleAppStoreToolStripMenuItem.Name = "GoogleAppStoreToolStripMenuItem"
        Me.GoogleAppStoreToolStripMenuItem.Size = New System.Drawing.Size(538, 54)
        Me.GoogleAppStoreToolStripMenuItem.Text = "GoogleAppStore Listing"
        '
        'AmazonAppStoreToolStripMenuItem
        '
        Me.AmazonAppStoreToolStripMenuItem.Name = "AmazonAppStoreToolStripMenuItem"
        Me.AmazonAppStoreToolStripMenuItem.Size = New System.Drawing.Size(538, 54)
        Me.AmazonAppStoreToolStripMenuItem.Text = "AmazonAppStore Listing"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(423, 54)
        Me.ToolStripMenuItem20.Text = "&Unlock"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(423, 54)
        Me.ToolStripMenuItem21.Text = "a&Bout"
        '
        'cmdmlists
        '
        Me.cmdmlists.AutoToolTip = True
        Me.cmdmlists.Enabled = False
        Me.cmdmlists.Name = "cmdmlists"
        Me.cmdmlists.Size = New System.Drawing.Size(280, 56)
        Me.cmdmlists.ToolTipText = "Displays any Music Playlists, Media tab."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpFilesToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Enabled = False
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(12, 56)
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.HelpToolStripMenuItem.Visible = False
        '
        'HelpFilesToolStripMenuItem
        '
        Me.HelpFilesToolStripMenuItem.Name = "HelpFilesToolStripMenuItem"
        Me.HelpFilesToolStripMenuItem.Size = New System.Drawing.Size(303, 54)
        Me.HelpFilesToolStripMenuItem.Text = "Help Files"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(303, 54)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(12, 56)
        Me.ToolStripMenuItem10.Text = "<<"
        Me.ToolStripMenuItem10.ToolTipText = "Go Previous Page"
        '
        'webmenugoforward
        '
        Me.webmenugoforward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.webmenugoforward.Name = "webmenugoforward"
        Me.webmenugoforward.Size = New System.Drawing.Size(12, 56)
        Me.webmenugoforward.Text = ">>"
        Me.webmenugoforward.ToolTipText = "Go Next page"
        '
        'menuwebsearch
        '
        Me.menuwebsearch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.menuwebsearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.menuwebsearch.Name = "menuwebsearch"
        Me.menuwebsearch.Size = New System.Drawing.Size(280, 56)
        Me.menuwebsearch.Text = "Web Search"
        Me.menuwebsearch.ToolTipText = "Enter a Web address or search item."
        '
        'menuwebgo
        '
        Me.menuwebgo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.menuwebgo.Name = "menuwebgo"
        Me.menuwebgo.Size = New System.Drawing.Size(12, 56)
        Me.menuwebgo.Text = "->"
        Me.menuwebgo.ToolTipText = "Go to Web page"
        '
        'menuwebrefresh
        '
        Me.menuwebrefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.menuwebrefresh.Name = "menuwebrefresh"
        Me.menuwebrefresh.Size = New System.Drawing.Size(12, 56)
        Me.menuwebrefresh.Text = "Refresh"
        Me.menuwebrefresh.ToolTipText = "Refresh Web page"
        '
        'ToolStripMenuhome
        '
        Me.ToolStripMenuhome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripMenuhome.Name = "ToolStripMenuhome"
        Me.ToolStripMenuhome.Size = New System.Drawing.Size(12, 56)
        Me.ToolStripMenuhome.Text = "Home"
        Me.ToolStripMenuhome.ToolTipText = "Go Home Web page"
        '
        'menuwebstop
        '
        Me.menuwebstop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.menuwebstop.Name = "menuwebstop"
    End Sub

End Class
