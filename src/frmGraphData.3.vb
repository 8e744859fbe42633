' Lets the user view and edit the data of the main form's chart PChart1 as a grid, and adjust that
' chart's series and titles. On load, the grid is rebuilt from the chart: row 0 holds the series
' names, and each later row holds the first Y value of every series at one point index. The title
' boxes and the graph list are filled at the same time. Text reaches the grid by drop or paste,
' both handed to MainForm.DefInstance.paste_data, or it is generated from a predefined equation
' through graphvalue. The plot buttons and Add Graph both end in DrawPlotGraph. On the settings
' tab, choosing a series copies its properties into the controls, and the marker, colour and font
' controls write back to the series named in ComboBox1series.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

    Public WithEvents boxGraphOptions As System.Windows.Forms.ComboBox
    Public WithEvents graphdataview As System.Windows.Forms.DataGridView

    Private Sub graphdataview_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles graphdataview.CellMouseClick
        ' RowIndex is -1 for a click on the column header, so header clicks leave the remembered
        ' column unchanged.
        If e.RowIndex = -1 Then Exit Sub
        iselectedcolumn = e.ColumnIndex

    End Sub

    Private Sub graphdataview_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles graphdataview.DragDrop
        ' Only plain string data is accepted; a drop in any other format does nothing.
        If e.Data.GetDataPresent(GetType(System.String)) Then
            Dim str As String = e.Data.GetData(GetType(System.String))

            ' The dropped text itself is passed with mode 1, the same route Paste Rows uses with
            ' the clipboard text.
            MainForm.DefInstance.paste_data(1, str)
        End If
    End Sub

    ''' <summary>
    ''' DragDrop is raised only when this handler leaves an effect other than None, so the test here
    ''' decides where a drop can land.
    ''' </summary>
    Private Sub graphdataview_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles graphdataview.DragOver
        'Get dragged over element
        Dim dgv As DataGridView = CType(sender, DataGridView)

        'Determine point for given mouse position
        Dim relativeMousePosition As System.Drawing.Point = dgv.PointToClient(New System.Drawing.Point(e.X, e.Y))

        'Determine clicked cell location
        Dim hti As DataGridView.HitTestInfo = dgv.HitTest(relativeMousePosition.X, relativeMousePosition.Y)

        If hti.Type = DataGridViewHitTestType.Cell Then
            ' We allow dragging only if Drag-Over element corresponds to a cell
            e.Effect = DragDropEffects.Copy
        Else
            ' Headers, scroll bars and the empty area below the rows refuse the drop.
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' One handler serves the toolbar button, the apply button and the menu item, so all three
    ''' redraw in the same way.
    ''' </summary>
    Private Sub ToolStripbtnplotdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnplotdata.Click, btn_apply_grh.Click, ToolStripMenuItem1plotgraph.Click
        DrawPlotGraph()

    End Sub

    Private Sub ToolStripcleardata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcleardata.Click, ToolStripMenuItem1cleardata.Click
        ' The new Chart is replaced at once by the main form's chart, so every clear below acts on
        ' the chart that is shown.
        Dim mychart As New Chart

        mychart = MainForm.DefInstance.PChart1

        Try
            graphdataview.Columns.Clear()
            graphdataview.Rows.Clear()
            mychart.Series.Clear()
            mychart.Titles.Clear()
            mychart.ChartAreas.Clear()
            arrseriesextra.Clear()
            ' All areas were removed, so one is added back and the next plot has an area to draw
            ' into.
            mychart.ChartAreas.Add("ChartArea1")
        Catch ex As Exception
            ' A failure part way leaves the earlier clears done; the message is reported with the
            ' handler's name.
            programissue(ex.Message.ToString, "ToolStripcleardata_Click")
        End Try

    End Sub

    Private Sub ToolStrippastedata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrippastedata.Click, PasteClipboardDataToolStripMenuItem.Click
        ' Mode 0 with an empty string, unlike the drop and Paste Rows paths, which pass their text
        ' with mode 1.
        MainForm.DefInstance.paste_data(0, "")
    End Sub

    ' The selected cells go to the clipboard as text, which Insert Row(s) or Paste reads back;
    ' without header text, which would read back as an extra first field, and with CR-LF line
    ' ends, as rows come from other programs (Mono joins them with LF only).
    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        Try
            graphdataview.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Converting CR-LF to LF first keeps an existing CR-LF from becoming CR CR LF:
            ' "a\r\nb\nc" becomes "a\nb\nc" and then "a\r\nb\r\nc". With no cell selected there is
            ' no content to copy, and the error is reported below.
            Clipboard.SetText(graphdataview.GetClipboardContent().GetText().Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
        Catch ex As Exception
            programissue(ex.Message.ToString, "CopyToClipboardToolStripMenuItem_Click")
        End Try
    End Sub

    ' The clipboard text is added to the grid as rows (mode 1 of paste_data, as a drop is).
    Private Sub PasteRowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteRowsToolStripMenuItem.Click
        MainForm.DefInstance.paste_data(1, Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' The predefined graphs in boxGraphOptions order (0 is "&lt;Select Graph&gt;"); A to F are nNum1 to nNum6.
    ''' </summary>
    Private ReadOnly graphequations() As String = {"", "y = A|Bx + C| + D", "y = Ax + B", "y = Ax^3 + Bx^2 + Cx + D",
        "y = A cos(Bx + C) + D", "y = A sin(Bx + C) + D", "y = Ax^2 + Bx + C", "y = A e^(Bx) + C", "y = A sqrt(Bx + C) + D",
        "y = -A sqrt(Bx + C) + D", "y = A ln(Bx + C) + D", "y = A log10(Bx + C) + D", "y = Ax^B + C",
        "y = A sqrt(Bx^2 + Cx + D) + E", "y = A sinh(Bx + C) + D", "y = A cosh(Bx + C) + D"}

    Private Sub boxGraphOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxGraphOptions.SelectedIndexChanged
        ' The index must stay aligned with the items added in the Load handler; a new graph needs
        ' an item there, an entry here and a case in graphvalue.
        lbgrapheq.Text = graphequations(boxGraphOptions.SelectedIndex)
    End Sub

    ''' <summary>y of predefined graph igraph at x, with A to E from nNum1 to nNum5 (NaN where it is not defined).</summary>
    Function graphvalue(ByVal igraph As Integer, ByVal x As Double) As Double
        ' A to E are read from the up-down controls on each call, so a change to them shows on the
        ' next Add Graph.
        Dim a As Double = nNum1.Value, b As Double = nNum2.Value, c As Double = nNum3.Value
        Dim d As Double = nNum4.Value, f As Double = nNum5.Value
        Select Case igraph
            Case 1 : Return a * Math.Abs(b * x + c) + d
            ' For example, with A = 2 and B = 1 at x = 3 this gives 2 * 3 + 1 = 7.
            Case 2 : Return a * x + b
            Case 3 : Return a * x ^ 3 + b * x ^ 2 + c * x + d
            Case 4 : Return a * Math.Cos(b * x + c) + d
            Case 5 : Return a * Math.Sin(b * x + c) + d
            Case 6 : Return a * x ^ 2 + b * x + c
            Case 7 : Return a * Math.Exp(b * x) + c
            ' Math.Sqrt of a negative argument gives NaN, so the x range where Bx + C < 0 yields
            ' no points.
            Case 8 : Return a * Math.Sqrt(b * x + c) + d
            Case 9 : Return -a * Math.Sqrt(b * x + c) + d
            ' Math.Log gives NaN for a negative argument and negative infinity for zero; the
            ' caller skips both.
            Case 10 : Return a * Math.Log(b * x + c) + d
            Case 11 : Return a * Math.Log10(b * x + c) + d
            ' A negative x with a fractional B, for example (-8) ^ 0.5, gives NaN.
            Case 12 : Return a * x ^ b + c
            Case 13 : Return a * Math.Sqrt(b * x ^ 2 + c * x + d) + f
            Case 14 : Return a * Math.Sinh(b * x + c) + d
            Case 15 : Return a * Math.Cosh(b * x + c) + d
        End Select
        ' Index 0, "<Select Graph>", and any index without a case end here.
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Adds the chosen graph to the grid, x from minxaxis to maxxaxis by numstep in column 0 and y in a new
    ''' column named after the graph (x left empty where y is not defined), then plots the grid with x values.
    ''' </summary>
    Private Sub btnaddgraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddgraph.Click
        Dim icol As Integer, irow As Integer = 0, y As Double
        Try
            ' Nothing is added while no graph is chosen, or for a step of zero or less, which
            ' could not advance the loop.
            If boxGraphOptions.SelectedIndex < 1 Or numstep.Value <= 0 Then Exit Sub
            ' The clear handler empties the grid columns, so the next line puts the x column back.
            If chkcleargraphdata.Checked Then ToolStripcleardata_Click(sender, e)
            If graphdataview.Columns.Count = 0 Then graphdataview.Columns.Add("x", "x")
            ' Columns.Add returns the new column's index, which the y values are written to.
            icol = graphdataview.Columns.Add(boxGraphOptions.Text, boxGraphOptions.Text)
            ' With legend data on, row 0 holds the series names.
            If CheckBoxlegenddata.Checked Then
                ' On an empty grid, row 0 is the new-entry row, so a real row with "x" in column 0
                ' is made to carry the names.
                If graphdataview.Rows(0).IsNewRow Then graphdataview.Rows.Add("x")
                graphdataview.Item(icol, 0).Value = boxGraphOptions.Text
                irow = 1
            End If
            ' A Decimal counter steps exactly; from 0 to 1 by 0.1 it gives 11 values, 0, 0.1 and
            ' so on up to 1, with no rounding drift that could drop the last value.
            For x As Decimal = minxaxis.Value To maxxaxis.Value Step numstep.Value
                y = graphvalue(boxGraphOptions.SelectedIndex, x)
                ' Rows that already exist are reused by position, so this graph shares rows with
                ' earlier columns; a row is appended only on reaching the new-entry row.
                If graphdataview.Rows(irow).IsNewRow Then graphdataview.Rows.Add()
                ' Or evaluates both tests; a NaN or infinite y leaves the whole row's x and y
                ' cells empty.
                If Not (Double.IsNaN(y) Or Double.IsInfinity(y)) Then
                    ' Column 0 is rewritten on each row this graph reaches, so rows line up with
                    ' earlier columns by position rather than by x.
                    graphdataview.Item(0, irow).Value = x
                    graphdataview.Item(icol, irow).Value = y
                End If
                ' irow advances even for a skipped point, so row n always holds the nth step.
                irow += 1
            Next
            ' Turned on before drawing so the plot reads column 0 as x.
            CheckBox1graphxvalues.Checked = True
            DrawPlotGraph()
        Catch ex As Exception
            programissue(ex.Message.ToString, "btnaddgraph_Click")
        End Try
    End Sub

    Private Sub frmGraphData_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim j As Integer, k As Integer = 0
        Dim myChart As New Chart
        Dim iseries As Integer = 0
        Dim resultArr(), resultarr2() As String
        Dim headings As String = "", myLine As String = ""
        Try
            j = 0
            ' The new Chart is replaced by the main form's chart, the one this form edits.
            myChart = MainForm.DefInstance.PChart1
            ' Headers are hidden because row 0 holds the series names as ordinary cells.
            graphdataview.ColumnHeadersVisible = False
            ' With no series, the grid is left as it is.
            If myChart.Series.Count > 0 Then
                graphdataview.Columns.Clear()
                graphdataview.Rows.Clear()
                For j = 0 To myChart.Series.Count - 1
                    graphdataview.Columns.Add(myChart.Series(j).Name.ToString, myChart.Series(j).Name.ToString)
                    headings &= "," & myChart.Series(j).Name.ToString
                Next
                ' For series x and y1 the string is ",x,y1"; trimming the leading comma gives
                ' "x,y1", which splits into {"x", "y1"}.
                headings = headings.Trim(" ")
                headings = headings.Trim(",")
                resultArr = headings.Split(",")

                ' Row 0 of the grid is the row of series names.
                graphdataview.Rows.Add(resultArr)
                headings = ""
                ' Rows come from series 0's point count; a series with fewer points is written
                ' as 0 for each point it lacks.
                For k = 0 To myChart.Series(0).Points.Count - 1
                    For j = 0 To myChart.Series.Count - 1
                        ' Only the first Y value of each point is shown, and an empty or missing
                        ' point is written as 0.
                        If k < myChart.Series(j).Points.Count AndAlso Not myChart.Series(j).Points(k).IsEmpty Then
                            myLine = myLine & "," & myChart.Series(j).Points(k).YValues(0).ToString
                        Else
                            myLine = myLine + ",0"
                        End If
                    Next
                    ' For values 1.5 and 0 the line is ",1.5,0", which trims to "1.5,0" and
                    ' becomes one grid row.
                    myLine = myLine.Trim(" ")
                    myLine = myLine.Trim(",")
                    resultarr2 = myLine.Split(",")
                    graphdataview.Rows.Add(resultarr2)
                    myLine = ""
                Next

            End If

            ' Titles are read only when the first title is named "top"; left, right and bottom are
            ' then looked up by name.
            If myChart.Titles.Count > 0 AndAlso myChart.Titles(0).Name = "top" Then
                bonload = True
                txtboxgraphtitle.Text = myChart.Titles("top").Text.ToString
                LinkLabel4topcolour.LinkColor = myChart.Titles("top").ForeColor
                LinkLabel8topfont.Font = myChart.Titles("top").Font
                txtboxgraphtitleleft.Text = myChart.Titles("left").Text.ToString
                LinkLabel3leftcolor.LinkColor = myChart.Titles("left").ForeColor
                LinkLabel7leftfont.Font = myChart.Titles("left").Font
                txtboxgraphtitleright.Text = myChart.Titles("right").Text.ToString
                LinkLabel2rightcolour.LinkColor = myChart.Titles("right").ForeColor
                LinkLabel6rightfont.Font = myChart.Titles("right").Font
                txtboxgraphtitlebottom.Text = myChart.Titles("bottom").Text.ToString
                LinkLabel1bottomcolour.LinkColor = myChart.Titles("bottom").ForeColor
                LinkLabel5bottomfont.Font = myChart.Titles("bottom").Font
                bonload = False
            End If
            If My.Settings.plot3d = True Then


            End If
            ' The order here must match graphequations and the cases in graphvalue, for example
            ' item 1, Absolute, is case 1.
            boxGraphOptions.Items.Add("<Select Graph>")
            boxGraphOptions.Items.Add("Absolute")
            boxGraphOptions.Items.Add("Line")
            boxGraphOptions.Items.Add("Cubic")
            boxGraphOptions.Items.Add("Cosine")
            boxGraphOptions.Items.Add("Sine")
            boxGraphOptions.Items.Add("parabola")
            boxGraphOptions.Items.Add("Exponential")
            boxGraphOptions.Items.Add("Square Root (positive)")
            boxGraphOptions.Items.Add("Square Root (negative)")
            boxGraphOptions.Items.Add("Log Natural")
            boxGraphOptions.Items.Add("Log Base 10")
            boxGraphOptions.Items.Add("Power")
            boxGraphOptions.Items.Add("Square Root")
            boxGraphOptions.Items.Add("sinh(x)")
            boxGraphOptions.Items.Add("cosh(x)")
            boxGraphOptions.SelectedIndex = 0
            ' When the x-values setting is on, series 0 is hidden, since it then serves as the x
            ' values rather than a plotted line.
            If My.Settings.gphxvalues = True Then
                CheckBox1graphxvalues.Checked = True
                If myChart.Series.Count > 0 Then myChart.Series(0).Enabled = False
            Else
                CheckBox1graphxvalues.Checked = False
                If myChart.Series.Count > 0 Then myChart.Series(0).Enabled = True
            End If

        Catch ex As Exception
            ' Exceptions whose message contains "Index was out of range" are dropped silently; all
            ' others are reported.
            If ex.Message.ToString.Contains("Index was out of range") Then

            Else
                programissue(ex.Message.ToString, "Graphsdata_load")
            End If
        End Try

    End Sub

    Private Sub tabgraphsettings_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tabgraphsettings.SelectedIndexChanged

        Try
            Dim i As Integer = 0
            Dim mychart As New Chart
            mychart = MainForm.DefInstance.PChart1
            ' Only the graph settings tab does any work; its lists are rebuilt each time that tab
            ' is selected.
            Select Case tabgraphsettings.SelectedTab.Name.ToString.ToLower
                Case "tabpagegraphsettings"
                    ComboBox1series.Items.Clear()
                    For i = 0 To MainForm.DefInstance.PChart1.Series.Count - 1
                        ComboBox1series.Items.Add(mychart.Series(i).Name.ToString)
                    Next
                    cmdmarkerstyle.Items.Clear()
                    ' These texts are the MarkerStyle enum names, which the series handler
                    ' compares with MarkerStyle.ToString and the marker handler maps back.
                    cmdmarkerstyle.Items.Add("Circle")
                    cmdmarkerstyle.Items.Add("Cross")
                    cmdmarkerstyle.Items.Add("Diamond")
                    cmdmarkerstyle.Items.Add("None")
                    cmdmarkerstyle.Items.Add("Square")
                    cmdmarkerstyle.Items.Add("Star10")
                    cmdmarkerstyle.Items.Add("Star4")
                    cmdmarkerstyle.Items.Add("Star5")
                    cmdmarkerstyle.Items.Add("Star6")
                    cmdmarkerstyle.Items.Add("Triangle")
                    If ComboBox1series.Items.Count > 0 Then
                        ' Setting the index raises ComboBox1series_SelectedIndexChanged, which
                        ' reads the marker style list; that list is filled before this line.
                        ComboBox1series.SelectedIndex = 0
                    End If

            End Select

        Catch ex As Exception
            ' Every exception is dropped here, whether or not the message matches.
            If ex.Message.ToString.Contains("Index was out of range") Then

            End If
        End Try


    End Sub

    Private Sub ComboBox1series_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox1series.SelectedIndexChanged
        Dim tempseries As String
        Try

            tempseries = ComboBox1series.Text.ToString
            Dim mychart As New Chart

            Dim i As Integer = 0
            mychart = MainForm.DefInstance.PChart1
            ' The series is looked up by the combo text; an unknown name throws, and the empty
            ' Catch leaves the remaining controls unchanged.
            TextBox1xaxistb.Text = mychart.Series(tempseries).AxisLabel.ToString
            ' An up-down control throws if the series value is outside its Minimum to Maximum,
            ' which stops the copying at that point.
            numborderwidth.Value = mychart.Series(tempseries).BorderWidth
            nummarkerstep.Value = mychart.Series(tempseries).MarkerStep
            ' The loop does not stop at a match. With no match, the style box keeps its selection.
            ' A match raises cmdmarkerstyle_SelectedIndexChanged, which writes the same style
            ' back.
            For i = 0 To cmdmarkerstyle.Items.Count - 1
                If cmdmarkerstyle.Items(i).ToString = mychart.Series(tempseries).MarkerStyle.ToString Then
                    cmdmarkerstyle.SelectedIndex = (i)
                End If
            Next
            llpointcolor.BackColor = mychart.Series(tempseries).Color
            llmarkerbordercolor.BackColor = mychart.Series(tempseries).BorderColor
            llpointfont.Font = mychart.Series(tempseries).Font

            llmarkerbordercolor.BackColor = mychart.Series(tempseries).MarkerBorderColor
            nummarkersize.Value = mychart.Series(tempseries).MarkerSize
            llmarkerpointcolour.BackColor = mychart.Series(tempseries).MarkerColor
            ' checkextradata flag 0 drives the 3D box and flag 1 drives the new chart area box.
            If checkextradata(tempseries, 0) = True Then
                chkgraph3d.Checked = True
            Else
                chkgraph3d.Checked = False
            End If
            If checkextradata(tempseries, 1) = True Then
                chknewchartarea.Checked = True
            Else
                chknewchartarea.Checked = False
            End If
            Exit Sub


        Catch ex As Exception
        End Try

    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llpointcolor.LinkClicked
        Try
            Dim tc As New Chart
            tc = MainForm.DefInstance.PChart1
            ' The main form's colour dialog is shared; the chart changes only when the dialog is
            ' not cancelled.
            If MainForm.DefInstance.ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                llpointcolor.BackColor = MainForm.DefInstance.ColorDialog1.Color
                ' With no series chosen, the empty name fails the lookup and the change is
                ' silently dropped.
                tc.Series(ComboBox1series.Text).Color = MainForm.DefInstance.ColorDialog1.Color
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Also raised when a series is chosen, as ComboBox1series_SelectedIndexChanged sets the index.
    ''' </summary>
    Private Sub cmdmarkerstyle_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmdmarkerstyle.SelectedIndexChanged
        Try
            Dim mychart As New Chart
            mychart = MainForm.DefInstance.PChart1
            ' Any text outside the ten listed names leaves the style unchanged.
            Select Case cmdmarkerstyle.Text.ToString
                Case "Circle"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle

                Case "Cross"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross

                Case "Diamond"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond

                Case "None"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.None

                Case "Square"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Square

                Case "Star10"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Star10

                Case "Star4"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Star4

                Case "Star5"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Star5

                Case "Star6"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Star6

                Case "Triangle"
                    mychart.Series(ComboBox1series.Text).MarkerStyle = DataVisualization.Charting.MarkerStyle.Triangle

            End Select
        Catch ex As Exception
        End Try

    End Sub

    Private Sub llpointfont_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llpointfont.LinkClicked
        Try
            Dim tc As New Chart
            tc = MainForm.DefInstance.PChart1
            ' As with the colour link, a cancelled dialog leaves both the label and the series
            ' unchanged.
            If MainForm.DefInstance.FontDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                llpointfont.Font = MainForm.DefInstance.FontDialog1.Font
                tc.Series(ComboBox1series.Text).Font = MainForm.DefInstance.FontDialog1.Font
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
