Option Strict Off
Option Explicit On
''' <summary>
''' Details of the graph point that was double-clicked.
''' </summary>
Public Class frmgraphdisplay
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbgraphpoint As System.Windows.Forms.Label
    Friend WithEvents btnclosegraphdisplay As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lbgraphpoint = New System.Windows.Forms.Label()
        Me.btnclosegraphdisplay = New System.Windows.Forms.Button()
        Me.lbgraphpoint.Location = New System.Drawing.Point(12, 12)
        Me.lbgraphpoint.Name = "lbgraphpoint"
        Me.lbgraphpoint.Size = New System.Drawing.Size(360, 80)
        Me.btnclosegraphdisplay.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnclosegraphdisplay.Location = New System.Drawing.Point(297, 100)
        Me.btnclosegraphdisplay.Name = "btnclosegraphdisplay"
        Me.btnclosegraphdisplay.Text = "Close"
        Me.AcceptButton = Me.btnclosegraphdisplay
        Me.ClientSize = New System.Drawing.Size(384, 135)
        Me.Controls.Add(Me.lbgraphpoint)
        Me.Controls.Add(Me.btnclosegraphdisplay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmgraphdisplay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Graph Point"
    End Sub

    ' The point is the one MainForm stored in modpchart before ShowDialog; the form is shown
    ' again for each double-click, so the text is set each time it becomes visible.
    Private Sub frmgraphdisplay_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        lbgraphpoint.Text = "Graph Area : " & strgraphchartname & vbNewLine & "Graph Series : " & strgraphseriesname & vbNewLine &
            "Point Index : " & igraphptindexselected & vbNewLine & "Graph Point : X = " & xgraphxvaluept & "   Y = " & ygraphxvaluept
    End Sub
End Class
