Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripbtnopen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtnexplorer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnswitch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnimportcdrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripmnusettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnadditem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnrefreshview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnremoveitem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnAddtoPlayNow As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtnclearmusiclist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtnsearchdrives As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnmusiclistmenu As System.Windows.Forms.ToolStripButton
    Friend WithEvents treenetwork As System.Windows.Forms.TreeView
    Friend WithEvents lstmusicplay As System.Windows.Forms.ListView
    Public WithEvents colfileName As System.Windows.Forms.ColumnHeader
    Public WithEvents collength As System.Windows.Forms.ColumnHeader
    Public WithEvents colLocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents coltype As System.Windows.Forms.ColumnHeader
    Friend WithEvents colsize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colalbum As System.Windows.Forms.ColumnHeader
    Friend WithEvents colrate As System.Windows.Forms.ColumnHeader
    Friend WithEvents coldateacc As System.Windows.Forms.ColumnHeader
    Friend WithEvents coldatemod As System.Windows.Forms.ColumnHeader
    Friend WithEvents colrating As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents panvidcontrols As System.Windows.Forms.Panel
    Friend WithEvents toolstripav As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripavstop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavplay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPB1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripavrr As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavr As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavf As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavff As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavrandom As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavcplay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStriparwind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavmute As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripavopts As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPBvolume As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripstatuslb As System.Windows.Forms.ToolStripLabel
    Friend WithEvents labtracktotaltime As System.Windows.Forms.Label
    Friend WithEvents balupdown As System.Windows.Forms.NumericUpDown
    Friend WithEvents labtimeprogress As System.Windows.Forms.Label
    Friend WithEvents labtrack As System.Windows.Forms.Label
    Friend WithEvents Lbbalance As System.Windows.Forms.Label

End Class
