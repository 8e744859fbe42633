' Declares the controls of a Windows Forms form built around charting: toolbar and menu items,
' check boxes, six numbered NumericUpDown inputs plus x-axis minimum, maximum and step inputs,
' their labels, and two buttons. The constructor builds the controls, and Dispose releases the
' component container before the base form.
Imports System.IO.Ports

Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, so renaming a field breaks any
    ''' clause that names it.
    ''' </summary>
    Friend WithEvents ToolStripButton2insertcolumn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkgraph3d As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1graphxvalues As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1pregraphs As System.Windows.Forms.TabPage
    Friend WithEvents lbgrapheq As System.Windows.Forms.Label
    Friend WithEvents Labgraphtype As System.Windows.Forms.Label
    Friend WithEvents nNum4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nNum6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nNum3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents minxaxis As System.Windows.Forms.NumericUpDown
    Friend WithEvents nNum2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nNum5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nNum1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents labminx As System.Windows.Forms.Label
    Friend WithEvents labmaxx As System.Windows.Forms.Label
    Friend WithEvents labstep As System.Windows.Forms.Label
    Friend WithEvents labgr6 As System.Windows.Forms.Label
    Friend WithEvents maxxaxis As System.Windows.Forms.NumericUpDown
    Friend WithEvents labgr5 As System.Windows.Forms.Label
    Friend WithEvents numstep As System.Windows.Forms.NumericUpDown
    Friend WithEvents labgr4 As System.Windows.Forms.Label
    Friend WithEvents labgr3 As System.Windows.Forms.Label
    Friend WithEvents labgr2 As System.Windows.Forms.Label
    Friend WithEvents labgr1 As System.Windows.Forms.Label
    Friend WithEvents btnaddgraph As System.Windows.Forms.Button
    Friend WithEvents chkcleargraphdata As System.Windows.Forms.CheckBox
    Friend WithEvents PasteRowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chknewchartarea As System.Windows.Forms.CheckBox
    Friend WithEvents btn_apply_grh As System.Windows.Forms.Button

    ''' <summary>
    ''' Each new form instance starts these at False, zero and an empty ArrayList; ArrayList stores
    ''' items as Object, so values read back need a cast.
    ''' </summary>
    Dim bonload As Boolean = False
    Dim iselectedcolumn As Integer = 0
    Dim iinsertcopies As Integer = 0
    Dim iselectedrows As Integer = 0
    Dim arrseriesextra As New ArrayList

    ''' <summary>
    ''' InitializeComponent must run first, because the control fields stay Nothing until it assigns
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form dispose even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), and
            ' skipped while it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
