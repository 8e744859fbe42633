Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

Private Sub InitializeComponentPart14()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.tabcalc.Controls.Add(Me.Line2)
        Me.tabcalc.Controls.Add(Me.Line1)
        Me.tabcalc.Controls.Add(Me.richcalcdisplay)
        Me.tabcalc.Controls.Add(Me.inv)
        Me.tabcalc.Controls.Add(Me.hyp)
        Me.tabcalc.Controls.Add(Me.shlight)
        Me.tabcalc.Controls.Add(Me.lrad)
        Me.tabcalc.Controls.Add(Me.ldeg)
        Me.tabcalc.Controls.Add(Me.lmem)
        Me.tabcalc.Location = New System.Drawing.Point(4, 49)
        Me.tabcalc.Name = "tabcalc"
        Me.tabcalc.Size = New System.Drawing.Size(2843, 821)
        Me.tabcalc.TabIndex = 19
        Me.tabcalc.Text = "Calc"
        '
        'CancelEntry
        '
        Me.CancelEntry.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CancelEntry.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelEntry.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelEntry.Location = New System.Drawing.Point(735, 551)
        Me.CancelEntry.Name = "CancelEntry"
        Me.CancelEntry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelEntry.Size = New System.Drawing.Size(150, 100)
        Me.CancelEntry.TabIndex = 301
        Me.CancelEntry.Text = "CE"
        Me.CancelEntry.UseVisualStyleBackColor = False
        '
        '_Number_4
        '
        Me._Number_4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_4.Location = New System.Drawing.Point(25, 523)
        Me._Number_4.Name = "_Number_4"
        Me._Number_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_4.Size = New System.Drawing.Size(130, 75)
        Me._Number_4.TabIndex = 298
        Me._Number_4.Text = "4"
        Me._Number_4.UseVisualStyleBackColor = False
        '
        '_Number_5
        '
        Me._Number_5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_5.Location = New System.Drawing.Point(161, 523)
        Me._Number_5.Name = "_Number_5"
        Me._Number_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_5.Size = New System.Drawing.Size(131, 70)
        Me._Number_5.TabIndex = 299
        Me._Number_5.Text = "5"
        Me._Number_5.UseVisualStyleBackColor = False
        '
        '_Number_6
        '
        Me._Number_6.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_6.Location = New System.Drawing.Point(292, 523)
        Me._Number_6.Name = "_Number_6"
        Me._Number_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_6.Size = New System.Drawing.Size(132, 70)
        Me._Number_6.TabIndex = 300
        Me._Number_6.Text = "6"
        Me._Number_6.UseVisualStyleBackColor = False
        '
        '_Number_1
        '
        Me._Number_1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_1.Location = New System.Drawing.Point(25, 599)
        Me._Number_1.Name = "_Number_1"
        Me._Number_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_1.Size = New System.Drawing.Size(130, 75)
        Me._Number_1.TabIndex = 295
        Me._Number_1.Text = "1"
        Me._Number_1.UseVisualStyleBackColor = False
        '
        '_Number_2
        '
        Me._Number_2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_2.Location = New System.Drawing.Point(161, 599)
        Me._Number_2.Name = "_Number_2"
        Me._Number_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_2.Size = New System.Drawing.Size(130, 75)
        Me._Number_2.TabIndex = 296
        Me._Number_2.Text = "2"
        Me._Number_2.UseVisualStyleBackColor = False
        '
        '_Number_3
        '
        Me._Number_3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_3.Location = New System.Drawing.Point(292, 599)
        Me._Number_3.Name = "_Number_3"
        Me._Number_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_3.Size = New System.Drawing.Size(130, 75)
        Me._Number_3.TabIndex = 297
        Me._Number_3.Text = "3"
        Me._Number_3.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button29.Location = New System.Drawing.Point(429, 551)
        Me.Button29.Name = "Button29"
        Me.Button29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button29.Size = New System.Drawing.Size(150, 100)
        Me.Button29.TabIndex = 302
        Me.Button29.Text = "X"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button30.Location = New System.Drawing.Point(579, 551)
        Me.Button30.Name = "Button30"
        Me.Button30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button30.Size = New System.Drawing.Size(150, 100)
        Me.Button30.TabIndex = 303
        Me.Button30.Text = "/"
        Me.Button30.UseVisualStyleBackColor = False
        '
        '_Number_0
        '
        Me._Number_0.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_0.Location = New System.Drawing.Point(161, 680)
        Me._Number_0.Name = "_Number_0"
        Me._Number_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_0.Size = New System.Drawing.Size(263, 75)
        Me._Number_0.TabIndex = 294
        Me._Number_0.Text = "0"
        Me._Number_0.UseVisualStyleBackColor = False
        '
        'Decimal_Renamed
        '
        Me.Decimal_Renamed.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Decimal_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Decimal_Renamed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Decimal_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Decimal_Renamed.Location = New System.Drawing.Point(25, 680)
        Me.Decimal_Renamed.Name = "Decimal_Renamed"
        Me.Decimal_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Decimal_Renamed.Size = New System.Drawing.Size(130, 75)
        Me.Decimal_Renamed.TabIndex = 305
        Me.Decimal_Renamed.Text = "."
        Me.Decimal_Renamed.UseVisualStyleBackColor = False
        '
        'calc_Operator_4
        '
        Me.calc_Operator_4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.calc_Operator_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.calc_Operator_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calc_Operator_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.calc_Operator_4.Location = New System.Drawing.Point(429, 663)
        Me.calc_Operator_4.Name = "calc_Operator_4"
        Me.calc_Operator_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.calc_Operator_4.Size = New System.Drawing.Size(300, 92)
        Me.calc_Operator_4.TabIndex = 304
        Me.calc_Operator_4.Text = "="
        Me.calc_Operator_4.UseVisualStyleBackColor = False
        '
        'ToolStripcalculator
        '
        Me.ToolStripcalculator.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripcalculator.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripcalculator.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStripcalculator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBtncopycalc, Me.ToolStripBtnpastecalc, Me.ToolStripSplitBtncnts, Me.ToolStripSplitbtnops})
        Me.ToolStripcalculator.Location = New System.Drawing.Point(627, 0)
        Me.ToolStripcalculator.Name = "ToolStripcalculator"
        Me.ToolStripcalculator.Size = New System.Drawing.Size(118, 27)
        Me.ToolStripcalculator.TabIndex = 293
        Me.ToolStripcalculator.Text = "ToolStrip1"
        '
        'ToolStripBtncopycalc
        '
        Me.ToolStripBtncopycalc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtncopycalc.Image = CType(resources.GetObject("ToolStripBtncopycalc.Image"), System.Drawing.Image)
        Me.ToolStripBtncopycalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtncopycalc.Name = "ToolStripBtncopycalc"
        Me.ToolStripBtncopycalc.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripBtncopycalc.Text = "Copy"
        '
        'ToolStripBtnpastecalc
        '
        Me.ToolStripBtnpastecalc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnpastecalc.Image = CType(resources.GetObject("ToolStripBtnpastecalc.Image"), System.Drawing.Image)
        Me.ToolStripBtnpastecalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnpastecalc.Name = "ToolStripBtnpastecalc"
        Me.ToolStripBtnpastecalc.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripBtnpastecalc.Text = "Paste"
        '
        'ToolStripSplitBtncnts
        '
        Me.ToolStripSplitBtncnts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitBtncnts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AtomicMassToolStripMenuItem, Me.AVogadrosNumberToolStripMenuItem, Me.BoHrRadiusToolStripMenuItem, Me.BohrMagnetonToolStripMenuItem, Me.BoltzmannConstantToolStripMenuItem, Me.CurieConstantToolStripMenuItem, Me.ElectronComptonWavelengthToolStripMenuItem, Me.EleCtronMagneticMomentToolStripMenuItem, Me.ElementaryChargeToolStripMenuItem, Me.ELectronMassToolStripMenuItem, Me.ElecTronToolStripMenuItem, Me.DeuteriumAtomMassToolStripMenuItem, Me.FaradayConstantToolStripMenuItem, Me.HEliumAtomMassToolStripMenuItem, Me.HydrogenAtomMassToolStripMenuItem, Me.GravitationalConstantToolStripMenuItem, Me.GraVitationToolStripMenuItem, Me.MUronToolStripMenuItem, Me.MoreToolStripMenuItem, Me.More1ToolStripMenuItem})
        Me.ToolStripSplitBtncnts.Image = CType(resources.GetObject("ToolStripSplitBtncnts.Image"), System.Drawing.Image)
        Me.ToolStripSplitBtncnts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitBtncnts.Name = "ToolStripSplitBtncnts"
        Me.ToolStripSplitBtncnts.Size = New System.Drawing.Size(58, 24)
        Me.ToolStripSplitBtncnts.Text = "Further Constants"
        '
        'AtomicMassToolStripMenuItem
        '
        Me.AtomicMassToolStripMenuItem.Name = "AtomicMassToolStripMenuItem"
        Me.AtomicMassToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.AtomicMassToolStripMenuItem.Text = "&Atomic mass"
        '
        'AVogadrosNumberToolStripMenuItem
        '
        Me.AVogadrosNumberToolStripMenuItem.Name = "AVogadrosNumberToolStripMenuItem"
        Me.AVogadrosNumberToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.AVogadrosNumberToolStripMenuItem.Text = "a&Vogadros number"
        '
        'BoHrRadiusToolStripMenuItem
        '
        Me.BoHrRadiusToolStripMenuItem.Name = "BoHrRadiusToolStripMenuItem"
        Me.BoHrRadiusToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.BoHrRadiusToolStripMenuItem.Text = "bo&Hr radius"
        '
        'BohrMagnetonToolStripMenuItem
        '
        Me.BohrMagnetonToolStripMenuItem.Name = "BohrMagnetonToolStripMenuItem"
        Me.BohrMagnetonToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.BohrMagnetonToolStripMenuItem.Text = "&Bohr magneton"
        '
        'BoltzmannConstantToolStripMenuItem
        '
        Me.BoltzmannConstantToolStripMenuItem.Name = "BoltzmannConstantToolStripMenuItem"
        Me.BoltzmannConstantToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.BoltzmannConstantToolStripMenuItem.Text = "&Boltzmann constant"
        '
        'CurieConstantToolStripMenuItem
        '
        Me.CurieConstantToolStripMenuItem.Name = "CurieConstantToolStripMenuItem"
        Me.CurieConstantToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.CurieConstantToolStripMenuItem.Text = "&Curie constant"
        '
        'ElectronComptonWavelengthToolStripMenuItem
        '
        Me.ElectronComptonWavelengthToolStripMenuItem.Name = "ElectronComptonWavelengthToolStripMenuItem"
        Me.ElectronComptonWavelengthToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.ElectronComptonWavelengthToolStripMenuItem.Text = "e&lectron compton wavelength"
        '
        'EleCtronMagneticMomentToolStripMenuItem
        '
        Me.EleCtronMagneticMomentToolStripMenuItem.Name = "EleCtronMagneticMomentToolStripMenuItem"
        Me.EleCtronMagneticMomentToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.EleCtronMagneticMomentToolStripMenuItem.Text = "ele&Ctron magnetic moment"
        '
        'ElementaryChargeToolStripMenuItem
        '
        Me.ElementaryChargeToolStripMenuItem.Name = "ElementaryChargeToolStripMenuItem"
        Me.ElementaryChargeToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.ElementaryChargeToolStripMenuItem.Text = "&Elementary charge"
        '
        'ELectronMassToolStripMenuItem
        '
        Me.ELectronMassToolStripMenuItem.Name = "ELectronMassToolStripMenuItem"
        Me.ELectronMassToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.ELectronMassToolStripMenuItem.Text = "e&Lectron mass"
        '
        'ElecTronToolStripMenuItem
        '
        Me.ElecTronToolStripMenuItem.Name = "ElecTronToolStripMenuItem"
        Me.ElecTronToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.ElecTronToolStripMenuItem.Text = "elec&Tron"
        '
        'DeuteriumAtomMassToolStripMenuItem
        '
        Me.DeuteriumAtomMassToolStripMenuItem.Name = "DeuteriumAtomMassToolStripMenuItem"
        Me.DeuteriumAtomMassToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.DeuteriumAtomMassToolStripMenuItem.Text = "&Deuterium atom mass"
        '
        'FaradayConstantToolStripMenuItem
        '
        Me.FaradayConstantToolStripMenuItem.Name = "FaradayConstantToolStripMenuItem"
        Me.FaradayConstantToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.FaradayConstantToolStripMenuItem.Text = "&Faraday constant"
        '
        'HEliumAtomMassToolStripMenuItem
        '
        Me.HEliumAtomMassToolStripMenuItem.Name = "HEliumAtomMassToolStripMenuItem"
        Me.HEliumAtomMassToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.HEliumAtomMassToolStripMenuItem.Text = "h&Elium atom mass"
        '
        'HydrogenAtomMassToolStripMenuItem
        '
        Me.HydrogenAtomMassToolStripMenuItem.Name = "HydrogenAtomMassToolStripMenuItem"
        Me.HydrogenAtomMassToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.HydrogenAtomMassToolStripMenuItem.Text = "&Hydrogen atom Mass"
        '
        'GravitationalConstantToolStripMenuItem
        '
        Me.GravitationalConstantToolStripMenuItem.Name = "GravitationalConstantToolStripMenuItem"
        Me.GravitationalConstantToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.GravitationalConstantToolStripMenuItem.Text = "&Gravitational constant"
        '
        'GraVitationToolStripMenuItem
        '
        Me.GraVitationToolStripMenuItem.Name = "GraVitationToolStripMenuItem"
        Me.GraVitationToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.GraVitationToolStripMenuItem.Text = "gra&Vitation"
        '
        'MUronToolStripMenuItem
        '
        Me.MUronToolStripMenuItem.Name = "MUronToolStripMenuItem"
        Me.MUronToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.MUronToolStripMenuItem.Text = "m&Uron"
        '
        'MoreToolStripMenuItem
        '
        Me.MoreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MolarVolumeToolStripMenuItem, Me.NuclearMagnetonToolStripMenuItem, Me.NeutronMassToolStripMenuItem, Me.ProtonMassToolStripMenuItem, Me.PeRmeabilityConstantToolStripMenuItem, Me.RydbergConstantToolStripMenuItem, Me.SpeedOfLightToolStripMenuItem, Me.PermIttivityConstantToolStripMenuItem, Me.UNiversalGasConstantToolStripMenuItem, Me.StefanbotlzmanConstantToolStripMenuItem})
        Me.MoreToolStripMenuItem.Name = "MoreToolStripMenuItem"
        Me.MoreToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.MoreToolStripMenuItem.Text = "more"
        '
        'MolarVolumeToolStripMenuItem
        '
        Me.MolarVolumeToolStripMenuItem.Name = "MolarVolumeToolStripMenuItem"
        Me.MolarVolumeToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.MolarVolumeToolStripMenuItem.Text = "&Molar volume"
        '
        'NuclearMagnetonToolStripMenuItem
        '
        Me.NuclearMagnetonToolStripMenuItem.Name = "NuclearMagnetonToolStripMenuItem"
        Me.NuclearMagnetonToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.NuclearMagnetonToolStripMenuItem.Text = "&Nuclear magneton"
        '
        'NeutronMassToolStripMenuItem
        '
        Me.NeutronMassToolStripMenuItem.Name = "NeutronMassToolStripMenuItem"
        Me.NeutronMassToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.NeutronMassToolStripMenuItem.Text = "&Neutron mass"
        '
        'ProtonMassToolStripMenuItem
        '
        Me.ProtonMassToolStripMenuItem.Name = "ProtonMassToolStripMenuItem"
        Me.ProtonMassToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.ProtonMassToolStripMenuItem.Text = "&Proton mass"
        '
        'PeRmeabilityConstantToolStripMenuItem
        '
        Me.PeRmeabilityConstantToolStripMenuItem.Name = "PeRmeabilityConstantToolStripMenuItem"
        Me.PeRmeabilityConstantToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.PeRmeabilityConstantToolStripMenuItem.Text = "pe&Rmeability constant"
        '
        'RydbergConstantToolStripMenuItem
        '
        Me.RydbergConstantToolStripMenuItem.Name = "RydbergConstantToolStripMenuItem"
        Me.RydbergConstantToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.RydbergConstantToolStripMenuItem.Text = "&Rydberg constant"
        '
        'SpeedOfLightToolStripMenuItem
        '
        Me.SpeedOfLightToolStripMenuItem.Name = "SpeedOfLightToolStripMenuItem"
        Me.SpeedOfLightToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.SpeedOfLightToolStripMenuItem.Text = "&Speed of light"
        '
        'PermIttivityConstantToolStripMenuItem
        '
        Me.PermIttivityConstantToolStripMenuItem.Name = "PermIttivityConstantToolStripMenuItem"
        Me.PermIttivityConstantToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.PermIttivityConstantToolStripMenuItem.Text = "perm&Ittivity constant"
        '
        'UNiversalGasConstantToolStripMenuItem
        '
        Me.UNiversalGasConstantToolStripMenuItem.Name = "UNiversalGasConstantToolStripMenuItem"
        Me.UNiversalGasConstantToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.UNiversalGasConstantToolStripMenuItem.Text = "u&Niversal gas constant"
        '
        'StefanbotlzmanConstantToolStripMenuItem
        '
        Me.StefanbotlzmanConstantToolStripMenuItem.Name = "StefanbotlzmanConstantToolStripMenuItem"
        Me.StefanbotlzmanConstantToolStripMenuItem.Size = New System.Drawing.Size(553, 54)
        Me.StefanbotlzmanConstantToolStripMenuItem.Text = "&Stefan-botlzman constant"
        '
        'More1ToolStripMenuItem
        '
        Me.More1ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProtonMagneticMomentToolStripMenuItem, Me.RatiOProtonToElectronMassToolStripMenuItem, Me.PlancKConstantToolStripMenuItem})
        Me.More1ToolStripMenuItem.Name = "More1ToolStripMenuItem"
        Me.More1ToolStripMenuItem.Size = New System.Drawing.Size(622, 54)
        Me.More1ToolStripMenuItem.Text = "more1"
        '
        'ProtonMagneticMomentToolStripMenuItem
        '
        Me.ProtonMagneticMomentToolStripMenuItem.Name = "ProtonMagneticMomentToolStripMenuItem"
        Me.ProtonMagneticMomentToolStripMenuItem.Size = New System.Drawing.Size(617, 54)
        Me.ProtonMagneticMomentToolStripMenuItem.Text = "&Proton magnetic moment"
        '
        'RatiOProtonToElectronMassToolStripMenuItem
        '
        Me.RatiOProtonToElectronMassToolStripMenuItem.Name = "RatiOProtonToElectronMassToolStripMenuItem"
        Me.RatiOProtonToElectronMassToolStripMenuItem.Size = New System.Drawing.Size(617, 54)
        Me.RatiOProtonToElectronMassToolStripMenuItem.Text = "rati&O proton to electron mass"
        '
        'PlancKConstantToolStripMenuItem
        '
        Me.PlancKConstantToolStripMenuItem.Name = "PlancKConstantToolStripMenuItem"
        Me.PlancKConstantToolStripMenuItem.Size = New System.Drawing.Size(617, 54)
        Me.PlancKConstantToolStripMenuItem.Text = "planc&K constant"
        '
        'ToolStripSplitbtnops
        '
        Me.ToolStripSplitbtnops.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitbtnops.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DegToolStripMenuItem, Me.HypToolStripMenuItem, Me.RadToolStripMenuItem, Me.OperationsToolStripMenuItem})
        Me.ToolStripSplitbtnops.Image = CType(resources.GetObject("ToolStripSplitbtnops.Image"), System.Drawing.Image)
        Me.ToolStripSplitbtnops.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitbtnops.Name = "ToolStripSplitbtnops"
        Me.ToolStripSplitbtnops.Size = New System.Drawing.Size(58, 24)
        Me.ToolStripSplitbtnops.Text = "Operations/settings"
        Me.ToolStripSplitbtnops.Visible = False
        '
        'DegToolStripMenuItem
        '
        Me.DegToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DegToolStripMenuItem1, Me.HypToolStripMenuItem1, Me.RadToolStripMenuItem1})
        Me.DegToolStripMenuItem.Name = "DegToolStripMenuItem"
        Me.DegToolStripMenuItem.Size = New System.Drawing.Size(323, 54)
        Me.DegToolStripMenuItem.Text = "Mode"
        '
        'DegToolStripMenuItem1
        '
        Me.DegToolStripMenuItem1.Name = "DegToolStripMenuItem1"
        Me.DegToolStripMenuItem1.Size = New System.Drawing.Size(213, 54)
        Me.DegToolStripMenuItem1.Text = "Deg"
        '
        'HypToolStripMenuItem1
        '
        Me.HypToolStripMenuItem1.Name = "HypToolStripMenuItem1"
        Me.HypToolStripMenuItem1.Size = New System.Drawing.Size(213, 54)
        Me.HypToolStripMenuItem1.Text = "Hyp"
        '
        'RadToolStripMenuItem1
        '
        Me.RadToolStripMenuItem1.Name = "RadToolStripMenuItem1"
        Me.RadToolStripMenuItem1.Size = New System.Drawing.Size(213, 54)
        Me.RadToolStripMenuItem1.Text = "Rad"
        '
        'HypToolStripMenuItem
        '
        Me.HypToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SqrtToolStripMenuItem, Me.SqrToolStripMenuItem, Me.YxToolStripMenuItem})
        Me.HypToolStripMenuItem.Name = "HypToolStripMenuItem"
        Me.HypToolStripMenuItem.Size = New System.Drawing.Size(323, 54)
        Me.HypToolStripMenuItem.Text = "Sci"
        '
        'SqrtToolStripMenuItem
        '
        Me.SqrtToolStripMenuItem.Name = "SqrtToolStripMenuItem"
        Me.SqrtToolStripMenuItem.Size = New System.Drawing.Size(213, 54)
        Me.SqrtToolStripMenuItem.Text = "Sqrt"
        '
        'SqrToolStripMenuItem
        '
        Me.SqrToolStripMenuItem.Name = "SqrToolStripMenuItem"
        Me.SqrToolStripMenuItem.Size = New System.Drawing.Size(213, 54)
        Me.SqrToolStripMenuItem.Text = "Sqr"
        '
        'YxToolStripMenuItem
        '
        Me.YxToolStripMenuItem.Name = "YxToolStripMenuItem"
        Me.YxToolStripMenuItem.Size = New System.Drawing.Size(213, 54)
        Me.YxToolStripMenuItem.Text = "y^x"
        '
        'RadToolStripMenuItem
        '
        Me.RadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem14, Me.ToolStripMenuItem23, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripMenuItem35, Me.ToolStripMenuItem36, Me.ToolStripMenuItem37})
        Me.RadToolStripMenuItem.Name = "RadToolStripMenuItem"
        Me.RadToolStripMenuItem.Size = New System.Drawing.Size(323, 54)
        Me.RadToolStripMenuItem.Text = "Numbers"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem14.Text = "0"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem23.Text = "1"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem28.Text = "2"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem29.Text = "3"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem30.Text = "4"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem33.Text = "5"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem34.Text = "6"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem35.Text = "7"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem36.Text = "8"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(167, 54)
        Me.ToolStripMenuItem37.Text = "9"
        '
        'OperationsToolStripMenuItem
        '
        Me.OperationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem38, Me.ToolStripMenuItem13, Me.ToolStripMenuItem40, Me.XToolStripMenuItem, Me.ToolStripMenuItem41, Me.ToolStripMenuItem42})
        Me.OperationsToolStripMenuItem.Name = "OperationsToolStripMenuItem"
        Me.OperationsToolStripMenuItem.Size = New System.Drawing.Size(323, 54)
        Me.OperationsToolStripMenuItem.Text = "Operations"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(173, 54)
        Me.ToolStripMenuItem38.Text = "+"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(170, 6)
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(173, 54)
        Me.ToolStripMenuItem40.Text = " -"
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Size = New System.Drawing.Size(173, 54)
        Me.XToolStripMenuItem.Text = "x"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(173, 54)
        Me.ToolStripMenuItem41.Text = "/"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(173, 54)
        Me.ToolStripMenuItem42.Text = "="
        '
        '_Number_7
        '
        Me._Number_7.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_7.Location = New System.Drawing.Point(25, 445)
        Me._Number_7.Name = "_Number_7"
        Me._Number_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_7.Size = New System.Drawing.Size(130, 75)
        Me._Number_7.TabIndex = 287
        Me._Number_7.Text = "7"
        Me._Number_7.UseVisualStyleBackColor = False
        '
        '_Number_8
        '
        Me._Number_8.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_8.Location = New System.Drawing.Point(161, 445)
        Me._Number_8.Name = "_Number_8"
        Me._Number_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_8.Size = New System.Drawing.Size(130, 75)
        Me._Number_8.TabIndex = 288
        Me._Number_8.Text = "8"
        Me._Number_8.UseVisualStyleBackColor = False
        '
        '_Number_9
        '
        Me._Number_9.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me._Number_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Number_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Number_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Number_9.Location = New System.Drawing.Point(292, 445)
        Me._Number_9.Name = "_Number_9"
        Me._Number_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Number_9.Size = New System.Drawing.Size(130, 75)
        Me._Number_9.TabIndex = 289
        Me._Number_9.Text = "9"
        Me._Number_9.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button26.Location = New System.Drawing.Point(735, 445)
        Me.Button26.Name = "Button26"
        Me.Button26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button26.Size = New System.Drawing.Size(150, 100)
        Me.Button26.TabIndex = 290
        Me.Button26.Text = "C"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button27.Location = New System.Drawing.Point(427, 445)
        Me.Button27.Name = "Button27"
        Me.Button27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button27.Size = New System.Drawing.Size(150, 100)
        Me.Button27.TabIndex = 291
        Me.Button27.Text = "+"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button28.Location = New System.Drawing.Point(579, 445)
        Me.Button28.Name = "Button28"
        Me.Button28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button28.Size = New System.Drawing.Size(150, 100)
        Me.Button28.TabIndex = 292
        Me.Button28.Text = "-"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button13.Location = New System.Drawing.Point(542, 361)
        Me.Button13.Name = "Button13"
        Me.Button13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button13.Size = New System.Drawing.Size(125, 72)
        Me.Button13.TabIndex = 286
        Me.Button13.Text = "10^x"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'ccpi
        '
        Me.ccpi.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ccpi.Cursor = System.Windows.Forms.Cursors.Default
        Me.ccpi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccpi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ccpi.Location = New System.Drawing.Point(1433, 89)
        Me.ccpi.Name = "ccpi"
        Me.ccpi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ccpi.Size = New System.Drawing.Size(134, 108)
        Me.ccpi.TabIndex = 282
        Me.ccpi.Text = "Pi"
        Me.ccpi.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button14.Location = New System.Drawing.Point(673, 273)
        Me.Button14.Name = "Button14"
        Me.Button14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button14.Size = New System.Drawing.Size(125, 72)
        Me.Button14.TabIndex = 281
        Me.Button14.Text = "&Sqrt"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button15.Location = New System.Drawing.Point(804, 273)
        Me.Button15.Name = "Button15"
        Me.Button15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button15.Size = New System.Drawing.Size(125, 72)
        Me.Button15.TabIndex = 280
        Me.Button15.Text = "S&qr"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button16.Location = New System.Drawing.Point(411, 361)
        Me.Button16.Name = "Button16"
        Me.Button16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button16.Size = New System.Drawing.Size(125, 72)
        Me.Button16.TabIndex = 279
        Me.Button16.Text = "&y^x"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'btninv
        '
        Me.btninv.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btninv.Cursor = System.Windows.Forms.Cursors.Default
        Me.btninv.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btninv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btninv.Location = New System.Drawing.Point(280, 272)
        Me.btninv.Name = "btninv"
        Me.btninv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btninv.Size = New System.Drawing.Size(125, 72)
        Me.btninv.TabIndex = 278
        Me.btninv.Text = "Inv"
        Me.btninv.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button18.Location = New System.Drawing.Point(542, 272)
        Me.Button18.Name = "Button18"
        Me.Button18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button18.Size = New System.Drawing.Size(125, 72)
        Me.Button18.TabIndex = 277
        Me.Button18.Text = ")"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button19.Location = New System.Drawing.Point(411, 272)
        Me.Button19.Name = "Button19"
        Me.Button19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button19.Size = New System.Drawing.Size(125, 72)
        Me.Button19.TabIndex = 276
        Me.Button19.Text = "("
        Me.Button19.UseVisualStyleBackColor = False
        '
        'btntanx
        '
        Me.btntanx.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btntanx.Cursor = System.Windows.Forms.Cursors.Default
        Me.btntanx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntanx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btntanx.Location = New System.Drawing.Point(280, 361)
        Me.btntanx.Name = "btntanx"
        Me.btntanx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btntanx.Size = New System.Drawing.Size(125, 72)
        Me.btntanx.TabIndex = 275
        Me.btntanx.Text = "Tanx"
        Me.btntanx.UseVisualStyleBackColor = False
        '
        'dalton
        '
        Me.dalton.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dalton.Cursor = System.Windows.Forms.Cursors.Default
        Me.dalton.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dalton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dalton.Location = New System.Drawing.Point(1008, 545)
        Me.dalton.Name = "dalton"
        Me.dalton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dalton.Size = New System.Drawing.Size(134, 108)
        Me.dalton.TabIndex = 274
        Me.dalton.Text = "amu"
        Me.dalton.UseVisualStyleBackColor = False
        '
        'curie_const
        '
        Me.curie_const.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.curie_const.Cursor = System.Windows.Forms.Cursors.Default
        Me.curie_const.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curie_const.ForeColor = System.Drawing.SystemColors.ControlText
        Me.curie_const.Location = New System.Drawing.Point(1148, 659)
        Me.curie_const.Name = "curie_const"
        Me.curie_const.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.curie_const.Size = New System.Drawing.Size(134, 108)
        Me.curie_const.TabIndex = 273
        Me.curie_const.Text = "Curie"
        Me.curie_const.UseVisualStyleBackColor = False
        '
        'btnratio
        '
        Me.btnratio.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnratio.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnratio.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnratio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnratio.Location = New System.Drawing.Point(1289, 659)
        Me.btnratio.Name = "btnratio"
        Me.btnratio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnratio.Size = New System.Drawing.Size(134, 108)
        Me.btnratio.TabIndex = 272
        Me.btnratio.Text = "Mp/Me"
        Me.btnratio.UseVisualStyleBackColor = False
        '
        'bohrcon
        '
        Me.bohrcon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bohrcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.bohrcon.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bohrcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bohrcon.Location = New System.Drawing.Point(1433, 543)
        Me.bohrcon.Name = "bohrcon"
        Me.bohrcon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bohrcon.Size = New System.Drawing.Size(134, 108)
        Me.bohrcon.TabIndex = 271
        Me.bohrcon.Text = "Bohr"
        Me.bohrcon.UseVisualStyleBackColor = False
        '
        'rybergcon
        '
        Me.rybergcon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.rybergcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.rybergcon.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rybergcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rybergcon.Location = New System.Drawing.Point(1008, 432)
        Me.rybergcon.Name = "rybergcon"
        Me.rybergcon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rybergcon.Size = New System.Drawing.Size(134, 108)
        Me.rybergcon.TabIndex = 270
        Me.rybergcon.Text = "Ry"
        Me.rybergcon.UseVisualStyleBackColor = False
        '
        'volmcon
        '
        Me.volmcon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.volmcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.volmcon.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.volmcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.volmcon.Location = New System.Drawing.Point(1148, 432)
        Me.volmcon.Name = "volmcon"
        Me.volmcon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.volmcon.Size = New System.Drawing.Size(134, 108)
        Me.volmcon.TabIndex = 269
        Me.volmcon.Text = "Vm"
        Me.volmcon.UseVisualStyleBackColor = False
        '
        'boltcon
        '
        Me.boltcon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.boltcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.boltcon.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boltcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.boltcon.Location = New System.Drawing.Point(1008, 90)
        Me.boltcon.Name = "boltcon"
        Me.boltcon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.boltcon.Size = New System.Drawing.Size(134, 108)
        Me.boltcon.TabIndex = 268
        Me.boltcon.Text = "K"
        Me.boltcon.UseVisualStyleBackColor = False
        '
        'pmeacon
        '
        Me.pmeacon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pmeacon.Cursor = System.Windows.Forms.Cursors.Default
        Me.pmeacon.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pmeacon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pmeacon.Location = New System.Drawing.Point(1433, 203)
        Me.pmeacon.Name = "pmeacon"
        Me.pmeacon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pmeacon.Size = New System.Drawing.Size(134, 108)
        Me.pmeacon.TabIndex = 267
        Me.pmeacon.Text = "Uo"
        Me.pmeacon.UseVisualStyleBackColor = False
        '
        'mprocon
        '
        Me.mprocon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.mprocon.Cursor = System.Windows.Forms.Cursors.Default
        Me.mprocon.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mprocon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mprocon.Location = New System.Drawing.Point(1148, 319)
        Me.mprocon.Name = "mprocon"
        Me.mprocon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mprocon.Size = New System.Drawing.Size(134, 108)
        Me.mprocon.TabIndex = 266
        Me.mprocon.Text = "Mp"
        Me.mprocon.UseVisualStyleBackColor = False
        '
        'remecon
        '
        Me.remecon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.remecon.Cursor = System.Windows.Forms.Cursors.Default
        Me.remecon.Font = New System.Drawing.Font("Arial", 6.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remecon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.remecon.Location = New System.Drawing.Point(1008, 659)
        Me.remecon.Name = "remecon"
        Me.remecon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.remecon.Size = New System.Drawing.Size(134, 108)
        Me.remecon.TabIndex = 265
        Me.remecon.Text = "e/Me"
        Me.remecon.UseVisualStyleBackColor = False
        '
        'facon
        '
        Me.facon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.facon.Cursor = System.Windows.Forms.Cursors.Default
        Me.facon.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.facon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.facon.Location = New System.Drawing.Point(1148, 204)
        Me.facon.Name = "facon"
        Me.facon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.facon.Size = New System.Drawing.Size(134, 108)
        Me.facon.TabIndex = 264
        Me.facon.Text = "F"
        Me.facon.UseVisualStyleBackColor = False
        '
        'mve
        '
        Me.mve.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.mve.Cursor = System.Windows.Forms.Cursors.Default
        Me.mve.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mve.Location = New System.Drawing.Point(1293, 431)
        Me.mve.Name = "mve"
        Me.mve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mve.Size = New System.Drawing.Size(134, 108)
        Me.mve.TabIndex = 263
        Me.mve.Text = "Mv"
        Me.mve.UseVisualStyleBackColor = False
        '
        'gav
        '
        Me.gav.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.gav.Cursor = System.Windows.Forms.Cursors.Default
        Me.gav.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gav.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gav.Location = New System.Drawing.Point(1433, 430)
        Me.gav.Name = "gav"
        Me.gav.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gav.Size = New System.Drawing.Size(134, 108)
        Me.gav.TabIndex = 262
        Me.gav.Text = "G"
        Me.gav.UseVisualStyleBackColor = False
        '
        'kn
        '
        Me.kn.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.kn.Cursor = System.Windows.Forms.Cursors.Default
        Me.kn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kn.Location = New System.Drawing.Point(1293, 317)
        Me.kn.Name = "kn"
        Me.kn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kn.Size = New System.Drawing.Size(134, 108)
        Me.kn.TabIndex = 261
        Me.kn.Text = "kn"
        Me.kn.UseVisualStyleBackColor = False
        '
        'rgas
        '
        Me.rgas.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.rgas.Cursor = System.Windows.Forms.Cursors.Default
        Me.rgas.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rgas.Location = New System.Drawing.Point(1008, 318)
        Me.rgas.Name = "rgas"
        Me.rgas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rgas.Size = New System.Drawing.Size(134, 108)
        Me.rgas.TabIndex = 260
        Me.rgas.Text = "R"
        Me.rgas.UseVisualStyleBackColor = False
        '
        'planke
        '
        Me.planke.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.planke.Cursor = System.Windows.Forms.Cursors.Default
        Me.planke.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.planke.ForeColor = System.Drawing.SystemColors.ControlText
        Me.planke.Location = New System.Drawing.Point(1433, 316)
        Me.planke.Name = "planke"
    End Sub
End Class
