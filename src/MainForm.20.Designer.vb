Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        '
        'pbtrackrip
        '
        Me.pbtrackrip.TabIndex = 15
        '
        'lbrip1
        '
        Me.lbrip1.AutoSize = True
        Me.lbrip1.Location = New System.Drawing.Point(1299, 298)
        Me.lbrip1.Name = "lbrip1"
        Me.lbrip1.Size = New System.Drawing.Size(88, 37)
        Me.lbrip1.TabIndex = 14
        Me.lbrip1.Text = "Time"
        '
        'lbpro1
        '
        Me.lbpro1.AutoSize = True
        Me.lbpro1.Location = New System.Drawing.Point(1401, 569)
        Me.lbpro1.Name = "lbpro1"
        Me.lbpro1.Size = New System.Drawing.Size(371, 37)
        Me.lbpro1.TabIndex = 12
        Me.lbpro1.Text = "Overall Ripping Progress"
        '
        'lbrip011
        '
        Me.lbrip011.AutoSize = True
        Me.lbrip011.Location = New System.Drawing.Point(1254, 187)
        Me.lbrip011.Name = "lbrip011"
        Me.lbrip011.Size = New System.Drawing.Size(370, 37)
        Me.lbrip011.TabIndex = 11
        Me.lbrip011.Text = "Track Ripping Progress :"
        '
        'progriping
        '
        Me.progriping.Location = New System.Drawing.Point(1311, 473)
        Me.progriping.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.progriping.Name = "progriping"
        Me.progriping.Size = New System.Drawing.Size(1175, 57)
        Me.progriping.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.progriping.TabIndex = 10
        '
        'btnselfolder
        '
        Me.btnselfolder.Location = New System.Drawing.Point(2314, 765)
        Me.btnselfolder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnselfolder.Name = "btnselfolder"
        Me.btnselfolder.Size = New System.Drawing.Size(65, 57)
        Me.btnselfolder.TabIndex = 8
        Me.btnselfolder.Text = "...."
        Me.btnselfolder.UseVisualStyleBackColor = True
        '
        'txtsavelocation
        '
        Me.txtsavelocation.Location = New System.Drawing.Point(2141, 765)
        Me.txtsavelocation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtsavelocation.Name = "txtsavelocation"
        Me.txtsavelocation.Size = New System.Drawing.Size(150, 44)
        Me.txtsavelocation.TabIndex = 7
        '
        'labriplocation
        '
        Me.labriplocation.AutoSize = True
        Me.labriplocation.Location = New System.Drawing.Point(1854, 771)
        Me.labriplocation.Name = "labriplocation"
        Me.labriplocation.Size = New System.Drawing.Size(219, 37)
        Me.labriplocation.TabIndex = 6
        Me.labriplocation.Text = "Save Location"
        '
        'vwriptrackslist
        '
        Me.vwriptrackslist.AllowDrop = True
        Me.vwriptrackslist.CheckBoxes = True
        Me.vwriptrackslist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.coltrackname, Me.coltpye, Me.colfext, Me.coltag, Me.colgood, Me.colstyle})
        Me.vwriptrackslist.Location = New System.Drawing.Point(34, 187)
        Me.vwriptrackslist.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.vwriptrackslist.Name = "vwriptrackslist"
        Me.vwriptrackslist.Size = New System.Drawing.Size(1181, 941)
        Me.vwriptrackslist.TabIndex = 3
        Me.vwriptrackslist.UseCompatibleStateImageBehavior = False
        Me.vwriptrackslist.View = System.Windows.Forms.View.Details
        '
        'colchkrip
        '
        Me.colchkrip.Text = "Rip"
        '
        'coltrackname
        '
        Me.coltrackname.Text = "Track Name"
        '
        'coltpye
        '
        Me.coltpye.Text = "Duration"
        '
        'colfext
        '
        Me.colfext.Text = "Artist"
        '
        'coltag
        '
        Me.coltag.Text = "Genre"
        '
        'colgood
        '
        Me.colgood.Text = "Rating"
        '
        'colstyle
        '
        Me.colstyle.Text = "Style"
        '
        'tabburn
        '
        Me.tabburn.AutoScroll = True
        Me.tabburn.Controls.Add(Me.lbdiscspacewarning)
        Me.tabburn.Controls.Add(Me.Label103)
        Me.tabburn.Controls.Add(Me.Label102)
        Me.tabburn.Controls.Add(Me.Label104)
        Me.tabburn.Controls.Add(Me.treeburn)
        Me.tabburn.Controls.Add(Me.lbfilesize)
        Me.tabburn.Controls.Add(Me.ToolStripburn)
        Me.tabburn.Controls.Add(Me.lstvwburn)
        Me.tabburn.Controls.Add(Me.grpcdtypeburn)
        Me.tabburn.Controls.Add(Me.txtcdvolume)
        Me.tabburn.Controls.Add(Me.ProgressBarfilespercentage)
        Me.tabburn.Controls.Add(Me.lbcdromname)
        Me.tabburn.Controls.Add(Me.lbfilesburnpercentage)
        Me.tabburn.Controls.Add(Me.lbtotalspace)
        Me.tabburn.Controls.Add(Me.lbfreespace)
        Me.tabburn.Controls.Add(Me.progburnbar)
        Me.tabburn.Controls.Add(Me.lbsizeblank)
        Me.tabburn.Controls.Add(Me.lbspacerqd)
        Me.tabburn.Controls.Add(Me.lbdrivetime)
        Me.tabburn.Location = New System.Drawing.Point(4, 49)
        Me.tabburn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tabburn.Name = "tabburn"
        Me.tabburn.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tabburn.Size = New System.Drawing.Size(2835, 768)
        Me.tabburn.TabIndex = 1
        Me.tabburn.Text = "Burn"
        Me.tabburn.UseVisualStyleBackColor = True
        '
        'lbdiscspacewarning
        '
        Me.lbdiscspacewarning.AutoSize = True
        Me.lbdiscspacewarning.Location = New System.Drawing.Point(319, 1118)
        Me.lbdiscspacewarning.Name = "lbdiscspacewarning"
        Me.lbdiscspacewarning.Size = New System.Drawing.Size(0, 37)
        Me.lbdiscspacewarning.TabIndex = 52
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(21, 325)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(248, 37)
        Me.Label103.TabIndex = 49
        Me.Label103.Text = "Explore Window"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(984, 325)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(209, 37)
        Me.Label102.TabIndex = 50
        Me.Label102.Text = "Burn Window"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(26, 74)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(1211, 37)
        Me.Label104.TabIndex = 48
        Me.Label104.Text = "Drag files from the explore window to the burn window or use separate file manage" & _
    "r."
        '
        'treeburn
        '
        Me.treeburn.ContextMenuStrip = Me.ContextMenuStripburn
        Me.treeburn.ImageIndex = 0
        Me.treeburn.ImageList = Me.imageList1
        Me.treeburn.Location = New System.Drawing.Point(24, 388)
        Me.treeburn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.treeburn.Name = "treeburn"
        Me.treeburn.SelectedImageIndex = 0
        Me.treeburn.Size = New System.Drawing.Size(947, 566)
        Me.treeburn.TabIndex = 36
        '
        'ContextMenuStripburn
        '
        Me.ContextMenuStripburn.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStripburn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveToBurnViewToolStripMenuItem, Me.FilesizeToolStripMenuItem, Me.FileExplorerToolStripMenuItem})
        Me.ContextMenuStripburn.Name = "ContextMenuStripburn"
        Me.ContextMenuStripburn.Size = New System.Drawing.Size(398, 160)
        '
        'MoveToBurnViewToolStripMenuItem
        '
        Me.MoveToBurnViewToolStripMenuItem.Name = "MoveToBurnViewToolStripMenuItem"
        Me.MoveToBurnViewToolStripMenuItem.Size = New System.Drawing.Size(397, 52)
        Me.MoveToBurnViewToolStripMenuItem.Text = "Move to burn view"
        '
        'FilesizeToolStripMenuItem
        '
        Me.FilesizeToolStripMenuItem.Name = "FilesizeToolStripMenuItem"
        Me.FilesizeToolStripMenuItem.Size = New System.Drawing.Size(397, 52)
        Me.FilesizeToolStripMenuItem.Text = "Filesize"
        '
        'FileExplorerToolStripMenuItem
        '
        Me.FileExplorerToolStripMenuItem.Name = "FileExplorerToolStripMenuItem"
        Me.FileExplorerToolStripMenuItem.Size = New System.Drawing.Size(397, 52)
        Me.FileExplorerToolStripMenuItem.Text = "File Explorer"
        '
        'lbfilesize
        '
        Me.lbfilesize.AutoSize = True
        Me.lbfilesize.Location = New System.Drawing.Point(36, 1098)
        Me.lbfilesize.Name = "lbfilesize"
        Me.lbfilesize.Size = New System.Drawing.Size(237, 37)
        Me.lbfilesize.TabIndex = 51
        Me.lbfilesize.Text = "Total File Size :"
        '
        'ToolStripburn
        '
        Me.ToolStripburn.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStripburn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStriplbDrive, Me.ToolStripcmdburncd, Me.btnejectcd, Me.ToolStripBtnfileexplorer, Me.ToolStripBtnselectallfilestburn, Me.ToolStripBtnremovefiles, Me.ToolStripBtnclearfilelist, Me.lbfilesizes, Me.ToolStripBtnchkfilesize, Me.ToolStripbtnburnselectedburn, Me.ToolStripSeparator18, Me.ToolStripBtnstopburn, Me.ToolStripSeparator15, Me.ToolStripSeparator19, Me.ToolStripSeparator20, Me.ToolStripSeparator21, Me.btnerasecd, Me.lbstatusburn, Me.ToolStripbtnrefresh})
        Me.ToolStripburn.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStripburn.Location = New System.Drawing.Point(3, 2)
        Me.ToolStripburn.Name = "ToolStripburn"
        Me.ToolStripburn.Size = New System.Drawing.Size(2778, 56)
        Me.ToolStripburn.TabIndex = 40
        Me.ToolStripburn.Text = "ToolStrip1"
        '
        'ToolStriplbDrive
        '
        Me.ToolStriplbDrive.Name = "ToolStriplbDrive"
        Me.ToolStriplbDrive.Size = New System.Drawing.Size(226, 53)
        Me.ToolStriplbDrive.Text = "Select Drive :"
        '
        'ToolStripcmdburncd
        '
        Me.ToolStripcmdburncd.Name = "ToolStripcmdburncd"
        Me.ToolStripcmdburncd.Size = New System.Drawing.Size(302, 56)
        '
        'btnejectcd
        '
        Me.btnejectcd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnejectcd.Image = CType(resources.GetObject("btnejectcd.Image"), System.Drawing.Image)
        Me.btnejectcd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnejectcd.Name = "btnejectcd"
        Me.btnejectcd.Size = New System.Drawing.Size(24, 53)
        Me.btnejectcd.Text = "ToolStripButton1"
        Me.btnejectcd.ToolTipText = "Open/Close CDrom Drive"
        '
        'ToolStripBtnfileexplorer
        '
        Me.ToolStripBtnfileexplorer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnfileexplorer.Image = CType(resources.GetObject("ToolStripBtnfileexplorer.Image"), System.Drawing.Image)
        Me.ToolStripBtnfileexplorer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnfileexplorer.Name = "ToolStripBtnfileexplorer"
        Me.ToolStripBtnfileexplorer.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripBtnfileexplorer.Text = "ToolStripButton1"
        Me.ToolStripBtnfileexplorer.ToolTipText = "Open File Explorer"
        '
        'ToolStripBtnselectallfilestburn
        '
        Me.ToolStripBtnselectallfilestburn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnselectallfilestburn.Image = CType(resources.GetObject("ToolStripBtnselectallfilestburn.Image"), System.Drawing.Image)
        Me.ToolStripBtnselectallfilestburn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnselectallfilestburn.Name = "ToolStripBtnselectallfilestburn"
        Me.ToolStripBtnselectallfilestburn.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripBtnselectallfilestburn.Text = "Select all files to burn"
        '
        'ToolStripBtnremovefiles
        '
        Me.ToolStripBtnremovefiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnremovefiles.Image = CType(resources.GetObject("ToolStripBtnremovefiles.Image"), System.Drawing.Image)
        Me.ToolStripBtnremovefiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnremovefiles.Name = "ToolStripBtnremovefiles"
        Me.ToolStripBtnremovefiles.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripBtnremovefiles.Text = "Remove selected files from burning."
        '
        'ToolStripBtnclearfilelist
        '
        Me.ToolStripBtnclearfilelist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnclearfilelist.Image = CType(resources.GetObject("ToolStripBtnclearfilelist.Image"), System.Drawing.Image)
        Me.ToolStripBtnclearfilelist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnclearfilelist.Name = "ToolStripBtnclearfilelist"
        Me.ToolStripBtnclearfilelist.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripBtnclearfilelist.Text = "ToolStripButton4"
        Me.ToolStripBtnclearfilelist.ToolTipText = "Clear files list to be burned."
        '
        'lbfilesizes
        '
        Me.lbfilesizes.Name = "lbfilesizes"
        Me.lbfilesizes.Size = New System.Drawing.Size(275, 53)
        Me.lbfilesizes.Text = "Total File Size :- "
        '
        'ToolStripBtnchkfilesize
        '
        Me.ToolStripBtnchkfilesize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnchkfilesize.Image = CType(resources.GetObject("ToolStripBtnchkfilesize.Image"), System.Drawing.Image)
        Me.ToolStripBtnchkfilesize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnchkfilesize.Name = "ToolStripBtnchkfilesize"
        Me.ToolStripBtnchkfilesize.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripBtnchkfilesize.Text = "ToolStripButton5"
        Me.ToolStripBtnchkfilesize.ToolTipText = "Check File size to Burn ...."
        '
        'ToolStripbtnburnselectedburn
        '
        Me.ToolStripbtnburnselectedburn.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripbtnburnselectedburn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtnburnselectedburn.Image = CType(resources.GetObject("ToolStripbtnburnselectedburn.Image"), System.Drawing.Image)
        Me.ToolStripbtnburnselectedburn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtnburnselectedburn.Name = "ToolStripbtnburnselectedburn"
        Me.ToolStripbtnburnselectedburn.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripbtnburnselectedburn.Text = "ToolStripButton6"
        Me.ToolStripbtnburnselectedburn.ToolTipText = "Start the Burn Process .... "
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripBtnstopburn
        '
        Me.ToolStripBtnstopburn.BackColor = System.Drawing.Color.Red
        Me.ToolStripBtnstopburn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnstopburn.Image = CType(resources.GetObject("ToolStripBtnstopburn.Image"), System.Drawing.Image)
        Me.ToolStripBtnstopburn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnstopburn.Name = "ToolStripBtnstopburn"
        Me.ToolStripBtnstopburn.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripBtnstopburn.Text = "ToolStripButton1"
        Me.ToolStripBtnstopburn.ToolTipText = "Stop the Burn Process !"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 56)
        '
        'btnerasecd
        '
        Me.btnerasecd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnerasecd.Image = CType(resources.GetObject("btnerasecd.Image"), System.Drawing.Image)
        Me.btnerasecd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnerasecd.Name = "btnerasecd"
        Me.btnerasecd.Size = New System.Drawing.Size(24, 53)
        Me.btnerasecd.Text = "ToolStripButton1"
        Me.btnerasecd.ToolTipText = "Erase CDRom"
        '
        'lbstatusburn
        '
        Me.lbstatusburn.Name = "lbstatusburn"
        Me.lbstatusburn.Size = New System.Drawing.Size(115, 53)
        Me.lbstatusburn.Text = "Status"
        Me.lbstatusburn.ToolTipText = "Burning Status"
        '
        'ToolStripbtnrefresh
        '
        Me.ToolStripbtnrefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtnrefresh.Enabled = False
        Me.ToolStripbtnrefresh.Image = CType(resources.GetObject("ToolStripbtnrefresh.Image"), System.Drawing.Image)
        Me.ToolStripbtnrefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtnrefresh.Name = "ToolStripbtnrefresh"
        Me.ToolStripbtnrefresh.Size = New System.Drawing.Size(24, 53)
        Me.ToolStripbtnrefresh.Text = "ToolStripButton1"
        Me.ToolStripbtnrefresh.Visible = False
        '
        'lstvwburn
        '
        Me.lstvwburn.AllowDrop = True
        Me.lstvwburn.CheckBoxes = True
        Me.lstvwburn.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstvwburn.FullRowSelect = True
        Me.lstvwburn.Location = New System.Drawing.Point(990, 388)
        Me.lstvwburn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lstvwburn.Name = "lstvwburn"
        Me.lstvwburn.Size = New System.Drawing.Size(936, 566)
        Me.lstvwburn.TabIndex = 37
        Me.lstvwburn.UseCompatibleStateImageBehavior = False
        Me.lstvwburn.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File Name"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Location"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "FileType"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Size"
        '
        'grpcdtypeburn
        '
        Me.grpcdtypeburn.AutoSize = True
        Me.grpcdtypeburn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpcdtypeburn.Controls.Add(Me.radaudio)
        Me.grpcdtypeburn.Controls.Add(Me.raddata)
        Me.grpcdtypeburn.Location = New System.Drawing.Point(1455, 177)
        Me.grpcdtypeburn.Margin = New System.Windows.Forms.Padding(4)
        Me.grpcdtypeburn.Name = "grpcdtypeburn"
        Me.grpcdtypeburn.Padding = New System.Windows.Forms.Padding(4)
        Me.grpcdtypeburn.Size = New System.Drawing.Size(443, 168)
        Me.grpcdtypeburn.TabIndex = 26
        Me.grpcdtypeburn.TabStop = False
        Me.grpcdtypeburn.Text = "Type of CDRom Format"
        '
        'radaudio
        '
        Me.radaudio.AutoSize = True
        Me.radaudio.Location = New System.Drawing.Point(291, 82)
        Me.radaudio.Margin = New System.Windows.Forms.Padding(4)
        Me.radaudio.Name = "radaudio"
        Me.radaudio.Size = New System.Drawing.Size(144, 41)
        Me.radaudio.TabIndex = 1
        Me.radaudio.Text = "Audio"
        Me.radaudio.UseVisualStyleBackColor = True
        '
        'raddata
        '
        Me.raddata.AutoSize = True
        Me.raddata.Checked = True
        Me.raddata.Location = New System.Drawing.Point(51, 82)
        Me.raddata.Margin = New System.Windows.Forms.Padding(4)
        Me.raddata.Name = "raddata"
        Me.raddata.Size = New System.Drawing.Size(129, 41)
        Me.raddata.TabIndex = 0
        Me.raddata.TabStop = True
        Me.raddata.Text = "Data"
        Me.raddata.UseVisualStyleBackColor = True
        '
        'txtcdvolume
        '
        Me.txtcdvolume.Location = New System.Drawing.Point(739, 214)
        Me.txtcdvolume.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcdvolume.Name = "txtcdvolume"
        Me.txtcdvolume.Size = New System.Drawing.Size(470, 44)
        Me.txtcdvolume.TabIndex = 24
        '
        'ProgressBarfilespercentage
        '
        Me.ProgressBarfilespercentage.Location = New System.Drawing.Point(24, 1246)
        Me.ProgressBarfilespercentage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ProgressBarfilespercentage.Name = "ProgressBarfilespercentage"
        Me.ProgressBarfilespercentage.Size = New System.Drawing.Size(942, 57)
        Me.ProgressBarfilespercentage.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarfilespercentage.TabIndex = 47
        '
        'lbcdromname
        '
        Me.lbcdromname.AutoSize = True
        Me.lbcdromname.Location = New System.Drawing.Point(19, 214)
        Me.lbcdromname.Name = "lbcdromname"
        Me.lbcdromname.Size = New System.Drawing.Size(453, 37)
        Me.lbcdromname.TabIndex = 25
        Me.lbcdromname.Text = "Enter a Volume Name for CD :"
        '
        'lbfilesburnpercentage
        '
        Me.lbfilesburnpercentage.AutoSize = True
        Me.lbfilesburnpercentage.Location = New System.Drawing.Point(26, 1198)
        Me.lbfilesburnpercentage.Name = "lbfilesburnpercentage"
        Me.lbfilesburnpercentage.Size = New System.Drawing.Size(549, 37)
        Me.lbfilesburnpercentage.TabIndex = 44
        Me.lbfilesburnpercentage.Text = "Percentage Disc Used  (max : 100%):"
        '
        'lbtotalspace
        '
        Me.lbtotalspace.AutoSize = True
        Me.lbtotalspace.Location = New System.Drawing.Point(1196, 1098)
        Me.lbtotalspace.Name = "lbtotalspace"
        Me.lbtotalspace.Size = New System.Drawing.Size(306, 37)
        Me.lbtotalspace.TabIndex = 28
        Me.lbtotalspace.Text = "Total Space (Byes) :"
        '
        'lbfreespace
        '
        Me.lbfreespace.AutoSize = True
        Me.lbfreespace.Location = New System.Drawing.Point(1196, 980)
        Me.lbfreespace.Name = "lbfreespace"
        Me.lbfreespace.Size = New System.Drawing.Size(308, 37)
        Me.lbfreespace.TabIndex = 27
        Me.lbfreespace.Text = "Free Space (Bytes) :"
        '
        'progburnbar
        '
        Me.progburnbar.Location = New System.Drawing.Point(1209, 1246)
        Me.progburnbar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.progburnbar.Name = "progburnbar"
        Me.progburnbar.Size = New System.Drawing.Size(827, 57)
        Me.progburnbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.progburnbar.TabIndex = 16
        '
        'lbsizeblank
        '
        Me.lbsizeblank.AutoSize = True
        Me.lbsizeblank.Location = New System.Drawing.Point(654, 980)
        Me.lbsizeblank.Name = "lbsizeblank"
        Me.lbsizeblank.Size = New System.Drawing.Size(120, 37)
        Me.lbsizeblank.TabIndex = 22
        Me.lbsizeblank.Text = "blank ?"
        '
        'lbspacerqd
        '
        Me.lbspacerqd.AutoSize = True
        Me.lbspacerqd.Location = New System.Drawing.Point(1204, 1198)
        Me.lbspacerqd.Name = "lbspacerqd"
        Me.lbspacerqd.Size = New System.Drawing.Size(290, 37)
        Me.lbspacerqd.TabIndex = 23
        Me.lbspacerqd.Text = "Burning Progess  : "
        '
        'lbdrivetime
        '
        Me.lbdrivetime.AutoSize = True
        Me.lbdrivetime.Location = New System.Drawing.Point(21, 980)
        Me.lbdrivetime.Name = "lbdrivetime"
        Me.lbdrivetime.Size = New System.Drawing.Size(274, 37)
        Me.lbdrivetime.TabIndex = 21
        Me.lbdrivetime.Text = "Storage Time (s) :"
        '
        'TabWebPage
        '
        Me.TabWebPage.Controls.Add(Me.SplitContainer5)
        Me.TabWebPage.Location = New System.Drawing.Point(4, 49)
        Me.TabWebPage.Name = "TabWebPage"
        Me.TabWebPage.Size = New System.Drawing.Size(2843, 821)
        Me.TabWebPage.TabIndex = 11
        Me.TabWebPage.Text = "Web"
        Me.TabWebPage.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.Treewebview)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer5.Size = New System.Drawing.Size(2843, 821)
        Me.SplitContainer5.SplitterDistance = 545
        Me.SplitContainer5.TabIndex = 3
        '
        'Treewebview
        '
        Me.Treewebview.AllowDrop = True
        Me.Treewebview.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Treewebview.ContextMenuStrip = Me.webcontmenu
        Me.Treewebview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Treewebview.LabelEdit = True
        Me.Treewebview.Location = New System.Drawing.Point(0, 0)
        Me.Treewebview.Margin = New System.Windows.Forms.Padding(4)
        Me.Treewebview.Name = "Treewebview"
        Me.Treewebview.Size = New System.Drawing.Size(541, 817)
        Me.Treewebview.TabIndex = 2
        '
        'webcontmenu
        '
        Me.webcontmenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.webcontmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemopenctab, Me.ToolStripMenuItemOpenNewtab, Me.ToolStripSeparator10, Me.AddCurrentWebPageToolStripMenuItem, Me.CreateNewMainEntryToolStripMenuItem, Me.AddSubNodeToolStripMenuItem, Me.ToolStripSeparator11, Me.ToolStripMenuItemiefavs, Me.ToolStripSeparator13, Me.ToolStripMenuItemWritetoiefavs, Me.ToolStripSeparator12, Me.DeleteToolStripMenuItem})
        Me.webcontmenu.Name = "webcontmenu"
        Me.webcontmenu.Size = New System.Drawing.Size(465, 444)
        '
        'ToolStripMenuItemopenctab
        '
        Me.ToolStripMenuItemopenctab.Name = "ToolStripMenuItemopenctab"
        Me.ToolStripMenuItemopenctab.Size = New System.Drawing.Size(464, 52)
        Me.ToolStripMenuItemopenctab.Text = "Open Current Tab"
        '
        'ToolStripMenuItemOpenNewtab
        '
        Me.ToolStripMenuItemOpenNewtab.Name = "ToolStripMenuItemOpenNewtab"
        Me.ToolStripMenuItemOpenNewtab.Size = New System.Drawing.Size(464, 52)
        Me.ToolStripMenuItemOpenNewtab.Text = "Open New Tab"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(461, 6)
        '
        'AddCurrentWebPageToolStripMenuItem
        '
        Me.AddCurrentWebPageToolStripMenuItem.Name = "AddCurrentWebPageToolStripMenuItem"
        Me.AddCurrentWebPageToolStripMenuItem.Size = New System.Drawing.Size(464, 52)
        Me.AddCurrentWebPageToolStripMenuItem.Text = "Add Current Web Page"
        '
        'CreateNewMainEntryToolStripMenuItem
        '
        Me.CreateNewMainEntryToolStripMenuItem.Name = "CreateNewMainEntryToolStripMenuItem"
        Me.CreateNewMainEntryToolStripMenuItem.Size = New System.Drawing.Size(464, 52)
        Me.CreateNewMainEntryToolStripMenuItem.Text = "Add New Node"
        '
        'AddSubNodeToolStripMenuItem
        '
        Me.AddSubNodeToolStripMenuItem.Name = "AddSubNodeToolStripMenuItem"
        Me.AddSubNodeToolStripMenuItem.Size = New System.Drawing.Size(464, 52)
        Me.AddSubNodeToolStripMenuItem.Text = "Add Sub Node"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(461, 6)
        '
        'ToolStripMenuItemiefavs
        '
        Me.ToolStripMenuItemiefavs.Name = "ToolStripMenuItemiefavs"
        Me.ToolStripMenuItemiefavs.Size = New System.Drawing.Size(464, 52)
        Me.ToolStripMenuItemiefavs.Text = "Add IE Favorites"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(461, 6)
        '
        'ToolStripMenuItemWritetoiefavs
        '
        Me.ToolStripMenuItemWritetoiefavs.Name = "ToolStripMenuItemWritetoiefavs"
        Me.ToolStripMenuItemWritetoiefavs.Size = New System.Drawing.Size(464, 52)
        Me.ToolStripMenuItemWritetoiefavs.Text = "Write to IE Favs"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(461, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(464, 52)
        Me.DeleteToolStripMenuItem.Text = "Delete Item"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.ContextMenuStrip = Me.webbrowsercontmenu
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(2290, 817)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.Url = New System.Uri("https://homepage.example", System.UriKind.Absolute)
        '
        'tabprosim
        '
        Me.tabprosim.AllowDrop = True
        Me.tabprosim.Controls.Add(Me.Splitprosim)
        Me.tabprosim.Controls.Add(Me.ToolStrip1)
        Me.tabprosim.Location = New System.Drawing.Point(4, 49)
        Me.tabprosim.Name = "tabprosim"
        Me.tabprosim.Size = New System.Drawing.Size(2843, 821)
        Me.tabprosim.TabIndex = 13
        Me.tabprosim.Text = "Prosim"
        Me.tabprosim.UseVisualStyleBackColor = True
        '
        'Splitprosim
        '
        Me.Splitprosim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Splitprosim.Location = New System.Drawing.Point(0, 55)
        Me.Splitprosim.Name = "Splitprosim"
        Me.Splitprosim.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Splitprosim.Panel1
        '
        Me.Splitprosim.Panel1.Controls.Add(Me.grddata)
        '
        'Splitprosim.Panel2
        '
        Me.Splitprosim.Panel2.AllowDrop = True
        Me.Splitprosim.Panel2.Controls.Add(Me.StatusStrip1)
        Me.Splitprosim.Panel2.Controls.Add(Me.txttyping)
        Me.Splitprosim.Size = New System.Drawing.Size(2843, 766)
        Me.Splitprosim.SplitterDistance = 226
        Me.Splitprosim.TabIndex = 3
        '
        'grddata
        '
        Me.grddata.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grddata.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grddata.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colitemname, Me.colitemnumber, Me.coliteminput, Me.colItemInput1, Me.colitemoutput1, Me.colitemoutput2, Me.colvesselvolume, Me.colvesselperoverfill, Me.coltxtmanualvalue, Me.colmanual, Me.colopenpercent, Me.coltime, Me.coltimetxt, Me.coltxttimeopenper, Me.collevel, Me.coltanknumber, Me.colvessflowoutpercent, Me.colcrtlvalve, Me.colcrtlvalveno, Me.colproport, Me.colhlevel, Me.collowlevel, Me.colhighpercentage, Me.colouthighpercent, Me.Collowpercentage, Me.Coloutlowpercent, Me.colflowin, Me.colflowin1, Me.colflowout, Me.colflowout1, Me.coltotvolume, Me.colpervolume})
        Me.grddata.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grddata.Location = New System.Drawing.Point(0, 0)
        Me.grddata.Margin = New System.Windows.Forms.Padding(4)
        Me.grddata.Name = "grddata"
        Me.grddata.Size = New System.Drawing.Size(2843, 226)
        Me.grddata.TabIndex = 13
        '
        'colitemname
        '
        Me.colitemname.HeaderText = "Item Name"
        Me.colitemname.Items.AddRange(New Object() {"Flowmeter", "Pump", "Vessel", "Two Way Valve", "Three Way Valve"})
        Me.colitemname.Name = "colitemname"
        Me.colitemname.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colitemname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'colitemnumber
        '
        Me.colitemnumber.HeaderText = "Item Number"
        Me.colitemnumber.Name = "colitemnumber"
        Me.colitemnumber.ReadOnly = True
        '
        'coliteminput
        '
        Me.coliteminput.HeaderText = "Item Input"
        Me.coliteminput.Name = "coliteminput"
        '
        'colItemInput1
        '
        Me.colItemInput1.HeaderText = "Item Input1"
        Me.colItemInput1.Name = "colItemInput1"
        '
        'colitemoutput1
        '
        Me.colitemoutput1.HeaderText = "Item Output1"
        Me.colitemoutput1.Name = "colitemoutput1"
        '
        'colitemoutput2
        '
        Me.colitemoutput2.HeaderText = "Item Output2"
        Me.colitemoutput2.Name = "colitemoutput2"
        Me.colitemoutput2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colitemoutput2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'colvesselvolume
        '
        Me.colvesselvolume.HeaderText = "Vessel Total Volume"
        Me.colvesselvolume.Name = "colvesselvolume"
        '
        'colvesselperoverfill
        '
        Me.colvesselperoverfill.HeaderText = "Vessel Overfill %"
        Me.colvesselperoverfill.Name = "colvesselperoverfill"
        '
        'coltxtmanualvalue
        '
        Me.coltxtmanualvalue.HeaderText = "Manual Flow"
        Me.coltxtmanualvalue.Name = "coltxtmanualvalue"
        '
        'colmanual
        '
        Me.colmanual.HeaderText = "Manual"
        Me.colmanual.Name = "colmanual"
        '
        'colopenpercent
        '
        Me.colopenpercent.HeaderText = "Manual Open %"
        Me.colopenpercent.Name = "colopenpercent"
        '
        'coltime
        '
        Me.coltime.HeaderText = "Time"
        Me.coltime.Name = "coltime"
        '
        'coltimetxt
        '
        Me.coltimetxt.HeaderText = "Time(min)"
        Me.coltimetxt.Name = "coltimetxt"
        '
        'coltxttimeopenper
        '
        Me.coltxttimeopenper.HeaderText = "Time Open %"
        Me.coltxttimeopenper.Name = "coltxttimeopenper"
        '
        'collevel
        '
        Me.collevel.HeaderText = "Level Tank"
        Me.collevel.Name = "collevel"
        '
        'coltanknumber
        '
        Me.coltanknumber.HeaderText = "Vessel Number"
        Me.coltanknumber.Name = "coltanknumber"
        '
        'colvessflowoutpercent
        '
        Me.colvessflowoutpercent.HeaderText = "Vessel level Open %"
        Me.colvessflowoutpercent.Name = "colvessflowoutpercent"
        '
        'colcrtlvalve
        '
        Me.colcrtlvalve.HeaderText = "Valve Control"
        Me.colcrtlvalve.Name = "colcrtlvalve"
        '
        'colcrtlvalveno
        '
        Me.colcrtlvalveno.HeaderText = "Valve Number"
        Me.colcrtlvalveno.Name = "colcrtlvalveno"
        '
        'colproport
        '
        Me.colproport.HeaderText = "Proportional"
        Me.colproport.Name = "colproport"
        '
        'colhlevel
        '
        Me.colhlevel.HeaderText = "High Level"
        Me.colhlevel.Name = "colhlevel"
        '
        'collowlevel
        '
        Me.collowlevel.HeaderText = "Low Level"
        Me.collowlevel.Name = "collowlevel"
        '
        'colhighpercentage
        '
        Me.colhighpercentage.HeaderText = "High Level %"
        Me.colhighpercentage.Name = "colhighpercentage"
        '
        'colouthighpercent
        '
        Me.colouthighpercent.HeaderText = "Output High Level %"
        Me.colouthighpercent.Name = "colouthighpercent"
        '
        'Collowpercentage
        '
        Me.Collowpercentage.HeaderText = "Low Level %"
        Me.Collowpercentage.Name = "Collowpercentage"
        '
        'Coloutlowpercent
        '
        Me.Coloutlowpercent.HeaderText = "Output Low Level %"
        Me.Coloutlowpercent.Name = "Coloutlowpercent"
        '
        'colflowin
        '
        Me.colflowin.HeaderText = "Flow in"
        Me.colflowin.Name = "colflowin"
        Me.colflowin.ReadOnly = True
        '
        'colflowin1
        '
        Me.colflowin1.HeaderText = "Flow in 1"
        Me.colflowin1.Name = "colflowin1"
        Me.colflowin1.ReadOnly = True
        '
        'colflowout
        '
        Me.colflowout.HeaderText = "Flow Out"
        Me.colflowout.Name = "colflowout"
        Me.colflowout.ReadOnly = True
        '
        'colflowout1
        '
        Me.colflowout1.HeaderText = "Flow Out 1"
        Me.colflowout1.Name = "colflowout1"
        Me.colflowout1.ReadOnly = True
        '
        'coltotvolume
        '
        Me.coltotvolume.HeaderText = "Total Volume"
        Me.coltotvolume.Name = "coltotvolume"
        Me.coltotvolume.ReadOnly = True
        '
        'colpervolume
        '
        Me.colpervolume.HeaderText = "% Volume"
        Me.colpervolume.Name = "colpervolume"
        Me.colpervolume.ReadOnly = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lbcurrenttime, Me.ToolStripStatusLabel3, Me.lbendtime, Me.ToolStripStatusLabel2, Me.ldstarttime})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 483)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(2843, 53)
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(199, 48)
        Me.ToolStripStatusLabel1.Text = "Start Time :"
        '
        'lbcurrenttime
        '
        Me.lbcurrenttime.Name = "lbcurrenttime"
        Me.lbcurrenttime.Size = New System.Drawing.Size(0, 48)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(387, 48)
        Me.ToolStripStatusLabel3.Text = "Elapsed Time (minutes)"
        '
        'lbendtime
        '
        Me.lbendtime.Name = "lbendtime"
        Me.lbendtime.Size = New System.Drawing.Size(0, 48)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(185, 48)
        Me.ToolStripStatusLabel2.Text = "End Time :"
        '
        'ldstarttime
        '
        Me.ldstarttime.Name = "ldstarttime"
        Me.ldstarttime.Size = New System.Drawing.Size(0, 48)
        '
        'txttyping
        '
        Me.txttyping.AllowDrop = True
        Me.txttyping.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txttyping.Location = New System.Drawing.Point(1207, 167)
        Me.txttyping.Margin = New System.Windows.Forms.Padding(4)
        Me.txttyping.Multiline = True
        Me.txttyping.Name = "txttyping"
        Me.txttyping.Size = New System.Drawing.Size(424, 74)
        Me.txttyping.TabIndex = 16
        Me.txttyping.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1savedesign, Me.ToolStripButton2OpenDesign, Me.ToolStripButton1NewDesign, Me.btnstartgo, Me.ToolStripButton1stop, Me.btnsettingsgo, Me.ToolStripDropDownButton1, Me.ToolStripLabel1, Me.ToolStripTextBox1processtime, Me.ToolStripButton2cleareverything, Me.ToolStripSeparator26, Me.ToolStripButton1print, Me.ToolStripButton1printpreview, Me.btnclearprosimselbox})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(2843, 55)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1savedesign
        '
        Me.ToolStripButton1savedesign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1savedesign.Image = CType(resources.GetObject("ToolStripButton1savedesign.Image"), System.Drawing.Image)
        Me.ToolStripButton1savedesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1savedesign.Name = "ToolStripButton1savedesign"
        Me.ToolStripButton1savedesign.Size = New System.Drawing.Size(24, 52)
        Me.ToolStripButton1savedesign.Text = "Save Design"
        Me.ToolStripButton1savedesign.ToolTipText = "Save Design"
        '
        'ToolStripButton2OpenDesign
        '
        Me.ToolStripButton2OpenDesign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2OpenDesign.Image = CType(resources.GetObject("ToolStripButton2OpenDesign.Image"), System.Drawing.Image)
        Me.ToolStripButton2OpenDesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2OpenDesign.Name = "ToolStripButton2OpenDesign"
        Me.ToolStripButton2OpenDesign.Size = New System.Drawing.Size(24, 52)
        Me.ToolStripButton2OpenDesign.Text = "Open Design"
        Me.ToolStripButton2OpenDesign.ToolTipText = "Open Design"
        '
        'ToolStripButton1NewDesign
        '
        Me.ToolStripButton1NewDesign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1NewDesign.Image = CType(resources.GetObject("ToolStripButton1NewDesign.Image"), System.Drawing.Image)
        Me.ToolStripButton1NewDesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1NewDesign.Name = "ToolStripButton1NewDesign"
        Me.ToolStripButton1NewDesign.Size = New System.Drawing.Size(24, 52)
        Me.ToolStripButton1NewDesign.Text = "New Item"
        Me.ToolStripButton1NewDesign.ToolTipText = "Add New Row to Grid"
        '
        'btnstartgo
        '
        Me.btnstartgo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnstartgo.Image = CType(resources.GetObject("btnstartgo.Image"), System.Drawing.Image)
        Me.btnstartgo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnstartgo.Name = "btnstartgo"
        Me.btnstartgo.Size = New System.Drawing.Size(24, 52)
        Me.btnstartgo.Text = "Start Process"
        '
        'ToolStripButton1stop
        '
        Me.ToolStripButton1stop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1stop.Image = CType(resources.GetObject("ToolStripButton1stop.Image"), System.Drawing.Image)
        Me.ToolStripButton1stop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1stop.Name = "ToolStripButton1stop"
        Me.ToolStripButton1stop.Size = New System.Drawing.Size(24, 52)
        Me.ToolStripButton1stop.Text = "Stop Process"
        Me.ToolStripButton1stop.ToolTipText = "Stop Process"
        '
        'btnsettingsgo
        '
        Me.btnsettingsgo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnsettingsgo.Image = CType(resources.GetObject("btnsettingsgo.Image"), System.Drawing.Image)
        Me.btnsettingsgo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnsettingsgo.Name = "btnsettingsgo"
        Me.btnsettingsgo.Size = New System.Drawing.Size(24, 52)
        Me.btnsettingsgo.Text = "Settings"
        Me.btnsettingsgo.ToolTipText = "Display Settings"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LineToolStripMenuItem, Me.SquareToolStripMenuItem, Me.CircleToolStripMenuItem, Me.ColorToolStripMenuItem, Me.TextToolStripMenuItem, Me.DeleteToolStripMenuItemprosim, Me.SelectToolToolStripMenuItem, Me.LineStyleToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(51, 52)
        Me.ToolStripDropDownButton1.Text = "Tools"
        Me.ToolStripDropDownButton1.ToolTipText = "Tools/Draw Items"
        '
        'LineToolStripMenuItem
        '
        Me.LineToolStripMenuItem.Name = "LineToolStripMenuItem"
        Me.LineToolStripMenuItem.Size = New System.Drawing.Size(496, 54)
        Me.LineToolStripMenuItem.Text = "Draw Line"
        Me.LineToolStripMenuItem.ToolTipText = "Draw Line"
        '
        'SquareToolStripMenuItem
        '
        Me.SquareToolStripMenuItem.Name = "SquareToolStripMenuItem"
        Me.SquareToolStripMenuItem.Size = New System.Drawing.Size(496, 54)
        Me.SquareToolStripMenuItem.Text = "Draw Square"
        Me.SquareToolStripMenuItem.ToolTipText = "Draw Square"
        '
        'CircleToolStripMenuItem
        '
        Me.CircleToolStripMenuItem.Name = "CircleToolStripMenuItem"
        Me.CircleToolStripMenuItem.Size = New System.Drawing.Size(496, 54)
        Me.CircleToolStripMenuItem.Text = "Draw Circle"
        Me.CircleToolStripMenuItem.ToolTipText = "Draw Circle"
        '
        'ColorToolStripMenuItem
        '
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.ColorToolStripMenuItem.Size = New System.Drawing.Size(496, 54)
        Me.ColorToolStripMenuItem.Text = "Color"
        '
        'TextToolStripMenuItem
        '
        Me.TextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTextToolStripMenuItem, Me.TextFontColourToolStripMenuItem})
        Me.TextToolStripMenuItem.Name = "TextToolStripMenuItem"
        Me.TextToolStripMenuItem.Size = New System.Drawing.Size(496, 54)
        Me.TextToolStripMenuItem.Text = "Insert New Text"
        Me.TextToolStripMenuItem.ToolTipText = "Insert New Text"
        '
        'AddTextToolStripMenuItem
        '
        Me.AddTextToolStripMenuItem.Name = "AddTextToolStripMenuItem"
        Me.AddTextToolStripMenuItem.Size = New System.Drawing.Size(412, 54)
        Me.AddTextToolStripMenuItem.Text = "Add Text"
        '
        'TextFontColourToolStripMenuItem
        '
        Me.TextFontColourToolStripMenuItem.Name = "TextFontColourToolStripMenuItem"
        Me.TextFontColourToolStripMenuItem.Size = New System.Drawing.Size(412, 54)
        Me.TextFontColourToolStripMenuItem.Text = "Text Font/Colour"
        '
        'DeleteToolStripMenuItemprosim
        '
        Me.DeleteToolStripMenuItemprosim.Name = "DeleteToolStripMenuItemprosim"
        Me.DeleteToolStripMenuItemprosim.Size = New System.Drawing.Size(496, 54)
        Me.DeleteToolStripMenuItemprosim.Text = "Delete Selected Items"
        Me.DeleteToolStripMenuItemprosim.ToolTipText = "Delete Selected Items"
        '
        'SelectToolToolStripMenuItem
        '
        Me.SelectToolToolStripMenuItem.Name = "SelectToolToolStripMenuItem"
        Me.SelectToolToolStripMenuItem.Size = New System.Drawing.Size(496, 54)
        Me.SelectToolToolStripMenuItem.Text = "Select Items to Delete"
        '
        'LineStyleToolStripMenuItem
        '
        Me.LineStyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PatternToolStripMenuItem, Me.StartCapToolStripMenuItem, Me.EndCapToolStripMenuItem, Me.WidthToolStripMenuItem})
        Me.LineStyleToolStripMenuItem.Name = "LineStyleToolStripMenuItem"
        Me.LineStyleToolStripMenuItem.Size = New System.Drawing.Size(496, 54)
        Me.LineStyleToolStripMenuItem.Text = "Line Style"
        '
        'PatternToolStripMenuItem
        '
        Me.PatternToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DashToolStripMenuItem, Me.DashDotToolStripMenuItem, Me.DashDotDotToolStripMenuItem, Me.DotToolStripMenuItem, Me.SolidToolStripMenuItem})
        Me.PatternToolStripMenuItem.Name = "PatternToolStripMenuItem"
        Me.PatternToolStripMenuItem.Size = New System.Drawing.Size(292, 54)
        Me.PatternToolStripMenuItem.Text = "Pattern"
        '
        'DashToolStripMenuItem
        '
        Me.DashToolStripMenuItem.Name = "DashToolStripMenuItem"
        Me.DashToolStripMenuItem.Size = New System.Drawing.Size(342, 54)
        Me.DashToolStripMenuItem.Text = "Dash"
        '
        'DashDotToolStripMenuItem
        '
        Me.DashDotToolStripMenuItem.Name = "DashDotToolStripMenuItem"
        Me.DashDotToolStripMenuItem.Size = New System.Drawing.Size(342, 54)
        Me.DashDotToolStripMenuItem.Text = "DashDot"
        '
        'DashDotDotToolStripMenuItem
        '
        Me.DashDotDotToolStripMenuItem.Name = "DashDotDotToolStripMenuItem"
        Me.DashDotDotToolStripMenuItem.Size = New System.Drawing.Size(342, 54)
        Me.DashDotDotToolStripMenuItem.Text = "DashDotDot"
        '
        'DotToolStripMenuItem
        '
        Me.DotToolStripMenuItem.Name = "DotToolStripMenuItem"
        Me.DotToolStripMenuItem.Size = New System.Drawing.Size(342, 54)
        Me.DotToolStripMenuItem.Text = "Dot"
        '
        'SolidToolStripMenuItem
        '
        Me.SolidToolStripMenuItem.Name = "SolidToolStripMenuItem"
        Me.SolidToolStripMenuItem.Size = New System.Drawing.Size(342, 54)
        Me.SolidToolStripMenuItem.Text = "Solid"
        '
        'StartCapToolStripMenuItem
        '
        Me.StartCapToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RoundAnchorSTToolStripMenuItem, Me.ArrowAnchorSTToolStripMenuItem, Me.NoneToolStripMenuItem})
        Me.StartCapToolStripMenuItem.Name = "StartCapToolStripMenuItem"
        Me.StartCapToolStripMenuItem.Size = New System.Drawing.Size(292, 54)
        Me.StartCapToolStripMenuItem.Text = "Start Cap"
        '
        'RoundAnchorSTToolStripMenuItem
        '
        Me.RoundAnchorSTToolStripMenuItem.Name = "RoundAnchorSTToolStripMenuItem"
        Me.RoundAnchorSTToolStripMenuItem.Size = New System.Drawing.Size(403, 54)
        Me.RoundAnchorSTToolStripMenuItem.Text = "RoundAnchorST"
        '
        'ArrowAnchorSTToolStripMenuItem
        '
        Me.ArrowAnchorSTToolStripMenuItem.Name = "ArrowAnchorSTToolStripMenuItem"
        Me.ArrowAnchorSTToolStripMenuItem.Size = New System.Drawing.Size(403, 54)
        Me.ArrowAnchorSTToolStripMenuItem.Text = "ArrowAnchorST"
        '
        'NoneToolStripMenuItem
        '
        Me.NoneToolStripMenuItem.Name = "NoneToolStripMenuItem"
        Me.NoneToolStripMenuItem.Size = New System.Drawing.Size(403, 54)
        Me.NoneToolStripMenuItem.Text = "None"
    End Sub

End Class
