<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bvisc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _md_6 As System.Windows.Forms.TextBox
    Public WithEvents _md_5 As System.Windows.Forms.TextBox
    Public WithEvents bvexit As System.Windows.Forms.Button
    Public WithEvents _md_4 As System.Windows.Forms.TextBox
    Public WithEvents _md_3 As System.Windows.Forms.TextBox
    Public WithEvents bvcal As System.Windows.Forms.Button
    Public WithEvents _md_2 As System.Windows.Forms.TextBox
    Public WithEvents _md_1 As System.Windows.Forms.TextBox
    Public WithEvents _md_0 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _bvans_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bvisc))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._md_6 = New System.Windows.Forms.TextBox()
        Me._md_5 = New System.Windows.Forms.TextBox()
        Me.bvexit = New System.Windows.Forms.Button()
        Me._md_4 = New System.Windows.Forms.TextBox()
        Me._md_3 = New System.Windows.Forms.TextBox()
        Me.bvcal = New System.Windows.Forms.Button()
        Me._md_2 = New System.Windows.Forms.TextBox()
        Me._md_1 = New System.Windows.Forms.TextBox()
        Me._md_0 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._bvans_6 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_md_6
        '
        Me._md_6.AcceptsReturn = True
        Me._md_6.BackColor = System.Drawing.SystemColors.Window
        Me._md_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._md_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._md_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._md_6.Location = New System.Drawing.Point(1415, 150)
        Me._md_6.MaxLength = 0
        Me._md_6.Name = "_md_6"
        Me._md_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._md_6.Size = New System.Drawing.Size(131, 44)
        Me._md_6.TabIndex = 1
        '
        '_md_5
        '
        Me._md_5.AcceptsReturn = True
        Me._md_5.BackColor = System.Drawing.SystemColors.Window
        Me._md_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._md_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._md_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._md_5.Location = New System.Drawing.Point(1415, 39)
        Me._md_5.MaxLength = 0
        Me._md_5.Name = "_md_5"
        Me._md_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._md_5.Size = New System.Drawing.Size(131, 44)
        Me._md_5.TabIndex = 0
        '
        'bvexit
        '
        Me.bvexit.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bvexit.Cursor = System.Windows.Forms.Cursors.Default
        Me.bvexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bvexit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bvexit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bvexit.Location = New System.Drawing.Point(889, 969)
        Me.bvexit.Name = "bvexit"
        Me.bvexit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bvexit.Size = New System.Drawing.Size(224, 70)
        Me.bvexit.TabIndex = 8
        Me.bvexit.Text = "e&xit"
        Me.bvexit.UseVisualStyleBackColor = False
        '
        '_md_4
        '
        Me._md_4.AcceptsReturn = True
        Me._md_4.BackColor = System.Drawing.SystemColors.Window
        Me._md_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._md_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._md_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._md_4.Location = New System.Drawing.Point(1415, 738)
        Me._md_4.MaxLength = 0
        Me._md_4.Name = "_md_4"
        Me._md_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._md_4.Size = New System.Drawing.Size(131, 44)
        Me._md_4.TabIndex = 6
        '
        '_md_3
        '
        Me._md_3.AcceptsReturn = True
        Me._md_3.BackColor = System.Drawing.SystemColors.Window
        Me._md_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._md_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._md_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._md_3.Location = New System.Drawing.Point(1415, 622)
        Me._md_3.MaxLength = 0
        Me._md_3.Name = "_md_3"
        Me._md_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._md_3.Size = New System.Drawing.Size(126, 44)
        Me._md_3.TabIndex = 5
        '
        'bvcal
        '
        Me.bvcal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bvcal.Cursor = System.Windows.Forms.Cursors.Default
        Me.bvcal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bvcal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bvcal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bvcal.Location = New System.Drawing.Point(616, 969)
        Me.bvcal.Name = "bvcal"
        Me.bvcal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bvcal.Size = New System.Drawing.Size(219, 69)
        Me.bvcal.TabIndex = 7
        Me.bvcal.Text = "&Calculate"
        Me.bvcal.UseVisualStyleBackColor = False
        Me.bvcal.Visible = False
        '
        '_md_2
        '
        Me._md_2.AcceptsReturn = True
        Me._md_2.BackColor = System.Drawing.SystemColors.Window
        Me._md_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._md_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._md_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._md_2.Location = New System.Drawing.Point(1415, 499)
        Me._md_2.MaxLength = 0
        Me._md_2.Name = "_md_2"
        Me._md_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._md_2.Size = New System.Drawing.Size(126, 44)
        Me._md_2.TabIndex = 4
        '
        '_md_1
        '
        Me._md_1.AcceptsReturn = True
        Me._md_1.BackColor = System.Drawing.SystemColors.Window
        Me._md_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._md_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._md_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._md_1.Location = New System.Drawing.Point(1415, 384)
        Me._md_1.MaxLength = 0
        Me._md_1.Name = "_md_1"
        Me._md_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._md_1.Size = New System.Drawing.Size(131, 44)
        Me._md_1.TabIndex = 3
        '
        '_md_0
        '
        Me._md_0.AcceptsReturn = True
        Me._md_0.BackColor = System.Drawing.SystemColors.Window
        Me._md_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._md_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._md_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._md_0.Location = New System.Drawing.Point(1415, 275)
        Me._md_0.MaxLength = 0
        Me._md_0.Name = "_md_0"
        Me._md_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._md_0.Size = New System.Drawing.Size(131, 44)
        Me._md_0.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(8, 874)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(536, 150)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "3. Calculations occur and displayed on number entry."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(8, 634)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(590, 182)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "2.  Enter the Contribution values, Calculated from the Viscosity program, of each" & _
            " component."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(19, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(487, 303)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "1.   Enter the Mole Fraction, Molecular Weight of each component in the mixture. " & _
            "Enter the Mixture Density."
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(698, 150)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(657, 69)
        Me._Label1_8.TabIndex = 17
        Me._Label1_8.Text = "Mol. Fraction component  2"
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(701, 34)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(656, 69)
        Me._Label1_7.TabIndex = 16
        Me._Label1_7.Text = "Mol. Fraction component  1"
        '
        '_bvans_6
        '
        Me._bvans_6.BackColor = System.Drawing.SystemColors.Window
        Me._bvans_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._bvans_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._bvans_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._bvans_6.Location = New System.Drawing.Point(998, 860)
        Me._bvans_6.Name = "_bvans_6"
        Me._bvans_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._bvans_6.Size = New System.Drawing.Size(565, 70)
        Me._bvans_6.TabIndex = 15
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.Color.Red
        Me._Label1_5.Location = New System.Drawing.Point(620, 864)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(325, 83)
        Me._Label1_5.TabIndex = 14
        Me._Label1_5.Text = "Mixture Viscosity :-"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(704, 730)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(685, 95)
        Me._Label1_4.TabIndex = 13
        Me._Label1_4.Text = "Contribution value,component 2"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(704, 612)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(685, 93)
        Me._Label1_3.TabIndex = 12
        Me._Label1_3.Text = "Contribution value, component 1"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(704, 496)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(685, 79)
        Me._Label1_2.TabIndex = 11
        Me._Label1_2.Text = "Mixture Density"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(701, 367)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(683, 83)
        Me._Label1_1.TabIndex = 10
        Me._Label1_1.Text = "Molecular Weight Component 2"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(693, 270)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(683, 78)
        Me._Label1_0.TabIndex = 9
        Me._Label1_0.Text = "Molecular Weight Component 1"
        '
        'bvisc
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(16, 37)
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1678, 1050)
        Me.Controls.Add(Me._md_6)
        Me.Controls.Add(Me._md_5)
        Me.Controls.Add(Me.bvexit)
        Me.Controls.Add(Me._md_4)
        Me.Controls.Add(Me._md_3)
        Me.Controls.Add(Me.bvcal)
        Me.Controls.Add(Me._md_2)
        Me.Controls.Add(Me._md_1)
        Me.Controls.Add(Me._md_0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me._bvans_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(89, 150)
        Me.MinimizeBox = False
        Me.Name = "bvisc"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Binary Mixtures"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
