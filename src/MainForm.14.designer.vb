Partial Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartCapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorSTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorSTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EndCapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorENToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStriplinewidthprosim = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox1processtime = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton2cleareverything = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1print = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1printpreview = New System.Windows.Forms.ToolStripButton()
        Me.btnclearprosimselbox = New System.Windows.Forms.ToolStripButton()
        Me.tabchemdesigner = New System.Windows.Forms.TabPage()
        Me.txchemtyping = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2chemnew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3chemopen = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.DeleteToolStripMenuItems1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearScreenToolStripMenuItems1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectToolToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSplitButton3cheminsert = New System.Windows.Forms.ToolStripSplitButton()
        Me.StructuresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompoundsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SymbolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTextToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquareToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CircleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColourToolStripMenuItemchem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39linestyle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39Patternchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dashchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dashdotchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dashdotdotchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39dotchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39solidchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39startcapchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorStartchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorStartchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.nonechem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39endcapchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoundAnchorEndchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrowAnchorEndchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.noneendchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39withchem = New System.Windows.Forms.ToolStripMenuItem()
        Me.widthlinechem = New System.Windows.Forms.ToolStripComboBox()
        Me.Printchemdes = New System.Windows.Forms.ToolStripButton()
        Me.Printpreviewchemdes = New System.Windows.Forms.ToolStripButton()
        Me.btnclearselectionchem = New System.Windows.Forms.ToolStripButton()
        Me.TabPgraphs = New System.Windows.Forms.TabPage()
        Me.PChart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ToolStrip3graphs = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3savegraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2opengraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2copygraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2pastegraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton3toolsgraph = New System.Windows.Forms.ToolStripSplitButton()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeriesdataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2printgraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1graphprintpreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2Settingsgraph = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2graphprintpage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2newgraph = New System.Windows.Forms.ToolStripButton()
        Me.Tabnutrition = New System.Windows.Forms.TabPage()
        Me.btn_copy_clipb = New System.Windows.Forms.Button()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.Listdata = New System.Windows.Forms.ListBox()
        Me.cmdfilterby = New System.Windows.Forms.ComboBox()
        Me.lstitems = New System.Windows.Forms.ListBox()
        Me.cmddatafile = New System.Windows.Forms.ComboBox()
        Me.Tabenumbers = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.btn_clear_enums = New System.Windows.Forms.Button()
        Me.btn_search_enums = New System.Windows.Forms.Button()
        Me.txtsearch_enums = New System.Windows.Forms.TextBox()
        Me.lstenums_data = New System.Windows.Forms.ListBox()
        Me.cmb_enumbers_grps = New System.Windows.Forms.ComboBox()
        Me.lstenums = New System.Windows.Forms.ListBox()
        Me.tabcalc = New System.Windows.Forms.TabPage()
        Me.CancelEntry = New System.Windows.Forms.Button()
        Me._Number_4 = New System.Windows.Forms.Button()
        Me._Number_5 = New System.Windows.Forms.Button()
        Me._Number_6 = New System.Windows.Forms.Button()
        Me._Number_1 = New System.Windows.Forms.Button()
        Me._Number_2 = New System.Windows.Forms.Button()
        Me._Number_3 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me._Number_0 = New System.Windows.Forms.Button()
        Me.Decimal_Renamed = New System.Windows.Forms.Button()
        Me.calc_Operator_4 = New System.Windows.Forms.Button()
        Me.ToolStripcalculator = New System.Windows.Forms.ToolStrip()
        Me.ToolStripBtncopycalc = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnpastecalc = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitBtncnts = New System.Windows.Forms.ToolStripSplitButton()
        Me.AtomicMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AVogadrosNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoHrRadiusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BohrMagnetonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoltzmannConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurieConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElectronComptonWavelengthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EleCtronMagneticMomentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElementaryChargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ELectronMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElecTronToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeuteriumAtomMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaradayConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HEliumAtomMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HydrogenAtomMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GravitationalConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraVitationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MUronToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MolarVolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuclearMagnetonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeutronMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtonMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PeRmeabilityConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RydbergConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeedOfLightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PermIttivityConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UNiversalGasConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StefanbotlzmanConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.More1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtonMagneticMomentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RatiOProtonToElectronMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlancKConstantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSplitbtnops = New System.Windows.Forms.ToolStripSplitButton()
        Me.DegToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DegToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HypToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HypToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SqrtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SqrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me._Number_7 = New System.Windows.Forms.Button()
        Me._Number_8 = New System.Windows.Forms.Button()
        Me._Number_9 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ccpi = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.btninv = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.btntanx = New System.Windows.Forms.Button()
        Me.dalton = New System.Windows.Forms.Button()
        Me.curie_const = New System.Windows.Forms.Button()
        Me.btnratio = New System.Windows.Forms.Button()
        Me.bohrcon = New System.Windows.Forms.Button()
        Me.rybergcon = New System.Windows.Forms.Button()
        Me.volmcon = New System.Windows.Forms.Button()
        Me.boltcon = New System.Windows.Forms.Button()
        Me.pmeacon = New System.Windows.Forms.Button()
        Me.mprocon = New System.Windows.Forms.Button()
        Me.remecon = New System.Windows.Forms.Button()
        Me.facon = New System.Windows.Forms.Button()
        Me.mve = New System.Windows.Forms.Button()
        Me.gav = New System.Windows.Forms.Button()
        Me.kn = New System.Windows.Forms.Button()
        Me.rgas = New System.Windows.Forms.Button()
        Me.planke = New System.Windows.Forms.Button()
        Me.epson = New System.Windows.Forms.Button()
        Me.cme = New System.Windows.Forms.Button()
        Me.btnce = New System.Windows.Forms.Button()
        Me.cav = New System.Windows.Forms.Button()
        Me.lght = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.grav = New System.Windows.Forms.Button()
        Me.btncosx = New System.Windows.Forms.Button()
        Me.btnsinx = New System.Windows.Forms.Button()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.richcalcdisplay = New System.Windows.Forms.RichTextBox()
        Me.inv = New System.Windows.Forms.Label()
        Me.hyp = New System.Windows.Forms.Label()
        Me.shlight = New System.Windows.Forms.Label()
        Me.lrad = New System.Windows.Forms.Label()
        Me.ldeg = New System.Windows.Forms.Label()
        Me.lmem = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.SplitContainermain = New System.Windows.Forms.SplitContainer()
        Me.SplitContainertreeviewinstru = New System.Windows.Forms.SplitContainer()
        Me.timburning = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SymbolsUsedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemandroid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StoreListingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FootballToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BadmintonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioOnlineMediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PickleballToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaytimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RacquetballToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SudokuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabletennisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TennisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StoreListingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AndroidToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.YouTubeChannelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AndroidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleAppStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmazonAppStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdmlists = New System.Windows.Forms.ToolStripComboBox()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.webmenugoforward = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuwebsearch = New System.Windows.Forms.ToolStripTextBox()
        Me.menuwebgo = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuwebrefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuhome = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuwebstop = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LbsurcitystatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuencrptstatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolerror = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.timeripping = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.timermenu = New System.Windows.Forms.Timer(Me.components)
        Me.timmusic = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContMStripmusiclist = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.Tprosim = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.panel_unit.SuspendLayout
        Me.panel_equations.SuspendLayout
        CType(Me.SplitContainer9,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer9.Panel1.SuspendLayout
        Me.SplitContainer9.Panel2.SuspendLayout
        Me.SplitContainer9.SuspendLayout
        Me.Frame2_truss.SuspendLayout
        CType(Me.SplitContainer7,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer7.Panel1.SuspendLayout
        Me.SplitContainer7.Panel2.SuspendLayout
        Me.SplitContainer7.SuspendLayout
        CType(Me.picbox_equations,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabmain.SuspendLayout
        Me.Tabunits.SuspendLayout
        Me.pan_datafiles.SuspendLayout
        CType(Me.SplitContainer6,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer6.Panel1.SuspendLayout
        Me.SplitContainer6.Panel2.SuspendLayout
        Me.SplitContainer6.SuspendLayout
        Me.grpdatagrid.SuspendLayout
        CType(Me.numColumns,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataGridViewData,System.ComponentModel.ISupportInitialize).BeginInit
        Me.impan.SuspendLayout
        CType(Me.pb1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox2.SuspendLayout
        Me.Panel1_grpbx2.SuspendLayout
        Me.grpbox_chemical.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.Tabequations.SuspendLayout
        Me.pan_heat.SuspendLayout
        Me.Frame3.SuspendLayout
        CType(Me.pbStreams,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataGridView2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.cdilution.SuspendLayout
        Me.redilutionf.SuspendLayout
        Me.Frame7.SuspendLayout
        Me.massoutf.SuspendLayout
        Me.Frame6.SuspendLayout
        Me.Frame5.SuspendLayout
        Me.Frame4.SuspendLayout
        Me.Frame1.SuspendLayout
        CType(Me.SplitContainer11,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer11.Panel1.SuspendLayout
        Me.SplitContainer11.Panel2.SuspendLayout
        Me.SplitContainer11.SuspendLayout
        CType(Me.PBHBal1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataGridHeat,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Frame2.SuspendLayout
        CType(Me.molgrid,System.ComponentModel.ISupportInitialize).BeginInit
        Me.unitf.SuspendLayout
        Me.Frammol.SuspendLayout
        Me.Frame8.SuspendLayout
        Me.Frame9.SuspendLayout
        Me.Frame10.SuspendLayout
        Me.tabperiodic.SuspendLayout
        Me.tabmediaweb.SuspendLayout
        Me.TabControl1.SuspendLayout
        Me.tabmedia.SuspendLayout
        CType(Me.SplitContainer1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer1.Panel1.SuspendLayout
        Me.SplitContainer1.Panel2.SuspendLayout
        Me.SplitContainer1.SuspendLayout
        CType(Me.SplitContainer2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer2.Panel1.SuspendLayout
        Me.SplitContainer2.Panel2.SuspendLayout
        Me.SplitContainer2.SuspendLayout
        CType(Me.SplitContainer4,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer4.Panel1.SuspendLayout
        Me.SplitContainer4.Panel2.SuspendLayout
        Me.SplitContainer4.SuspendLayout
        Me.mnuaudiovideoopts.SuspendLayout
        Me.mnudiskfolder.SuspendLayout
        Me.mnuplaylistview.SuspendLayout
        Me.webbrowsercontmenu.SuspendLayout
        Me.panvidcontrols.SuspendLayout
        Me.toolstripav.SuspendLayout
        CType(Me.balupdown,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.AxWindowsMediaPlayer1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.mnumediaplayer.SuspendLayout
        Me.tabrip.SuspendLayout
        Me.ToolStriprip.SuspendLayout
        CType(Me.tbquality,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.tbbitrate,System.ComponentModel.ISupportInitialize).BeginInit
        Me.gpbxencoder.SuspendLayout
        Me.tabburn.SuspendLayout
        Me.ContextMenuStripburn.SuspendLayout
        Me.ToolStripburn.SuspendLayout
        Me.grpcdtypeburn.SuspendLayout
        Me.TabWebPage.SuspendLayout
        CType(Me.SplitContainer5,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer5.Panel1.SuspendLayout
        Me.SplitContainer5.Panel2.SuspendLayout
        Me.SplitContainer5.SuspendLayout
        Me.webcontmenu.SuspendLayout
        Me.tabprosim.SuspendLayout
        CType(Me.Splitprosim,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Splitprosim.Panel1.SuspendLayout
        Me.Splitprosim.Panel2.SuspendLayout
        Me.Splitprosim.SuspendLayout
        CType(Me.grddata,System.ComponentModel.ISupportInitialize).BeginInit
        Me.StatusStrip1.SuspendLayout
        Me.ToolStrip1.SuspendLayout
        Me.tabchemdesigner.SuspendLayout
        Me.ToolStrip2.SuspendLayout
        Me.TabPgraphs.SuspendLayout
        CType(Me.PChart1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ToolStrip3graphs.SuspendLayout
        Me.Tabnutrition.SuspendLayout
        Me.Tabenumbers.SuspendLayout
        Me.tabcalc.SuspendLayout
        Me.ToolStripcalculator.SuspendLayout
        CType(Me.SplitContainermain,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainermain.Panel1.SuspendLayout
        Me.SplitContainermain.Panel2.SuspendLayout
        Me.SplitContainermain.SuspendLayout
        CType(Me.SplitContainertreeviewinstru,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainertreeviewinstru.Panel1.SuspendLayout
        Me.SplitContainertreeviewinstru.Panel2.SuspendLayout
        Me.SplitContainertreeviewinstru.SuspendLayout
        Me.MenuStrip1.SuspendLayout
        Me.ContMStripmusiclist.SuspendLayout
        Me.SuspendLayout
        '
        'treeView1
        '
        Me.treeView1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.treeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeView1.Location = New System.Drawing.Point(0, 0)
        Me.treeView1.Name = "treeView1"
        Me.treeView1.Size = New System.Drawing.Size(1675, 153)
        Me.treeView1.TabIndex = 0
        Me.treeView1.Visible = false
        '
        'panel_unit
        '
        Me.panel_unit.AutoScroll = true
        Me.panel_unit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panel_unit.BackColor = System.Drawing.Color.White
        Me.panel_unit.Controls.Add(Me.Lab_add_unit)
        Me.panel_unit.Controls.Add(Me.btnrestore)
        Me.panel_unit.Controls.Add(Me.lb_rev_rslt)
        Me.panel_unit.Controls.Add(Me.lb_reverse)
        Me.panel_unit.Controls.Add(Me.btnbackuppath)
        Me.panel_unit.Controls.Add(Me.btnimportexport)
        Me.panel_unit.Controls.Add(Me.btncancel)
        Me.panel_unit.Controls.Add(Me.btnrefresh_unitc)
        Me.panel_unit.Controls.Add(Me.btnrefresh_unitg)
        Me.panel_unit.Controls.Add(Me.lab_unitgroup)
        Me.panel_unit.Controls.Add(Me.lab_unitsconvert)
        Me.panel_unit.Controls.Add(Me.lab_entconvert)
        Me.panel_unit.Controls.Add(Me.labunitconvert)
        Me.panel_unit.Controls.Add(Me.btn_calcresults)
        Me.panel_unit.Controls.Add(Me.lab_valueconvert)
        Me.panel_unit.Controls.Add(Me.btndelete1)
        Me.panel_unit.Controls.Add(Me.btndelete)
        Me.panel_unit.Controls.Add(Me.lab_resultsln)
        Me.panel_unit.Controls.Add(Me.lab_resulttxt)
        Me.panel_unit.Controls.Add(Me.txtconvert)
        Me.panel_unit.Controls.Add(Me.lab_disuntconv)
        Me.panel_unit.Controls.Add(Me.cmb_unitslist1)
        Me.panel_unit.Controls.Add(Me.cmd_unitsgroupadd)
        Me.panel_unit.Controls.Add(Me.lab_title)
        Me.panel_unit.Controls.Add(Me.txt_unitvalue)
        Me.panel_unit.Controls.Add(Me.cmb_covertlist)
        Me.panel_unit.Location = New System.Drawing.Point(171, 13)
        Me.panel_unit.Name = "panel_unit"
        Me.panel_unit.Size = New System.Drawing.Size(1500, 800)
        Me.panel_unit.TabIndex = 28
        '
        'Lab_add_unit
        '
        Me.Lab_add_unit.AutoSize = true
        Me.Lab_add_unit.ForeColor = System.Drawing.Color.Red
        Me.Lab_add_unit.Location = New System.Drawing.Point(462, 38)
        Me.Lab_add_unit.Name = "Lab_add_unit"
        Me.Lab_add_unit.Size = New System.Drawing.Size(204, 37)
        Me.Lab_add_unit.TabIndex = 243
        Me.Lab_add_unit.Text = "Unit Updated"
        Me.Lab_add_unit.Visible = false
        '
        'btnrestore
        '
        Me.btnrestore.AutoSize = true
        Me.btnrestore.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnrestore.ImageIndex = 40
        Me.btnrestore.ImageList = Me.imageList1
        Me.btnrestore.Location = New System.Drawing.Point(345, 34)
        Me.btnrestore.Name = "btnrestore"
        Me.btnrestore.Size = New System.Drawing.Size(41, 41)
        Me.btnrestore.TabIndex = 242
        Me.btnrestore.UseVisualStyleBackColor = true
        Me.btnrestore.Visible = false
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "003-folder_1.gif")
        Me.imageList1.Images.SetKeyName(1, "001-doc.gif")
        Me.imageList1.Images.SetKeyName(2, "burn.png")
        Me.imageList1.Images.SetKeyName(3, "documents.png")
        Me.imageList1.Images.SetKeyName(4, "downloads.png")
        Me.imageList1.Images.SetKeyName(5, "internet.png")
        Me.imageList1.Images.SetKeyName(6, "likes.png")
        Me.imageList1.Images.SetKeyName(7, "movies.png")
        Me.imageList1.Images.SetKeyName(8, "music.png")
        Me.imageList1.Images.SetKeyName(9, "pictures.png")
        Me.imageList1.Images.SetKeyName(10, "user.png")
        Me.imageList1.Images.SetKeyName(11, "ai.png")
        Me.imageList1.Images.SetKeyName(12, "avi.png")
        Me.imageList1.Images.SetKeyName(13, "dll.png")
        Me.imageList1.Images.SetKeyName(14, "dmg.png")
        Me.imageList1.Images.SetKeyName(15, "excel.png")
        Me.imageList1.Images.SetKeyName(16, "exe.png")
        Me.imageList1.Images.SetKeyName(17, "flv.png")
        Me.imageList1.Images.SetKeyName(18, "gif.png")
        Me.imageList1.Images.SetKeyName(19, "jpg.png")
        Me.imageList1.Images.SetKeyName(20, "mov.png")
        Me.imageList1.Images.SetKeyName(21, "mpg.png")
        Me.imageList1.Images.SetKeyName(22, "pdf.png")
        Me.imageList1.Images.SetKeyName(23, "png.png")
        Me.imageList1.Images.SetKeyName(24, "powerpoint.png")
        Me.imageList1.Images.SetKeyName(25, "psd.png")
        Me.imageList1.Images.SetKeyName(26, "rar.png")
        Me.imageList1.Images.SetKeyName(27, "scv.png")
        Me.imageList1.Images.SetKeyName(28, "wma.png")
        Me.imageList1.Images.SetKeyName(29, "word.png")
        Me.imageList1.Images.SetKeyName(30, "zip.png")
        Me.imageList1.Images.SetKeyName(31, "file.png")
        Me.imageList1.Images.SetKeyName(32, "folder.png")
        Me.imageList1.Images.SetKeyName(33, "newrec.9.png")
        Me.imageList1.Images.SetKeyName(34, "save_as.9.png")
        Me.imageList1.Images.SetKeyName(35, "user_addn.9.png")
        Me.imageList1.Images.SetKeyName(36, "view_one.9.png")
        Me.imageList1.Images.SetKeyName(37, "delete2.png")
        Me.imageList1.Images.SetKeyName(38, "delete1.png")
        Me.imageList1.Images.SetKeyName(39, "addaddress.png")
        Me.imageList1.Images.SetKeyName(40, "restore.png")
        '
        'lb_rev_rslt
        '
        Me.lb_rev_rslt.AutoSize = true
        Me.lb_rev_rslt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.lb_rev_rslt.Location = New System.Drawing.Point(325, 638)
        Me.lb_rev_rslt.Name = "lb_rev_rslt"
        Me.lb_rev_rslt.Size = New System.Drawing.Size(0, 37)
        Me.lb_rev_rslt.TabIndex = 35
        '
        'lb_reverse
        '
        Me.lb_reverse.AutoSize = true
        Me.lb_reverse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.lb_reverse.Location = New System.Drawing.Point(7, 627)
        Me.lb_reverse.Name = "lb_reverse"
        Me.lb_reverse.Size = New System.Drawing.Size(258, 37)
        Me.lb_reverse.TabIndex = 34
        Me.lb_reverse.Text = "Reverse Result ="
        '
        'btnbackuppath
        '
        Me.btnbackuppath.Location = New System.Drawing.Point(960, 528)
        Me.btnbackuppath.Name = "btnbackuppath"
        Me.btnbackuppath.Size = New System.Drawing.Size(173, 81)
        Me.btnbackuppath.TabIndex = 33
        Me.btnbackuppath.Text = "Change the backup path location:"
        Me.btnbackuppath.UseVisualStyleBackColor = true
        Me.btnbackuppath.Visible = false
        '
        'btnimportexport
        '
        Me.btnimportexport.Location = New System.Drawing.Point(1141, 529)
        Me.btnimportexport.Name = "btnimportexport"
        Me.btnimportexport.Size = New System.Drawing.Size(163, 80)
        Me.btnimportexport.TabIndex = 32
        Me.btnimportexport.Text = "&Backup system"
        Me.btnimportexport.UseVisualStyleBackColor = true
        Me.btnimportexport.Visible = false
        '
        'btncancel
        '
        Me.btncancel.Enabled = false
        Me.btncancel.Location = New System.Drawing.Point(1116, 622)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(159, 59)
        Me.btncancel.TabIndex = 30
        Me.btncancel.Text = "&Cancel"
        Me.btncancel.UseVisualStyleBackColor = true
        Me.btncancel.Visible = false
        '
        'btnrefresh_unitc
        '
        Me.btnrefresh_unitc.Location = New System.Drawing.Point(960, 626)
        Me.btnrefresh_unitc.Name = "btnrefresh_unitc"
        Me.btnrefresh_unitc.Size = New System.Drawing.Size(137, 64)
        Me.btnrefresh_unitc.TabIndex = 27
        Me.btnrefresh_unitc.Text = "a&Dd\Edit new unit\value"
        Me.btnrefresh_unitc.UseVisualStyleBackColor = true
        Me.btnrefresh_unitc.Visible = false
        '
        'btnrefresh_unitg
        '
        Me.btnrefresh_unitg.Location = New System.Drawing.Point(1323, 520)
        Me.btnrefresh_unitg.Name = "btnrefresh_unitg"
        Me.btnrefresh_unitg.Size = New System.Drawing.Size(138, 97)
        Me.btnrefresh_unitg.TabIndex = 26
        Me.btnrefresh_unitg.Text = "&Add new Group"
        Me.btnrefresh_unitg.UseVisualStyleBackColor = true
        Me.btnrefresh_unitg.Visible = false
        '
        'lab_unitgroup
        '
        Me.lab_unitgroup.AutoSize = true
        Me.lab_unitgroup.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lab_unitgroup.Location = New System.Drawing.Point(2, 176)
        Me.lab_unitgroup.Name = "lab_unitgroup"
        Me.lab_unitgroup.Size = New System.Drawing.Size(329, 37)
        Me.lab_unitgroup.TabIndex = 25
        Me.lab_unitgroup.Text = "Unit conversion group"
        Me.lab_unitgroup.Visible = false
        '
        'lab_unitsconvert
        '
        Me.lab_unitsconvert.AutoSize = true
        Me.lab_unitsconvert.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lab_unitsconvert.Location = New System.Drawing.Point(2, 267)
        Me.lab_unitsconvert.Name = "lab_unitsconvert"
        Me.lab_unitsconvert.Size = New System.Drawing.Size(237, 37)
        Me.lab_unitsconvert.TabIndex = 24
        Me.lab_unitsconvert.Text = "Unit conversion"
        Me.lab_unitsconvert.Visible = false
        '
        'lab_entconvert
        '
        Me.lab_entconvert.AutoSize = true
        Me.lab_entconvert.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lab_entconvert.Location = New System.Drawing.Point(7, 371)
        Me.lab_entconvert.Name = "lab_entconvert"
        Me.lab_entconvert.Size = New System.Drawing.Size(340, 37)
        Me.lab_entconvert.TabIndex = 23
        Me.lab_entconvert.Text = "Enter conversion value"
        Me.lab_entconvert.Visible = false
        '
        'labunitconvert
        '
        Me.labunitconvert.AutoSize = true
        Me.labunitconvert.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.labunitconvert.Location = New System.Drawing.Point(0, 448)
        Me.labunitconvert.Name = "labunitconvert"
        Me.labunitconvert.Size = New System.Drawing.Size(356, 37)
        Me.labunitconvert.TabIndex = 22
        Me.labunitconvert.Text = "Unit Conversion value ="
        Me.labunitconvert.Visible = false
        '
        'btn_calcresults
        '
        Me.btn_calcresults.AutoSize = true
        Me.btn_calcresults.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_calcresults.ImageIndex = 39
        Me.btn_calcresults.ImageList = Me.imageList1
        Me.btn_calcresults.Location = New System.Drawing.Point(22, 36)
        Me.btn_calcresults.Name = "btn_calcresults"
        Me.btn_calcresults.Size = New System.Drawing.Size(41, 41)
        Me.btn_calcresults.TabIndex = 21
        Me.btn_calcresults.UseVisualStyleBackColor = true
        Me.btn_calcresults.Visible = false
        '
        'lab_valueconvert
        '
        Me.lab_valueconvert.AutoSize = true
        Me.lab_valueconvert.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lab_valueconvert.Location = New System.Drawing.Point(7, 371)
        Me.lab_valueconvert.Name = "lab_valueconvert"
        Me.lab_valueconvert.Size = New System.Drawing.Size(351, 37)
        Me.lab_valueconvert.TabIndex = 20
        Me.lab_valueconvert.Text = "Enter Value to convert :"
        Me.lab_valueconvert.Visible = false
        '
        'btndelete1
        '
        Me.btndelete1.AutoSize = true
        Me.btndelete1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btndelete1.ImageIndex = 38
        Me.btndelete1.ImageList = Me.imageList1
        Me.btndelete1.Location = New System.Drawing.Point(225, 34)
        Me.btndelete1.Name = "btndelete1"
        Me.btndelete1.Size = New System.Drawing.Size(41, 41)
        Me.btndelete1.TabIndex = 18
        Me.btndelete1.Visible = false
        '
        'btndelete
        '
        Me.btndelete.AutoSize = true
        Me.btndelete.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btndelete.ImageIndex = 37
        Me.btndelete.ImageList = Me.imageList1
        Me.btndelete.Location = New System.Drawing.Point(107, 34)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(41, 41)
        Me.btndelete.TabIndex = 17
        Me.btndelete.Visible = false
        '
        'lab_resultsln
        '
        Me.lab_resultsln.AutoSize = true
        Me.lab_resultsln.ForeColor = System.Drawing.Color.Red
        Me.lab_resultsln.Location = New System.Drawing.Point(369, 539)
        Me.lab_resultsln.Name = "lab_resultsln"
        Me.lab_resultsln.Size = New System.Drawing.Size(0, 37)
        Me.lab_resultsln.TabIndex = 16
        Me.lab_resultsln.Visible = false
        '
        'lab_resulttxt
        '
        Me.lab_resulttxt.AutoSize = true
        Me.lab_resulttxt.ForeColor = System.Drawing.Color.Red
        Me.lab_resulttxt.Location = New System.Drawing.Point(7, 540)
        Me.lab_resulttxt.Name = "lab_resulttxt"
        Me.lab_resulttxt.Size = New System.Drawing.Size(254, 37)
        Me.lab_resulttxt.TabIndex = 15
        Me.lab_resulttxt.Text = "Convert Result ="
        Me.lab_resulttxt.Visible = false
        '
        'txtconvert
        '
        Me.txtconvert.Location = New System.Drawing.Point(460, 364)
        Me.txtconvert.Name = "txtconvert"
        Me.txtconvert.Size = New System.Drawing.Size(497, 44)
        Me.txtconvert.TabIndex = 13
        Me.txtconvert.Visible = false
        '
        'lab_disuntconv
        '
        Me.lab_disuntconv.AutoSize = true
        Me.lab_disuntconv.Location = New System.Drawing.Point(488, 444)
        Me.lab_disuntconv.Name = "lab_disuntconv"
        Me.lab_disuntconv.Size = New System.Drawing.Size(0, 37)
        Me.lab_disuntconv.TabIndex = 9
        Me.lab_disuntconv.Visible = false
        '
        'cmb_unitslist1
        '
        Me.cmb_unitslist1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmb_unitslist1.FormattingEnabled = true
        Me.cmb_unitslist1.Location = New System.Drawing.Point(460, 263)
        Me.cmb_unitslist1.Name = "cmb_unitslist1"
        Me.cmb_unitslist1.Size = New System.Drawing.Size(699, 45)
        Me.cmb_unitslist1.TabIndex = 7
        Me.cmb_unitslist1.Visible = false
        '
        'cmd_unitsgroupadd
        '
        Me.cmd_unitsgroupadd.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmd_unitsgroupadd.Location = New System.Drawing.Point(460, 180)
        Me.cmd_unitsgroupadd.Name = "cmd_unitsgroupadd"
        Me.cmd_unitsgroupadd.Size = New System.Drawing.Size(688, 45)
        Me.cmd_unitsgroupadd.Sorted = true
        Me.cmd_unitsgroupadd.TabIndex = 6
        Me.cmd_unitsgroupadd.Visible = false
        '
        'lab_title
        '
        Me.lab_title.Location = New System.Drawing.Point(773, 27)
        Me.lab_title.Name = "lab_title"
        Me.lab_title.Size = New System.Drawing.Size(676, 60)
        Me.lab_title.TabIndex = 5
        Me.lab_title.Visible = false
        '
        'txt_unitvalue
        '
        Me.txt_unitvalue.Location = New System.Drawing.Point(460, 364)
        Me.txt_unitvalue.Name = "txt_unitvalue"
        Me.txt_unitvalue.Size = New System.Drawing.Size(432, 44)
        Me.txt_unitvalue.TabIndex = 2
        Me.txt_unitvalue.Visible = false
        '
        'cmb_covertlist
        '
        Me.cmb_covertlist.Location = New System.Drawing.Point(1326, 627)
        Me.cmb_covertlist.Name = "cmb_covertlist"
        Me.cmb_covertlist.Size = New System.Drawing.Size(135, 45)
        Me.cmb_covertlist.TabIndex = 1
        Me.cmb_covertlist.Text = "units_conversion_list"
        Me.cmb_covertlist.Visible = false
        '
        'panel_equations
        '
        Me.panel_equations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.panel_equations.AutoScroll = true
        Me.panel_equations.BackColor = System.Drawing.SystemColors.Window
        Me.panel_equations.Controls.Add(Me.SplitContainer9)
        Me.panel_equations.Location = New System.Drawing.Point(21, 14)
        Me.panel_equations.Name = "panel_equations"
        Me.panel_equations.Size = New System.Drawing.Size(2060, 20320)
        Me.panel_equations.TabIndex = 13
        Me.panel_equations.Visible = false
        '
        'SplitContainer9
        '
        Me.SplitContainer9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer9.Name = "SplitContainer9"
        Me.SplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.AutoScroll = true
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs10)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs9)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs8)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs7)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs6)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs5)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs4)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs3)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs2)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Lab_equs1)
        Me.SplitContainer9.Panel1.Controls.Add(Me.Frame2_truss)
        Me.SplitContainer9.Panel1.Controls.Add(Me.P_cal)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ10)
        Me.SplitContainer9.Panel1.Controls.Add(Me.lab_equname)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ9)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ4)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ8)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ5)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ7)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ1)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ6)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ2)
        Me.SplitContainer9.Panel1.Controls.Add(Me.TextBox_equ3)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.AutoScroll = true
        Me.SplitContainer9.Panel2.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer9.Size = New System.Drawing.Size(2060, 20320)
        Me.SplitContainer9.SplitterDistance = 10520
        Me.SplitContainer9.TabIndex = 24
        '
        'Lab_equs10
        '
        Me.Lab_equs10.Location = New System.Drawing.Point(22, 808)
        Me.Lab_equs10.Name = "Lab_equs10"
        Me.Lab_equs10.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs10.TabIndex = 43
        Me.Lab_equs10.Text = "Label1"
        '
        'Lab_equs9
        '
        Me.Lab_equs9.Location = New System.Drawing.Point(22, 728)
        Me.Lab_equs9.Name = "Lab_equs9"
        Me.Lab_equs9.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs9.TabIndex = 42
        Me.Lab_equs9.Text = "Label1"
        '
        'Lab_equs8
        '
        Me.Lab_equs8.Location = New System.Drawing.Point(18, 648)
        Me.Lab_equs8.Name = "Lab_equs8"
        Me.Lab_equs8.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs8.TabIndex = 41
        Me.Lab_equs8.Text = "Label1"
        '
        'Lab_equs7
        '
        Me.Lab_equs7.Location = New System.Drawing.Point(18, 568)
        Me.Lab_equs7.Name = "Lab_equs7"
        Me.Lab_equs7.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs7.TabIndex = 40
        Me.Lab_equs7.Text = "Label1"
        '
        'Lab_equs6
        '
        Me.Lab_equs6.Location = New System.Drawing.Point(18, 488)
        Me.Lab_equs6.Name = "Lab_equs6"
        Me.Lab_equs6.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs6.TabIndex = 39
        Me.Lab_equs6.Text = "Label1"
        '
        'Lab_equs5
        '
        Me.Lab_equs5.Location = New System.Drawing.Point(18, 408)
        Me.Lab_equs5.Name = "Lab_equs5"
        Me.Lab_equs5.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs5.TabIndex = 38
        Me.Lab_equs5.Text = "Label1"
        '
        'Lab_equs4
        '
        Me.Lab_equs4.Location = New System.Drawing.Point(18, 328)
        Me.Lab_equs4.Name = "Lab_equs4"
        Me.Lab_equs4.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs4.TabIndex = 37
        Me.Lab_equs4.Text = "Label1"
        '
        'Lab_equs3
        '
        Me.Lab_equs3.Location = New System.Drawing.Point(18, 248)
        Me.Lab_equs3.Name = "Lab_equs3"
        Me.Lab_equs3.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs3.TabIndex = 36
        Me.Lab_equs3.Text = "Label1"
        '
        'Lab_equs2
        '
        Me.Lab_equs2.Location = New System.Drawing.Point(18, 168)
        Me.Lab_equs2.Name = "Lab_equs2"
        Me.Lab_equs2.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs2.TabIndex = 35
        Me.Lab_equs2.Text = "Label1"
        '
        'Lab_equs1
        '
        Me.Lab_equs1.Location = New System.Drawing.Point(18, 82)
        Me.Lab_equs1.Name = "Lab_equs1"
        Me.Lab_equs1.Size = New System.Drawing.Size(595, 80)
        Me.Lab_equs1.TabIndex = 34
        Me.Lab_equs1.Text = "Label1"
        '
        'Frame2_truss
        '
        Me.Frame2_truss.BackColor = System.Drawing.SystemColors.Window
        Me.Frame2_truss.Controls.Add(Me._dis_x_2_)
        Me.Frame2_truss.Controls.Add(Me._dis_x_1_)
        Me.Frame2_truss.Controls.Add(Me._dis_x_0_)
        Me.Frame2_truss.Controls.Add(Me._Lab_an_5_)
        Me.Frame2_truss.Controls.Add(Me._Lab_an_4_)
        Me.Frame2_truss.Controls.Add(Me._Lab_an_3_)
        Me.Frame2_truss.Controls.Add(Me._Lab_an_2_)
        Me.Frame2_truss.Controls.Add(Me._Lab_an_1_)
        Me.Frame2_truss.Controls.Add(Me._Lab_an_0_)
        Me.Frame2_truss.Controls.Add(Me._L7_5_)
        Me.Frame2_truss.Controls.Add(Me._L7_1_)
        Me.Frame2_truss.Controls.Add(Me._L7_4_)
        Me.Frame2_truss.Controls.Add(Me._L7_3_)
        Me.Frame2_truss.Controls.Add(Me._L7_2_)
        Me.Frame2_truss.Controls.Add(Me._L7_0_)
        Me.Frame2_truss.Controls.Add(Me._distr_5)
        Me.Frame2_truss.Controls.Add(Me.txt_x6)
        Me.Frame2_truss.Controls.Add(Me.txt_a6)
        Me.Frame2_truss.Controls.Add(Me.txt_f6)
        Me.Frame2_truss.Controls.Add(Me.y1d)
        Me.Frame2_truss.Controls.Add(Me.yd)
        Me.Frame2_truss.Controls.Add(Me.tcal)
        Me.Frame2_truss.Controls.Add(Me._distr_4)
        Me.Frame2_truss.Controls.Add(Me._distr_3)
        Me.Frame2_truss.Controls.Add(Me.txt_x5)
        Me.Frame2_truss.Controls.Add(Me.txt_a5)
        Me.Frame2_truss.Controls.Add(Me.txt_f5)
        Me.Frame2_truss.Controls.Add(Me.txt_x4)
        Me.Frame2_truss.Controls.Add(Me.txt_a4)
        Me.Frame2_truss.Controls.Add(Me.txt_f4)
        Me.Frame2_truss.Controls.Add(Me.txt_x3)
        Me.Frame2_truss.Controls.Add(Me.txt_a3)
        Me.Frame2_truss.Controls.Add(Me.txt_f3)
        Me.Frame2_truss.Controls.Add(Me.txt_x2)
        Me.Frame2_truss.Controls.Add(Me.txt_a2)
        Me.Frame2_truss.Controls.Add(Me.txt_f2)
        Me.Frame2_truss.Controls.Add(Me.txt_x1)
        Me.Frame2_truss.Controls.Add(Me.txt_a1)
        Me.Frame2_truss.Controls.Add(Me.txt_f1)
        Me.Frame2_truss.Controls.Add(Me._dis_x_5)
        Me.Frame2_truss.Controls.Add(Me._dis_x_4)
        Me.Frame2_truss.Controls.Add(Me._dis_x_3)
        Me.Frame2_truss.Controls.Add(Me.Label12)
        Me.Frame2_truss.Controls.Add(Me.Label13)
        Me.Frame2_truss.Controls.Add(Me.Label14)
        Me.Frame2_truss.Controls.Add(Me.Label15)
        Me.Frame2_truss.Controls.Add(Me.Label17)
        Me.Frame2_truss.Controls.Add(Me.Label18)
        Me.Frame2_truss.Controls.Add(Me.Label19)
        Me.Frame2_truss.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Frame2_truss.ForeColor = System.Drawing.Color.Blue
        Me.Frame2_truss.Location = New System.Drawing.Point(1555, 192)
        Me.Frame2_truss.Name = "Frame2_truss"
        Me.Frame2_truss.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2_truss.Size = New System.Drawing.Size(1269, 492)
        Me.Frame2_truss.TabIndex = 33
        Me.Frame2_truss.TabStop = false
        Me.Frame2_truss.Text = "Input Forces"
        '
        '_dis_x_2_
        '
        Me._dis_x_2_.AutoSize = true
        Me._dis_x_2_.Location = New System.Drawing.Point(1331, 277)
        Me._dis_x_2_.Name = "_dis_x_2_"
        Me._dis_x_2_.Size = New System.Drawing.Size(109, 36)
End Sub

End Class
