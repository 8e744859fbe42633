Partial Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 1.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 2.0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 3.0R)
        Me.EndCapToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RoundAnchorENToolStripMenuItem, Me.ArrowAnchorToolStripMenuItem, Me.NoneToolStripMenuItem1})
        Me.EndCapToolStripMenuItem.Name = "EndCapToolStripMenuItem"
        Me.EndCapToolStripMenuItem.Size = New System.Drawing.Size(292, 54)
        Me.EndCapToolStripMenuItem.Text = "End Cap"
        Me.RoundAnchorENToolStripMenuItem.Name = "RoundAnchorENToolStripMenuItem"
        Me.RoundAnchorENToolStripMenuItem.Size = New System.Drawing.Size(410, 54)
        Me.RoundAnchorENToolStripMenuItem.Text = "RoundAnchorEN"
        Me.ArrowAnchorToolStripMenuItem.Name = "ArrowAnchorToolStripMenuItem"
        Me.ArrowAnchorToolStripMenuItem.Size = New System.Drawing.Size(410, 54)
        Me.ArrowAnchorToolStripMenuItem.Text = "ArrowAnchor"
        Me.NoneToolStripMenuItem1.Name = "NoneToolStripMenuItem1"
        Me.NoneToolStripMenuItem1.Size = New System.Drawing.Size(410, 54)
        Me.NoneToolStripMenuItem1.Text = "None"
        Me.WidthToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStriplinewidthprosim})
        Me.WidthToolStripMenuItem.Name = "WidthToolStripMenuItem"
        Me.WidthToolStripMenuItem.Size = New System.Drawing.Size(292, 54)
        Me.WidthToolStripMenuItem.Text = "Width"
        Me.ToolStriplinewidthprosim.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ToolStriplinewidthprosim.Name = "ToolStriplinewidthprosim"
        Me.ToolStriplinewidthprosim.Size = New System.Drawing.Size(121, 56)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(328, 52)
        Me.ToolStripLabel1.Text = "Process Time (min.)"
        Me.ToolStripLabel1.ToolTipText = "Process Time (min.)"
        Me.ToolStripTextBox1processtime.Name = "ToolStripTextBox1processtime"
        Me.ToolStripTextBox1processtime.Size = New System.Drawing.Size(248, 55)
        Me.ToolStripTextBox1processtime.Text = "10"
        Me.ToolStripTextBox1processtime.ToolTipText = "Enter a Processing time in minutes."
        Me.ToolStripButton2cleareverything.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2cleareverything.Image = CType(resources.GetObject("ToolStripButton2cleareverything.Image"), System.Drawing.Image)
        Me.ToolStripButton2cleareverything.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2cleareverything.Name = "ToolStripButton2cleareverything"
        Me.ToolStripButton2cleareverything.Size = New System.Drawing.Size(24, 52)
        Me.ToolStripButton2cleareverything.Text = "Clear Everything"
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 55)
        Me.ToolStripButton1print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1print.Image = CType(resources.GetObject("ToolStripButton1print.Image"), System.Drawing.Image)
        Me.ToolStripButton1print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1print.Name = "ToolStripButton1print"
        Me.ToolStripButton1print.Size = New System.Drawing.Size(24, 52)
        Me.ToolStripButton1print.Text = "Print"
        Me.ToolStripButton1printpreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1printpreview.Image = CType(resources.GetObject("ToolStripButton1printpreview.Image"), System.Drawing.Image)
        Me.ToolStripButton1printpreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1printpreview.Name = "ToolStripButton1printpreview"
        Me.ToolStripButton1printpreview.Size = New System.Drawing.Size(24, 52)
        Me.ToolStripButton1printpreview.Text = "Print Preview"
        Me.btnclearprosimselbox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnclearprosimselbox.Image = CType(resources.GetObject("btnclearprosimselbox.Image"), System.Drawing.Image)
        Me.btnclearprosimselbox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnclearprosimselbox.Name = "btnclearprosimselbox"
        Me.btnclearprosimselbox.Size = New System.Drawing.Size(24, 52)
        Me.btnclearprosimselbox.Text = "Clear Selection Box"
        Me.tabchemdesigner.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tabchemdesigner.Controls.Add(Me.txchemtyping)
        Me.tabchemdesigner.Controls.Add(Me.ToolStrip2)
        Me.tabchemdesigner.Location = New System.Drawing.Point(4, 49)
        Me.tabchemdesigner.Name = "tabchemdesigner"
        Me.tabchemdesigner.Size = New System.Drawing.Size(2843, 821)
        Me.tabchemdesigner.TabIndex = 14
        Me.tabchemdesigner.Text = "ChemDesigner"
        '
        'txchemtyping
        '
        Me.txchemtyping.AllowDrop = True
        Me.txchemtyping.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txchemtyping.Location = New System.Drawing.Point(1203, 366)
        Me.txchemtyping.Margin = New System.Windows.Forms.Padding(4)
        Me.txchemtyping.Multiline = True
        Me.txchemtyping.Name = "txchemtyping"
        Me.txchemtyping.Size = New System.Drawing.Size(424, 74)
        Me.txchemtyping.TabIndex = 17
        Me.txchemtyping.Visible = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2chemnew, Me.ToolStripButton3chemopen, Me.SaveToolStripMenuItem, Me.ToolStripSplitButton2, Me.ToolStripSplitButton3cheminsert, Me.Printchemdes, Me.Printpreviewchemdes, Me.btnclearselectionchem})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(2843, 27)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "Select Tool"
        '
        'ToolStripButton2chemnew
        '
        Me.ToolStripButton2chemnew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2chemnew.Image = CType(resources.GetObject("ToolStripButton2chemnew.Image"), System.Drawing.Image)
        Me.ToolStripButton2chemnew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2chemnew.Name = "ToolStripButton2chemnew"
        Me.ToolStripButton2chemnew.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2chemnew.Text = "New Design"
        '
        'ToolStripButton3chemopen
        '
        Me.ToolStripButton3chemopen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3chemopen.Image = CType(resources.GetObject("ToolStripButton3chemopen.Image"), System.Drawing.Image)
        Me.ToolStripButton3chemopen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3chemopen.Name = "ToolStripButton3chemopen"
        Me.ToolStripButton3chemopen.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton3chemopen.Text = "Open File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(24, 24)
        Me.SaveToolStripMenuItem.Text = "Save File"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItems1, Me.ClearScreenToolStripMenuItems1, Me.SelectToolToolStripMenuItem1})
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(58, 24)
        Me.ToolStripSplitButton2.Text = "Editing Tools"
        '
        'DeleteToolStripMenuItems1
        '
        Me.DeleteToolStripMenuItems1.Name = "DeleteToolStripMenuItems1"
        Me.DeleteToolStripMenuItems1.Size = New System.Drawing.Size(346, 54)
        Me.DeleteToolStripMenuItems1.Text = "Delete"
        '
        'ClearScreenToolStripMenuItems1
        '
        Me.ClearScreenToolStripMenuItems1.Name = "ClearScreenToolStripMenuItems1"
        Me.ClearScreenToolStripMenuItems1.Size = New System.Drawing.Size(346, 54)
        Me.ClearScreenToolStripMenuItems1.Text = "Clear Screen"
        '
        'SelectToolToolStripMenuItem1
        '
        Me.SelectToolToolStripMenuItem1.Name = "SelectToolToolStripMenuItem1"
        Me.SelectToolToolStripMenuItem1.Size = New System.Drawing.Size(346, 54)
        Me.SelectToolToolStripMenuItem1.Text = "Select Tool"
        '
        'ToolStripSplitButton3cheminsert
        '
        Me.ToolStripSplitButton3cheminsert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton3cheminsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StructuresToolStripMenuItem, Me.CompoundsToolStripMenuItem, Me.SymbolsToolStripMenuItem, Me.ImageToolStripMenuItem, Me.TextToolStripMenuItem1, Me.DrawToolStripMenuItem, Me.ToolStripMenuItem39linestyle})
        Me.ToolStripSplitButton3cheminsert.Image = CType(resources.GetObject("ToolStripSplitButton3cheminsert.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton3cheminsert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton3cheminsert.Name = "ToolStripSplitButton3cheminsert"
        Me.ToolStripSplitButton3cheminsert.Size = New System.Drawing.Size(58, 24)
        Me.ToolStripSplitButton3cheminsert.Text = "Insert Item"
        '
        'StructuresToolStripMenuItem
        '
        Me.StructuresToolStripMenuItem.Name = "StructuresToolStripMenuItem"
        Me.StructuresToolStripMenuItem.Size = New System.Drawing.Size(340, 54)
        Me.StructuresToolStripMenuItem.Text = "Structures"
        '
        'CompoundsToolStripMenuItem
        '
        Me.CompoundsToolStripMenuItem.Name = "CompoundsToolStripMenuItem"
        Me.CompoundsToolStripMenuItem.Size = New System.Drawing.Size(340, 54)
        Me.CompoundsToolStripMenuItem.Text = "Compounds"
        '
        'SymbolsToolStripMenuItem
        '
        Me.SymbolsToolStripMenuItem.Name = "SymbolsToolStripMenuItem"
        Me.SymbolsToolStripMenuItem.Size = New System.Drawing.Size(340, 54)
        Me.SymbolsToolStripMenuItem.Text = "Symbols"
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.ImageToolStripMenuItem.Size = New System.Drawing.Size(340, 54)
        Me.ImageToolStripMenuItem.Text = "Image"
        '
        'TextToolStripMenuItem1
        '
        Me.TextToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTextToolStripMenuItem1, Me.FontToolStripMenuItem1})
        Me.TextToolStripMenuItem1.Name = "TextToolStripMenuItem1"
        Me.TextToolStripMenuItem1.Size = New System.Drawing.Size(340, 54)
        Me.TextToolStripMenuItem1.Text = "Text"
        '
        'AddTextToolStripMenuItem1
        '
        Me.AddTextToolStripMenuItem1.Name = "AddTextToolStripMenuItem1"
        Me.AddTextToolStripMenuItem1.Size = New System.Drawing.Size(286, 54)
        Me.AddTextToolStripMenuItem1.Text = "Add Text"
        '
        'FontToolStripMenuItem1
        '
        Me.FontToolStripMenuItem1.Name = "FontToolStripMenuItem1"
        Me.FontToolStripMenuItem1.Size = New System.Drawing.Size(286, 54)
        Me.FontToolStripMenuItem1.Text = "Font"
        '
        'DrawToolStripMenuItem
        '
        Me.DrawToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LineToolStripMenuItem1, Me.SquareToolStripMenuItem1, Me.CircleToolStripMenuItem1, Me.ColourToolStripMenuItemchem1})
        Me.DrawToolStripMenuItem.Name = "DrawToolStripMenuItem"
        Me.DrawToolStripMenuItem.Size = New System.Drawing.Size(340, 54)
        Me.DrawToolStripMenuItem.Text = "Draw"
        '
        'LineToolStripMenuItem1
        '
        Me.LineToolStripMenuItem1.Name = "LineToolStripMenuItem1"
        Me.LineToolStripMenuItem1.Size = New System.Drawing.Size(258, 54)
        Me.LineToolStripMenuItem1.Text = "Line"
        '
        'SquareToolStripMenuItem1
        '
        Me.SquareToolStripMenuItem1.Name = "SquareToolStripMenuItem1"
        Me.SquareToolStripMenuItem1.Size = New System.Drawing.Size(258, 54)
        Me.SquareToolStripMenuItem1.Text = "Square"
        '
        'CircleToolStripMenuItem1
        '
        Me.CircleToolStripMenuItem1.Name = "CircleToolStripMenuItem1"
        Me.CircleToolStripMenuItem1.Size = New System.Drawing.Size(258, 54)
        Me.CircleToolStripMenuItem1.Text = "Circle"
        '
        'ColourToolStripMenuItemchem1
        '
        Me.ColourToolStripMenuItemchem1.Name = "ColourToolStripMenuItemchem1"
        Me.ColourToolStripMenuItemchem1.Size = New System.Drawing.Size(258, 54)
        Me.ColourToolStripMenuItemchem1.Text = "Colour"
        '
        'ToolStripMenuItem39linestyle
        '
        Me.ToolStripMenuItem39linestyle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem39Patternchem, Me.ToolStripMenuItem39startcapchem, Me.ToolStripMenuItem39endcapchem, Me.ToolStripMenuItem39withchem})
        Me.ToolStripMenuItem39linestyle.Name = "ToolStripMenuItem39linestyle"
        Me.ToolStripMenuItem39linestyle.Size = New System.Drawing.Size(340, 54)
        Me.ToolStripMenuItem39linestyle.Text = "Line Style"
        '
        'ToolStripMenuItem39Patternchem
        '
        Me.ToolStripMenuItem39Patternchem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem39dashchem, Me.ToolStripMenuItem39dashdotchem, Me.ToolStripMenuItem39dashdotdotchem, Me.ToolStripMenuItem39dotchem, Me.ToolStripMenuItem39solidchem})
        Me.ToolStripMenuItem39Patternchem.Name = "ToolStripMenuItem39Patternchem"
        Me.ToolStripMenuItem39Patternchem.Size = New System.Drawing.Size(292, 54)
        Me.ToolStripMenuItem39Patternchem.Text = "Pattern"
        '
        'ToolStripMenuItem39dashchem
        '
        Me.ToolStripMenuItem39dashchem.Name = "ToolStripMenuItem39dashchem"
        Me.ToolStripMenuItem39dashchem.Size = New System.Drawing.Size(342, 54)
        Me.ToolStripMenuItem39dashchem.Text = "Dash"
        '
        'ToolStripMenuItem39dashdotchem
        '
        Me.ToolStripMenuItem39dashdotchem.Name = "ToolStripMenuItem39dashdotchem"
        Me.ToolStripMenuItem39dashdotchem.Size = New System.Drawing.Size(342, 54)
        Me.ToolStripMenuItem39dashdotchem.Text = "DashDot"
        '
        'ToolStripMenuItem39dashdotdotchem
        '
        Me.ToolStripMenuItem39dashdotdotchem.Name = "ToolStripMenuItem39dashdotdotchem"
        Me.ToolStripMenuItem39dashdotdotchem.Size = New System.Drawing.Size(342, 54)
        Me.ToolStripMenuItem39dashdotdotchem.Text = "DashDotDot"
        '
        'ToolStripMenuItem39dotchem
        '
        Me.ToolStripMenuItem39dotchem.Name = "ToolStripMenuItem39dotchem"
        Me.ToolStripMenuItem39dotchem.Size = New System.Drawing.Size(342, 54)
        Me.ToolStripMenuItem39dotchem.Text = "Dot"
        '
        'ToolStripMenuItem39solidchem
        '
        Me.ToolStripMenuItem39solidchem.Name = "ToolStripMenuItem39solidchem"
        Me.ToolStripMenuItem39solidchem.Size = New System.Drawing.Size(342, 54)
        Me.ToolStripMenuItem39solidchem.Text = "Solid"
        '
        'ToolStripMenuItem39startcapchem
        '
        Me.ToolStripMenuItem39startcapchem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RoundAnchorStartchem, Me.ArrowAnchorStartchem, Me.nonechem})
        Me.ToolStripMenuItem39startcapchem.Name = "ToolStripMenuItem39startcapchem"
        Me.ToolStripMenuItem39startcapchem.Size = New System.Drawing.Size(292, 54)
        Me.ToolStripMenuItem39startcapchem.Text = "Start Cap"
        '
        'RoundAnchorStartchem
        '
        Me.RoundAnchorStartchem.Name = "RoundAnchorStartchem"
        Me.RoundAnchorStartchem.Size = New System.Drawing.Size(451, 54)
        Me.RoundAnchorStartchem.Text = "RoundAnchorStart"
        '
        'ArrowAnchorStartchem
        '
        Me.ArrowAnchorStartchem.Name = "ArrowAnchorStartchem"
        Me.ArrowAnchorStartchem.Size = New System.Drawing.Size(451, 54)
        Me.ArrowAnchorStartchem.Text = "Arrow Anchor Start"
        '
        'nonechem
        '
        Me.nonechem.Name = "nonechem"
        Me.nonechem.Size = New System.Drawing.Size(451, 54)
        Me.nonechem.Text = "None"
        '
        'ToolStripMenuItem39endcapchem
        '
        Me.ToolStripMenuItem39endcapchem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RoundAnchorEndchem, Me.ArrowAnchorEndchem, Me.noneendchem})
        Me.ToolStripMenuItem39endcapchem.Name = "ToolStripMenuItem39endcapchem"
        Me.ToolStripMenuItem39endcapchem.Size = New System.Drawing.Size(292, 54)
        Me.ToolStripMenuItem39endcapchem.Text = "End Cap"
        '
        'RoundAnchorEndchem
        '
        Me.RoundAnchorEndchem.Name = "RoundAnchorEndchem"
        Me.RoundAnchorEndchem.Size = New System.Drawing.Size(444, 54)
        Me.RoundAnchorEndchem.Text = "Round Anchor End"
        '
        'ArrowAnchorEndchem
        '
        Me.ArrowAnchorEndchem.Name = "ArrowAnchorEndchem"
        Me.ArrowAnchorEndchem.Size = New System.Drawing.Size(444, 54)
        Me.ArrowAnchorEndchem.Text = "Arrow Anchor End"
        '
        'noneendchem
        '
        Me.noneendchem.Name = "noneendchem"
        Me.noneendchem.Size = New System.Drawing.Size(444, 54)
        Me.noneendchem.Text = "None End"
        '
        'ToolStripMenuItem39withchem
        '
        Me.ToolStripMenuItem39withchem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.widthlinechem})
        Me.ToolStripMenuItem39withchem.Name = "ToolStripMenuItem39withchem"
        Me.ToolStripMenuItem39withchem.Size = New System.Drawing.Size(292, 54)
        Me.ToolStripMenuItem39withchem.Text = "Width"
        '
        'widthlinechem
        '
        Me.widthlinechem.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.widthlinechem.Name = "widthlinechem"
        Me.widthlinechem.Size = New System.Drawing.Size(121, 56)
        Me.widthlinechem.Text = "1"
        '
        'Printchemdes
        '
        Me.Printchemdes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Printchemdes.Image = CType(resources.GetObject("Printchemdes.Image"), System.Drawing.Image)
        Me.Printchemdes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Printchemdes.Name = "Printchemdes"
        Me.Printchemdes.Size = New System.Drawing.Size(24, 24)
        Me.Printchemdes.Text = "Print Design"
        '
        'Printpreviewchemdes
        '
        Me.Printpreviewchemdes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Printpreviewchemdes.Image = CType(resources.GetObject("Printpreviewchemdes.Image"), System.Drawing.Image)
        Me.Printpreviewchemdes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Printpreviewchemdes.Name = "Printpreviewchemdes"
        Me.Printpreviewchemdes.Size = New System.Drawing.Size(24, 24)
        Me.Printpreviewchemdes.Text = "Print Preview"
        '
        'btnclearselectionchem
        '
        Me.btnclearselectionchem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnclearselectionchem.Image = CType(resources.GetObject("btnclearselectionchem.Image"), System.Drawing.Image)
        Me.btnclearselectionchem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnclearselectionchem.Name = "btnclearselectionchem"
        Me.btnclearselectionchem.Size = New System.Drawing.Size(24, 24)
        Me.btnclearselectionchem.Text = "Clear Selection"
        Me.btnclearselectionchem.ToolTipText = "Clear Selection Box"
        '
        'TabPgraphs
        '
        Me.TabPgraphs.AutoScroll = True
        Me.TabPgraphs.Controls.Add(Me.PChart1)
        Me.TabPgraphs.Controls.Add(Me.ToolStrip3graphs)
        Me.TabPgraphs.Location = New System.Drawing.Point(4, 49)
        Me.TabPgraphs.Name = "TabPgraphs"
        Me.TabPgraphs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPgraphs.Size = New System.Drawing.Size(2843, 821)
        Me.TabPgraphs.TabIndex = 15
        Me.TabPgraphs.Text = "Graphs"
        Me.TabPgraphs.UseVisualStyleBackColor = True
        '
        'PChart1
        '
        Me.PChart1.AllowDrop = True
        ChartArea1.CursorX.IsUserEnabled = True
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorY.IsUserEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.Name = "ChartArea1"
        Me.PChart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.PChart1.Legends.Add(Legend1)
        Me.PChart1.Location = New System.Drawing.Point(8, 77)
        Me.PChart1.Name = "PChart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Me.PChart1.Series.Add(Series1)
        Me.PChart1.Size = New System.Drawing.Size(2832, 741)
        Me.PChart1.SuppressExceptions = True
        Me.PChart1.TabIndex = 9
        Me.PChart1.Text = "Chart1"
        '
        'ToolStrip3graphs
        '
        Me.ToolStrip3graphs.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3graphs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3savegraph, Me.ToolStripButton2opengraph, Me.ToolStripButton2copygraph, Me.ToolStripButton2pastegraph, Me.ToolStripSplitButton3toolsgraph, Me.ToolStripButton2printgraph, Me.ToolStripButton1graphprintpreview, Me.ToolStripButton2Settingsgraph, Me.ToolStripButton2graphprintpage, Me.ToolStripButton2newgraph})
        Me.ToolStrip3graphs.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip3graphs.Name = "ToolStrip3graphs"
        Me.ToolStrip3graphs.Size = New System.Drawing.Size(2837, 27)
        Me.ToolStrip3graphs.TabIndex = 8
        Me.ToolStrip3graphs.Text = "ToolStrip3"
        '
        'ToolStripButton3savegraph
        '
        Me.ToolStripButton3savegraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3savegraph.Image = CType(resources.GetObject("ToolStripButton3savegraph.Image"), System.Drawing.Image)
        Me.ToolStripButton3savegraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3savegraph.Name = "ToolStripButton3savegraph"
        Me.ToolStripButton3savegraph.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton3savegraph.Text = "Save Graph"
        '
        'ToolStripButton2opengraph
        '
        Me.ToolStripButton2opengraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2opengraph.Image = CType(resources.GetObject("ToolStripButton2opengraph.Image"), System.Drawing.Image)
        Me.ToolStripButton2opengraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2opengraph.Name = "ToolStripButton2opengraph"
        Me.ToolStripButton2opengraph.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2opengraph.Text = "Open File"
        '
        'ToolStripButton2copygraph
        '
        Me.ToolStripButton2copygraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2copygraph.Image = CType(resources.GetObject("ToolStripButton2copygraph.Image"), System.Drawing.Image)
        Me.ToolStripButton2copygraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2copygraph.Name = "ToolStripButton2copygraph"
        Me.ToolStripButton2copygraph.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2copygraph.Text = "Copy Graph"
        Me.ToolStripButton2copygraph.ToolTipText = "Save as Image"
        '
        'ToolStripButton2pastegraph
        '
        Me.ToolStripButton2pastegraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2pastegraph.Image = CType(resources.GetObject("ToolStripButton2pastegraph.Image"), System.Drawing.Image)
        Me.ToolStripButton2pastegraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2pastegraph.Name = "ToolStripButton2pastegraph"
        Me.ToolStripButton2pastegraph.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2pastegraph.Text = "Paste Data Graph"
        '
        'ToolStripSplitButton3toolsgraph
        '
        Me.ToolStripSplitButton3toolsgraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton3toolsgraph.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataToolStripMenuItem, Me.SeriesdataToolStripMenuItem})
        Me.ToolStripSplitButton3toolsgraph.Image = CType(resources.GetObject("ToolStripSplitButton3toolsgraph.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton3toolsgraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton3toolsgraph.Name = "ToolStripSplitButton3toolsgraph"
        Me.ToolStripSplitButton3toolsgraph.Size = New System.Drawing.Size(58, 24)
        Me.ToolStripSplitButton3toolsgraph.Text = "Tools"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(325, 54)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'SeriesdataToolStripMenuItem
        '
        Me.SeriesdataToolStripMenuItem.Name = "SeriesdataToolStripMenuItem"
        Me.SeriesdataToolStripMenuItem.Size = New System.Drawing.Size(325, 54)
        Me.SeriesdataToolStripMenuItem.Text = "Series Data"
        '
        'ToolStripButton2printgraph
        '
        Me.ToolStripButton2printgraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2printgraph.Image = CType(resources.GetObject("ToolStripButton2printgraph.Image"), System.Drawing.Image)
        Me.ToolStripButton2printgraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2printgraph.Name = "ToolStripButton2printgraph"
        Me.ToolStripButton2printgraph.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2printgraph.Text = "Print Graph"
        '
        'ToolStripButton1graphprintpreview
        '
        Me.ToolStripButton1graphprintpreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1graphprintpreview.Image = CType(resources.GetObject("ToolStripButton1graphprintpreview.Image"), System.Drawing.Image)
        Me.ToolStripButton1graphprintpreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1graphprintpreview.Name = "ToolStripButton1graphprintpreview"
        Me.ToolStripButton1graphprintpreview.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton1graphprintpreview.Text = "ToolStripButton1"
        Me.ToolStripButton1graphprintpreview.ToolTipText = "Print Preview Graph"
        '
        'ToolStripButton2Settingsgraph
        '
        Me.ToolStripButton2Settingsgraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2Settingsgraph.Image = CType(resources.GetObject("ToolStripButton2Settingsgraph.Image"), System.Drawing.Image)
        Me.ToolStripButton2Settingsgraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2Settingsgraph.Name = "ToolStripButton2Settingsgraph"
        Me.ToolStripButton2Settingsgraph.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2Settingsgraph.Text = "Graph Data\Settings"
        '
        'ToolStripButton2graphprintpage
        '
        Me.ToolStripButton2graphprintpage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2graphprintpage.Image = CType(resources.GetObject("ToolStripButton2graphprintpage.Image"), System.Drawing.Image)
        Me.ToolStripButton2graphprintpage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2graphprintpage.Name = "ToolStripButton2graphprintpage"
        Me.ToolStripButton2graphprintpage.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2graphprintpage.Text = "Setup Print Page"
        '
        'ToolStripButton2newgraph
        '
        Me.ToolStripButton2newgraph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2newgraph.Image = CType(resources.GetObject("ToolStripButton2newgraph.Image"), System.Drawing.Image)
        Me.ToolStripButton2newgraph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2newgraph.Name = "ToolStripButton2newgraph"
        Me.ToolStripButton2newgraph.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2newgraph.Text = "New Graph"
        '
        'Tabnutrition
        '
        Me.Tabnutrition.AutoScroll = True
        Me.Tabnutrition.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Tabnutrition.Controls.Add(Me.btn_copy_clipb)
        Me.Tabnutrition.Controls.Add(Me.Label5)
        Me.Tabnutrition.Controls.Add(Me.Label4)
        Me.Tabnutrition.Controls.Add(Me.Label2)
        Me.Tabnutrition.Controls.Add(Me.Label1)
        Me.Tabnutrition.Controls.Add(Me.btn_clear)
        Me.Tabnutrition.Controls.Add(Me.btnsearch)
        Me.Tabnutrition.Controls.Add(Me.txtsearch)
        Me.Tabnutrition.Controls.Add(Me.Listdata)
        Me.Tabnutrition.Controls.Add(Me.cmdfilterby)
        Me.Tabnutrition.Controls.Add(Me.lstitems)
        Me.Tabnutrition.Controls.Add(Me.cmddatafile)
        Me.Tabnutrition.Location = New System.Drawing.Point(4, 49)
        Me.Tabnutrition.Name = "Tabnutrition"
        Me.Tabnutrition.Size = New System.Drawing.Size(2843, 821)
        Me.Tabnutrition.TabIndex = 17
        Me.Tabnutrition.Text = "Nutrition"
        '
        'btn_copy_clipb
        '
        Me.btn_copy_clipb.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_copy_clipb.ImageIndex = 64
        Me.btn_copy_clipb.ImageList = Me.ImageList2
        Me.btn_copy_clipb.Location = New System.Drawing.Point(1108, 621)
        Me.btn_copy_clipb.Name = "btn_copy_clipb"
        Me.btn_copy_clipb.Size = New System.Drawing.Size(94, 60)
        Me.btn_copy_clipb.TabIndex = 22
        Me.btn_copy_clipb.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "eject.png")
        Me.ImageList2.Images.SetKeyName(1, "end.png")
        Me.ImageList2.Images.SetKeyName(2, "fast_forward.png")
        Me.ImageList2.Images.SetKeyName(3, "pause.png")
        Me.ImageList2.Images.SetKeyName(4, "play.png")
        Me.ImageList2.Images.SetKeyName(5, "record.png")
        Me.ImageList2.Images.SetKeyName(6, "repeat.png")
        Me.ImageList2.Images.SetKeyName(7, "rewind.png")
        Me.ImageList2.Images.SetKeyName(8, "shuffle.png")
        Me.ImageList2.Images.SetKeyName(9, "skip_to_start.png")
        Me.ImageList2.Images.SetKeyName(10, "stop.png")
        Me.ImageList2.Images.SetKeyName(11, "megafone.png")
        Me.ImageList2.Images.SetKeyName(12, "megafone2.png")
        Me.ImageList2.Images.SetKeyName(13, "signal_horn.png")
        Me.ImageList2.Images.SetKeyName(14, "settings.png")
        Me.ImageList2.Images.SetKeyName(15, "filing_cabinet.png")
        Me.ImageList2.Images.SetKeyName(16, "music.png")
        Me.ImageList2.Images.SetKeyName(17, "internet.png")
        Me.ImageList2.Images.SetKeyName(18, "plus.png")
        Me.ImageList2.Images.SetKeyName(19, "folder.png")
        Me.ImageList2.Images.SetKeyName(20, "add_folder.png")
        Me.ImageList2.Images.SetKeyName(21, "hdd.png")
        Me.ImageList2.Images.SetKeyName(22, "address_book.png")
        Me.ImageList2.Images.SetKeyName(23, "bookmark.png")
        Me.ImageList2.Images.SetKeyName(24, "calculator.png")
        Me.ImageList2.Images.SetKeyName(25, "download.png")
        Me.ImageList2.Images.SetKeyName(26, "search.png")
        Me.ImageList2.Images.SetKeyName(27, "settings.png")
        Me.ImageList2.Images.SetKeyName(28, "settings2.png")
        Me.ImageList2.Images.SetKeyName(29, "sinchronize.png")
        Me.ImageList2.Images.SetKeyName(30, "unlock.png")
        Me.ImageList2.Images.SetKeyName(31, "upload.png")
        Me.ImageList2.Images.SetKeyName(32, "empty_trash.png")
        Me.ImageList2.Images.SetKeyName(33, "full_trash.png")
        Me.ImageList2.Images.SetKeyName(34, "globe.png")
        Me.ImageList2.Images.SetKeyName(35, "home.png")
        Me.ImageList2.Images.SetKeyName(36, "info.png")
        Me.ImageList2.Images.SetKeyName(37, "key.png")
        Me.ImageList2.Images.SetKeyName(38, "like.png")
        Me.ImageList2.Images.SetKeyName(39, "down.png")
        Me.ImageList2.Images.SetKeyName(40, "down_circular.png")
        Me.ImageList2.Images.SetKeyName(41, "left.png")
        Me.ImageList2.Images.SetKeyName(42, "left_circular.png")
        Me.ImageList2.Images.SetKeyName(43, "right.png")
        Me.ImageList2.Images.SetKeyName(44, "right_circular.png")
        Me.ImageList2.Images.SetKeyName(45, "up.png")
        Me.ImageList2.Images.SetKeyName(46, "up_circular.png")
        Me.ImageList2.Images.SetKeyName(47, "delete.png")
        Me.ImageList2.Images.SetKeyName(48, "lock.png")
        Me.ImageList2.Images.SetKeyName(49, "add_file.png")
        Me.ImageList2.Images.SetKeyName(50, "add_link.png")
        Me.ImageList2.Images.SetKeyName(51, "add_list.png")
        Me.ImageList2.Images.SetKeyName(52, "delete_link.png")
        Me.ImageList2.Images.SetKeyName(53, "burn.png")
        Me.ImageList2.Images.SetKeyName(54, "documents.png")
        Me.ImageList2.Images.SetKeyName(55, "downloads.png")
        Me.ImageList2.Images.SetKeyName(56, "likes.png")
        Me.ImageList2.Images.SetKeyName(57, "movies.png")
        Me.ImageList2.Images.SetKeyName(58, "music.png")
        Me.ImageList2.Images.SetKeyName(59, "pictures.png")
        Me.ImageList2.Images.SetKeyName(60, "user.png")
        Me.ImageList2.Images.SetKeyName(61, "idea.png")
        Me.ImageList2.Images.SetKeyName(62, "attach.png")
        Me.ImageList2.Images.SetKeyName(63, "cllipboard.png")
        Me.ImageList2.Images.SetKeyName(64, "copy.png")
        Me.ImageList2.Images.SetKeyName(65, "cut.png")
        Me.ImageList2.Images.SetKeyName(66, "delete.png")
        Me.ImageList2.Images.SetKeyName(67, "edit.png")
        Me.ImageList2.Images.SetKeyName(68, "erase.png")
        Me.ImageList2.Images.SetKeyName(69, "music_conductor.png")
        Me.ImageList2.Images.SetKeyName(70, "thumbs_down.png")
        Me.ImageList2.Images.SetKeyName(71, "thumbs_up.png")
        Me.ImageList2.Images.SetKeyName(72, "checkout.png")
        Me.ImageList2.Images.SetKeyName(73, "music_record.png")
        Me.ImageList2.Images.SetKeyName(74, "logout.png")
        Me.ImageList2.Images.SetKeyName(75, "product.png")
        Me.ImageList2.Images.SetKeyName(76, "save_as.png")
        Me.ImageList2.Images.SetKeyName(77, "canceln.png")
        Me.ImageList2.Images.SetKeyName(78, "checknums.png")
        Me.ImageList2.Images.SetKeyName(79, "fff.png")
        Me.ImageList2.Images.SetKeyName(80, "ffr.png")
        Me.ImageList2.Images.SetKeyName(81, "icon-156756_640.png")
        Me.ImageList2.Images.SetKeyName(82, "icon-156760_640.png")
        Me.ImageList2.Images.SetKeyName(83, "musvid.jpg")
        Me.ImageList2.Images.SetKeyName(84, "mute.png")
        Me.ImageList2.Images.SetKeyName(85, "open.png")
        Me.ImageList2.Images.SetKeyName(86, "playnew.png")
        Me.ImageList2.Images.SetKeyName(87, "refresh1.png")
        Me.ImageList2.Images.SetKeyName(88, "ssettings.png")
        Me.ImageList2.Images.SetKeyName(89, "trashcan2.png")
        Me.ImageList2.Images.SetKeyName(90, "wfile.png")
        Me.ImageList2.Images.SetKeyName(91, "prosimupdated.ico")
        Me.ImageList2.Images.SetKeyName(92, "chemmathsupdated.ico")
        Me.ImageList2.Images.SetKeyName(93, "datapro_updated.ico")
        Me.ImageList2.Images.SetKeyName(94, "equationsproupdated.ico")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 632)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(197, 37)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Product Details"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 37)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Product List"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 37)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Select Food Group"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 37)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Select Data File "
        '
        'btn_clear
        '
        Me.btn_clear.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_clear.ImageKey = "delete.png"
        Me.btn_clear.ImageList = Me.ImageList2
        Me.btn_clear.Location = New System.Drawing.Point(1071, 152)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(99, 68)
        Me.btn_clear.TabIndex = 7
        Me.btn_clear.UseVisualStyleBackColor = False
        '
        'btnsearch
        '
        Me.btnsearch.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnsearch.ImageKey = "search.png"
        Me.btnsearch.ImageList = Me.ImageList2
        Me.btnsearch.Location = New System.Drawing.Point(954, 152)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(100, 68)
        Me.btnsearch.TabIndex = 6
        Me.btnsearch.UseVisualStyleBackColor = False
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(24, 152)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(910, 44)
        Me.txtsearch.TabIndex = 5
        Me.txtsearch.Text = "Search Group ......"
        '
        'Listdata
        '
        Me.Listdata.FormattingEnabled = True
        Me.Listdata.HorizontalScrollbar = True
        Me.Listdata.ItemHeight = 37
        Me.Listdata.Location = New System.Drawing.Point(24, 687)
        Me.Listdata.Name = "Listdata"
        Me.Listdata.ScrollAlwaysVisible = True
        Me.Listdata.Size = New System.Drawing.Size(1330, 485)
        Me.Listdata.TabIndex = 4
        '
        'cmdfilterby
        '
        Me.cmdfilterby.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdfilterby.FormattingEnabled = True
        Me.cmdfilterby.Location = New System.Drawing.Point(349, 81)
        Me.cmdfilterby.Name = "cmdfilterby"
        Me.cmdfilterby.Size = New System.Drawing.Size(821, 46)
        Me.cmdfilterby.TabIndex = 3
        '
        'lstitems
        '
        Me.lstitems.FormattingEnabled = True
        Me.lstitems.HorizontalScrollbar = True
        Me.lstitems.ItemHeight = 37
        Me.lstitems.Location = New System.Drawing.Point(24, 278)
        Me.lstitems.Name = "lstitems"
        Me.lstitems.ScrollAlwaysVisible = True
        Me.lstitems.Size = New System.Drawing.Size(1330, 337)
        Me.lstitems.TabIndex = 2
        '
        'cmddatafile
        '
        Me.cmddatafile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddatafile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmddatafile.FormattingEnabled = True
        Me.cmddatafile.Items.AddRange(New Object() {"USA Data", "Australia/New Zealand Data"})
        Me.cmddatafile.Location = New System.Drawing.Point(349, 18)
        Me.cmddatafile.Name = "cmddatafile"
        Me.cmddatafile.Size = New System.Drawing.Size(495, 46)
        Me.cmddatafile.TabIndex = 0
        Me.cmddatafile.Text = "USA Data"
        '
        'Tabenumbers
        '
        Me.Tabenumbers.AutoScroll = True
        Me.Tabenumbers.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Tabenumbers.Controls.Add(Me.Button2)
        Me.Tabenumbers.Controls.Add(Me.Label6)
        Me.Tabenumbers.Controls.Add(Me.Label16)
        Me.Tabenumbers.Controls.Add(Me.Label77)
        Me.Tabenumbers.Controls.Add(Me.btn_clear_enums)
        Me.Tabenumbers.Controls.Add(Me.btn_search_enums)
        Me.Tabenumbers.Controls.Add(Me.txtsearch_enums)
        Me.Tabenumbers.Controls.Add(Me.lstenums_data)
        Me.Tabenumbers.Controls.Add(Me.cmb_enumbers_grps)
        Me.Tabenumbers.Controls.Add(Me.lstenums)
        Me.Tabenumbers.Location = New System.Drawing.Point(4, 49)
        Me.Tabenumbers.Name = "Tabenumbers"
        Me.Tabenumbers.Padding = New System.Windows.Forms.Padding(3)
        Me.Tabenumbers.Size = New System.Drawing.Size(2843, 821)
        Me.Tabenumbers.TabIndex = 18
        Me.Tabenumbers.Text = "Enumbers"
        '
        'Button2
        '
        Me.Button2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button2.ImageIndex = 64
        Me.Button2.ImageList = Me.ImageList2
        Me.Button2.Location = New System.Drawing.Point(1127, 545)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(94, 68)
        Me.Button2.TabIndex = 25
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(23, 576)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 37)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Product Details"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(25, 151)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(157, 37)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Product List"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(25, 31)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(240, 37)
        Me.Label77.TabIndex = 21
        Me.Label77.Text = "Select Food Group"
        '
        'btn_clear_enums
        '
        Me.btn_clear_enums.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_clear_enums.ImageKey = "delete.png"
        Me.btn_clear_enums.ImageList = Me.ImageList2
        Me.btn_clear_enums.Location = New System.Drawing.Point(1108, 98)
        Me.btn_clear_enums.Name = "btn_clear_enums"
        Me.btn_clear_enums.Size = New System.Drawing.Size(99, 68)
        Me.btn_clear_enums.TabIndex = 19
        Me.btn_clear_enums.UseVisualStyleBackColor = False
        '
        'btn_search_enums
        '
        Me.btn_search_enums.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_search_enums.ImageKey = "search.png"
        Me.btn_search_enums.ImageList = Me.ImageList2
        Me.btn_search_enums.Location = New System.Drawing.Point(988, 98)
        Me.btn_search_enums.Name = "btn_search_enums"
        Me.btn_search_enums.Size = New System.Drawing.Size(100, 68)
        Me.btn_search_enums.TabIndex = 18
        Me.btn_search_enums.UseVisualStyleBackColor = False
        '
        'txtsearch_enums
        '
        Me.txtsearch_enums.Location = New System.Drawing.Point(26, 98)
        Me.txtsearch_enums.Name = "txtsearch_enums"
        Me.txtsearch_enums.Size = New System.Drawing.Size(918, 44)
        Me.txtsearch_enums.TabIndex = 17
        Me.txtsearch_enums.Text = "Search Group ......"
        '
        'lstenums_data
        '
        Me.lstenums_data.FormattingEnabled = True
        Me.lstenums_data.HorizontalScrollbar = True
        Me.lstenums_data.ItemHeight = 37
        Me.lstenums_data.Location = New System.Drawing.Point(8, 630)
        Me.lstenums_data.Name = "lstenums_data"
        Me.lstenums_data.ScrollAlwaysVisible = True
        Me.lstenums_data.Size = New System.Drawing.Size(1348, 485)
        Me.lstenums_data.TabIndex = 16
        '
        'cmb_enumbers_grps
        '
        Me.cmb_enumbers_grps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_enumbers_grps.FormattingEnabled = True
        Me.cmb_enumbers_grps.Items.AddRange(New Object() {"Antioxidants", "Colours", "Preservatives", "Sweeteners,Emulsifiers..", "Others"})
        Me.cmb_enumbers_grps.Location = New System.Drawing.Point(383, 31)
        Me.cmb_enumbers_grps.Name = "cmb_enumbers_grps"
        Me.cmb_enumbers_grps.Size = New System.Drawing.Size(702, 46)
        Me.cmb_enumbers_grps.TabIndex = 15
        Me.cmb_enumbers_grps.Text = "Antioxidants"
        '
        'lstenums
        '
        Me.lstenums.FormattingEnabled = True
        Me.lstenums.HorizontalScrollbar = True
        Me.lstenums.ItemHeight = 37
        Me.lstenums.Location = New System.Drawing.Point(26, 192)
        Me.lstenums.Name = "lstenums"
        Me.lstenums.ScrollAlwaysVisible = True
        Me.lstenums.Size = New System.Drawing.Size(1330, 337)
        Me.lstenums.TabIndex = 14
        '
        'tabcalc
        '
        Me.tabcalc.AutoScroll = True
        Me.tabcalc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tabcalc.Controls.Add(Me.CancelEntry)
        Me.tabcalc.Controls.Add(Me._Number_4)
        Me.tabcalc.Controls.Add(Me._Number_5)
        Me.tabcalc.Controls.Add(Me._Number_6)
        Me.tabcalc.Controls.Add(Me._Number_1)
        Me.tabcalc.Controls.Add(Me._Number_2)
        Me.tabcalc.Controls.Add(Me._Number_3)
        Me.tabcalc.Controls.Add(Me.Button29)
        Me.tabcalc.Controls.Add(Me.Button30)
        Me.tabcalc.Controls.Add(Me._Number_0)
        Me.tabcalc.Controls.Add(Me.Decimal_Renamed)
        Me.tabcalc.Controls.Add(Me.calc_Operator_4)
        Me.tabcalc.Controls.Add(Me.ToolStripcalculator)
        Me.tabcalc.Controls.Add(Me._Number_7)
        Me.tabcalc.Controls.Add(Me._Number_8)
        Me.tabcalc.Controls.Add(Me._Number_9)
        Me.tabcalc.Controls.Add(Me.Button26)
        Me.tabcalc.Controls.Add(Me.Button27)
        Me.tabcalc.Controls.Add(Me.Button28)
        Me.tabcalc.Controls.Add(Me.Button13)
        Me.tabcalc.Controls.Add(Me.ccpi)
        Me.tabcalc.Controls.Add(Me.Button14)
        Me.tabcalc.Controls.Add(Me.Button15)
        Me.tabcalc.Controls.Add(Me.Button16)
        Me.tabcalc.Controls.Add(Me.btninv)
        Me.tabcalc.Controls.Add(Me.Button18)
        Me.tabcalc.Controls.Add(Me.Button19)
        Me.tabcalc.Controls.Add(Me.btntanx)
        Me.tabcalc.Controls.Add(Me.dalton)
        Me.tabcalc.Controls.Add(Me.curie_const)
        Me.tabcalc.Controls.Add(Me.btnratio)
        Me.tabcalc.Controls.Add(Me.bohrcon)
        Me.tabcalc.Controls.Add(Me.rybergcon)
        Me.tabcalc.Controls.Add(Me.volmcon)
        Me.tabcalc.Controls.Add(Me.boltcon)
        Me.tabcalc.Controls.Add(Me.pmeacon)
        Me.tabcalc.Controls.Add(Me.mprocon)
        Me.tabcalc.Controls.Add(Me.remecon)
        Me.tabcalc.Controls.Add(Me.facon)
        Me.tabcalc.Controls.Add(Me.mve)
        Me.tabcalc.Controls.Add(Me.gav)
        Me.tabcalc.Controls.Add(Me.kn)
        Me.tabcalc.Controls.Add(Me.rgas)
        Me.tabcalc.Controls.Add(Me.planke)
        Me.tabcalc.Controls.Add(Me.epson)
        Me.tabcalc.Controls.Add(Me.cme)
        Me.tabcalc.Controls.Add(Me.btnce)
        Me.tabcalc.Controls.Add(Me.cav)
        Me.tabcalc.Controls.Add(Me.lght)
        Me.tabcalc.Controls.Add(Me.Button22)
        Me.tabcalc.Controls.Add(Me.Button23)
        Me.tabcalc.Controls.Add(Me.grav)
        Me.tabcalc.Controls.Add(Me.btncosx)
        Me.tabcalc.Controls.Add(Me.btnsinx)
        Me.tabcalc.Controls.Add(Me.Label108)
    End Sub

End Class
