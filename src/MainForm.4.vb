Imports System
Imports WMPLib
Imports AxWMPLib
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO

Imports System.Data ' for setting the datasource of combo box to miscol.. 9 Aug 2013
Imports System.Data.OleDb ' for opening csv files
Imports System.Management
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Color


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Private Sub InitializeComponentPart4()
        '
        'tabmain
        '
        Me.tabmain.Location = New System.Drawing.Point(0, 0)
        Me.tabmain.Name = "tabmain"
        Me.tabmain.SelectedIndex = 0
        Me.tabmain.ShowToolTips = True
        Me.tabmain.Size = New System.Drawing.Size(2851, 874)
        Me.tabmain.TabIndex = 55
        '
        'Tabunits
        '
        Me.Tabunits.AutoScroll = True
        Me.Tabunits.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Tabunits.Controls.Add(Me.pan_datafiles)
        Me.Tabunits.Controls.Add(Me.impan)
        Me.Tabunits.Controls.Add(Me.GroupBox2)
        Me.Tabunits.Controls.Add(Me.grpbox_chemical)
        Me.Tabunits.Controls.Add(Me.GroupBox3)
        Me.Tabunits.Controls.Add(Me.panel_unit)
        Me.Tabunits.Location = New System.Drawing.Point(4, 49)
        Me.Tabunits.Name = "Tabunits"
        Me.Tabunits.Padding = New System.Windows.Forms.Padding(3)
        Me.Tabunits.Size = New System.Drawing.Size(2843, 821)
        Me.Tabunits.TabIndex = 0
        Me.Tabunits.Text = "Main Functions"
        Me.Tabunits.ToolTipText = "Allows Units Conversions between various predefined Unitss."
        '
        'pan_datafiles
        '
        Me.pan_datafiles.AutoScroll = True
        Me.pan_datafiles.Controls.Add(Me.SplitContainer6)
        Me.pan_datafiles.Location = New System.Drawing.Point(2964, 376)
        Me.pan_datafiles.Name = "pan_datafiles"
        Me.pan_datafiles.Size = New System.Drawing.Size(197, 321)
        Me.pan_datafiles.TabIndex = 55
        Me.pan_datafiles.Visible = False
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.grpdatagrid)
        Me.SplitContainer6.Panel1.Controls.Add(Me.lbFileDescription)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.DataGridViewData)
        Me.SplitContainer6.Size = New System.Drawing.Size(197, 321)
        Me.SplitContainer6.SplitterDistance = 70
        Me.SplitContainer6.TabIndex = 56
        '
        'grpdatagrid
        '
        Me.grpdatagrid.Controls.Add(Me.Label97)
        Me.grpdatagrid.Controls.Add(Me.Label86)
        Me.grpdatagrid.Controls.Add(Me.btnDataGrid)
        Me.grpdatagrid.Controls.Add(Me.numColumns)
        Me.grpdatagrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpdatagrid.Location = New System.Drawing.Point(0, 0)
        Me.grpdatagrid.Name = "grpdatagrid"
        Me.grpdatagrid.Size = New System.Drawing.Size(197, 193)
        Me.grpdatagrid.TabIndex = 54
        Me.grpdatagrid.TabStop = False
        Me.grpdatagrid.Text = "Dimensions of New DataGrid"
        Me.grpdatagrid.Visible = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(1386, 45)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(665, 37)
        Me.Label97.TabIndex = 4
        Me.Label97.Text = "Note : The first row is the column header row."
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(11, 66)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(325, 37)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "Enter No. of Columns"
        '
        'btnDataGrid
        '
        Me.btnDataGrid.Location = New System.Drawing.Point(951, 45)
        Me.btnDataGrid.Name = "btnDataGrid"
        Me.btnDataGrid.Size = New System.Drawing.Size(345, 84)
        Me.btnDataGrid.TabIndex = 2
        Me.btnDataGrid.Text = "Apply"
        Me.btnDataGrid.UseVisualStyleBackColor = True
        '
        'numColumns
        '
        Me.numColumns.Location = New System.Drawing.Point(506, 62)
        Me.numColumns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numColumns.Name = "numColumns"
        Me.numColumns.Size = New System.Drawing.Size(139, 44)
        Me.numColumns.TabIndex = 0
        Me.numColumns.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbFileDescription
        '
        Me.lbFileDescription.AutoSize = True
        Me.lbFileDescription.Location = New System.Drawing.Point(11, 150)
        Me.lbFileDescription.Name = "lbFileDescription"
        Me.lbFileDescription.Size = New System.Drawing.Size(147, 37)
        Me.lbFileDescription.TabIndex = 55
        Me.lbFileDescription.Text = "Label100"
        Me.lbFileDescription.Visible = False
        '
        'DataGridViewData
        '
        Me.DataGridViewData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        Me.DataGridViewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewData.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewData.Name = "DataGridViewData"
        Me.DataGridViewData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridViewData.RowTemplate.Height = 24
        Me.DataGridViewData.Size = New System.Drawing.Size(197, 247)
        Me.DataGridViewData.TabIndex = 53
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        '
        'impan
        '
        Me.impan.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.impan.AutoScroll = True
        Me.impan.Controls.Add(Me.pb1)
        Me.impan.Location = New System.Drawing.Point(3101, 1022)
        Me.impan.Name = "impan"
        Me.impan.Size = New System.Drawing.Size(103, 242)
        Me.impan.TabIndex = 46
        Me.impan.Visible = False
        '
        'pb1
        '
        Me.pb1.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.pb1.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.pb1.Location = New System.Drawing.Point(39, 55)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(2042, 1232)
        Me.pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb1.TabIndex = 0
        Me.pb1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox2.Controls.Add(Me.Panel1_grpbx2)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(120, 607)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Group_box_2"
        Me.GroupBox2.Visible = False
        '
        'Panel1_grpbx2
        '
        Me.Panel1_grpbx2.AutoScroll = True
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_8)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_6)
        Me.Panel1_grpbx2.Controls.Add(Me.Label106)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_5)
        Me.Panel1_grpbx2.Controls.Add(Me.lbinstru_1)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_4)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_13)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_7)
        Me.Panel1_grpbx2.Controls.Add(Me.lbc5)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_3)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_21)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_2)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_17)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_1)
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_7)
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_6)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_12)
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_5)
        Me.Panel1_grpbx2.Controls.Add(Me.lbc4)
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_4)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_11)
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_3)
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_2)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_10)
        Me.Panel1_grpbx2.Controls.Add(Me.btn_chem_1)
        Me.Panel1_grpbx2.Controls.Add(Me.lbc3)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_20)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_19)
        Me.Panel1_grpbx2.Controls.Add(Me.lbc2)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_18)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_16)
        Me.Panel1_grpbx2.Controls.Add(Me.lbc1)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_15)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_14)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_name_4)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_name_3)
        Me.Panel1_grpbx2.Controls.Add(Me.txt_chem_1)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_9)
        Me.Panel1_grpbx2.Controls.Add(Me.txt_chem_4)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_ans_8)
        Me.Panel1_grpbx2.Controls.Add(Me.txt_chem_2)
        Me.Panel1_grpbx2.Controls.Add(Me.txt_chem_3)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_name_1)
        Me.Panel1_grpbx2.Controls.Add(Me.lab_chem_name_2)
        Me.Panel1_grpbx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_grpbx2.Location = New System.Drawing.Point(3, 40)
        Me.Panel1_grpbx2.Name = "Panel1_grpbx2"
        Me.Panel1_grpbx2.Size = New System.Drawing.Size(114, 564)
        Me.Panel1_grpbx2.TabIndex = 97
        '
        'btn_chem_8
        '
        Me.btn_chem_8.ForeColor = System.Drawing.Color.Red
        Me.btn_chem_8.Location = New System.Drawing.Point(1875, 241)
        Me.btn_chem_8.Name = "btn_chem_8"
        Me.btn_chem_8.Size = New System.Drawing.Size(219, 78)
        Me.btn_chem_8.TabIndex = 49
        Me.btn_chem_8.Text = "&Calculate"
        Me.btn_chem_8.Visible = False
        '
        'lab_chem_ans_6
        '
        Me.lab_chem_ans_6.Location = New System.Drawing.Point(306, 573)
        Me.lab_chem_ans_6.Name = "lab_chem_ans_6"
        Me.lab_chem_ans_6.Size = New System.Drawing.Size(120, 56)
        Me.lab_chem_ans_6.TabIndex = 60
        Me.lab_chem_ans_6.Text = "0"
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.SystemColors.Window
        Me.Label106.ForeColor = System.Drawing.Color.Red
        Me.Label106.Location = New System.Drawing.Point(885, 315)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(249, 49)
        Me.Label106.TabIndex = 96
        Me.Label106.Text = "Results :"
        '
        'lab_chem_ans_5
        '
        Me.lab_chem_ans_5.Location = New System.Drawing.Point(306, 469)
        Me.lab_chem_ans_5.Name = "lab_chem_ans_5"
        Me.lab_chem_ans_5.Size = New System.Drawing.Size(120, 57)
        Me.lab_chem_ans_5.TabIndex = 59
        Me.lab_chem_ans_5.Text = "0"
        '
        'lbinstru_1
        '
        Me.lbinstru_1.AutoEllipsis = True
        Me.lbinstru_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbinstru_1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbinstru_1.Location = New System.Drawing.Point(885, 623)
        Me.lbinstru_1.Name = "lbinstru_1"
        Me.lbinstru_1.Size = New System.Drawing.Size(1269, 388)
        Me.lbinstru_1.TabIndex = 79
        Me.lbinstru_1.Text = "Label11"
        '
        'lab_chem_ans_4
        '
        Me.lab_chem_ans_4.Location = New System.Drawing.Point(300, 368)
        Me.lab_chem_ans_4.Name = "lab_chem_ans_4"
        Me.lab_chem_ans_4.Size = New System.Drawing.Size(120, 57)
        Me.lab_chem_ans_4.TabIndex = 58
        Me.lab_chem_ans_4.Text = "0"
        '
        'lab_chem_ans_13
        '
        Me.lab_chem_ans_13.Location = New System.Drawing.Point(441, 573)
        Me.lab_chem_ans_13.Name = "lab_chem_ans_13"
        Me.lab_chem_ans_13.Size = New System.Drawing.Size(153, 56)
        Me.lab_chem_ans_13.TabIndex = 74
        Me.lab_chem_ans_13.Text = "0"
        '
        'lab_chem_ans_7
        '
        Me.lab_chem_ans_7.Location = New System.Drawing.Point(300, 680)
        Me.lab_chem_ans_7.Name = "lab_chem_ans_7"
        Me.lab_chem_ans_7.Size = New System.Drawing.Size(120, 58)
        Me.lab_chem_ans_7.TabIndex = 55
        Me.lab_chem_ans_7.Text = "0"
        '
        'lbc5
        '
        Me.lbc5.AutoSize = True
        Me.lbc5.BackColor = System.Drawing.SystemColors.Window
        Me.lbc5.Location = New System.Drawing.Point(36, 828)
        Me.lbc5.Name = "lbc5"
        Me.lbc5.Size = New System.Drawing.Size(113, 37)
        Me.lbc5.TabIndex = 90
        Me.lbc5.Text = "Label5"
        '
        'lab_chem_ans_3
        '
        Me.lab_chem_ans_3.Location = New System.Drawing.Point(300, 259)
        Me.lab_chem_ans_3.Name = "lab_chem_ans_3"
        Me.lab_chem_ans_3.Size = New System.Drawing.Size(120, 56)
        Me.lab_chem_ans_3.TabIndex = 54
        Me.lab_chem_ans_3.Text = "0"
        '
        'lab_chem_ans_21
        '
        Me.lab_chem_ans_21.Location = New System.Drawing.Point(606, 674)
        Me.lab_chem_ans_21.Name = "lab_chem_ans_21"
        Me.lab_chem_ans_21.Size = New System.Drawing.Size(208, 58)
        Me.lab_chem_ans_21.TabIndex = 73
        Me.lab_chem_ans_21.Text = "0"
        '
        'lab_chem_ans_2
        '
        Me.lab_chem_ans_2.Location = New System.Drawing.Point(300, 140)
        Me.lab_chem_ans_2.Name = "lab_chem_ans_2"
        Me.lab_chem_ans_2.Size = New System.Drawing.Size(120, 59)
        Me.lab_chem_ans_2.TabIndex = 53
        Me.lab_chem_ans_2.Text = "0"
        '
        'lab_chem_ans_17
        '
        Me.lab_chem_ans_17.Location = New System.Drawing.Point(606, 259)
        Me.lab_chem_ans_17.Name = "lab_chem_ans_17"
        Me.lab_chem_ans_17.Size = New System.Drawing.Size(210, 56)
        Me.lab_chem_ans_17.TabIndex = 72
        Me.lab_chem_ans_17.Text = "0"
        '
        'lab_chem_ans_1
        '
        Me.lab_chem_ans_1.Location = New System.Drawing.Point(304, 31)
        Me.lab_chem_ans_1.Name = "lab_chem_ans_1"
        Me.lab_chem_ans_1.Size = New System.Drawing.Size(120, 57)
        Me.lab_chem_ans_1.TabIndex = 52
        Me.lab_chem_ans_1.Text = "0"
        '
        'btn_chem_7
        '
        Me.btn_chem_7.ForeColor = System.Drawing.Color.MediumBlue
        Me.btn_chem_7.Location = New System.Drawing.Point(6, 647)
        Me.btn_chem_7.Name = "btn_chem_7"
        Me.btn_chem_7.Size = New System.Drawing.Size(290, 101)
        Me.btn_chem_7.TabIndex = 48
        Me.btn_chem_7.Text = "&Miscell."
        '
        'btn_chem_6
        '
        Me.btn_chem_6.ForeColor = System.Drawing.Color.MediumBlue
        Me.btn_chem_6.Location = New System.Drawing.Point(6, 537)
        Me.btn_chem_6.Name = "btn_chem_6"
        Me.btn_chem_6.Size = New System.Drawing.Size(290, 100)
        Me.btn_chem_6.TabIndex = 47
        Me.btn_chem_6.Text = "&Sulphur"
        '
        'lab_chem_ans_12
        '
        Me.lab_chem_ans_12.Location = New System.Drawing.Point(441, 473)
        Me.lab_chem_ans_12.Name = "lab_chem_ans_12"
        Me.lab_chem_ans_12.Size = New System.Drawing.Size(153, 53)
        Me.lab_chem_ans_12.TabIndex = 71
        Me.lab_chem_ans_12.Text = "0"
        '
        'btn_chem_5
        '
        Me.btn_chem_5.ForeColor = System.Drawing.Color.MediumBlue
        Me.btn_chem_5.Location = New System.Drawing.Point(6, 436)
        Me.btn_chem_5.Name = "btn_chem_5"
        Me.btn_chem_5.Size = New System.Drawing.Size(290, 96)
        Me.btn_chem_5.TabIndex = 46
        Me.btn_chem_5.Text = "n&Itrogen"
        '
        'lbc4
        '
        Me.lbc4.AutoSize = True
        Me.lbc4.BackColor = System.Drawing.SystemColors.Window
        Me.lbc4.Location = New System.Drawing.Point(36, 763)
        Me.lbc4.Name = "lbc4"
        Me.lbc4.Size = New System.Drawing.Size(113, 37)
        Me.lbc4.TabIndex = 87
        Me.lbc4.Text = "Label4"
        '
        'btn_chem_4
        '
        Me.btn_chem_4.ForeColor = System.Drawing.Color.MediumBlue
        Me.btn_chem_4.Location = New System.Drawing.Point(6, 327)
        Me.btn_chem_4.Name = "btn_chem_4"
        Me.btn_chem_4.Size = New System.Drawing.Size(290, 99)
        Me.btn_chem_4.TabIndex = 45
        Me.btn_chem_4.Text = "&Oxygen"
        '
        'lab_chem_ans_11
        '
        Me.lab_chem_ans_11.Location = New System.Drawing.Point(439, 370)
        Me.lab_chem_ans_11.Name = "lab_chem_ans_11"
        Me.lab_chem_ans_11.Size = New System.Drawing.Size(155, 56)
        Me.lab_chem_ans_11.TabIndex = 70
        Me.lab_chem_ans_11.Text = "0"
        '
        'btn_chem_3
        '
        Me.btn_chem_3.ForeColor = System.Drawing.Color.MediumBlue
        Me.btn_chem_3.Location = New System.Drawing.Point(6, 222)
        Me.btn_chem_3.Name = "btn_chem_3"
        Me.btn_chem_3.Size = New System.Drawing.Size(290, 103)
        Me.btn_chem_3.TabIndex = 44
        Me.btn_chem_3.Text = "&Halogen"
        '
        'btn_chem_2
        '
        Me.btn_chem_2.ForeColor = System.Drawing.Color.MediumBlue
        Me.btn_chem_2.Location = New System.Drawing.Point(6, 119)
        Me.btn_chem_2.Name = "btn_chem_2"
        Me.btn_chem_2.Size = New System.Drawing.Size(290, 97)
        Me.btn_chem_2.TabIndex = 43
        Me.btn_chem_2.Text = "&Ring "
        '
        'lab_chem_ans_10
        '
        Me.lab_chem_ans_10.Location = New System.Drawing.Point(439, 261)
        Me.lab_chem_ans_10.Name = "lab_chem_ans_10"
        Me.lab_chem_ans_10.Size = New System.Drawing.Size(155, 58)
        Me.lab_chem_ans_10.TabIndex = 69
        Me.lab_chem_ans_10.Text = "0"
        '
        'btn_chem_1
        '
        Me.btn_chem_1.ForeColor = System.Drawing.Color.MediumBlue
        Me.btn_chem_1.Location = New System.Drawing.Point(6, 18)
        Me.btn_chem_1.Name = "btn_chem_1"
        Me.btn_chem_1.Size = New System.Drawing.Size(290, 101)
        Me.btn_chem_1.TabIndex = 42
        Me.btn_chem_1.Text = "&Non-ring"
        '
        'lbc3
        '
        Me.lbc3.AutoSize = True
        Me.lbc3.BackColor = System.Drawing.SystemColors.Window
        Me.lbc3.Location = New System.Drawing.Point(885, 536)
        Me.lbc3.Name = "lbc3"
        Me.lbc3.Size = New System.Drawing.Size(113, 37)
        Me.lbc3.TabIndex = 86
        Me.lbc3.Text = "Label3"
        '
        'lab_chem_ans_20
        '
        Me.lab_chem_ans_20.Location = New System.Drawing.Point(606, 573)
        Me.lab_chem_ans_20.Name = "lab_chem_ans_20"
        Me.lab_chem_ans_20.Size = New System.Drawing.Size(208, 56)
        Me.lab_chem_ans_20.TabIndex = 68
        Me.lab_chem_ans_20.Text = "0"
        '
        'lab_chem_ans_19
        '
        Me.lab_chem_ans_19.Location = New System.Drawing.Point(606, 469)
        Me.lab_chem_ans_19.Name = "lab_chem_ans_19"
        Me.lab_chem_ans_19.Size = New System.Drawing.Size(210, 57)
        Me.lab_chem_ans_19.TabIndex = 67
        Me.lab_chem_ans_19.Text = "0"
        '
        'lbc2
        '
        Me.lbc2.AutoSize = True
        Me.lbc2.BackColor = System.Drawing.SystemColors.Window
        Me.lbc2.Location = New System.Drawing.Point(885, 462)
        Me.lbc2.Name = "lbc2"
        Me.lbc2.Size = New System.Drawing.Size(113, 37)
        Me.lbc2.TabIndex = 84
        Me.lbc2.Text = "Label2"
        '
        'lab_chem_ans_18
        '
        Me.lab_chem_ans_18.Location = New System.Drawing.Point(606, 368)
        Me.lab_chem_ans_18.Name = "lab_chem_ans_18"
        Me.lab_chem_ans_18.Size = New System.Drawing.Size(210, 57)
        Me.lab_chem_ans_18.TabIndex = 66
        Me.lab_chem_ans_18.Text = "0"
        '
        'lab_chem_ans_16
        '
        Me.lab_chem_ans_16.Location = New System.Drawing.Point(606, 140)
        Me.lab_chem_ans_16.Name = "lab_chem_ans_16"
        Me.lab_chem_ans_16.Size = New System.Drawing.Size(208, 57)
        Me.lab_chem_ans_16.TabIndex = 65
        Me.lab_chem_ans_16.Text = "0"
        '
        'lbc1
        '
        Me.lbc1.AutoSize = True
        Me.lbc1.BackColor = System.Drawing.SystemColors.Window
        Me.lbc1.Location = New System.Drawing.Point(885, 384)
        Me.lbc1.Name = "lbc1"
        Me.lbc1.Size = New System.Drawing.Size(111, 37)
        Me.lbc1.TabIndex = 82
        Me.lbc1.Text = "Label1"
        '
        'lab_chem_ans_15
        '
        Me.lab_chem_ans_15.Location = New System.Drawing.Point(606, 31)
        Me.lab_chem_ans_15.Name = "lab_chem_ans_15"
        Me.lab_chem_ans_15.Size = New System.Drawing.Size(208, 57)
        Me.lab_chem_ans_15.TabIndex = 64
        Me.lab_chem_ans_15.Text = "0"
        '
        'lab_chem_ans_14
        '
        Me.lab_chem_ans_14.Location = New System.Drawing.Point(435, 680)
        Me.lab_chem_ans_14.Name = "lab_chem_ans_14"
        Me.lab_chem_ans_14.Size = New System.Drawing.Size(156, 58)
        Me.lab_chem_ans_14.TabIndex = 63
        Me.lab_chem_ans_14.Text = "0"
        '
        'lab_chem_name_4
        '
        Me.lab_chem_name_4.Location = New System.Drawing.Point(885, 241)
        Me.lab_chem_name_4.Name = "lab_chem_name_4"
        Me.lab_chem_name_4.Size = New System.Drawing.Size(679, 57)
        Me.lab_chem_name_4.TabIndex = 78
        Me.lab_chem_name_4.Text = "Label8"
        '
        'lab_chem_name_3
        '
        Me.lab_chem_name_3.Location = New System.Drawing.Point(885, 173)
        Me.lab_chem_name_3.Name = "lab_chem_name_3"
        Me.lab_chem_name_3.Size = New System.Drawing.Size(684, 57)
        Me.lab_chem_name_3.TabIndex = 77
        Me.lab_chem_name_3.Text = "Label7"
        '
        'txt_chem_1
        '
        Me.txt_chem_1.Location = New System.Drawing.Point(1704, 37)
        Me.txt_chem_1.Name = "txt_chem_1"
        Me.txt_chem_1.Size = New System.Drawing.Size(147, 44)
        Me.txt_chem_1.TabIndex = 50
        '
        'lab_chem_ans_9
        '
        Me.lab_chem_ans_9.Location = New System.Drawing.Point(435, 140)
        Me.lab_chem_ans_9.Name = "lab_chem_ans_9"
        Me.lab_chem_ans_9.Size = New System.Drawing.Size(156, 57)
        Me.lab_chem_ans_9.TabIndex = 57
        Me.lab_chem_ans_9.Text = "0"
        '
        'txt_chem_4
        '
        Me.txt_chem_4.Location = New System.Drawing.Point(1704, 251)
        Me.txt_chem_4.Name = "txt_chem_4"
        Me.txt_chem_4.Size = New System.Drawing.Size(147, 44)
        Me.txt_chem_4.TabIndex = 76
        '
        'lab_chem_ans_8
        '
        Me.lab_chem_ans_8.Location = New System.Drawing.Point(435, 37)
        Me.lab_chem_ans_8.Name = "lab_chem_ans_8"
        Me.lab_chem_ans_8.Size = New System.Drawing.Size(156, 56)
        Me.lab_chem_ans_8.TabIndex = 56
        Me.lab_chem_ans_8.Text = "0"
        '
        'txt_chem_2
        '
        Me.txt_chem_2.Location = New System.Drawing.Point(1704, 105)
        Me.txt_chem_2.Name = "txt_chem_2"
        Me.txt_chem_2.Size = New System.Drawing.Size(147, 44)
        Me.txt_chem_2.TabIndex = 51
        '
        'txt_chem_3
        '
        Me.txt_chem_3.Location = New System.Drawing.Point(1704, 183)
        Me.txt_chem_3.Name = "txt_chem_3"
        Me.txt_chem_3.Size = New System.Drawing.Size(147, 44)
        Me.txt_chem_3.TabIndex = 75
        '
        'lab_chem_name_1
        '
        Me.lab_chem_name_1.Location = New System.Drawing.Point(885, 25)
        Me.lab_chem_name_1.Name = "lab_chem_name_1"
        Me.lab_chem_name_1.Size = New System.Drawing.Size(694, 57)
        Me.lab_chem_name_1.TabIndex = 61
        Me.lab_chem_name_1.Text = "Label7"
        '
        'lab_chem_name_2
        '
        Me.lab_chem_name_2.Location = New System.Drawing.Point(885, 99)
        Me.lab_chem_name_2.Name = "lab_chem_name_2"
        Me.lab_chem_name_2.Size = New System.Drawing.Size(690, 57)
        Me.lab_chem_name_2.TabIndex = 62
        Me.lab_chem_name_2.Text = "Label8"
        '
        'grpbox_chemical
        '
        Me.grpbox_chemical.BackColor = System.Drawing.SystemColors.Window
        Me.grpbox_chemical.Controls.Add(Me.Panel1)
        Me.grpbox_chemical.Location = New System.Drawing.Point(2895, 711)
        Me.grpbox_chemical.Name = "grpbox_chemical"
        Me.grpbox_chemical.Size = New System.Drawing.Size(281, 169)
        Me.grpbox_chemical.TabIndex = 33
        Me.grpbox_chemical.TabStop = False
        Me.grpbox_chemical.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.btn_apply)
        Me.Panel1.Controls.Add(Me.vptemp)
        Me.Panel1.Controls.Add(Me.ptemp)
        Me.Panel1.Controls.Add(Me.cname)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.chem_lab_9)
        Me.Panel1.Controls.Add(Me.chem_lab_10)
        Me.Panel1.Controls.Add(Me.chem_lab_11)
        Me.Panel1.Controls.Add(Me.chem_lab_12)
        Me.Panel1.Controls.Add(Me.chem_lab_13)
        Me.Panel1.Controls.Add(Me.chem_lab_14)
        Me.Panel1.Controls.Add(Me.chem_lab_15)
        Me.Panel1.Controls.Add(Me.chem_lab_5)
        Me.Panel1.Controls.Add(Me.chem_lab_6)
        Me.Panel1.Controls.Add(Me.chem_lab_7)
        Me.Panel1.Controls.Add(Me.chem_lab_8)
        Me.Panel1.Controls.Add(Me.chem_lab_3)
        Me.Panel1.Controls.Add(Me.chem_lab_4)
        Me.Panel1.Controls.Add(Me.chem_lab_2)
        Me.Panel1.Controls.Add(Me.chem_lab_1)
        Me.Panel1.Controls.Add(Me.chem_lab_name)
        Me.Panel1.Controls.Add(Me.Combox_dataload)
        Me.Panel1.Controls.Add(Me.chem_lab_16)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(275, 126)
        Me.Panel1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(1346, 785)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1093, 159)
        Me.Label10.TabIndex = 92
        Me.Label10.Text = "Adjust Temp. to recalculate Heat. Capacity & Viscosity.Auto calculate on number c" & _
    "hange.Note viscosity temperature range."
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(1350, 1044)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(891, 66)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "VP Temp. (between min & max values above) (K) "
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(1354, 962)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(427, 82)
        Me.Label8.TabIndex = 90
        Me.Label8.Text = "Heat Temp. (K)"
        '
        'btn_apply
        '
        Me.btn_apply.ForeColor = System.Drawing.Color.Red
        Me.btn_apply.Location = New System.Drawing.Point(2271, 31)
        Me.btn_apply.Name = "btn_apply"
        Me.btn_apply.Size = New System.Drawing.Size(75, 78)
        Me.btn_apply.TabIndex = 89
        Me.btn_apply.Text = "&Apply"
        Me.btn_apply.Visible = False
        '
        'vptemp
        '
        Me.vptemp.Location = New System.Drawing.Point(2256, 1038)
        Me.vptemp.Name = "vptemp"
        Me.vptemp.Size = New System.Drawing.Size(135, 44)
        Me.vptemp.TabIndex = 88
        '
        'ptemp
        '
        Me.ptemp.Location = New System.Drawing.Point(1896, 970)
        Me.ptemp.Name = "ptemp"
        Me.ptemp.Size = New System.Drawing.Size(138, 44)
        Me.ptemp.TabIndex = 87
        Me.ptemp.Text = "298"
        '
        'cname
        '
        Me.cname.ForeColor = System.Drawing.Color.MediumBlue
        Me.cname.Location = New System.Drawing.Point(24, 119)
        Me.cname.Name = "cname"
        Me.cname.Size = New System.Drawing.Size(870, 43)
        Me.cname.TabIndex = 86
        Me.cname.Text = "Label8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2261, 715)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 37)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "Label7"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(2261, 623)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(131, 37)
        Me.Label23.TabIndex = 83
        Me.Label23.Text = "Label23"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label24.Location = New System.Drawing.Point(2261, 516)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(131, 37)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "Label24"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(2261, 409)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(131, 37)
        Me.Label25.TabIndex = 81
        Me.Label25.Text = "Label25"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(2261, 315)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(131, 37)
        Me.Label26.TabIndex = 80
        Me.Label26.Text = "Label26"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(2261, 199)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(131, 37)
        Me.Label27.TabIndex = 79
        Me.Label27.Text = "Label27"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(936, 1112)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(1218, 60)
        Me.Label28.TabIndex = 78
        Me.Label28.Text = "Label28"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(936, 991)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(131, 37)
        Me.Label29.TabIndex = 77
        Me.Label29.Text = "Label29"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(936, 886)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(131, 37)
        Me.Label30.TabIndex = 76
        Me.Label30.Text = "Label30"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(936, 785)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(129, 37)
        Me.Label31.TabIndex = 75
        Me.Label31.Text = "Label31"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(936, 691)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(131, 37)
        Me.Label32.TabIndex = 74
        Me.Label32.Text = "Label32"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(936, 586)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(131, 37)
        Me.Label33.TabIndex = 73
        Me.Label33.Text = "Label33"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(936, 483)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(131, 37)
        Me.Label34.TabIndex = 72
        Me.Label34.Text = "Label34"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(936, 388)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(131, 37)
        Me.Label35.TabIndex = 71
        Me.Label35.Text = "Label35"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(936, 290)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(131, 37)
        Me.Label36.TabIndex = 70
        Me.Label36.Text = "Label36"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(936, 199)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(131, 37)
        Me.Label37.TabIndex = 69
        Me.Label37.Text = "Label37"
        '
        'chem_lab_9
        '
        Me.chem_lab_9.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_9.Location = New System.Drawing.Point(21, 991)
        Me.chem_lab_9.Name = "chem_lab_9"
        Me.chem_lab_9.Size = New System.Drawing.Size(870, 57)
        Me.chem_lab_9.TabIndex = 68
        Me.chem_lab_9.Text = "Label16"
        '
        'chem_lab_10
        '
        Me.chem_lab_10.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_10.Location = New System.Drawing.Point(21, 1102)
        Me.chem_lab_10.Name = "chem_lab_10"
        Me.chem_lab_10.Size = New System.Drawing.Size(870, 57)
        Me.chem_lab_10.TabIndex = 67
        Me.chem_lab_10.Text = "Label17"
        '
        'chem_lab_11
        '
        Me.chem_lab_11.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_11.Location = New System.Drawing.Point(1346, 199)
        Me.chem_lab_11.Name = "chem_lab_11"
        Me.chem_lab_11.Size = New System.Drawing.Size(870, 60)
        Me.chem_lab_11.TabIndex = 66
        Me.chem_lab_11.Text = "Label18"
        '
        'chem_lab_12
        '
        Me.chem_lab_12.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_12.Location = New System.Drawing.Point(1354, 315)
        Me.chem_lab_12.Name = "chem_lab_12"
        Me.chem_lab_12.Size = New System.Drawing.Size(870, 57)
        Me.chem_lab_12.TabIndex = 65
        Me.chem_lab_12.Text = "Label19"
        '
        'chem_lab_13
        '
        Me.chem_lab_13.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_13.Location = New System.Drawing.Point(1346, 409)
        Me.chem_lab_13.Name = "chem_lab_13"
        Me.chem_lab_13.Size = New System.Drawing.Size(870, 60)
        Me.chem_lab_13.TabIndex = 64
        Me.chem_lab_13.Text = "Label20"
        '
        'chem_lab_14
        '
        Me.chem_lab_14.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_14.Location = New System.Drawing.Point(1346, 516)
        Me.chem_lab_14.Name = "chem_lab_14"
        Me.chem_lab_14.Size = New System.Drawing.Size(870, 58)
        Me.chem_lab_14.TabIndex = 63
        Me.chem_lab_14.Text = "Label21"
        '
        'chem_lab_15
        '
        Me.chem_lab_15.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_15.Location = New System.Drawing.Point(1341, 623)
        Me.chem_lab_15.Name = "chem_lab_15"
        Me.chem_lab_15.Size = New System.Drawing.Size(870, 61)
        Me.chem_lab_15.TabIndex = 62
        Me.chem_lab_15.Text = "Label22"
        '
        'chem_lab_5
        '
        Me.chem_lab_5.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_5.Location = New System.Drawing.Point(24, 586)
        Me.chem_lab_5.Name = "chem_lab_5"
        Me.chem_lab_5.Size = New System.Drawing.Size(870, 61)
        Me.chem_lab_5.TabIndex = 61
        Me.chem_lab_5.Text = "Label12"
        '
        'chem_lab_6
        '
        Me.chem_lab_6.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_6.Location = New System.Drawing.Point(19, 691)
        Me.chem_lab_6.Name = "chem_lab_6"
        Me.chem_lab_6.Size = New System.Drawing.Size(870, 57)
        Me.chem_lab_6.TabIndex = 60
        Me.chem_lab_6.Text = "Label13"
        '
        'chem_lab_7
        '
        Me.chem_lab_7.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_7.Location = New System.Drawing.Point(24, 785)
        Me.chem_lab_7.Name = "chem_lab_7"
        Me.chem_lab_7.Size = New System.Drawing.Size(870, 58)
        Me.chem_lab_7.TabIndex = 59
        Me.chem_lab_7.Text = "Label14"
        '
        'chem_lab_8
        '
        Me.chem_lab_8.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_8.Location = New System.Drawing.Point(15, 886)
        Me.chem_lab_8.Name = "chem_lab_8"
        Me.chem_lab_8.Size = New System.Drawing.Size(870, 58)
        Me.chem_lab_8.TabIndex = 58
        Me.chem_lab_8.Text = "Label15"
        '
        'chem_lab_3
        '
        Me.chem_lab_3.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_3.Location = New System.Drawing.Point(24, 388)
        Me.chem_lab_3.Name = "chem_lab_3"
        Me.chem_lab_3.Size = New System.Drawing.Size(870, 58)
        Me.chem_lab_3.TabIndex = 57
        Me.chem_lab_3.Text = "Label10"
        '
        'chem_lab_4
        '
        Me.chem_lab_4.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_4.Location = New System.Drawing.Point(24, 483)
        Me.chem_lab_4.Name = "chem_lab_4"
        Me.chem_lab_4.Size = New System.Drawing.Size(870, 64)
        Me.chem_lab_4.TabIndex = 56
        Me.chem_lab_4.Text = "Label11"
        '
        'chem_lab_2
        '
        Me.chem_lab_2.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_2.Location = New System.Drawing.Point(24, 290)
        Me.chem_lab_2.Name = "chem_lab_2"
        Me.chem_lab_2.Size = New System.Drawing.Size(870, 61)
        Me.chem_lab_2.TabIndex = 55
        Me.chem_lab_2.Text = "Label9"
        '
        'chem_lab_1
        '
        Me.chem_lab_1.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_1.Location = New System.Drawing.Point(24, 199)
        Me.chem_lab_1.Name = "chem_lab_1"
        Me.chem_lab_1.Size = New System.Drawing.Size(870, 60)
        Me.chem_lab_1.TabIndex = 54
        Me.chem_lab_1.Text = "Label8"
        '
        'chem_lab_name
        '
        Me.chem_lab_name.Location = New System.Drawing.Point(34, 31)
        Me.chem_lab_name.Name = "chem_lab_name"
        Me.chem_lab_name.Size = New System.Drawing.Size(992, 55)
        Me.chem_lab_name.TabIndex = 53
        Me.chem_lab_name.Text = "Label7"
        '
        'Combox_dataload
        '
        Me.Combox_dataload.Location = New System.Drawing.Point(1086, 29)
        Me.Combox_dataload.Name = "Combox_dataload"
        Me.Combox_dataload.Size = New System.Drawing.Size(903, 45)
        Me.Combox_dataload.TabIndex = 52
        '
        'chem_lab_16
        '
        Me.chem_lab_16.ForeColor = System.Drawing.Color.MediumBlue
        Me.chem_lab_16.Location = New System.Drawing.Point(1346, 715)
        Me.chem_lab_16.Name = "chem_lab_16"
        Me.chem_lab_16.Size = New System.Drawing.Size(870, 64)
        Me.chem_lab_16.TabIndex = 84
        Me.chem_lab_16.Text = "Label7"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Location = New System.Drawing.Point(2901, 900)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(174, 469)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        Me.GroupBox3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.lbcc4)
        Me.Panel2.Controls.Add(Me.lbcc3)
        Me.Panel2.Controls.Add(Me.lbcc2)
        Me.Panel2.Controls.Add(Me.lbcc1)
        Me.Panel2.Controls.Add(Me.Label107)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.lbinstru_2)
        Me.Panel2.Controls.Add(Me.tbox_molw)
        Me.Panel2.Controls.Add(Me.lab_32)
        Me.Panel2.Controls.Add(Me.lab_31)
        Me.Panel2.Controls.Add(Me.lab_30)
        Me.Panel2.Controls.Add(Me.lab_29)
        Me.Panel2.Controls.Add(Me.lab_28)
        Me.Panel2.Controls.Add(Me.lab_27)
        Me.Panel2.Controls.Add(Me.Lab_26)
        Me.Panel2.Controls.Add(Me.Lab_25)
        Me.Panel2.Controls.Add(Me.Lab_24)
        Me.Panel2.Controls.Add(Me.Lab_23)
        Me.Panel2.Controls.Add(Me.Lab_22)
        Me.Panel2.Controls.Add(Me.Lab_21)
        Me.Panel2.Controls.Add(Me.Lab_20)
        Me.Panel2.Controls.Add(Me.Lab_19)
        Me.Panel2.Controls.Add(Me.Lab_18)
        Me.Panel2.Controls.Add(Me.Lab_17)
        Me.Panel2.Controls.Add(Me.Lab_16)
        Me.Panel2.Controls.Add(Me.Lab_15)
        Me.Panel2.Controls.Add(Me.Lab_14)
        Me.Panel2.Controls.Add(Me.Lab_13)
        Me.Panel2.Controls.Add(Me.Lab_11)
        Me.Panel2.Controls.Add(Me.Lab_10)
        Me.Panel2.Controls.Add(Me.Lab_8)
        Me.Panel2.Controls.Add(Me.Lab_7)
        Me.Panel2.Controls.Add(Me.Lab_6)
        Me.Panel2.Controls.Add(Me.Lab_5)
        Me.Panel2.Controls.Add(Me.Lab_4)
        Me.Panel2.Controls.Add(Me.Lab_3)
        Me.Panel2.Controls.Add(Me.Lab_2)
        Me.Panel2.Controls.Add(Me.Lab_1)
        Me.Panel2.Controls.Add(Me.btn_apply1)
        Me.Panel2.Controls.Add(Me.tbox_sd)
        Me.Panel2.Controls.Add(Me.tbox_id)
        Me.Panel2.Controls.Add(Me.tbox_24)
        Me.Panel2.Controls.Add(Me.tbox_23)
        Me.Panel2.Controls.Add(Me.tbox_22)
        Me.Panel2.Controls.Add(Me.tbox_21)
        Me.Panel2.Controls.Add(Me.tbox_20)
        Me.Panel2.Controls.Add(Me.tbox_19)
        Me.Panel2.Controls.Add(Me.tbox_18)
        Me.Panel2.Controls.Add(Me.tbox_17)
        Me.Panel2.Controls.Add(Me.tbox_16)
        Me.Panel2.Controls.Add(Me.tbox_15)
        Me.Panel2.Controls.Add(Me.tbox_14)
        Me.Panel2.Controls.Add(Me.tbox_13)
        Me.Panel2.Controls.Add(Me.tbox_12)
        Me.Panel2.Controls.Add(Me.tbox_11)
        Me.Panel2.Controls.Add(Me.tbox_10)
        Me.Panel2.Controls.Add(Me.tbox_9)
        Me.Panel2.Controls.Add(Me.tbox_8)
        Me.Panel2.Controls.Add(Me.tbox_7)
        Me.Panel2.Controls.Add(Me.tbox_6)
        Me.Panel2.Controls.Add(Me.Tbox_5)
        Me.Panel2.Controls.Add(Me.TBox_4)
        Me.Panel2.Controls.Add(Me.tbox_3)
        Me.Panel2.Controls.Add(Me.tbox_2)
        Me.Panel2.Controls.Add(Me.tbox_1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(168, 426)
        Me.Panel2.TabIndex = 0
        '
        'lbcc4
        '
        Me.lbcc4.AutoSize = True
        Me.lbcc4.Location = New System.Drawing.Point(1140, 1071)
        Me.lbcc4.Name = "lbcc4"
        Me.lbcc4.Size = New System.Drawing.Size(122, 37)
        Me.lbcc4.TabIndex = 135
        Me.lbcc4.Text = "Results"
        '
        'lbcc3
        '
        Me.lbcc3.AutoSize = True
        Me.lbcc3.Location = New System.Drawing.Point(1140, 1001)
        Me.lbcc3.Name = "lbcc3"
        Me.lbcc3.Size = New System.Drawing.Size(122, 37)
        Me.lbcc3.TabIndex = 134
        Me.lbcc3.Text = "Results"
        '
        'lbcc2
        '
        Me.lbcc2.AutoSize = True
        Me.lbcc2.Location = New System.Drawing.Point(1140, 923)
        Me.lbcc2.Name = "lbcc2"
        Me.lbcc2.Size = New System.Drawing.Size(122, 37)
        Me.lbcc2.TabIndex = 133
        Me.lbcc2.Text = "Results"
        '
        'lbcc1
        '
        Me.lbcc1.AutoSize = True
        Me.lbcc1.Location = New System.Drawing.Point(1140, 837)
        Me.lbcc1.Name = "lbcc1"
        Me.lbcc1.Size = New System.Drawing.Size(122, 37)
        Me.lbcc1.TabIndex = 132
        Me.lbcc1.Text = "Results"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.Color.Red
        Me.Label107.Location = New System.Drawing.Point(1140, 769)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(122, 37)
        Me.Label107.TabIndex = 131
        Me.Label107.Text = "Results"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(1136, 183)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(1210, 121)
        Me.Label11.TabIndex = 130
        Me.Label11.Text = "2 .Enter Compound Properties, calculations occur on every number change."
        '
        'lbinstru_2
        '
        Me.lbinstru_2.AutoEllipsis = True
        Me.lbinstru_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbinstru_2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbinstru_2.Location = New System.Drawing.Point(6, 29)
        Me.lbinstru_2.Name = "lbinstru_2"
        Me.lbinstru_2.Size = New System.Drawing.Size(2413, 96)
        Me.lbinstru_2.TabIndex = 129
    End Sub

    End Class
