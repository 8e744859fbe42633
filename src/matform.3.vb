Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO.Ports
Imports System.Management
Partial Friend Class matform
    Inherits System.Windows.Forms.Form
	
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me._m1_98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_98.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_98.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_98.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_98, CType(98, Short))
        Me._m1_98.Location = New System.Drawing.Point(1019, 576)
        Me._m1_98.MaxLength = 0
        Me._m1_98.Name = "_m1_98"
        Me._m1_98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_98.Size = New System.Drawing.Size(104, 44)
        Me._m1_98.TabIndex = 23
        Me._m1_98.Visible = False
        Me._m1_99.AcceptsReturn = True
        Me._m1_99.BackColor = System.Drawing.SystemColors.Window
        Me._m1_99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_99.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_99.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_99.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_99, CType(99, Short))
        Me._m1_99.Location = New System.Drawing.Point(1019, 638)
        Me._m1_99.MaxLength = 0
        Me._m1_99.Name = "_m1_99"
        Me._m1_99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_99.Size = New System.Drawing.Size(104, 44)
        Me._m1_99.TabIndex = 22
        Me._m1_99.Visible = False
        Me._x11_0.AcceptsReturn = True
        Me._x11_0.BackColor = System.Drawing.SystemColors.Window
        Me._x11_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_0, CType(0, Short))
        Me._x11_0.Location = New System.Drawing.Point(1325, 58)
        Me._x11_0.MaxLength = 0
        Me._x11_0.Name = "_x11_0"
        Me._x11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_0.Size = New System.Drawing.Size(136, 44)
        Me._x11_0.TabIndex = 21
        Me._x11_0.Visible = False
        Me._x11_1.AcceptsReturn = True
        Me._x11_1.BackColor = System.Drawing.SystemColors.Window
        Me._x11_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_1, CType(1, Short))
        Me._x11_1.Location = New System.Drawing.Point(1325, 120)
        Me._x11_1.MaxLength = 0
        Me._x11_1.Name = "_x11_1"
        Me._x11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_1.Size = New System.Drawing.Size(136, 44)
        Me._x11_1.TabIndex = 20
        Me._x11_1.Visible = False
        Me._x11_2.AcceptsReturn = True
        Me._x11_2.BackColor = System.Drawing.SystemColors.Window
        Me._x11_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_2, CType(2, Short))
        Me._x11_2.Location = New System.Drawing.Point(1325, 183)
        Me._x11_2.MaxLength = 0
        Me._x11_2.Name = "_x11_2"
        Me._x11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_2.Size = New System.Drawing.Size(136, 44)
        Me._x11_2.TabIndex = 19
        Me._x11_2.Visible = False
        Me._x11_3.AcceptsReturn = True
        Me._x11_3.BackColor = System.Drawing.SystemColors.Window
        Me._x11_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_3, CType(3, Short))
        Me._x11_3.Location = New System.Drawing.Point(1325, 247)
        Me._x11_3.MaxLength = 0
        Me._x11_3.Name = "_x11_3"
        Me._x11_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_3.Size = New System.Drawing.Size(136, 44)
        Me._x11_3.TabIndex = 18
        Me._x11_3.Visible = False
        Me._x11_4.AcceptsReturn = True
        Me._x11_4.BackColor = System.Drawing.SystemColors.Window
        Me._x11_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_4, CType(4, Short))
        Me._x11_4.Location = New System.Drawing.Point(1325, 310)
        Me._x11_4.MaxLength = 0
        Me._x11_4.Name = "_x11_4"
        Me._x11_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_4.Size = New System.Drawing.Size(136, 44)
        Me._x11_4.TabIndex = 17
        Me._x11_4.Visible = False
        Me._x11_5.AcceptsReturn = True
        Me._x11_5.BackColor = System.Drawing.SystemColors.Window
        Me._x11_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_5, CType(5, Short))
        Me._x11_5.Location = New System.Drawing.Point(1325, 375)
        Me._x11_5.MaxLength = 0
        Me._x11_5.Name = "_x11_5"
        Me._x11_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_5.Size = New System.Drawing.Size(136, 44)
        Me._x11_5.TabIndex = 16
        Me._x11_5.Visible = False
        Me._x11_6.AcceptsReturn = True
        Me._x11_6.BackColor = System.Drawing.SystemColors.Window
        Me._x11_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_6, CType(6, Short))
        Me._x11_6.Location = New System.Drawing.Point(1325, 439)
        Me._x11_6.MaxLength = 0
        Me._x11_6.Name = "_x11_6"
        Me._x11_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_6.Size = New System.Drawing.Size(136, 44)
        Me._x11_6.TabIndex = 15
        Me._x11_6.Visible = False
        Me._x11_7.AcceptsReturn = True
        Me._x11_7.BackColor = System.Drawing.SystemColors.Window
        Me._x11_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_7, CType(7, Short))
        Me._x11_7.Location = New System.Drawing.Point(1325, 502)
        Me._x11_7.MaxLength = 0
        Me._x11_7.Name = "_x11_7"
        Me._x11_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_7.Size = New System.Drawing.Size(136, 44)
        Me._x11_7.TabIndex = 14
        Me._x11_7.Visible = False
        Me._x11_8.AcceptsReturn = True
        Me._x11_8.BackColor = System.Drawing.SystemColors.Window
        Me._x11_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_8, CType(8, Short))
        Me._x11_8.Location = New System.Drawing.Point(1325, 567)
        Me._x11_8.MaxLength = 0
        Me._x11_8.Name = "_x11_8"
        Me._x11_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_8.Size = New System.Drawing.Size(136, 44)
        Me._x11_8.TabIndex = 13
        Me._x11_8.Visible = False
        Me._x11_9.AcceptsReturn = True
        Me._x11_9.BackColor = System.Drawing.SystemColors.Window
        Me._x11_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._x11_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._x11_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._x11_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x11.SetIndex(Me._x11_9, CType(9, Short))
        Me._x11_9.Location = New System.Drawing.Point(1325, 638)
        Me._x11_9.MaxLength = 0
        Me._x11_9.Name = "_x11_9"
        Me._x11_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._x11_9.Size = New System.Drawing.Size(136, 44)
        Me._x11_9.TabIndex = 12
        Me._x11_9.Visible = False
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(1181, 338)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(94, 4)
        Me.Line1.TabIndex = 122
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(1181, 409)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(94, 3)
        Me.Line2.TabIndex = 123
        Me._Frame1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Frame1_1.Controls.Add(Me._m1_100)
        Me._Frame1_1.Controls.Add(Me._m1_101)
        Me._Frame1_1.Controls.Add(Me._m1_102)
        Me._Frame1_1.Controls.Add(Me._m1_103)
        Me._Frame1_1.Controls.Add(Me._m1_104)
        Me._Frame1_1.Controls.Add(Me._m1_105)
        Me._Frame1_1.Controls.Add(Me._m1_106)
        Me._Frame1_1.Controls.Add(Me._m1_107)
        Me._Frame1_1.Controls.Add(Me._m1_108)
        Me._Frame1_1.Controls.Add(Me._m1_109)
        Me._Frame1_1.Controls.Add(Me._m1_110)
        Me._Frame1_1.Controls.Add(Me._m1_111)
        Me._Frame1_1.Controls.Add(Me._m1_112)
        Me._Frame1_1.Controls.Add(Me._m1_113)
        Me._Frame1_1.Controls.Add(Me._m1_114)
        Me._Frame1_1.Controls.Add(Me._m1_115)
        Me._Frame1_1.Controls.Add(Me._m1_116)
        Me._Frame1_1.Controls.Add(Me._m1_117)
        Me._Frame1_1.Controls.Add(Me._m1_118)
        Me._Frame1_1.Controls.Add(Me._m1_119)
        Me._Frame1_1.Controls.Add(Me._m1_120)
        Me._Frame1_1.Controls.Add(Me._m1_121)
        Me._Frame1_1.Controls.Add(Me._m1_122)
        Me._Frame1_1.Controls.Add(Me._m1_123)
        Me._Frame1_1.Controls.Add(Me._m1_124)
        Me._Frame1_1.Controls.Add(Me._m1_125)
        Me._Frame1_1.Controls.Add(Me._m1_126)
        Me._Frame1_1.Controls.Add(Me._m1_127)
        Me._Frame1_1.Controls.Add(Me._m1_128)
        Me._Frame1_1.Controls.Add(Me._m1_129)
        Me._Frame1_1.Controls.Add(Me._m1_130)
        Me._Frame1_1.Controls.Add(Me._m1_131)
        Me._Frame1_1.Controls.Add(Me._m1_132)
        Me._Frame1_1.Controls.Add(Me._m1_133)
        Me._Frame1_1.Controls.Add(Me._m1_134)
        Me._Frame1_1.Controls.Add(Me._m1_135)
        Me._Frame1_1.Controls.Add(Me._m1_136)
        Me._Frame1_1.Controls.Add(Me._m1_137)
        Me._Frame1_1.Controls.Add(Me._m1_138)
        Me._Frame1_1.Controls.Add(Me._m1_139)
        Me._Frame1_1.Controls.Add(Me._m1_140)
        Me._Frame1_1.Controls.Add(Me._m1_141)
        Me._Frame1_1.Controls.Add(Me._m1_142)
        Me._Frame1_1.Controls.Add(Me._m1_143)
        Me._Frame1_1.Controls.Add(Me._m1_144)
        Me._Frame1_1.Controls.Add(Me._m1_145)
        Me._Frame1_1.Controls.Add(Me._m1_146)
        Me._Frame1_1.Controls.Add(Me._m1_147)
        Me._Frame1_1.Controls.Add(Me._m1_148)
        Me._Frame1_1.Controls.Add(Me._m1_149)
        Me._Frame1_1.Controls.Add(Me._m1_150)
        Me._Frame1_1.Controls.Add(Me._m1_151)
        Me._Frame1_1.Controls.Add(Me._m1_152)
        Me._Frame1_1.Controls.Add(Me._m1_153)
        Me._Frame1_1.Controls.Add(Me._m1_154)
        Me._Frame1_1.Controls.Add(Me._m1_155)
        Me._Frame1_1.Controls.Add(Me._m1_156)
        Me._Frame1_1.Controls.Add(Me._m1_157)
        Me._Frame1_1.Controls.Add(Me._m1_158)
        Me._Frame1_1.Controls.Add(Me._m1_159)
        Me._Frame1_1.Controls.Add(Me._m1_160)
        Me._Frame1_1.Controls.Add(Me._m1_161)
        Me._Frame1_1.Controls.Add(Me._m1_162)
        Me._Frame1_1.Controls.Add(Me._m1_163)
        Me._Frame1_1.Controls.Add(Me._m1_164)
        Me._Frame1_1.Controls.Add(Me._m1_165)
        Me._Frame1_1.Controls.Add(Me._m1_166)
        Me._Frame1_1.Controls.Add(Me._m1_167)
        Me._Frame1_1.Controls.Add(Me._m1_168)
        Me._Frame1_1.Controls.Add(Me._m1_169)
        Me._Frame1_1.Controls.Add(Me._m1_170)
        Me._Frame1_1.Controls.Add(Me._m1_171)
        Me._Frame1_1.Controls.Add(Me._m1_172)
        Me._Frame1_1.Controls.Add(Me._m1_173)
        Me._Frame1_1.Controls.Add(Me._m1_174)
        Me._Frame1_1.Controls.Add(Me._m1_175)
        Me._Frame1_1.Controls.Add(Me._m1_176)
        Me._Frame1_1.Controls.Add(Me._m1_177)
        Me._Frame1_1.Controls.Add(Me._m1_178)
        Me._Frame1_1.Controls.Add(Me._m1_179)
        Me._Frame1_1.Controls.Add(Me._m1_180)
        Me._Frame1_1.Controls.Add(Me._m1_181)
        Me._Frame1_1.Controls.Add(Me._m1_182)
        Me._Frame1_1.Controls.Add(Me._m1_183)
        Me._Frame1_1.Controls.Add(Me._m1_184)
        Me._Frame1_1.Controls.Add(Me._m1_185)
        Me._Frame1_1.Controls.Add(Me._m1_186)
        Me._Frame1_1.Controls.Add(Me._m1_187)
        Me._Frame1_1.Controls.Add(Me._m1_188)
        Me._Frame1_1.Controls.Add(Me._m1_189)
        Me._Frame1_1.Controls.Add(Me._m1_190)
        Me._Frame1_1.Controls.Add(Me._m1_191)
        Me._Frame1_1.Controls.Add(Me._m1_192)
        Me._Frame1_1.Controls.Add(Me._m1_193)
        Me._Frame1_1.Controls.Add(Me._m1_194)
        Me._Frame1_1.Controls.Add(Me._m1_195)
        Me._Frame1_1.Controls.Add(Me._m1_196)
        Me._Frame1_1.Controls.Add(Me._m1_197)
        Me._Frame1_1.Controls.Add(Me._m1_198)
        Me._Frame1_1.Controls.Add(Me._m1_199)
        Me._Frame1_1.Controls.Add(Me.Frame7)
        Me._Frame1_1.Controls.Add(Me.Label5)
        Me._Frame1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame1_1.ForeColor = System.Drawing.Color.Red
        Me.Frame1.SetIndex(Me._Frame1_1, CType(1, Short))
        Me._Frame1_1.Location = New System.Drawing.Point(1485, 432)
        Me._Frame1_1.Name = "_Frame1_1"
        Me._Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_1.Size = New System.Drawing.Size(947, 183)
        Me._Frame1_1.TabIndex = 122
        Me._Frame1_1.TabStop = False
        Me._Frame1_1.Text = "Matrix 2"
        Me._m1_100.AcceptsReturn = True
        Me._m1_100.BackColor = System.Drawing.SystemColors.Window
        Me._m1_100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_100.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_100.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_100.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_100, CType(100, Short))
        Me._m1_100.Location = New System.Drawing.Point(21, 46)
        Me._m1_100.MaxLength = 0
        Me._m1_100.Name = "_m1_100"
        Me._m1_100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_100.Size = New System.Drawing.Size(118, 44)
        Me._m1_100.TabIndex = 234
        Me._m1_100.Visible = False
        Me._m1_101.AcceptsReturn = True
        Me._m1_101.BackColor = System.Drawing.SystemColors.Window
        Me._m1_101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_101.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_101.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_101.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_101, CType(101, Short))
        Me._m1_101.Location = New System.Drawing.Point(21, 109)
        Me._m1_101.MaxLength = 0
        Me._m1_101.Name = "_m1_101"
        Me._m1_101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_101.Size = New System.Drawing.Size(118, 44)
        Me._m1_101.TabIndex = 233
        Me._m1_101.Visible = False
        Me._m1_102.AcceptsReturn = True
        Me._m1_102.BackColor = System.Drawing.SystemColors.Window
        Me._m1_102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_102.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_102.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_102.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_102, CType(102, Short))
        Me._m1_102.Location = New System.Drawing.Point(21, 171)
        Me._m1_102.MaxLength = 0
        Me._m1_102.Name = "_m1_102"
        Me._m1_102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_102.Size = New System.Drawing.Size(118, 44)
        Me._m1_102.TabIndex = 232
        Me._m1_102.Visible = False
        Me._m1_103.AcceptsReturn = True
        Me._m1_103.BackColor = System.Drawing.SystemColors.Window
        Me._m1_103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_103.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_103.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_103.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_103, CType(103, Short))
        Me._m1_103.Location = New System.Drawing.Point(21, 236)
        Me._m1_103.MaxLength = 0
        Me._m1_103.Name = "_m1_103"
        Me._m1_103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_103.Size = New System.Drawing.Size(118, 44)
        Me._m1_103.TabIndex = 231
        Me._m1_103.Visible = False
        Me._m1_104.AcceptsReturn = True
        Me._m1_104.BackColor = System.Drawing.SystemColors.Window
        Me._m1_104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_104.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_104.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_104.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_104, CType(104, Short))
        Me._m1_104.Location = New System.Drawing.Point(21, 298)
        Me._m1_104.MaxLength = 0
        Me._m1_104.Name = "_m1_104"
        Me._m1_104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_104.Size = New System.Drawing.Size(118, 44)
        Me._m1_104.TabIndex = 230
        Me._m1_104.Visible = False
        Me._m1_105.AcceptsReturn = True
        Me._m1_105.BackColor = System.Drawing.SystemColors.Window
        Me._m1_105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_105.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_105.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_105.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_105, CType(105, Short))
        Me._m1_105.Location = New System.Drawing.Point(21, 365)
        Me._m1_105.MaxLength = 0
        Me._m1_105.Name = "_m1_105"
        Me._m1_105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_105.Size = New System.Drawing.Size(118, 44)
        Me._m1_105.TabIndex = 229
        Me._m1_105.Visible = False
        Me._m1_106.AcceptsReturn = True
        Me._m1_106.BackColor = System.Drawing.SystemColors.Window
        Me._m1_106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_106.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_106.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_106.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_106, CType(106, Short))
        Me._m1_106.Location = New System.Drawing.Point(21, 428)
        Me._m1_106.MaxLength = 0
        Me._m1_106.Name = "_m1_106"
        Me._m1_106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_106.Size = New System.Drawing.Size(118, 44)
        Me._m1_106.TabIndex = 228
        Me._m1_106.Visible = False
        Me._m1_107.AcceptsReturn = True
        Me._m1_107.BackColor = System.Drawing.SystemColors.Window
        Me._m1_107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_107.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_107.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_107.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_107, CType(107, Short))
        Me._m1_107.Location = New System.Drawing.Point(21, 490)
        Me._m1_107.MaxLength = 0
        Me._m1_107.Name = "_m1_107"
        Me._m1_107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_107.Size = New System.Drawing.Size(118, 44)
        Me._m1_107.TabIndex = 227
        Me._m1_107.Visible = False
        Me._m1_108.AcceptsReturn = True
        Me._m1_108.BackColor = System.Drawing.SystemColors.Window
        Me._m1_108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_108.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_108.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_108.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_108, CType(108, Short))
        Me._m1_108.Location = New System.Drawing.Point(21, 555)
        Me._m1_108.MaxLength = 0
        Me._m1_108.Name = "_m1_108"
        Me._m1_108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_108.Size = New System.Drawing.Size(118, 44)
        Me._m1_108.TabIndex = 226
        Me._m1_108.Visible = False
        Me._m1_109.AcceptsReturn = True
        Me._m1_109.BackColor = System.Drawing.SystemColors.Window
        Me._m1_109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_109.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_109.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_109.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_109, CType(109, Short))
        Me._m1_109.Location = New System.Drawing.Point(21, 617)
        Me._m1_109.MaxLength = 0
        Me._m1_109.Name = "_m1_109"
        Me._m1_109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_109.Size = New System.Drawing.Size(118, 44)
        Me._m1_109.TabIndex = 225
        Me._m1_109.Visible = False
        Me._m1_110.AcceptsReturn = True
        Me._m1_110.BackColor = System.Drawing.SystemColors.Window
        Me._m1_110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_110.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_110.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_110.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_110, CType(110, Short))
        Me._m1_110.Location = New System.Drawing.Point(144, 46)
        Me._m1_110.MaxLength = 0
        Me._m1_110.Name = "_m1_110"
        Me._m1_110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_110.Size = New System.Drawing.Size(125, 44)
        Me._m1_110.TabIndex = 224
        Me._m1_110.Visible = False
        Me._m1_111.AcceptsReturn = True
        Me._m1_111.BackColor = System.Drawing.SystemColors.Window
        Me._m1_111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_111.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_111.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_111, CType(111, Short))
        Me._m1_111.Location = New System.Drawing.Point(144, 109)
        Me._m1_111.MaxLength = 0
        Me._m1_111.Name = "_m1_111"
        Me._m1_111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_111.Size = New System.Drawing.Size(128, 44)
        Me._m1_111.TabIndex = 223
        Me._m1_111.Visible = False
        Me._m1_112.AcceptsReturn = True
        Me._m1_112.BackColor = System.Drawing.SystemColors.Window
        Me._m1_112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_112.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_112.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_112.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_112, CType(112, Short))
        Me._m1_112.Location = New System.Drawing.Point(144, 171)
        Me._m1_112.MaxLength = 0
        Me._m1_112.Name = "_m1_112"
        Me._m1_112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_112.Size = New System.Drawing.Size(128, 44)
        Me._m1_112.TabIndex = 222
        Me._m1_112.Visible = False
        Me._m1_113.AcceptsReturn = True
        Me._m1_113.BackColor = System.Drawing.SystemColors.Window
        Me._m1_113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_113.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_113.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_113.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_113, CType(113, Short))
        Me._m1_113.Location = New System.Drawing.Point(144, 236)
        Me._m1_113.MaxLength = 0
        Me._m1_113.Name = "_m1_113"
        Me._m1_113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_113.Size = New System.Drawing.Size(128, 44)
        Me._m1_113.TabIndex = 221
        Me._m1_113.Visible = False
        Me._m1_114.AcceptsReturn = True
        Me._m1_114.BackColor = System.Drawing.SystemColors.Window
        Me._m1_114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_114.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_114.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_114.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_114, CType(114, Short))
        Me._m1_114.Location = New System.Drawing.Point(144, 298)
        Me._m1_114.MaxLength = 0
        Me._m1_114.Name = "_m1_114"
        Me._m1_114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_114.Size = New System.Drawing.Size(128, 44)
        Me._m1_114.TabIndex = 220
        Me._m1_114.Visible = False
        Me._m1_115.AcceptsReturn = True
        Me._m1_115.BackColor = System.Drawing.SystemColors.Window
        Me._m1_115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_115.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_115.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_115.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_115, CType(115, Short))
        Me._m1_115.Location = New System.Drawing.Point(144, 365)
        Me._m1_115.MaxLength = 0
        Me._m1_115.Name = "_m1_115"
        Me._m1_115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_115.Size = New System.Drawing.Size(128, 44)
        Me._m1_115.TabIndex = 219
        Me._m1_115.Visible = False
        Me._m1_116.AcceptsReturn = True
        Me._m1_116.BackColor = System.Drawing.SystemColors.Window
        Me._m1_116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_116.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_116.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_116.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_116, CType(116, Short))
        Me._m1_116.Location = New System.Drawing.Point(144, 428)
        Me._m1_116.MaxLength = 0
        Me._m1_116.Name = "_m1_116"
        Me._m1_116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_116.Size = New System.Drawing.Size(128, 44)
        Me._m1_116.TabIndex = 218
        Me._m1_116.Visible = False
        Me._m1_117.AcceptsReturn = True
        Me._m1_117.BackColor = System.Drawing.SystemColors.Window
        Me._m1_117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_117.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_117.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_117.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_117, CType(117, Short))
        Me._m1_117.Location = New System.Drawing.Point(144, 490)
        Me._m1_117.MaxLength = 0
        Me._m1_117.Name = "_m1_117"
        Me._m1_117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_117.Size = New System.Drawing.Size(128, 44)
        Me._m1_117.TabIndex = 217
        Me._m1_117.Visible = False
        Me._m1_118.AcceptsReturn = True
        Me._m1_118.BackColor = System.Drawing.SystemColors.Window
        Me._m1_118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_118.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_118.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_118.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_118, CType(118, Short))
        Me._m1_118.Location = New System.Drawing.Point(144, 555)
        Me._m1_118.MaxLength = 0
        Me._m1_118.Name = "_m1_118"
        Me._m1_118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_118.Size = New System.Drawing.Size(128, 44)
        Me._m1_118.TabIndex = 216
        Me._m1_118.Visible = False
        Me._m1_119.AcceptsReturn = True
        Me._m1_119.BackColor = System.Drawing.SystemColors.Window
        Me._m1_119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_119.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_119.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_119.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_119, CType(119, Short))
        Me._m1_119.Location = New System.Drawing.Point(144, 617)
        Me._m1_119.MaxLength = 0
        Me._m1_119.Name = "_m1_119"
        Me._m1_119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_119.Size = New System.Drawing.Size(128, 44)
        Me._m1_119.TabIndex = 215
        Me._m1_119.Visible = False
        Me._m1_120.AcceptsReturn = True
        Me._m1_120.BackColor = System.Drawing.SystemColors.Window
        Me._m1_120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_120.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_120.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_120.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_120, CType(120, Short))
        Me._m1_120.Location = New System.Drawing.Point(275, 46)
        Me._m1_120.MaxLength = 0
        Me._m1_120.Name = "_m1_120"
        Me._m1_120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_120.Size = New System.Drawing.Size(120, 44)
        Me._m1_120.TabIndex = 214
        Me._m1_120.Visible = False
        Me._m1_121.AcceptsReturn = True
        Me._m1_121.BackColor = System.Drawing.SystemColors.Window
        Me._m1_121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_121.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_121.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_121.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_121, CType(121, Short))
        Me._m1_121.Location = New System.Drawing.Point(277, 106)
        Me._m1_121.MaxLength = 0
        Me._m1_121.Name = "_m1_121"
        Me._m1_121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_121.Size = New System.Drawing.Size(118, 44)
        Me._m1_121.TabIndex = 213
        Me._m1_121.Visible = False
        Me._m1_122.AcceptsReturn = True
        Me._m1_122.BackColor = System.Drawing.SystemColors.Window
        Me._m1_122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_122.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_122.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_122.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_122, CType(122, Short))
        Me._m1_122.Location = New System.Drawing.Point(277, 171)
        Me._m1_122.MaxLength = 0
        Me._m1_122.Name = "_m1_122"
        Me._m1_122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_122.Size = New System.Drawing.Size(118, 44)
        Me._m1_122.TabIndex = 212
        Me._m1_122.Visible = False
        Me._m1_123.AcceptsReturn = True
        Me._m1_123.BackColor = System.Drawing.SystemColors.Window
        Me._m1_123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_123.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_123.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_123, CType(123, Short))
        Me._m1_123.Location = New System.Drawing.Point(277, 236)
        Me._m1_123.MaxLength = 0
        Me._m1_123.Name = "_m1_123"
        Me._m1_123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_123.Size = New System.Drawing.Size(118, 44)
        Me._m1_123.TabIndex = 211
        Me._m1_123.Visible = False
        Me._m1_124.AcceptsReturn = True
        Me._m1_124.BackColor = System.Drawing.SystemColors.Window
        Me._m1_124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_124.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_124.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_124.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_124, CType(124, Short))
        Me._m1_124.Location = New System.Drawing.Point(277, 298)
        Me._m1_124.MaxLength = 0
        Me._m1_124.Name = "_m1_124"
        Me._m1_124.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_124.Size = New System.Drawing.Size(118, 44)
        Me._m1_124.TabIndex = 210
        Me._m1_124.Visible = False
        Me._m1_125.AcceptsReturn = True
        Me._m1_125.BackColor = System.Drawing.SystemColors.Window
        Me._m1_125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_125.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_125.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_125.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_125, CType(125, Short))
        Me._m1_125.Location = New System.Drawing.Point(277, 365)
        Me._m1_125.MaxLength = 0
        Me._m1_125.Name = "_m1_125"
        Me._m1_125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_125.Size = New System.Drawing.Size(118, 44)
        Me._m1_125.TabIndex = 209
        Me._m1_125.Visible = False
        Me._m1_126.AcceptsReturn = True
        Me._m1_126.BackColor = System.Drawing.SystemColors.Window
        Me._m1_126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_126.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_126.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_126.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_126, CType(126, Short))
        Me._m1_126.Location = New System.Drawing.Point(277, 428)
        Me._m1_126.MaxLength = 0
        Me._m1_126.Name = "_m1_126"
        Me._m1_126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_126.Size = New System.Drawing.Size(118, 44)
        Me._m1_126.TabIndex = 208
        Me._m1_126.Visible = False
        Me._m1_127.AcceptsReturn = True
        Me._m1_127.BackColor = System.Drawing.SystemColors.Window
        Me._m1_127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_127.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_127.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_127.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_127, CType(127, Short))
        Me._m1_127.Location = New System.Drawing.Point(277, 490)
        Me._m1_127.MaxLength = 0
        Me._m1_127.Name = "_m1_127"
        Me._m1_127.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_127.Size = New System.Drawing.Size(118, 44)
        Me._m1_127.TabIndex = 207
        Me._m1_127.Visible = False
        Me._m1_128.AcceptsReturn = True
        Me._m1_128.BackColor = System.Drawing.SystemColors.Window
        Me._m1_128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_128.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_128.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_128.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_128, CType(128, Short))
        Me._m1_128.Location = New System.Drawing.Point(277, 555)
        Me._m1_128.MaxLength = 0
        Me._m1_128.Name = "_m1_128"
        Me._m1_128.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_128.Size = New System.Drawing.Size(118, 44)
        Me._m1_128.TabIndex = 206
        Me._m1_128.Visible = False
        Me._m1_129.AcceptsReturn = True
        Me._m1_129.BackColor = System.Drawing.SystemColors.Window
        Me._m1_129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_129.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_129.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_129.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_129, CType(129, Short))
        Me._m1_129.Location = New System.Drawing.Point(277, 617)
        Me._m1_129.MaxLength = 0
        Me._m1_129.Name = "_m1_129"
        Me._m1_129.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_129.Size = New System.Drawing.Size(118, 44)
        Me._m1_129.TabIndex = 205
        Me._m1_129.Visible = False
        Me._m1_130.AcceptsReturn = True
        Me._m1_130.BackColor = System.Drawing.SystemColors.Window
        Me._m1_130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_130.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_130.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_130.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_130, CType(130, Short))
        Me._m1_130.Location = New System.Drawing.Point(400, 46)
        Me._m1_130.MaxLength = 0
        Me._m1_130.Name = "_m1_130"
        Me._m1_130.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_130.Size = New System.Drawing.Size(115, 44)
        Me._m1_130.TabIndex = 204
        Me._m1_130.Visible = False
        Me._m1_131.AcceptsReturn = True
        Me._m1_131.BackColor = System.Drawing.SystemColors.Window
        Me._m1_131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_131.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_131.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_131.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_131, CType(131, Short))
        Me._m1_131.Location = New System.Drawing.Point(400, 109)
        Me._m1_131.MaxLength = 0
        Me._m1_131.Name = "_m1_131"
        Me._m1_131.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_131.Size = New System.Drawing.Size(115, 44)
        Me._m1_131.TabIndex = 203
        Me._m1_131.Visible = False
        Me._m1_132.AcceptsReturn = True
        Me._m1_132.BackColor = System.Drawing.SystemColors.Window
        Me._m1_132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_132.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_132.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_132.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_132, CType(132, Short))
        Me._m1_132.Location = New System.Drawing.Point(400, 171)
        Me._m1_132.MaxLength = 0
        Me._m1_132.Name = "_m1_132"
        Me._m1_132.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_132.Size = New System.Drawing.Size(115, 44)
        Me._m1_132.TabIndex = 202
        Me._m1_132.Visible = False
        Me._m1_133.AcceptsReturn = True
        Me._m1_133.BackColor = System.Drawing.SystemColors.Window
        Me._m1_133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_133.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_133.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_133.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_133, CType(133, Short))
        Me._m1_133.Location = New System.Drawing.Point(400, 236)
        Me._m1_133.MaxLength = 0
        Me._m1_133.Name = "_m1_133"
        Me._m1_133.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_133.Size = New System.Drawing.Size(115, 44)
        Me._m1_133.TabIndex = 201
        Me._m1_133.Visible = False
        Me._m1_134.AcceptsReturn = True
        Me._m1_134.BackColor = System.Drawing.SystemColors.Window
        Me._m1_134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_134.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_134.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_134.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_134, CType(134, Short))
        Me._m1_134.Location = New System.Drawing.Point(400, 298)
        Me._m1_134.MaxLength = 0
        Me._m1_134.Name = "_m1_134"
        Me._m1_134.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_134.Size = New System.Drawing.Size(115, 44)
        Me._m1_134.TabIndex = 200
        Me._m1_134.Visible = False
        Me._m1_135.AcceptsReturn = True
        Me._m1_135.BackColor = System.Drawing.SystemColors.Window
        Me._m1_135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_135.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_135.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_135.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_135, CType(135, Short))
        Me._m1_135.Location = New System.Drawing.Point(400, 365)
        Me._m1_135.MaxLength = 0
        Me._m1_135.Name = "_m1_135"
        Me._m1_135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_135.Size = New System.Drawing.Size(115, 44)
        Me._m1_135.TabIndex = 199
        Me._m1_135.Visible = False
        Me._m1_136.AcceptsReturn = True
        Me._m1_136.BackColor = System.Drawing.SystemColors.Window
        Me._m1_136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_136.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_136.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_136.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_136, CType(136, Short))
        Me._m1_136.Location = New System.Drawing.Point(400, 428)
        Me._m1_136.MaxLength = 0
        Me._m1_136.Name = "_m1_136"
        Me._m1_136.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_136.Size = New System.Drawing.Size(115, 44)
        Me._m1_136.TabIndex = 198
        Me._m1_136.Visible = False
        Me._m1_137.AcceptsReturn = True
        Me._m1_137.BackColor = System.Drawing.SystemColors.Window
        Me._m1_137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_137.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_137.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_137.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_137, CType(137, Short))
        Me._m1_137.Location = New System.Drawing.Point(400, 490)
        Me._m1_137.MaxLength = 0
        Me._m1_137.Name = "_m1_137"
        Me._m1_137.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_137.Size = New System.Drawing.Size(115, 44)
        Me._m1_137.TabIndex = 197
        Me._m1_137.Visible = False
        Me._m1_138.AcceptsReturn = True
        Me._m1_138.BackColor = System.Drawing.SystemColors.Window
        Me._m1_138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_138.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_138.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_138.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_138, CType(138, Short))
        Me._m1_138.Location = New System.Drawing.Point(400, 555)
        Me._m1_138.MaxLength = 0
        Me._m1_138.Name = "_m1_138"
        Me._m1_138.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_138.Size = New System.Drawing.Size(115, 44)
        Me._m1_138.TabIndex = 196
        Me._m1_138.Visible = False
        Me._m1_139.AcceptsReturn = True
        Me._m1_139.BackColor = System.Drawing.SystemColors.Window
        Me._m1_139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_139.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_139.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_139.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_139, CType(139, Short))
        Me._m1_139.Location = New System.Drawing.Point(400, 617)
        Me._m1_139.MaxLength = 0
        Me._m1_139.Name = "_m1_139"
        Me._m1_139.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_139.Size = New System.Drawing.Size(115, 44)
        Me._m1_139.TabIndex = 195
        Me._m1_139.Visible = False
        Me._m1_140.AcceptsReturn = True
        Me._m1_140.BackColor = System.Drawing.SystemColors.Window
        Me._m1_140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._m1_140.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._m1_140.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._m1_140.ForeColor = System.Drawing.SystemColors.WindowText
        Me.m1.SetIndex(Me._m1_140, CType(140, Short))
        Me._m1_140.Location = New System.Drawing.Point(525, 46)
        Me._m1_140.MaxLength = 0
        Me._m1_140.Name = "_m1_140"
        Me._m1_140.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._m1_140.Size = New System.Drawing.Size(115, 44)
        Me._m1_140.TabIndex = 194
        Me._m1_140.Visible = False
        Me._m1_141.AcceptsReturn = True
    End Sub
End Class
