Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports System.Runtime.InteropServices
Imports WMPLib
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Management
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.Design


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom


    Private Sub InitializeComponentPart11()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		'
		'AddSubItemToolStripMenuItem
		'
		Me.AddSubItemToolStripMenuItem.Name = "AddSubItemToolStripMenuItem"
		Me.AddSubItemToolStripMenuItem.Size = New System.Drawing.Size(446, 52)
		Me.AddSubItemToolStripMenuItem.Text = "Add Sub Item"
		'
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		Me.ToolStripSeparator9.Size = New System.Drawing.Size(443, 6)
		'
		'ToolStripremoveitem
		'
		Me.ToolStripremoveitem.Name = "ToolStripremoveitem"
		Me.ToolStripremoveitem.Size = New System.Drawing.Size(446, 52)
		Me.ToolStripremoveitem.Text = "Remove Item"
		'
		'ToolStripSeparator16
		'
		Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
		Me.ToolStripSeparator16.Size = New System.Drawing.Size(443, 6)
		'
		'ToolStripMenuItemswwebmedia
		'
		Me.ToolStripMenuItemswwebmedia.Name = "ToolStripMenuItemswwebmedia"
		Me.ToolStripMenuItemswwebmedia.Size = New System.Drawing.Size(446, 52)
		Me.ToolStripMenuItemswwebmedia.Text = "Switch Web/Media"
		'
		'LaunchInWebrowserToolStripMenuItem
		'
		Me.LaunchInWebrowserToolStripMenuItem.Name = "LaunchInWebrowserToolStripMenuItem"
		Me.LaunchInWebrowserToolStripMenuItem.Size = New System.Drawing.Size(446, 52)
		Me.LaunchInWebrowserToolStripMenuItem.Text = "LaunchWebrowser"
		'
		'lstmusicplay
		'
		Me.lstmusicplay.AllowDrop = True
		Me.lstmusicplay.BackColor = System.Drawing.Color.NavajoWhite
		Me.lstmusicplay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colfileName, Me.collength, Me.colLocation, Me.coltype, Me.colsize, Me.colalbum, Me.colrate, Me.coldateacc, Me.coldatemod, Me.colrating})
		Me.lstmusicplay.ContextMenuStrip = Me.mnuplaylistview
		Me.lstmusicplay.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lstmusicplay.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstmusicplay.FullRowSelect = True
		Me.lstmusicplay.GridLines = True
		Me.lstmusicplay.HideSelection = False
		Me.lstmusicplay.Location = New System.Drawing.Point(0, 0)
		Me.lstmusicplay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.lstmusicplay.Name = "lstmusicplay"
		Me.lstmusicplay.Size = New System.Drawing.Size(948, 393)
		Me.lstmusicplay.TabIndex = 1
		Me.lstmusicplay.UseCompatibleStateImageBehavior = False
		Me.lstmusicplay.View = System.Windows.Forms.View.Details
		'
		'colfileName
		'
		Me.colfileName.Text = "File Name"
		'
		'collength
		'
		Me.collength.DisplayIndex = 3
		Me.collength.Text = "Length"
		'
		'colLocation
		'
		Me.colLocation.Text = "Type"
		'
		'coltype
		'
		Me.coltype.DisplayIndex = 1
		Me.coltype.Text = "Location"
		'
		'colsize
		'
		Me.colsize.Text = "Size"
		'
		'colalbum
		'
		Me.colalbum.Text = "Album"
		'
		'colrate
		'
		Me.colrate.Text = "Rate"
		'
		'coldateacc
		'
		Me.coldateacc.Text = "Date Accessed"
		'
		'coldatemod
		'
		Me.coldatemod.Text = "Date Modified"
		'
		'colrating
		'
		Me.colrating.Text = "Rating"
		'
		'mnuplaylistview
		'
		Me.mnuplaylistview.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.mnuplaylistview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.PlaySelectedToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem2, Me.ToolStripSeparator2, Me.ToolStripMenuItem5, Me.ToolStripSeparator6, Me.ClearStripMenuItem10, Me.ToolStripSeparator7, Me.statsStripMenuItem11})
		Me.mnuplaylistview.Name = "mnuplaylistview"
		Me.mnuplaylistview.Size = New System.Drawing.Size(423, 340)
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(422, 52)
		Me.ToolStripMenuItem1.Text = "Play All"
		'
		'PlaySelectedToolStripMenuItem
		'
		Me.PlaySelectedToolStripMenuItem.Name = "PlaySelectedToolStripMenuItem"
		Me.PlaySelectedToolStripMenuItem.Size = New System.Drawing.Size(422, 52)
		Me.PlaySelectedToolStripMenuItem.Text = "Play Selected "
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(419, 6)
		'
		'ToolStripMenuItem2
		'
		Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		Me.ToolStripMenuItem2.Size = New System.Drawing.Size(422, 52)
		Me.ToolStripMenuItem2.Text = "MusicList"
		'
		'ToolStripMenuItem6
		'
		Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
		Me.ToolStripMenuItem6.Size = New System.Drawing.Size(368, 54)
		Me.ToolStripMenuItem6.Text = "Play MusicList"
		'
		'ToolStripMenuItem3
		'
		Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
		Me.ToolStripMenuItem3.Size = New System.Drawing.Size(368, 54)
		Me.ToolStripMenuItem3.Text = "Add To List"
		'
		'ToolStripMenuItem4
		'
		Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
		Me.ToolStripMenuItem4.Size = New System.Drawing.Size(368, 54)
		Me.ToolStripMenuItem4.Text = "Save List"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(419, 6)
		'
		'ToolStripMenuItem5
		'
		Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromPlayToolStripMenuItem, Me.FromMusicListToolStripMenuItem})
		Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
		Me.ToolStripMenuItem5.Size = New System.Drawing.Size(422, 52)
		Me.ToolStripMenuItem5.Text = "Remove Selected"
		'
		'FromPlayToolStripMenuItem
		'
		Me.FromPlayToolStripMenuItem.Name = "FromPlayToolStripMenuItem"
		Me.FromPlayToolStripMenuItem.Size = New System.Drawing.Size(387, 54)
		Me.FromPlayToolStripMenuItem.Text = "From Play"
		'
		'FromMusicListToolStripMenuItem
		'
		Me.FromMusicListToolStripMenuItem.Name = "FromMusicListToolStripMenuItem"
		Me.FromMusicListToolStripMenuItem.Size = New System.Drawing.Size(387, 54)
		Me.FromMusicListToolStripMenuItem.Text = "From MusicList"
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(419, 6)
		'
		'ClearStripMenuItem10
		'
		Me.ClearStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YesClearToolStripMenuItem})
		Me.ClearStripMenuItem10.Name = "ClearStripMenuItem10"
		Me.ClearStripMenuItem10.Size = New System.Drawing.Size(422, 52)
		Me.ClearStripMenuItem10.Text = "ClearNowPlayingList"
		'
		'YesClearToolStripMenuItem
		'
		Me.YesClearToolStripMenuItem.Name = "YesClearToolStripMenuItem"
		Me.YesClearToolStripMenuItem.Size = New System.Drawing.Size(290, 54)
		Me.YesClearToolStripMenuItem.Text = "Yes Clear"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(419, 6)
		'
		'statsStripMenuItem11
		'
		Me.statsStripMenuItem11.Name = "statsStripMenuItem11"
		Me.statsStripMenuItem11.Size = New System.Drawing.Size(422, 52)
		Me.statsStripMenuItem11.Text = "Stats"
		'
		'WebBrowser2
		'
		Me.WebBrowser2.ContextMenuStrip = Me.webbrowsercontmenu
		Me.WebBrowser2.Location = New System.Drawing.Point(255, 236)
		Me.WebBrowser2.Margin = New System.Windows.Forms.Padding(4)
		Me.WebBrowser2.MinimumSize = New System.Drawing.Size(27, 25)
		Me.WebBrowser2.Name = "WebBrowser2"
		Me.WebBrowser2.ScriptErrorsSuppressed = True
		Me.WebBrowser2.Size = New System.Drawing.Size(81, 72)
		Me.WebBrowser2.TabIndex = 10
		Me.WebBrowser2.Url = New System.Uri("https://homepage.example/", System.UriKind.Absolute)
		Me.WebBrowser2.Visible = False
		'
		'webbrowsercontmenu
		'
		Me.webbrowsercontmenu.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.webbrowsercontmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInNewTabToolStripMenuItem, Me.AddToFavsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.mnuprintdialog, Me.SaveAsToolStripMenuItem, Me.CopyToolStripMenuItem, Me.mnupagecache, Me.ViewSourceToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.ForwardToolStripMenuItem, Me.BackToolStripMenuItem})
		Me.webbrowsercontmenu.Name = "webbrowsercontmenu"
		Me.webbrowsercontmenu.Size = New System.Drawing.Size(373, 628)
		'
		'OpenInNewTabToolStripMenuItem
		'
		Me.OpenInNewTabToolStripMenuItem.Name = "OpenInNewTabToolStripMenuItem"
		Me.OpenInNewTabToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.OpenInNewTabToolStripMenuItem.Text = "Open in New Tab"
		'
		'AddToFavsToolStripMenuItem
		'
		Me.AddToFavsToolStripMenuItem.Name = "AddToFavsToolStripMenuItem"
		Me.AddToFavsToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.AddToFavsToolStripMenuItem.Text = "Add to Favs"
		'
		'PrintToolStripMenuItem
		'
		Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
		Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.PrintToolStripMenuItem.Text = "Print"
		'
		'PrintPreviewToolStripMenuItem
		'
		Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
		Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.PrintPreviewToolStripMenuItem.Text = "Print Preview"
		'
		'mnuprintdialog
		'
		Me.mnuprintdialog.Name = "mnuprintdialog"
		Me.mnuprintdialog.Size = New System.Drawing.Size(372, 52)
		Me.mnuprintdialog.Text = "Printdialog"
		'
		'SaveAsToolStripMenuItem
		'
		Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
		Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.SaveAsToolStripMenuItem.Text = "Save as"
		'
		'CopyToolStripMenuItem
		'
		Me.CopyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucopyweb, Me.mnupasteweb, Me.mnucutweb})
		Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
		Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.CopyToolStripMenuItem.Text = "Edit"
		'
		'mnucopyweb
		'
		Me.mnucopyweb.Name = "mnucopyweb"
		Me.mnucopyweb.Size = New System.Drawing.Size(231, 54)
		Me.mnucopyweb.Text = "Copy"
		'
		'mnupasteweb
		'
		Me.mnupasteweb.Name = "mnupasteweb"
		Me.mnupasteweb.Size = New System.Drawing.Size(231, 54)
		Me.mnupasteweb.Text = "Paste"
		'
		'mnucutweb
		'
		Me.mnucutweb.Name = "mnucutweb"
		Me.mnucutweb.Size = New System.Drawing.Size(231, 54)
		Me.mnucutweb.Text = "Cut"
		'
		'mnupagecache
		'
		Me.mnupagecache.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUseCachePage, Me.mnuRegainPageAgain, Me.mnuRegainIfExpired})
		Me.mnupagecache.Name = "mnupagecache"
		Me.mnupagecache.Size = New System.Drawing.Size(372, 52)
		Me.mnupagecache.Text = "CachePage"
		'
		'mnuUseCachePage
		'
		Me.mnuUseCachePage.Name = "mnuUseCachePage"
		Me.mnuUseCachePage.Size = New System.Drawing.Size(435, 54)
		Me.mnuUseCachePage.Text = "UseCachePage"
		'
		'mnuRegainPageAgain
		'
		Me.mnuRegainPageAgain.Name = "mnuRegainPageAgain"
		Me.mnuRegainPageAgain.Size = New System.Drawing.Size(435, 54)
		Me.mnuRegainPageAgain.Text = "ReGetPageAgain"
		'
		'mnuRegainIfExpired
		'
		Me.mnuRegainIfExpired.Name = "mnuRegainIfExpired"
		Me.mnuRegainIfExpired.Size = New System.Drawing.Size(435, 54)
		Me.mnuRegainIfExpired.Text = "ReGetExpiredOnly"
		'
		'ViewSourceToolStripMenuItem
		'
		Me.ViewSourceToolStripMenuItem.Name = "ViewSourceToolStripMenuItem"
		Me.ViewSourceToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.ViewSourceToolStripMenuItem.Text = "View Source"
		'
		'RefreshToolStripMenuItem
		'
		Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
		Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.RefreshToolStripMenuItem.Text = "Refresh"
		'
		'ForwardToolStripMenuItem
		'
		Me.ForwardToolStripMenuItem.Name = "ForwardToolStripMenuItem"
		Me.ForwardToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.ForwardToolStripMenuItem.Text = "Forward"
		'
		'BackToolStripMenuItem
		'
		Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
		Me.BackToolStripMenuItem.Size = New System.Drawing.Size(372, 52)
		Me.BackToolStripMenuItem.Text = "Back"
		'
		'panvidcontrols
		'
		Me.panvidcontrols.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.panvidcontrols.BackColor = System.Drawing.Color.White
		Me.panvidcontrols.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.panvidcontrols.Controls.Add(Me.toolstripav)
		Me.panvidcontrols.Controls.Add(Me.labtracktotaltime)
		Me.panvidcontrols.Controls.Add(Me.balupdown)
		Me.panvidcontrols.Controls.Add(Me.labtimeprogress)
		Me.panvidcontrols.Controls.Add(Me.labtrack)
		Me.panvidcontrols.Controls.Add(Me.Lbbalance)
		Me.panvidcontrols.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.panvidcontrols.Location = New System.Drawing.Point(0, 603)
		Me.panvidcontrols.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.panvidcontrols.Name = "panvidcontrols"
		Me.panvidcontrols.Size = New System.Drawing.Size(1877, 161)
		Me.panvidcontrols.TabIndex = 9
		'
		'toolstripav
		'
		Me.toolstripav.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.toolstripav.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.toolstripav.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripavstop, Me.ToolStripavplay, Me.ToolStripPB1, Me.ToolStripavrr, Me.ToolStripavr, Me.ToolStripavf, Me.ToolStripavff, Me.ToolStripavrandom, Me.ToolStripavcplay, Me.ToolStriparwind, Me.ToolStripavmute, Me.ToolStripavopts, Me.ToolStripPBvolume, Me.ToolStripstatuslb})
		Me.toolstripav.Location = New System.Drawing.Point(0, 61)
		Me.toolstripav.Name = "toolstripav"
		Me.toolstripav.Size = New System.Drawing.Size(1873, 96)
		Me.toolstripav.TabIndex = 11
		Me.toolstripav.Text = "ToolStrip1"
		'
		'ToolStripavstop
		'
		Me.ToolStripavstop.BackColor = System.Drawing.Color.White
		Me.ToolStripavstop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavstop.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.ToolStripavstop.Image = CType(resources.GetObject("ToolStripavstop.Image"), System.Drawing.Image)
		Me.ToolStripavstop.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavstop.Name = "ToolStripavstop"
		Me.ToolStripavstop.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavstop.Text = "ToolStripButton1"
		Me.ToolStripavstop.ToolTipText = "Stop playing"
		'
		'ToolStripavplay
		'
		Me.ToolStripavplay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavplay.Image = CType(resources.GetObject("ToolStripavplay.Image"), System.Drawing.Image)
		Me.ToolStripavplay.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavplay.Name = "ToolStripavplay"
		Me.ToolStripavplay.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavplay.ToolTipText = "Play Media"
		'
		'ToolStripPB1
		'
		Me.ToolStripPB1.ForeColor = System.Drawing.Color.LawnGreen
		Me.ToolStripPB1.MarqueeAnimationSpeed = 1000
		Me.ToolStripPB1.Name = "ToolStripPB1"
		Me.ToolStripPB1.Size = New System.Drawing.Size(401, 93)
		Me.ToolStripPB1.Step = 1
		Me.ToolStripPB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
		Me.ToolStripPB1.ToolTipText = "Playing portion."
		'
		'ToolStripavrr
		'
		Me.ToolStripavrr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavrr.Image = CType(resources.GetObject("ToolStripavrr.Image"), System.Drawing.Image)
		Me.ToolStripavrr.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavrr.Name = "ToolStripavrr"
		Me.ToolStripavrr.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavrr.Text = "ToolStripButton3"
		Me.ToolStripavrr.ToolTipText = "Fast Reverse"
		'
		'ToolStripavr
		'
		Me.ToolStripavr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavr.Image = CType(resources.GetObject("ToolStripavr.Image"), System.Drawing.Image)
		Me.ToolStripavr.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavr.Name = "ToolStripavr"
		Me.ToolStripavr.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavr.Text = "ToolStripButton4"
		Me.ToolStripavr.ToolTipText = "Previous Track"
		'
		'ToolStripavf
		'
		Me.ToolStripavf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavf.Image = CType(resources.GetObject("ToolStripavf.Image"), System.Drawing.Image)
		Me.ToolStripavf.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavf.Name = "ToolStripavf"
		Me.ToolStripavf.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavf.Text = "ToolStripButton5"
		Me.ToolStripavf.ToolTipText = "Next Track"
		'
		'ToolStripavff
		'
		Me.ToolStripavff.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavff.Image = CType(resources.GetObject("ToolStripavff.Image"), System.Drawing.Image)
		Me.ToolStripavff.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavff.Name = "ToolStripavff"
		Me.ToolStripavff.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavff.Text = "ToolStripButton6"
		Me.ToolStripavff.ToolTipText = "Fast Forward Track"
		'
		'ToolStripavrandom
		'
		Me.ToolStripavrandom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavrandom.Image = CType(resources.GetObject("ToolStripavrandom.Image"), System.Drawing.Image)
		Me.ToolStripavrandom.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavrandom.Name = "ToolStripavrandom"
		Me.ToolStripavrandom.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavrandom.Text = "ToolStripButton7"
		Me.ToolStripavrandom.ToolTipText = "Random play"
		'
		'ToolStripavcplay
		'
		Me.ToolStripavcplay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavcplay.Image = CType(resources.GetObject("ToolStripavcplay.Image"), System.Drawing.Image)
		Me.ToolStripavcplay.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavcplay.Name = "ToolStripavcplay"
		Me.ToolStripavcplay.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavcplay.Text = "ToolStripButton8"
		Me.ToolStripavcplay.ToolTipText = "Continuous play"
		'
		'ToolStriparwind
		'
		Me.ToolStriparwind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStriparwind.Image = CType(resources.GetObject("ToolStriparwind.Image"), System.Drawing.Image)
		Me.ToolStriparwind.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStriparwind.Name = "ToolStriparwind"
		Me.ToolStriparwind.Size = New System.Drawing.Size(24, 93)
		Me.ToolStriparwind.Text = "ToolStripButton9"
		Me.ToolStriparwind.ToolTipText = "Rewind to start"
		'
		'ToolStripavmute
		'
		Me.ToolStripavmute.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavmute.Image = CType(resources.GetObject("ToolStripavmute.Image"), System.Drawing.Image)
		Me.ToolStripavmute.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavmute.Name = "ToolStripavmute"
		Me.ToolStripavmute.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavmute.Text = "ToolStripButton10"
		Me.ToolStripavmute.ToolTipText = "Mute Volume"
		'
		'ToolStripavopts
		'
		Me.ToolStripavopts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripavopts.Image = CType(resources.GetObject("ToolStripavopts.Image"), System.Drawing.Image)
		Me.ToolStripavopts.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripavopts.Name = "ToolStripavopts"
		Me.ToolStripavopts.Size = New System.Drawing.Size(24, 93)
		Me.ToolStripavopts.Text = "Options"
		'
		'ToolStripPBvolume
		'
		Me.ToolStripPBvolume.AutoToolTip = True
		Me.ToolStripPBvolume.ForeColor = System.Drawing.Color.Aquamarine
		Me.ToolStripPBvolume.Name = "ToolStripPBvolume"
		Me.ToolStripPBvolume.Size = New System.Drawing.Size(150, 93)
		Me.ToolStripPBvolume.Step = 2
		Me.ToolStripPBvolume.Style = System.Windows.Forms.ProgressBarStyle.Continuous
		Me.ToolStripPBvolume.ToolTipText = "Volume"
		'
		'ToolStripstatuslb
		'
		Me.ToolStripstatuslb.Name = "ToolStripstatuslb"
		Me.ToolStripstatuslb.Size = New System.Drawing.Size(257, 93)
		Me.ToolStripstatuslb.Text = "Player Status .. "
		'
		'labtracktotaltime
		'
		Me.labtracktotaltime.AutoSize = True
		Me.labtracktotaltime.BackColor = System.Drawing.Color.White
		Me.labtracktotaltime.Location = New System.Drawing.Point(319, 29)
		Me.labtracktotaltime.Name = "labtracktotaltime"
		Me.labtracktotaltime.Size = New System.Drawing.Size(0, 37)
		Me.labtracktotaltime.TabIndex = 8
		'
		'balupdown
		'
		Me.balupdown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.balupdown.BackColor = System.Drawing.Color.White
		Me.balupdown.Location = New System.Drawing.Point(1747, 18)
		Me.balupdown.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.balupdown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.balupdown.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
		Me.balupdown.Name = "balupdown"
		Me.balupdown.Size = New System.Drawing.Size(115, 44)
		Me.balupdown.TabIndex = 22
		'
		'labtimeprogress
		'
		Me.labtimeprogress.AutoSize = True
		Me.labtimeprogress.BackColor = System.Drawing.Color.White
		Me.labtimeprogress.Location = New System.Drawing.Point(6, 29)
		Me.labtimeprogress.Name = "labtimeprogress"
		Me.labtimeprogress.Size = New System.Drawing.Size(0, 37)
		Me.labtimeprogress.TabIndex = 7
		'
		'labtrack
		'
		Me.labtrack.AutoSize = True
		Me.labtrack.BackColor = System.Drawing.Color.White
		Me.labtrack.Location = New System.Drawing.Point(536, 29)
		Me.labtrack.Name = "labtrack"
		Me.labtrack.Size = New System.Drawing.Size(0, 37)
		Me.labtrack.TabIndex = 6
		'
		'Lbbalance
		'
		Me.Lbbalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Lbbalance.AutoSize = True
		Me.Lbbalance.BackColor = System.Drawing.Color.White
		Me.Lbbalance.Location = New System.Drawing.Point(1652, 18)
		Me.Lbbalance.Name = "Lbbalance"
		Me.Lbbalance.Size = New System.Drawing.Size(76, 37)
		Me.Lbbalance.TabIndex = 20
		Me.Lbbalance.Text = "L+R"
		'
		'AxWindowsMediaPlayer1
		'
		Me.AxWindowsMediaPlayer1.AllowDrop = True
		Me.AxWindowsMediaPlayer1.ContextMenuStrip = Me.mnumediaplayer
		Me.AxWindowsMediaPlayer1.Enabled = True
		Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(446, 222)
		Me.AxWindowsMediaPlayer1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
		Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(28, 25)
		Me.AxWindowsMediaPlayer1.TabIndex = 1
		'
		'mnumediaplayer
		'
		Me.mnumediaplayer.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.mnumediaplayer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayToolStripMenuItem1, Me.StopToolStripMenuItem, Me.ToolStripSeparator3, Me.pcontrolsStripMenuItem7, Me.frevStripMenuItem7, Me.forwStripMenuItem7, Me.ToolStripMenuItem7, Me.ToolStripMenuItem9, Me.ToolStripSeparator4, Me.ZoomToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripMenuItem8, Me.ToolStripSeparator17, Me.ToolStripMnuItemswitchwebmedia})
		Me.mnumediaplayer.Name = "mnumediaplayer"
		Me.mnumediaplayer.Size = New System.Drawing.Size(399, 548)
		'
		'PlayToolStripMenuItem1
		'
		Me.PlayToolStripMenuItem1.Name = "PlayToolStripMenuItem1"
		Me.PlayToolStripMenuItem1.Size = New System.Drawing.Size(398, 52)
		Me.PlayToolStripMenuItem1.Text = "Play"
		'
		'StopToolStripMenuItem
		'
		Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
		Me.StopToolStripMenuItem.Size = New System.Drawing.Size(398, 52)
		Me.StopToolStripMenuItem.Text = "Stop"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(395, 6)
		'
		'pcontrolsStripMenuItem7
		'
		Me.pcontrolsStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.nextStripMenuItem7, Me.prevStripMenuItem7, Me.cplayStripMenuItem7, Me.rwindStripMenuItem7, Me.randStripMenuItem7})
		Me.pcontrolsStripMenuItem7.Name = "pcontrolsStripMenuItem7"
		Me.pcontrolsStripMenuItem7.Size = New System.Drawing.Size(398, 52)
		Me.pcontrolsStripMenuItem7.Text = "Controls"
		'
		'nextStripMenuItem7
		'
		Me.nextStripMenuItem7.Name = "nextStripMenuItem7"
		Me.nextStripMenuItem7.Size = New System.Drawing.Size(282, 54)
		Me.nextStripMenuItem7.Text = "next"
		'
		'prevStripMenuItem7
		'
		Me.prevStripMenuItem7.Name = "prevStripMenuItem7"
		Me.prevStripMenuItem7.Size = New System.Drawing.Size(282, 54)
		Me.prevStripMenuItem7.Text = "Previous"
		'
		'cplayStripMenuItem7
		'
		Me.cplayStripMenuItem7.Name = "cplayStripMenuItem7"
		Me.cplayStripMenuItem7.Size = New System.Drawing.Size(282, 54)
		Me.cplayStripMenuItem7.Text = "Cplay"
		'
		'rwindStripMenuItem7
		'
		Me.rwindStripMenuItem7.Name = "rwindStripMenuItem7"
		Me.rwindStripMenuItem7.Size = New System.Drawing.Size(282, 54)
		Me.rwindStripMenuItem7.Text = "rewind"
		'
		'randStripMenuItem7
		'
		Me.randStripMenuItem7.Name = "randStripMenuItem7"
		Me.randStripMenuItem7.Size = New System.Drawing.Size(282, 54)
		Me.randStripMenuItem7.Text = "random"
		'
		'frevStripMenuItem7
		'
		Me.frevStripMenuItem7.Name = "frevStripMenuItem7"
		Me.frevStripMenuItem7.Size = New System.Drawing.Size(398, 52)
		Me.frevStripMenuItem7.Text = "<<"
		'
		'forwStripMenuItem7
		'
		Me.forwStripMenuItem7.Name = "forwStripMenuItem7"
		Me.forwStripMenuItem7.Size = New System.Drawing.Size(398, 52)
		Me.forwStripMenuItem7.Text = ">>"
		'
		'ToolStripMenuItem7
		'
		Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
		Me.ToolStripMenuItem7.Size = New System.Drawing.Size(398, 52)
		Me.ToolStripMenuItem7.Text = "mute"
		'
		'ToolStripMenuItem9
		'
		Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
		Me.ToolStripMenuItem9.Size = New System.Drawing.Size(398, 52)
		Me.ToolStripMenuItem9.Text = "settings"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(395, 6)
		'
		'ZoomToolStripMenuItem
		'
		Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
		Me.ZoomToolStripMenuItem.Size = New System.Drawing.Size(398, 52)
		Me.ZoomToolStripMenuItem.Text = "Full Screen"
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(395, 6)
		'
		'ToolStripMenuItem8
		'
		Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
		Me.ToolStripMenuItem8.Size = New System.Drawing.Size(398, 52)
		Me.ToolStripMenuItem8.Text = "stats"
		'
		'ToolStripSeparator17
		'
		Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
		Me.ToolStripSeparator17.Size = New System.Drawing.Size(395, 6)
		'
		'ToolStripMnuItemswitchwebmedia
		'
		Me.ToolStripMnuItemswitchwebmedia.Name = "ToolStripMnuItemswitchwebmedia"
		Me.ToolStripMnuItemswitchwebmedia.Size = New System.Drawing.Size(398, 52)
		Me.ToolStripMnuItemswitchwebmedia.Text = "Switch Web/Media"
		'
		'tabrip
		'
		Me.tabrip.AutoScroll = True
		Me.tabrip.Controls.Add(Me.ToolStriprip)
		Me.tabrip.Controls.Add(Me.lboverallprog)
		Me.tabrip.Controls.Add(Me.txtripprogress)
		Me.tabrip.Controls.Add(Me.chkvbr)
		Me.tabrip.Controls.Add(Me.tbquality)
		Me.tabrip.Controls.Add(Me.tbbitrate)
		Me.tabrip.Controls.Add(Me.gpbxencoder)
		Me.tabrip.Controls.Add(Me.treedrives)
		Me.tabrip.Controls.Add(Me.txtQuality)
		Me.tabrip.Controls.Add(Me.cmdqualityrate)
		Me.tabrip.Controls.Add(Me.Label40)
		Me.tabrip.Controls.Add(Me.cmdbitrate)
		Me.tabrip.Controls.Add(Me.Label41)
		Me.tabrip.Controls.Add(Me.Label50)
		Me.tabrip.Controls.Add(Me.Label100)
		Me.tabrip.Controls.Add(Me.cmdmusformat)
		Me.tabrip.Controls.Add(Me.cmdcodec)
		Me.tabrip.Controls.Add(Me.cmdencoder)
		Me.tabrip.Controls.Add(Me.Button10)
		Me.tabrip.Controls.Add(Me.Label101)
		Me.tabrip.Controls.Add(Me.Button11)
		Me.tabrip.Controls.Add(Me.pbtrackrip)
		Me.tabrip.Controls.Add(Me.lbrip1)
		Me.tabrip.Controls.Add(Me.lbpro1)
		Me.tabrip.Controls.Add(Me.lbrip011)
		Me.tabrip.Controls.Add(Me.progriping)
		Me.tabrip.Controls.Add(Me.btnselfolder)
		Me.tabrip.Controls.Add(Me.txtsavelocation)
		Me.tabrip.Controls.Add(Me.labriplocation)
		Me.tabrip.Controls.Add(Me.vwriptrackslist)
		Me.tabrip.Location = New System.Drawing.Point(4, 49)
		Me.tabrip.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.tabrip.Name = "tabrip"
		Me.tabrip.Size = New System.Drawing.Size(2835, 768)
		Me.tabrip.TabIndex = 3
		Me.tabrip.Text = "Rip CD"
		Me.tabrip.UseVisualStyleBackColor = True
		'
		'ToolStriprip
		'
		Me.ToolStriprip.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.ToolStriprip.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.ToolStriprip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabellbdrive, Me.ToolStripcmdcdrom, Me.ToolStripBtngetfiles, Me.ToolStripBtnselectallfiles, Me.ToolStripBtnclearallselected, Me.ToolStripBtnclearlistfiles, Me.ToolStripBtnripfiles, Me.ToolStripSeparator14, Me.ToolStripBtnstopripping, Me.lbstatusrip})
		Me.ToolStriprip.Location = New System.Drawing.Point(0, 0)
		Me.ToolStriprip.Name = "ToolStriprip"
		Me.ToolStriprip.Size = New System.Drawing.Size(2784, 56)
		Me.ToolStriprip.TabIndex = 44
		Me.ToolStriprip.Text = "ToolStrip2"
		'
		'ToolStripLabellbdrive
		'
		Me.ToolStripLabellbdrive.Name = "ToolStripLabellbdrive"
		Me.ToolStripLabellbdrive.Size = New System.Drawing.Size(264, 53)
		Me.ToolStripLabellbdrive.Text = "Select a Drive : "
		Me.ToolStripLabellbdrive.ToolTipText = "Select a Drive to rip CD files from...."
		'
		'ToolStripcmdcdrom
		'
		Me.ToolStripcmdcdrom.Name = "ToolStripcmdcdrom"
		Me.ToolStripcmdcdrom.Size = New System.Drawing.Size(403, 56)
		'
		'ToolStripBtngetfiles
		'
		Me.ToolStripBtngetfiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripBtngetfiles.Image = CType(resources.GetObject("ToolStripBtngetfiles.Image"), System.Drawing.Image)
		Me.ToolStripBtngetfiles.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripBtngetfiles.Name = "ToolStripBtngetfiles"
		Me.ToolStripBtngetfiles.Size = New System.Drawing.Size(24, 53)
		Me.ToolStripBtngetfiles.Text = "ToolStripButton1"
		Me.ToolStripBtngetfiles.ToolTipText = "Load files from CDRom"
		'
		'ToolStripBtnselectallfiles
		'
		Me.ToolStripBtnselectallfiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripBtnselectallfiles.Image = CType(resources.GetObject("ToolStripBtnselectallfiles.Image"), System.Drawing.Image)
		Me.ToolStripBtnselectallfiles.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripBtnselectallfiles.Name = "ToolStripBtnselectallfiles"
		Me.ToolStripBtnselectallfiles.Size = New System.Drawing.Size(24, 53)
		Me.ToolStripBtnselectallfiles.Text = "ToolStripButton1"
		Me.ToolStripBtnselectallfiles.ToolTipText = "Select all files to RIP."
		'
		'ToolStripBtnclearallselected
		'
		Me.ToolStripBtnclearallselected.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripBtnclearallselected.Image = CType(resources.GetObject("ToolStripBtnclearallselected.Image"), System.Drawing.Image)
		Me.ToolStripBtnclearallselected.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripBtnclearallselected.Name = "ToolStripBtnclearallselected"
		Me.ToolStripBtnclearallselected.Size = New System.Drawing.Size(24, 53)
		Me.ToolStripBtnclearallselected.Text = "ToolStripButton1"
		Me.ToolStripBtnclearallselected.ToolTipText = "Unselected all selected files frombeing RIP."
		'
		'ToolStripBtnclearlistfiles
		'
		Me.ToolStripBtnclearlistfiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripBtnclearlistfiles.Image = CType(resources.GetObject("ToolStripBtnclearlistfiles.Image"), System.Drawing.Image)
		Me.ToolStripBtnclearlistfiles.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripBtnclearlistfiles.Name = "ToolStripBtnclearlistfiles"
		Me.ToolStripBtnclearlistfiles.Size = New System.Drawing.Size(24, 53)
		Me.ToolStripBtnclearlistfiles.Text = "ToolStripButton1"
		Me.ToolStripBtnclearlistfiles.ToolTipText = "Clear the list of all files to be RIPPED."
		'
		'ToolStripBtnripfiles
		'
		Me.ToolStripBtnripfiles.BackColor = System.Drawing.SystemColors.Control
		Me.ToolStripBtnripfiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripBtnripfiles.Image = CType(resources.GetObject("ToolStripBtnripfiles.Image"), System.Drawing.Image)
		Me.ToolStripBtnripfiles.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripBtnripfiles.Name = "ToolStripBtnripfiles"
		Me.ToolStripBtnripfiles.Size = New System.Drawing.Size(24, 53)
		Me.ToolStripBtnripfiles.Text = "ToolStripButton1"
		Me.ToolStripBtnripfiles.ToolTipText = "Proceed to Rip files ...."
		'
		'ToolStripSeparator14
		'
		Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
		Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 56)
		'
		'ToolStripBtnstopripping
		'
		Me.ToolStripBtnstopripping.BackColor = System.Drawing.Color.Red
		Me.ToolStripBtnstopripping.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripBtnstopripping.Image = CType(resources.GetObject("ToolStripBtnstopripping.Image"), System.Drawing.Image)
		Me.ToolStripBtnstopripping.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripBtnstopripping.Name = "ToolStripBtnstopripping"
		Me.ToolStripBtnstopripping.Size = New System.Drawing.Size(24, 53)
		Me.ToolStripBtnstopripping.Text = "ToolStripButton1"
		Me.ToolStripBtnstopripping.ToolTipText = "Stop the ripping process .... "
		'
		'lbstatusrip
		'
		Me.lbstatusrip.Name = "lbstatusrip"
		Me.lbstatusrip.Size = New System.Drawing.Size(0, 53)
		Me.lbstatusrip.ToolTipText = "Displays status of ripping .... "
		'
		'lboverallprog
		'
		Me.lboverallprog.AutoSize = True
		Me.lboverallprog.Location = New System.Drawing.Point(2064, 569)
		Me.lboverallprog.Name = "lboverallprog"
		Me.lboverallprog.Size = New System.Drawing.Size(35, 37)
		Me.lboverallprog.TabIndex = 41
		Me.lboverallprog.Text = "0"
		'
		'txtripprogress
		'
		Me.txtripprogress.AutoSize = True
		Me.txtripprogress.Location = New System.Drawing.Point(2306, 298)
		Me.txtripprogress.Name = "txtripprogress"
		Me.txtripprogress.Size = New System.Drawing.Size(35, 37)
		Me.txtripprogress.TabIndex = 40
		Me.txtripprogress.Text = "0"
		'
		'chkvbr
		'
		Me.chkvbr.AutoSize = True
		Me.chkvbr.Enabled = False
		Me.chkvbr.Location = New System.Drawing.Point(1601, 851)
		Me.chkvbr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.chkvbr.Name = "chkvbr"
		Me.chkvbr.Size = New System.Drawing.Size(128, 41)
		Me.chkvbr.TabIndex = 39
		Me.chkvbr.Text = "VBR"
		Me.chkvbr.UseVisualStyleBackColor = True
		Me.chkvbr.Visible = False
		'
		'tbquality
		'
		Me.tbquality.AutoSize = False
		Me.tbquality.Enabled = False
		Me.tbquality.Location = New System.Drawing.Point(1311, 1042)
		Me.tbquality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.tbquality.Name = "tbquality"
		Me.tbquality.Size = New System.Drawing.Size(138, 80)
		Me.tbquality.TabIndex = 38
		Me.tbquality.TickStyle = System.Windows.Forms.TickStyle.TopLeft
		Me.tbquality.Visible = False
		'
		'tbbitrate
		'
		Me.tbbitrate.AutoSize = False
		Me.tbbitrate.Enabled = False
		Me.tbbitrate.Location = New System.Drawing.Point(1511, 765)
		Me.tbbitrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.tbbitrate.Name = "tbbitrate"
		Me.tbbitrate.Size = New System.Drawing.Size(145, 80)
		Me.tbbitrate.TabIndex = 37
		Me.tbbitrate.TickStyle = System.Windows.Forms.TickStyle.TopLeft
		Me.tbbitrate.Visible = False
		'
		'gpbxencoder
		'
		Me.gpbxencoder.Controls.Add(Me.radoptmed)
		Me.gpbxencoder.Controls.Add(Me.radoptwav)
		Me.gpbxencoder.Controls.Add(Me.radoptlame)
		Me.gpbxencoder.Enabled = False
		Me.gpbxencoder.Location = New System.Drawing.Point(2231, 859)
		Me.gpbxencoder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.gpbxencoder.Name = "gpbxencoder"
		Me.gpbxencoder.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.gpbxencoder.Size = New System.Drawing.Size(120, 159)
		Me.gpbxencoder.TabIndex = 36
		Me.gpbxencoder.TabStop = False
		Me.gpbxencoder.Text = "Select Encoder"
		Me.gpbxencoder.Visible = False
		'
		'radoptmed
		'
		Me.radoptmed.AutoSize = True
		Me.radoptmed.Location = New System.Drawing.Point(769, 56)
		Me.radoptmed.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.radoptmed.Name = "radoptmed"
		Me.radoptmed.Size = New System.Drawing.Size(147, 41)
		Me.radoptmed.TabIndex = 2
		Me.radoptmed.TabStop = True
		Me.radoptmed.Text = "Media"
		Me.radoptmed.UseVisualStyleBackColor = False
		'
		'radoptwav
		'
		Me.radoptwav.AutoSize = True
		Me.radoptwav.Location = New System.Drawing.Point(351, 55)
		Me.radoptwav.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.radoptwav.Name = "radoptwav"
		Me.radoptwav.Size = New System.Drawing.Size(136, 41)
		Me.radoptwav.TabIndex = 1
		Me.radoptwav.TabStop = True
		Me.radoptwav.Text = "WAV"
		Me.radoptwav.UseVisualStyleBackColor = True
		'
		'radoptlame
		'
		Me.radoptlame.AutoSize = True
		Me.radoptlame.Location = New System.Drawing.Point(19, 55)
		Me.radoptlame.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.radoptlame.Name = "radoptlame"
		Me.radoptlame.Size = New System.Drawing.Size(215, 41)
		Me.radoptlame.TabIndex = 0
		Me.radoptlame.TabStop = True
		Me.radoptlame.Text = "Lame MP3"
		Me.radoptlame.UseVisualStyleBackColor = True
		'
		'treedrives
		'
		Me.treedrives.Enabled = False
		Me.treedrives.Location = New System.Drawing.Point(1524, 1149)
		Me.treedrives.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.treedrives.Name = "treedrives"
		Me.treedrives.Size = New System.Drawing.Size(765, 54)
		Me.treedrives.TabIndex = 35
		Me.treedrives.Visible = False
		'
		'txtQuality
		'
		Me.txtQuality.AutoSize = True
		Me.txtQuality.Enabled = False
		Me.txtQuality.Location = New System.Drawing.Point(2636, 1414)
		Me.txtQuality.Name = "txtQuality"
		Me.txtQuality.Size = New System.Drawing.Size(116, 37)
		Me.txtQuality.TabIndex = 34
		Me.txtQuality.Text = "Quality"
		Me.txtQuality.Visible = False
		'
		'cmdqualityrate
		'
		Me.cmdqualityrate.Enabled = False
		Me.cmdqualityrate.FormattingEnabled = True
		Me.cmdqualityrate.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
		Me.cmdqualityrate.Location = New System.Drawing.Point(2366, 1065)
		Me.cmdqualityrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cmdqualityrate.Name = "cmdqualityrate"
		Me.cmdqualityrate.Size = New System.Drawing.Size(118, 45)
		Me.cmdqualityrate.TabIndex = 33
		Me.cmdqualityrate.Visible = False
		'
		'Label40
		'
		Me.Label40.AutoSize = True
		Me.Label40.Enabled = False
		Me.Label40.Location = New System.Drawing.Point(1354, 771)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(129, 37)
		Me.Label40.TabIndex = 32
		Me.Label40.Text = "Bit Rate"
		Me.Label40.Visible = False
		'
		'cmdbitrate
		'
		Me.cmdbitrate.Enabled = False
		Me.cmdbitrate.FormattingEnabled = True
		Me.cmdbitrate.Items.AddRange(New Object() {"32", "40", "48", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320"})
		Me.cmdbitrate.Location = New System.Drawing.Point(1719, 765)
		Me.cmdbitrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cmdbitrate.Name = "cmdbitrate"
		Me.cmdbitrate.Size = New System.Drawing.Size(117, 45)
		Me.cmdbitrate.TabIndex = 31
		Me.cmdbitrate.Visible = False
		'
		'Label41
		'
		Me.Label41.AutoSize = True
		Me.Label41.Enabled = False
		Me.Label41.Location = New System.Drawing.Point(1414, 944)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(120, 37)
		Me.Label41.TabIndex = 30
		Me.Label41.Text = "Format"
		Me.Label41.Visible = False
		'
		'Label50
		'
		Me.Label50.AutoSize = True
		Me.Label50.Enabled = False
		Me.Label50.Location = New System.Drawing.Point(1374, 859)
		Me.Label50.Name = "Label50"
		Me.Label50.Size = New System.Drawing.Size(109, 37)
		Me.Label50.TabIndex = 29
		Me.Label50.Text = "Codec"
		Me.Label50.Visible = False
		'
		'Label100
		'
		Me.Label100.AutoSize = True
		Me.Label100.Location = New System.Drawing.Point(2001, 859)
		Me.Label100.Name = "Label100"
		Me.Label100.Size = New System.Drawing.Size(196, 37)
		Me.Label100.TabIndex = 28
		Me.Label100.Text = "File Encoder"
		Me.Label100.Visible = False
		'
		'cmdmusformat
		'
		Me.cmdmusformat.Enabled = False
		Me.cmdmusformat.FormattingEnabled = True
		Me.cmdmusformat.Location = New System.Drawing.Point(1779, 933)
		Me.cmdmusformat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cmdmusformat.Name = "cmdmusformat"
		Me.cmdmusformat.Size = New System.Drawing.Size(130, 45)
		Me.cmdmusformat.TabIndex = 21
		Me.cmdmusformat.Visible = False
		'
		'cmdcodec
		'
		Me.cmdcodec.FormattingEnabled = True
		Me.cmdcodec.Location = New System.Drawing.Point(1779, 839)
		Me.cmdcodec.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cmdcodec.Name = "cmdcodec"
		Me.cmdcodec.Size = New System.Drawing.Size(130, 45)
		Me.cmdcodec.TabIndex = 20
		Me.cmdcodec.Visible = False
		'
		'cmdencoder
		'
		Me.cmdencoder.Enabled = False
		Me.cmdencoder.FormattingEnabled = True
		Me.cmdencoder.Items.AddRange(New Object() {"PCM WAV", "Lame MP3", "Windows Media Audio", "Ogg Vorbis"})
		Me.cmdencoder.Location = New System.Drawing.Point(2124, 917)
		Me.cmdencoder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cmdencoder.Name = "cmdencoder"
		Me.cmdencoder.Size = New System.Drawing.Size(90, 45)
		Me.cmdencoder.TabIndex = 19
		Me.cmdencoder.Visible = False
		'
		'Button10
		'
		Me.Button10.Enabled = False
		Me.Button10.Location = New System.Drawing.Point(2034, 1079)
		Me.Button10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.Button10.Name = "Button10"
		Me.Button10.Size = New System.Drawing.Size(216, 60)
		Me.Button10.TabIndex = 18
		Me.Button10.Text = "Explorer"
		Me.Button10.UseVisualStyleBackColor = True
		Me.Button10.Visible = False
		'
		'Label101
		'
		Me.Label101.AutoSize = True
		Me.Label101.Enabled = False
		Me.Label101.Location = New System.Drawing.Point(1545, 1085)
		Me.Label101.Name = "Label101"
		Me.Label101.Size = New System.Drawing.Size(235, 37)
		Me.Label101.TabIndex = 17
		Me.Label101.Text = "Select Location"
		Me.Label101.Visible = False
		'
		'Button11
		'
		Me.Button11.Enabled = False
		Me.Button11.Location = New System.Drawing.Point(1916, 1079)
		Me.Button11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.Button11.Name = "Button11"
		Me.Button11.Size = New System.Drawing.Size(100, 60)
		Me.Button11.TabIndex = 16
		Me.Button11.Text = "...."
		Me.Button11.UseVisualStyleBackColor = True
		Me.Button11.Visible = False
		'
		'pbtrackrip
		'
		Me.pbtrackrip.Location = New System.Drawing.Point(1311, 372)
		Me.pbtrackrip.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.pbtrackrip.Name = "pbtrackrip"
		Me.pbtrackrip.Size = New System.Drawing.Size(1175, 58)
		Me.pbtrackrip.Style = System.Windows.Forms.ProgressBarStyle.Continuous

    End Sub

End Class
