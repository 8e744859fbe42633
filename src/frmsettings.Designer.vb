<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabsettings = New System.Windows.Forms.TabControl()
        Me.TabMedia = New System.Windows.Forms.TabPage()
        Me.lbwebmircmessagemedia = New System.Windows.Forms.Label()
        Me.chkontop = New System.Windows.Forms.CheckBox()
        Me.chkautoadd = New System.Windows.Forms.CheckBox()
        Me.chkdoubleplay = New System.Windows.Forms.CheckBox()
        Me.chkonclick = New System.Windows.Forms.CheckBox()
        Me.chkmenuautohide = New System.Windows.Forms.CheckBox()
        Me.chkfillplaynow = New System.Windows.Forms.CheckBox()
        Me.cmdmusiclistset = New System.Windows.Forms.ComboBox()
        Me.lviewfiletypes = New System.Windows.Forms.ListView()
        Me.chkPlay = New System.Windows.Forms.ColumnHeader()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.autoplayplayer = New System.Windows.Forms.CheckBox()
        Me.tabburn = New System.Windows.Forms.TabPage()
        Me.lbwebmircmessageburn = New System.Windows.Forms.Label()
        Me.Tabweb = New System.Windows.Forms.TabPage()
        Me.txthomepage = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbwebmircmessage = New System.Windows.Forms.Label()
        Me.lbweblimit = New System.Windows.Forms.Label()
        Me.numrecentvisits = New System.Windows.Forms.NumericUpDown()
        Me.cachegrp = New System.Windows.Forms.GroupBox()
        Me.cacherad3 = New System.Windows.Forms.RadioButton()
        Me.cacherad2 = New System.Windows.Forms.RadioButton()
        Me.cacherad1 = New System.Windows.Forms.RadioButton()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.chkwebnodedbclk = New System.Windows.Forms.CheckBox()
        Me.chkshortcut = New System.Windows.Forms.CheckBox()
        Me.chksearch = New System.Windows.Forms.CheckBox()
        Me.chkdrag = New System.Windows.Forms.CheckBox()
        Me.chksupse = New System.Windows.Forms.CheckBox()
        Me.tabgen = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkgraphs = New System.Windows.Forms.CheckBox()
        Me.chkprosim = New System.Windows.Forms.CheckBox()
        Me.chkchemdes = New System.Windows.Forms.CheckBox()
        Me.chkscinotation = New System.Windows.Forms.CheckBox()
        Me.numdecplaces = New System.Windows.Forms.NumericUpDown()
        Me.lbdecplaces = New System.Windows.Forms.Label()
        Me.radorientvert = New System.Windows.Forms.RadioButton()
        Me.radorienthorz = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbtypefont = New System.Windows.Forms.Label()
        Me.lbsizefont = New System.Windows.Forms.Label()
        Me.lbfonttype = New System.Windows.Forms.Label()
        Me.lbfontsize = New System.Windows.Forms.Label()
        Me.btneffont = New System.Windows.Forms.Button()
        Me.btnfontdisplay = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.forecolourview = New System.Windows.Forms.Label()
        Me.Radforecolour = New System.Windows.Forms.RadioButton()
        Me.lbmusiccolor = New System.Windows.Forms.Label()
        Me.lbnetworkcolor = New System.Windows.Forms.Label()
        Me.lbtabbkcolor = New System.Windows.Forms.Label()
        Me.lbmenuscolor = New System.Windows.Forms.Label()
        Me.btndefcolour = New System.Windows.Forms.Button()
        Me.btnfontmenucolor = New System.Windows.Forms.Button()
        Me.radmusicview = New System.Windows.Forms.RadioButton()
        Me.ranetworkview = New System.Windows.Forms.RadioButton()
        Me.radtabbackgr = New System.Windows.Forms.RadioButton()
        Me.radmenuitems = New System.Windows.Forms.RadioButton()
        Me.lbfonts = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.tabsettings.SuspendLayout()
        Me.TabMedia.SuspendLayout()
        Me.tabburn.SuspendLayout()
        Me.Tabweb.SuspendLayout()
        CType(Me.numrecentvisits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cachegrp.SuspendLayout()
        Me.tabgen.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numdecplaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabsettings
        '
        Me.tabsettings.Controls.Add(Me.TabMedia)
        Me.tabsettings.Controls.Add(Me.tabburn)
        Me.tabsettings.Controls.Add(Me.Tabweb)
        Me.tabsettings.Controls.Add(Me.tabgen)
        Me.tabsettings.Location = New System.Drawing.Point(28, 19)
        Me.tabsettings.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.tabsettings.Name = "tabsettings"
        Me.tabsettings.SelectedIndex = 0
        Me.tabsettings.Size = New System.Drawing.Size(1427, 849)
        Me.tabsettings.TabIndex = 0
        '
        'TabMedia
        '
        Me.TabMedia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabMedia.Controls.Add(Me.lbwebmircmessagemedia)
        Me.TabMedia.Controls.Add(Me.chkontop)
        Me.TabMedia.Controls.Add(Me.chkautoadd)
        Me.TabMedia.Controls.Add(Me.chkdoubleplay)
        Me.TabMedia.Controls.Add(Me.chkonclick)
        Me.TabMedia.Controls.Add(Me.chkmenuautohide)
        Me.TabMedia.Controls.Add(Me.chkfillplaynow)
        Me.TabMedia.Controls.Add(Me.cmdmusiclistset)
        Me.TabMedia.Controls.Add(Me.lviewfiletypes)
        Me.TabMedia.Controls.Add(Me.Label2)
        Me.TabMedia.Controls.Add(Me.Label1)
        Me.TabMedia.Controls.Add(Me.autoplayplayer)
        Me.TabMedia.Location = New System.Drawing.Point(12, 58)
        Me.TabMedia.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.TabMedia.Name = "TabMedia"
        Me.TabMedia.Padding = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.TabMedia.Size = New System.Drawing.Size(1403, 779)
        Me.TabMedia.TabIndex = 0
        Me.TabMedia.Text = "Media"
        Me.TabMedia.UseVisualStyleBackColor = True
        '
        'lbwebmircmessagemedia
        '
        Me.lbwebmircmessagemedia.AutoSize = True
        Me.lbwebmircmessagemedia.Location = New System.Drawing.Point(31, 622)
        Me.lbwebmircmessagemedia.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbwebmircmessagemedia.Name = "lbwebmircmessagemedia"
        Me.lbwebmircmessagemedia.Size = New System.Drawing.Size(1008, 37)
        Me.lbwebmircmessagemedia.TabIndex = 12
        Me.lbwebmircmessagemedia.Text = "Note : Further settings can be made directly via Media Player settings."
        '
        'chkontop
        '
        Me.chkontop.AutoSize = True
        Me.chkontop.Location = New System.Drawing.Point(40, 545)
        Me.chkontop.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.chkontop.Name = "chkontop"
        Me.chkontop.Size = New System.Drawing.Size(274, 41)
        Me.chkontop.TabIndex = 11
        Me.chkontop.Text = "Always on Top"
        Me.chkontop.UseVisualStyleBackColor = True
        '
        'chkautoadd
        '
        Me.chkautoadd.AutoSize = True
        Me.chkautoadd.Location = New System.Drawing.Point(40, 482)
        Me.chkautoadd.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.chkautoadd.Name = "chkautoadd"
        Me.chkautoadd.Size = New System.Drawing.Size(520, 41)
        Me.chkautoadd.TabIndex = 10
        Me.chkautoadd.Text = "Auto add file to playnow on click"
        Me.chkautoadd.UseVisualStyleBackColor = True
        '
        'chkdoubleplay
        '
        Me.chkdoubleplay.AutoSize = True
        Me.chkdoubleplay.Location = New System.Drawing.Point(40, 420)
        Me.chkdoubleplay.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.chkdoubleplay.Name = "chkdoubleplay"
        Me.chkdoubleplay.Size = New System.Drawing.Size(389, 41)
        Me.chkdoubleplay.TabIndex = 8
        Me.chkdoubleplay.Text = "On doubleclick play file"
        Me.chkdoubleplay.UseVisualStyleBackColor = True
        '
        'chkonclick
        '
        Me.chkonclick.AutoSize = True
        Me.chkonclick.Location = New System.Drawing.Point(40, 357)
        Me.chkonclick.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.chkonclick.Name = "chkonclick"
        Me.chkonclick.Size = New System.Drawing.Size(389, 41)
        Me.chkonclick.TabIndex = 7
        Me.chkonclick.Text = "On mouseclick play file"
        Me.chkonclick.UseVisualStyleBackColor = True
        '
        'chkmenuautohide
        '
        Me.chkmenuautohide.AutoSize = True
        Me.chkmenuautohide.Location = New System.Drawing.Point(40, 293)
        Me.chkmenuautohide.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.chkmenuautohide.Name = "chkmenuautohide"
        Me.chkmenuautohide.Size = New System.Drawing.Size(405, 41)
        Me.chkmenuautohide.TabIndex = 6
        Me.chkmenuautohide.Text = "Auto Hide Control Menu"
        Me.chkmenuautohide.UseVisualStyleBackColor = True
        '
        'chkfillplaynow
        '
        Me.chkfillplaynow.AutoSize = True
        Me.chkfillplaynow.Location = New System.Drawing.Point(40, 230)
        Me.chkfillplaynow.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.chkfillplaynow.Name = "chkfillplaynow"
        Me.chkfillplaynow.Size = New System.Drawing.Size(557, 41)
        Me.chkfillplaynow.TabIndex = 5
        Me.chkfillplaynow.Text = "Fill PlayNow with Default MusicList"
        Me.chkfillplaynow.UseVisualStyleBackColor = True
        '
        'cmdmusiclistset
        '
        Me.cmdmusiclistset.FormattingEnabled = True
        Me.cmdmusiclistset.Location = New System.Drawing.Point(40, 140)
        Me.cmdmusiclistset.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.cmdmusiclistset.Name = "cmdmusiclistset"
        Me.cmdmusiclistset.Size = New System.Drawing.Size(344, 45)
        Me.cmdmusiclistset.TabIndex = 4
        '
        'lviewfiletypes
        '
        Me.lviewfiletypes.CheckBoxes = True
        Me.lviewfiletypes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chkPlay})
        Me.lviewfiletypes.FullRowSelect = True
        Me.lviewfiletypes.Location = New System.Drawing.Point(843, 84)
        Me.lviewfiletypes.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.lviewfiletypes.Name = "lviewfiletypes"
        Me.lviewfiletypes.Size = New System.Drawing.Size(481, 493)
        Me.lviewfiletypes.TabIndex = 3
        Me.lviewfiletypes.UseCompatibleStateImageBehavior = False
        '
        'chkPlay
        '
        Me.chkPlay.Text = "Play"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(843, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(269, 37)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "File Types to Play"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 94)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 37)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Default MusicList"
        '
        'autoplayplayer
        '
        Me.autoplayplayer.AutoSize = True
        Me.autoplayplayer.Location = New System.Drawing.Point(38, 28)
        Me.autoplayplayer.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.autoplayplayer.Name = "autoplayplayer"
        Me.autoplayplayer.Size = New System.Drawing.Size(191, 41)
        Me.autoplayplayer.TabIndex = 0
        Me.autoplayplayer.Text = "AutoPlay"
        Me.autoplayplayer.UseVisualStyleBackColor = True
        '
        'tabburn
        '
        Me.tabburn.Controls.Add(Me.lbwebmircmessageburn)
        Me.tabburn.Location = New System.Drawing.Point(12, 58)
        Me.tabburn.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.tabburn.Name = "tabburn"
        Me.tabburn.Padding = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.tabburn.Size = New System.Drawing.Size(1403, 779)
        Me.tabburn.TabIndex = 1
        Me.tabburn.Text = "Burn"
        Me.tabburn.UseVisualStyleBackColor = True
        '
        'lbwebmircmessageburn
        '
        Me.lbwebmircmessageburn.AutoSize = True
        Me.lbwebmircmessageburn.Location = New System.Drawing.Point(30, 316)
        Me.lbwebmircmessageburn.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbwebmircmessageburn.Name = "lbwebmircmessageburn"
        Me.lbwebmircmessageburn.Size = New System.Drawing.Size(1008, 37)
        Me.lbwebmircmessageburn.TabIndex = 10
        Me.lbwebmircmessageburn.Text = "Note : Further settings can be made directly via Media Player settings."
        '
        'Tabweb
        '
        Me.Tabweb.Controls.Add(Me.txthomepage)
        Me.Tabweb.Controls.Add(Me.Label3)
        Me.Tabweb.Controls.Add(Me.lbwebmircmessage)
        Me.Tabweb.Controls.Add(Me.lbweblimit)
        Me.Tabweb.Controls.Add(Me.numrecentvisits)
        Me.Tabweb.Controls.Add(Me.cachegrp)
        Me.Tabweb.Controls.Add(Me.CheckBox6)
        Me.Tabweb.Controls.Add(Me.chkwebnodedbclk)
        Me.Tabweb.Controls.Add(Me.chkshortcut)
        Me.Tabweb.Controls.Add(Me.chksearch)
        Me.Tabweb.Controls.Add(Me.chkdrag)
        Me.Tabweb.Controls.Add(Me.chksupse)
        Me.Tabweb.Location = New System.Drawing.Point(12, 58)
        Me.Tabweb.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.Tabweb.Name = "Tabweb"
        Me.Tabweb.Size = New System.Drawing.Size(1403, 779)
        Me.Tabweb.TabIndex = 2
        Me.Tabweb.Text = "Web"
        Me.Tabweb.UseVisualStyleBackColor = True
        '
        'txthomepage
        '
        Me.txthomepage.Location = New System.Drawing.Point(433, 255)
        Me.txthomepage.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.txthomepage.Name = "txthomepage"
        Me.txthomepage.Size = New System.Drawing.Size(581, 44)
        Me.txthomepage.TabIndex = 11
        Me.txthomepage.Text = "https://www.startpage.example"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 255)
        Me.Label3.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(276, 37)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Startup Wepage : "
        '
        'lbwebmircmessage
        '
        Me.lbwebmircmessage.AutoSize = True
        Me.lbwebmircmessage.Location = New System.Drawing.Point(35, 675)
        Me.lbwebmircmessage.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbwebmircmessage.Name = "lbwebmircmessage"
        Me.lbwebmircmessage.Size = New System.Drawing.Size(853, 37)
        Me.lbwebmircmessage.TabIndex = 9
        Me.lbwebmircmessage.Text = "Note : Further settings can be made directly via IE settings."
        '
        'lbweblimit
        '
        Me.lbweblimit.AutoSize = True
        Me.lbweblimit.Location = New System.Drawing.Point(254, 624)
        Me.lbweblimit.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbweblimit.Name = "lbweblimit"
        Me.lbweblimit.Size = New System.Drawing.Size(520, 37)
        Me.lbweblimit.TabIndex = 8
        Me.lbweblimit.Text = "Limit save recent visited WebPages"
        '
        'numrecentvisits
        '
        Me.numrecentvisits.Location = New System.Drawing.Point(42, 622)
        Me.numrecentvisits.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.numrecentvisits.Name = "numrecentvisits"
        Me.numrecentvisits.Size = New System.Drawing.Size(178, 44)
        Me.numrecentvisits.TabIndex = 7
        Me.numrecentvisits.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'cachegrp
        '
        Me.cachegrp.Controls.Add(Me.cacherad3)
        Me.cachegrp.Controls.Add(Me.cacherad2)
        Me.cachegrp.Controls.Add(Me.cacherad1)
        Me.cachegrp.Location = New System.Drawing.Point(23, 323)
        Me.cachegrp.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.cachegrp.Name = "cachegrp"
        Me.cachegrp.Padding = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.cachegrp.Size = New System.Drawing.Size(644, 292)
        Me.cachegrp.TabIndex = 6
        Me.cachegrp.TabStop = False
        Me.cachegrp.Text = "Page Fetching"
        '
        'cacherad3
        '
        Me.cacherad3.AutoSize = True
        Me.cacherad3.Location = New System.Drawing.Point(19, 217)
        Me.cacherad3.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.cacherad3.Name = "cacherad3"
        Me.cacherad3.Size = New System.Drawing.Size(451, 41)
        Me.cacherad3.TabIndex = 2
        Me.cacherad3.TabStop = True
        Me.cacherad3.Text = "Always get newer on server"
        Me.cacherad3.UseVisualStyleBackColor = True
        '
        'cacherad2
        '
        Me.cacherad2.AutoSize = True
        Me.cacherad2.Location = New System.Drawing.Point(19, 150)
        Me.cacherad2.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.cacherad2.Name = "cacherad2"
        Me.cacherad2.Size = New System.Drawing.Size(263, 41)
        Me.cacherad2.TabIndex = 1
        Me.cacherad2.TabStop = True
        Me.cacherad2.Text = "Only if expired"
        Me.cacherad2.UseVisualStyleBackColor = True
        '
        'cacherad1
        '
        Me.cacherad1.AutoSize = True
        Me.cacherad1.Location = New System.Drawing.Point(19, 86)
        Me.cacherad1.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.cacherad1.Name = "cacherad1"
        Me.cacherad1.Size = New System.Drawing.Size(157, 41)
        Me.cacherad1.TabIndex = 0
        Me.cacherad1.TabStop = True
        Me.cacherad1.Text = "Nornal"
        Me.cacherad1.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.Location = New System.Drawing.Point(676, 419)
        Me.CheckBox6.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(225, 41)
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Visible = False
        '
        'chkwebnodedbclk
        '
        Me.chkwebnodedbclk.AutoSize = True
        Me.chkwebnodedbclk.Location = New System.Drawing.Point(10, 172)
        Me.chkwebnodedbclk.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.chkwebnodedbclk.Name = "chkwebnodedbclk"
        Me.chkwebnodedbclk.Size = New System.Drawing.Size(525, 41)
        Me.chkwebnodedbclk.TabIndex = 4
        Me.chkwebnodedbclk.Text = "View Tree Node on Double Click"
        Me.chkwebnodedbclk.UseVisualStyleBackColor = True
        '
        'chkshortcut
        '
        Me.chkshortcut.AutoSize = True
        Me.chkshortcut.Location = New System.Drawing.Point(10, 98)
        Me.chkshortcut.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.chkshortcut.Name = "chkshortcut"
        Me.chkshortcut.Size = New System.Drawing.Size(437, 41)
        Me.chkshortcut.TabIndex = 3
        Me.chkshortcut.Text = "Use default shortcut menu"
        Me.chkshortcut.UseVisualStyleBackColor = True
        '
        'chksearch
        '
        Me.chksearch.AutoSize = True
        Me.chksearch.Enabled = False
        Me.chksearch.Location = New System.Drawing.Point(676, 346)
        Me.chksearch.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.chksearch.Name = "chksearch"
        Me.chksearch.Size = New System.Drawing.Size(353, 41)
        Me.chksearch.TabIndex = 2
        Me.chksearch.Text = "Search on keystroke"
        Me.chksearch.UseVisualStyleBackColor = True
        Me.chksearch.Visible = False
        '
        'chkdrag
        '
        Me.chkdrag.AutoSize = True
        Me.chkdrag.Location = New System.Drawing.Point(474, 39)
        Me.chkdrag.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.chkdrag.Name = "chkdrag"
        Me.chkdrag.Size = New System.Drawing.Size(368, 41)
        Me.chkdrag.TabIndex = 1
        Me.chkdrag.Text = "Drag from Searchbox"
        Me.chkdrag.UseVisualStyleBackColor = True
        '
        'chksupse
        '
        Me.chksupse.AutoSize = True
        Me.chksupse.Location = New System.Drawing.Point(10, 39)
        Me.chksupse.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.chksupse.Name = "chksupse"
        Me.chksupse.Size = New System.Drawing.Size(429, 41)
        Me.chksupse.TabIndex = 0
        Me.chksupse.Text = "Suppress Scripting Errors"
        Me.chksupse.UseVisualStyleBackColor = True
        Me.chksupse.Visible = False
        '
        'tabgen
        '
        Me.tabgen.Controls.Add(Me.GroupBox2)
        Me.tabgen.Controls.Add(Me.lbtypefont)
        Me.tabgen.Controls.Add(Me.lbsizefont)
        Me.tabgen.Controls.Add(Me.lbfonttype)
        Me.tabgen.Controls.Add(Me.lbfontsize)
        Me.tabgen.Controls.Add(Me.btneffont)
        Me.tabgen.Controls.Add(Me.btnfontdisplay)
        Me.tabgen.Controls.Add(Me.GroupBox1)
        Me.tabgen.Controls.Add(Me.lbfonts)
        Me.tabgen.Location = New System.Drawing.Point(12, 58)
        Me.tabgen.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.tabgen.Name = "tabgen"
        Me.tabgen.Size = New System.Drawing.Size(1403, 779)
        Me.tabgen.TabIndex = 3
        Me.tabgen.Text = "General"
        Me.tabgen.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkgraphs)
        Me.GroupBox2.Controls.Add(Me.chkprosim)
        Me.GroupBox2.Controls.Add(Me.chkchemdes)
        Me.GroupBox2.Controls.Add(Me.chkscinotation)
        Me.GroupBox2.Controls.Add(Me.numdecplaces)
        Me.GroupBox2.Controls.Add(Me.lbdecplaces)
        Me.GroupBox2.Controls.Add(Me.radorientvert)
        Me.GroupBox2.Controls.Add(Me.radorienthorz)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 7)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(7)
        Me.GroupBox2.Size = New System.Drawing.Size(1221, 319)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Settings"
        '
        'chkgraphs
        '
        Me.chkgraphs.AutoSize = True
        Me.chkgraphs.Location = New System.Drawing.Point(886, 66)
        Me.chkgraphs.Margin = New System.Windows.Forms.Padding(7)
        Me.chkgraphs.Name = "chkgraphs"
        Me.chkgraphs.Size = New System.Drawing.Size(258, 41)
        Me.chkgraphs.TabIndex = 12
        Me.chkgraphs.Text = "Show Graphs"
        Me.chkgraphs.UseVisualStyleBackColor = True
        Me.chkgraphs.Visible = False
        '
        'chkprosim
        '
        Me.chkprosim.AutoSize = True
        Me.chkprosim.Location = New System.Drawing.Point(452, 66)
        Me.chkprosim.Margin = New System.Windows.Forms.Padding(7)
        Me.chkprosim.Name = "chkprosim"
        Me.chkprosim.Size = New System.Drawing.Size(252, 41)
        Me.chkprosim.TabIndex = 11
        Me.chkprosim.Text = "Show Prosim"
        Me.chkprosim.UseVisualStyleBackColor = True
        Me.chkprosim.Visible = False
        '
        'chkchemdes
        '
        Me.chkchemdes.AutoSize = True
        Me.chkchemdes.Location = New System.Drawing.Point(14, 66)
        Me.chkchemdes.Margin = New System.Windows.Forms.Padding(7)
        Me.chkchemdes.Name = "chkchemdes"
        Me.chkchemdes.Size = New System.Drawing.Size(364, 41)
        Me.chkchemdes.TabIndex = 10
        Me.chkchemdes.Text = "Show ChemDesigner"
        Me.chkchemdes.UseVisualStyleBackColor = True
        Me.chkchemdes.Visible = False
        '
        'chkscinotation
        '
        Me.chkscinotation.AutoSize = True
        Me.chkscinotation.Location = New System.Drawing.Point(18, 264)
        Me.chkscinotation.Margin = New System.Windows.Forms.Padding(7)
        Me.chkscinotation.Name = "chkscinotation"
        Me.chkscinotation.Size = New System.Drawing.Size(610, 41)
        Me.chkscinotation.TabIndex = 9
        Me.chkscinotation.Text = "Display answers in scientitfic notation?"
        Me.chkscinotation.UseVisualStyleBackColor = True
        '
        'numdecplaces
        '
        Me.numdecplaces.Location = New System.Drawing.Point(853, 190)
        Me.numdecplaces.Margin = New System.Windows.Forms.Padding(7)
        Me.numdecplaces.Name = "numdecplaces"
        Me.numdecplaces.Size = New System.Drawing.Size(135, 44)
        Me.numdecplaces.TabIndex = 8
        '
        'lbdecplaces
        '
        Me.lbdecplaces.AutoSize = True
        Me.lbdecplaces.Location = New System.Drawing.Point(14, 201)
        Me.lbdecplaces.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lbdecplaces.Name = "lbdecplaces"
        Me.lbdecplaces.Size = New System.Drawing.Size(529, 37)
        Me.lbdecplaces.TabIndex = 7
        Me.lbdecplaces.Text = "Enter the number of decimal places."
        '
        'radorientvert
        '
        Me.radorientvert.AutoSize = True
        Me.radorientvert.Location = New System.Drawing.Point(850, 132)
        Me.radorientvert.Margin = New System.Windows.Forms.Padding(7)
        Me.radorientvert.Name = "radorientvert"
        Me.radorientvert.Size = New System.Drawing.Size(168, 41)
        Me.radorientvert.TabIndex = 2
        Me.radorientvert.Text = "Vertical"
        Me.radorientvert.UseVisualStyleBackColor = True
        '
        'radorienthorz
        '
        Me.radorienthorz.AutoSize = True
        Me.radorienthorz.Checked = True
        Me.radorienthorz.Location = New System.Drawing.Point(377, 132)
        Me.radorienthorz.Margin = New System.Windows.Forms.Padding(7)
        Me.radorienthorz.Name = "radorienthorz"
        Me.radorienthorz.Size = New System.Drawing.Size(206, 41)
        Me.radorienthorz.TabIndex = 1
        Me.radorienthorz.TabStop = True
        Me.radorienthorz.Text = "Horizontal"
        Me.radorienthorz.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 132)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(244, 37)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Display Layout :"
        '
        'lbtypefont
        '
        Me.lbtypefont.AutoSize = True
        Me.lbtypefont.Location = New System.Drawing.Point(644, 414)
        Me.lbtypefont.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbtypefont.Name = "lbtypefont"
        Me.lbtypefont.Size = New System.Drawing.Size(0, 37)
        Me.lbtypefont.TabIndex = 9
        '
        'lbsizefont
        '
        Me.lbsizefont.AutoSize = True
        Me.lbsizefont.Location = New System.Drawing.Point(644, 345)
        Me.lbsizefont.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbsizefont.Name = "lbsizefont"
        Me.lbsizefont.Size = New System.Drawing.Size(0, 37)
        Me.lbsizefont.TabIndex = 8
        '
        'lbfonttype
        '
        Me.lbfonttype.AutoSize = True
        Me.lbfonttype.Location = New System.Drawing.Point(271, 414)
        Me.lbfonttype.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbfonttype.Name = "lbfonttype"
        Me.lbfonttype.Size = New System.Drawing.Size(161, 37)
        Me.lbfonttype.TabIndex = 6
        Me.lbfonttype.Text = "Font Type"
        '
        'lbfontsize
        '
        Me.lbfontsize.AutoSize = True
        Me.lbfontsize.Location = New System.Drawing.Point(271, 345)
        Me.lbfontsize.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbfontsize.Name = "lbfontsize"
        Me.lbfontsize.Size = New System.Drawing.Size(78, 37)
        Me.lbfontsize.TabIndex = 5
        Me.lbfontsize.Tag = ""
        Me.lbfontsize.Text = "Size"
        '
        'btneffont
        '
        Me.btneffont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btneffont.Location = New System.Drawing.Point(1074, 336)
        Me.btneffont.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.btneffont.Name = "btneffont"
        Me.btneffont.Size = New System.Drawing.Size(226, 65)
        Me.btneffont.TabIndex = 4
        Me.btneffont.Text = "Default"
        Me.btneffont.UseVisualStyleBackColor = True
        '
        'btnfontdisplay
        '
        Me.btnfontdisplay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnfontdisplay.Location = New System.Drawing.Point(889, 336)
        Me.btnfontdisplay.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.btnfontdisplay.Name = "btnfontdisplay"
        Me.btnfontdisplay.Size = New System.Drawing.Size(174, 65)
        Me.btnfontdisplay.TabIndex = 3
        Me.btnfontdisplay.Text = "Font"
        Me.btnfontdisplay.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.forecolourview)
        Me.GroupBox1.Controls.Add(Me.Radforecolour)
        Me.GroupBox1.Controls.Add(Me.lbmusiccolor)
        Me.GroupBox1.Controls.Add(Me.lbnetworkcolor)
        Me.GroupBox1.Controls.Add(Me.lbtabbkcolor)
        Me.GroupBox1.Controls.Add(Me.lbmenuscolor)
        Me.GroupBox1.Controls.Add(Me.btndefcolour)
        Me.GroupBox1.Controls.Add(Me.btnfontmenucolor)
        Me.GroupBox1.Controls.Add(Me.radmusicview)
        Me.GroupBox1.Controls.Add(Me.ranetworkview)
        Me.GroupBox1.Controls.Add(Me.radtabbackgr)
        Me.GroupBox1.Controls.Add(Me.radmenuitems)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 502)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.GroupBox1.Size = New System.Drawing.Size(1200, 260)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Display Views"
        '
        'forecolourview
        '
        Me.forecolourview.AutoSize = True
        Me.forecolourview.Location = New System.Drawing.Point(570, 368)
        Me.forecolourview.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.forecolourview.Name = "forecolourview"
        Me.forecolourview.Size = New System.Drawing.Size(80, 37)
        Me.forecolourview.TabIndex = 13
        Me.forecolourview.Text = "       "
        Me.forecolourview.Visible = False
        '
        'Radforecolour
        '
        Me.Radforecolour.AutoSize = True
        Me.Radforecolour.Location = New System.Drawing.Point(21, 191)
        Me.Radforecolour.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.Radforecolour.Name = "Radforecolour"
        Me.Radforecolour.Size = New System.Drawing.Size(295, 41)
        Me.Radforecolour.TabIndex = 12
        Me.Radforecolour.TabStop = True
        Me.Radforecolour.Text = "Fore colour view"
        Me.Radforecolour.UseVisualStyleBackColor = True
        '
        'lbmusiccolor
        '
        Me.lbmusiccolor.AutoSize = True
        Me.lbmusiccolor.Location = New System.Drawing.Point(570, 298)
        Me.lbmusiccolor.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbmusiccolor.Name = "lbmusiccolor"
        Me.lbmusiccolor.Size = New System.Drawing.Size(80, 37)
        Me.lbmusiccolor.TabIndex = 11
        Me.lbmusiccolor.Text = "       "
        Me.lbmusiccolor.Visible = False
        '
        'lbnetworkcolor
        '
        Me.lbnetworkcolor.AutoSize = True
        Me.lbnetworkcolor.Location = New System.Drawing.Point(570, 227)
        Me.lbnetworkcolor.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbnetworkcolor.Name = "lbnetworkcolor"
        Me.lbnetworkcolor.Size = New System.Drawing.Size(80, 37)
        Me.lbnetworkcolor.TabIndex = 10
        Me.lbnetworkcolor.Text = "       "
        Me.lbnetworkcolor.Visible = False
        '
        'lbtabbkcolor
        '
        Me.lbtabbkcolor.AutoSize = True
        Me.lbtabbkcolor.Location = New System.Drawing.Point(570, 169)
        Me.lbtabbkcolor.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbtabbkcolor.Name = "lbtabbkcolor"
        Me.lbtabbkcolor.Size = New System.Drawing.Size(80, 37)
        Me.lbtabbkcolor.TabIndex = 9
        Me.lbtabbkcolor.Text = "       "
        Me.lbtabbkcolor.Visible = False
        '
        'lbmenuscolor
        '
        Me.lbmenuscolor.AutoSize = True
        Me.lbmenuscolor.Location = New System.Drawing.Point(570, 97)
        Me.lbmenuscolor.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbmenuscolor.Name = "lbmenuscolor"
        Me.lbmenuscolor.Size = New System.Drawing.Size(80, 37)
        Me.lbmenuscolor.TabIndex = 8
        Me.lbmenuscolor.Text = "       "
        Me.lbmenuscolor.Visible = False
        '
        'btndefcolour
        '
        Me.btndefcolour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndefcolour.Location = New System.Drawing.Point(886, 117)
        Me.btndefcolour.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.btndefcolour.Name = "btndefcolour"
        Me.btndefcolour.Size = New System.Drawing.Size(271, 65)
        Me.btndefcolour.TabIndex = 7
        Me.btndefcolour.Text = "Default"
        Me.btndefcolour.UseVisualStyleBackColor = True
        '
        'btnfontmenucolor
        '
        Me.btnfontmenucolor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnfontmenucolor.Location = New System.Drawing.Point(886, 27)
        Me.btnfontmenucolor.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.btnfontmenucolor.Name = "btnfontmenucolor"
        Me.btnfontmenucolor.Size = New System.Drawing.Size(271, 65)
        Me.btnfontmenucolor.TabIndex = 6
        Me.btnfontmenucolor.Text = "Select Color"
        Me.btnfontmenucolor.UseVisualStyleBackColor = True
        '
        'radmusicview
        '
        Me.radmusicview.AutoSize = True
        Me.radmusicview.Location = New System.Drawing.Point(412, 119)
        Me.radmusicview.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.radmusicview.Name = "radmusicview"
        Me.radmusicview.Size = New System.Drawing.Size(247, 41)
        Me.radmusicview.TabIndex = 3
        Me.radmusicview.TabStop = True
        Me.radmusicview.Text = "Files list view"
        Me.radmusicview.UseVisualStyleBackColor = True
        '
        'ranetworkview
        '
        Me.ranetworkview.AutoSize = True
        Me.ranetworkview.Location = New System.Drawing.Point(21, 117)
        Me.ranetworkview.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.ranetworkview.Name = "ranetworkview"
        Me.ranetworkview.Size = New System.Drawing.Size(298, 41)
        Me.ranetworkview.TabIndex = 2
        Me.ranetworkview.TabStop = True
        Me.ranetworkview.Text = "Network list view"
        Me.ranetworkview.UseVisualStyleBackColor = True
        '
        'radtabbackgr
        '
        Me.radtabbackgr.AutoSize = True
        Me.radtabbackgr.Location = New System.Drawing.Point(412, 55)
        Me.radtabbackgr.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.radtabbackgr.Name = "radtabbackgr"
        Me.radtabbackgr.Size = New System.Drawing.Size(237, 41)
        Me.radtabbackgr.TabIndex = 1
        Me.radtabbackgr.TabStop = True
        Me.radtabbackgr.Text = "Tabs Colour"
        Me.radtabbackgr.UseVisualStyleBackColor = True
        '
        'radmenuitems
        '
        Me.radmenuitems.AutoSize = True
        Me.radmenuitems.Location = New System.Drawing.Point(19, 55)
        Me.radmenuitems.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.radmenuitems.Name = "radmenuitems"
        Me.radmenuitems.Size = New System.Drawing.Size(156, 41)
        Me.radmenuitems.TabIndex = 0
        Me.radmenuitems.TabStop = True
        Me.radmenuitems.Text = "Menus"
        Me.radmenuitems.UseVisualStyleBackColor = True
        '
        'lbfonts
        '
        Me.lbfonts.AutoSize = True
        Me.lbfonts.Location = New System.Drawing.Point(55, 350)
        Me.lbfonts.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbfonts.Name = "lbfonts"
        Me.lbfonts.Size = New System.Drawing.Size(109, 37)
        Me.lbfonts.TabIndex = 0
        Me.lbfonts.Text = "Font : "
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(541, 878)
        Me.Button1.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(247, 88)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Save/Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(907, 878)
        Me.Button2.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(247, 88)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "&Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FontDialog1
        '
        Me.FontDialog1.Color = System.Drawing.SystemColors.ControlText
        '
        'frmsettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(19.0!, 37.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1461, 971)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tabsettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.Name = "frmsettings"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.tabsettings.ResumeLayout(False)
        Me.TabMedia.ResumeLayout(False)
        Me.TabMedia.PerformLayout()
        Me.tabburn.ResumeLayout(False)
        Me.tabburn.PerformLayout()
        Me.Tabweb.ResumeLayout(False)
        Me.Tabweb.PerformLayout()
        CType(Me.numrecentvisits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cachegrp.ResumeLayout(False)
        Me.cachegrp.PerformLayout()
        Me.tabgen.ResumeLayout(False)
        Me.tabgen.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numdecplaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabsettings As System.Windows.Forms.TabControl
    Friend WithEvents TabMedia As System.Windows.Forms.TabPage
    Friend WithEvents tabburn As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents autoplayplayer As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lviewfiletypes As System.Windows.Forms.ListView
    Friend WithEvents chkPlay As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkdoubleplay As System.Windows.Forms.CheckBox
    Friend WithEvents chkonclick As System.Windows.Forms.CheckBox
    Friend WithEvents chkmenuautohide As System.Windows.Forms.CheckBox
    Friend WithEvents chkfillplaynow As System.Windows.Forms.CheckBox
    Friend WithEvents cmdmusiclistset As System.Windows.Forms.ComboBox
    Friend WithEvents Tabweb As System.Windows.Forms.TabPage
    Friend WithEvents chkautoadd As System.Windows.Forms.CheckBox
    Friend WithEvents chkontop As System.Windows.Forms.CheckBox
    Friend WithEvents numrecentvisits As System.Windows.Forms.NumericUpDown
    Friend WithEvents cachegrp As System.Windows.Forms.GroupBox
    Friend WithEvents cacherad3 As System.Windows.Forms.RadioButton
    Friend WithEvents cacherad2 As System.Windows.Forms.RadioButton
    Friend WithEvents cacherad1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkwebnodedbclk As System.Windows.Forms.CheckBox
    Friend WithEvents chkshortcut As System.Windows.Forms.CheckBox
    Friend WithEvents chksearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkdrag As System.Windows.Forms.CheckBox
    Friend WithEvents chksupse As System.Windows.Forms.CheckBox
    Friend WithEvents lbweblimit As System.Windows.Forms.Label
    Friend WithEvents lbwebmircmessagemedia As System.Windows.Forms.Label
    Friend WithEvents lbwebmircmessageburn As System.Windows.Forms.Label
    Friend WithEvents lbwebmircmessage As System.Windows.Forms.Label
    Friend WithEvents tabgen As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radmusicview As System.Windows.Forms.RadioButton
    Friend WithEvents ranetworkview As System.Windows.Forms.RadioButton
    Friend WithEvents radtabbackgr As System.Windows.Forms.RadioButton
    Friend WithEvents radmenuitems As System.Windows.Forms.RadioButton
    Friend WithEvents lbfonts As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents txthomepage As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnfontmenucolor As System.Windows.Forms.Button
    Friend WithEvents btnfontdisplay As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents btneffont As System.Windows.Forms.Button
    Friend WithEvents btndefcolour As System.Windows.Forms.Button
    Friend WithEvents lbfonttype As System.Windows.Forms.Label
    Friend WithEvents lbfontsize As System.Windows.Forms.Label
    Friend WithEvents lbmusiccolor As System.Windows.Forms.Label
    Friend WithEvents lbnetworkcolor As System.Windows.Forms.Label
    Friend WithEvents lbtabbkcolor As System.Windows.Forms.Label
    Friend WithEvents lbmenuscolor As System.Windows.Forms.Label
    Friend WithEvents lbtypefont As System.Windows.Forms.Label
    Friend WithEvents lbsizefont As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radorienthorz As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents radorientvert As System.Windows.Forms.RadioButton
    Friend WithEvents lbdecplaces As System.Windows.Forms.Label
    Friend WithEvents numdecplaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkscinotation As System.Windows.Forms.CheckBox
    Friend WithEvents Radforecolour As System.Windows.Forms.RadioButton
    Friend WithEvents forecolourview As System.Windows.Forms.Label
    Friend WithEvents chkgraphs As System.Windows.Forms.CheckBox
    Friend WithEvents chkprosim As System.Windows.Forms.CheckBox
    Friend WithEvents chkchemdes As System.Windows.Forms.CheckBox
End Class
