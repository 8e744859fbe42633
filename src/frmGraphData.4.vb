' Event handlers that restyle and fill the chart MainForm.DefInstance.PChart1 from this form.
' Marker, border and axis-label controls write straight into the series named in ComboBox1series,
' and leave the chart as it was when no series has that name. The four title boxes and the colour
' and font link labels all call setgraphtitles. It rebuilds every title from the labels' current
' LinkColor and Font, so those labels hold the title styling between calls. DrawPlotGraph turns
' the columns of graphdataview into series, reading My.Settings.gphxvalues and the per-series
' flags that chkgraph3d and chknewchartarea store in arrseriesextra and checkextradata reads back.
' The row and column tools edit the grid, which DrawPlotGraph reads on its next call.
Partial Public Class frmGraphData
    Inherits System.Windows.Forms.Form

    Private Sub llmarkerbordercolor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llmarkerbordercolor.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        ' Cancel leaves both the label and the series untouched. Otherwise the label's BackColor
        ' shows the chosen colour even when no series matches the combo text.
        If MainForm.DefInstance.ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            llmarkerbordercolor.BackColor = MainForm.DefInstance.ColorDialog1.Color
            ' IsUniqueName returns False only for a name already in use, so the colour reaches the
            ' chart only when a series with the combo's text exists.
            If pchart4.Series.IsUniqueName(ComboBox1series.Text) = False Then
                pchart4.Series(ComboBox1series.Text).MarkerBorderColor = MainForm.DefInstance.ColorDialog1.Color
            End If
        End If
    End Sub

    Private Sub llmarkerpointcolour_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llmarkerpointcolour.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If MainForm.DefInstance.ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            llmarkerpointcolour.BackColor = MainForm.DefInstance.ColorDialog1.Color
            If pchart4.Series.IsUniqueName(ComboBox1series.Text) = False Then
                ' MarkerColor fills the marker, while the handler above sets the outline through
                ' MarkerBorderColor. The same IsUniqueName guard means an unmatched name changes
                ' only the label.
                pchart4.Series(ComboBox1series.Text).MarkerColor = MainForm.DefInstance.ColorDialog1.Color
            End If
        End If

    End Sub

    Private Sub nummarkersize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nummarkersize.ValueChanged
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If pchart4.Series.IsUniqueName(ComboBox1series.Text) = False Then
            ' NumericUpDown.Value is a Decimal, and Convert.ToInt32 rounds halves to even, so 2.5
            ' becomes 2 and 3.5 becomes 4. This handler guards the lookup with IsUniqueName
            ' instead of a Try.
            pchart4.Series(ComboBox1series.Text).MarkerSize = Convert.ToInt32(nummarkersize.Value)
        End If
    End Sub

    Private Sub nummarkerstep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nummarkerstep.ValueChanged
        Dim pchart4 As New DataVisualization.Charting.Chart
        Try
            ' An empty combo text skips the lookup. If the lookup or the assignment throws, the
            ' Catch swallows it and the series keeps its old value.
            If ComboBox1series.Text <> "" Then
                pchart4 = MainForm.DefInstance.PChart1
                pchart4.Series(ComboBox1series.Text).MarkerStep = Convert.ToInt32(nummarkerstep.Value)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub nummarkerborderwidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nummarkerborderwidth.ValueChanged
        Dim pchart4 As New DataVisualization.Charting.Chart
        Try
            If ComboBox1series.Text <> "" Then
                pchart4 = MainForm.DefInstance.PChart1
                ' MarkerBorderWidth is the outline of each marker. It is separate from the series'
                ' own BorderWidth, which numborderwidth sets below.
                pchart4.Series(ComboBox1series.Text).MarkerBorderWidth = Convert.ToInt32(nummarkerborderwidth.Value)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numborderwidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numborderwidth.ValueChanged
        Dim pchart4 As New DataVisualization.Charting.Chart
        Try
            If ComboBox1series.Text <> "" Then
                pchart4 = MainForm.DefInstance.PChart1
                ' BorderWidth is the width of the series' own line or border, apart from the
                ' markers.
                pchart4.Series(ComboBox1series.Text).BorderWidth = Convert.ToInt32(numborderwidth.Value)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1xaxistb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1xaxistb.TextChanged
        Dim pchart4 As New DataVisualization.Charting.Chart
        Try
            If ComboBox1series.Text <> "" Then
                pchart4 = MainForm.DefInstance.PChart1
                ' TextChanged fires on every keystroke, so the series' AxisLabel follows the box
                ' character by character.
                pchart4.Series(ComboBox1series.Text).AxisLabel = TextBox1xaxistb.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtboxgraphtitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxgraphtitle.TextChanged
        Try
            ' While bonload is True, title text changes leave the chart alone. Once it is False,
            ' every edit rebuilds all four titles, not only the one edited.
            If bonload = False Then
                setgraphtitles()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds all four titles from scratch. If anything throws part way, the chart keeps only the
    ''' titles added before the failure. Each title is renamed right after Add so the lines below
    ''' can look it up by its side. Colours come from the colour labels' LinkColor, and fonts come
    ''' from the font labels' Font.
    ''' </summary>
    Sub setgraphtitles()
        Dim pchart4 As New DataVisualization.Charting.Chart
        Try
            pchart4 = MainForm.DefInstance.PChart1
            ' Clearing first means each call starts from an empty collection, so the names top,
            ' left, right and bottom are free to be used again and repeated calls never pile up
            ' titles.
            pchart4.Titles.Clear()
            pchart4.Titles.Add(0).Name = "top"
            pchart4.Titles("top").Text = txtboxgraphtitle.Text.ToString
            pchart4.Titles("top").Docking = DataVisualization.Charting.Docking.Top
            ' The colour handlers below store their choice in LinkColor, so this line picks up the
            ' latest colour for this side.
            pchart4.Titles("top").ForeColor = LinkLabel4topcolour.LinkColor
            ' The font handlers store their choice in the label's own Font, so the title takes
            ' whatever font the label is drawn in.
            pchart4.Titles("top").Font = LinkLabel8topfont.Font

            pchart4.Titles.Add(1).Name = "left"
            pchart4.Titles("left").Text = txtboxgraphtitleleft.Text.ToString
            pchart4.Titles("left").Docking = DataVisualization.Charting.Docking.Left
            pchart4.Titles("left").ForeColor = LinkLabel3leftcolor.LinkColor
            pchart4.Titles("left").Font = LinkLabel7leftfont.Font


            pchart4.Titles.Add(2).Name = "right"
            pchart4.Titles("right").Text = txtboxgraphtitleright.Text.ToString
            pchart4.Titles("right").Docking = DataVisualization.Charting.Docking.Right
            pchart4.Titles("right").ForeColor = LinkLabel2rightcolour.LinkColor
            pchart4.Titles("right").Font = LinkLabel6rightfont.Font

            pchart4.Titles.Add(3).Name = "bottom"
            pchart4.Titles("bottom").Text = txtboxgraphtitlebottom.Text.ToString
            pchart4.Titles("bottom").Docking = DataVisualization.Charting.Docking.Bottom
            pchart4.Titles("bottom").ForeColor = LinkLabel1bottomcolour.LinkColor
            pchart4.Titles("bottom").Font = LinkLabel5bottomfont.Font
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtboxgraphtitleleft_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxgraphtitleleft.TextChanged
        Try
            If bonload = False Then
                setgraphtitles()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtboxgraphtitleright_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxgraphtitleright.TextChanged
        Try
            If bonload = False Then
                setgraphtitles()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtboxgraphtitlebottom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxgraphtitlebottom.TextChanged
        Try
            If bonload = False Then
                setgraphtitles()
            End If
        Catch ex As Exception
            ' Errors here are passed to programissue with this handler's name, while the other
            ' three title boxes drop theirs.
            programissue(ex.Message.ToString, "txtboxgraphtitlebottom_TextChanged")
        End Try
    End Sub

    Private Sub LinkLabel4topcolour_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4topcolour.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        Try
            If MainForm.DefInstance.ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                ' LinkColor is where the chosen colour is kept. setgraphtitles reads it back, so
                ' the top title takes the new colour and each other title is rebuilt with its own
                ' stored colour. This handler ignores bonload.
                LinkLabel4topcolour.LinkColor = MainForm.DefInstance.ColorDialog1.Color
                setgraphtitles()
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "LinkLabel4topcolour_LinkClicked")
        End Try
    End Sub

    Private Sub LinkLabel3leftcolor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3leftcolor.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        Try
            If MainForm.DefInstance.ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                ' Same storage as the top colour: the left label's LinkColor is the only place the
                ' left title's colour lives between rebuilds.
                LinkLabel3leftcolor.LinkColor = MainForm.DefInstance.ColorDialog1.Color
                setgraphtitles()
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "LinkLabel3leftcolor_LinkClicked")
        End Try
    End Sub

    Private Sub LinkLabel2rightcolour_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2rightcolour.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If MainForm.DefInstance.ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' This handler has no Try. setgraphtitles still catches its own failures.
            LinkLabel2rightcolour.LinkColor = MainForm.DefInstance.ColorDialog1.Color
            setgraphtitles()
        End If
    End Sub

    Private Sub LinkLabel1bottomcolour_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1bottomcolour.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If MainForm.DefInstance.ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            LinkLabel1bottomcolour.LinkColor = MainForm.DefInstance.ColorDialog1.Color
            setgraphtitles()
        End If
    End Sub

    Private Sub LinkLabel8topfont_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8topfont.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If MainForm.DefInstance.FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' Setting the label's Font both shows the choice on the label and stores it for
            ' setgraphtitles. Cancel keeps the old font.
            LinkLabel8topfont.Font = MainForm.DefInstance.FontDialog1.Font
            setgraphtitles()
        End If
    End Sub

    Private Sub LinkLabel7leftfont_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7leftfont.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If MainForm.DefInstance.FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' Each font label keeps its own font, so changing the left title never alters the
            ' others.
            LinkLabel7leftfont.Font = MainForm.DefInstance.FontDialog1.Font
            setgraphtitles()
        End If
    End Sub

    Private Sub LinkLabel6rightfont_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6rightfont.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If MainForm.DefInstance.FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            LinkLabel6rightfont.Font = MainForm.DefInstance.FontDialog1.Font
            setgraphtitles()
        End If
    End Sub

    Private Sub LinkLabel5bottomfont_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5bottomfont.LinkClicked
        Dim pchart4 As New DataVisualization.Charting.Chart
        pchart4 = MainForm.DefInstance.PChart1
        If MainForm.DefInstance.FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            LinkLabel5bottomfont.Font = MainForm.DefInstance.FontDialog1.Font
            setgraphtitles()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds every series' points from graphdataview. Only points and chart areas are cleared,
    ''' so series and their styling survive between calls. Any exception is swallowed, and the chart
    ''' keeps whatever was added before it.
    ''' </summary>
    Sub DrawPlotGraph()
        Dim i, j, ixvals, icountseries As Integer
        ixvals = 0
        Dim addseries As String = ""
        Dim iislegenddata As Integer
        Dim mchart As New DataVisualization.Charting.Chart
        Dim iarrcount As Integer = 0
        Dim bonadd, blouter As Boolean
        Dim choiceChartGraph As String
        bonadd = False
        blouter = False
        choiceChartGraph = ""
        Try
            mchart = MainForm.DefInstance.PChart1
            ' Existing series keep their marker, colour and border settings and lose only their
            ' points. A series whose column is gone stays in the chart with no points.
            For i = 0 To mchart.Series.Count - 1
                mchart.Series(i).Points.Clear()
            Next
            ' After Clear the name is always unique, so ChartArea1 is always recreated here. The
            ' later guards only matter once areas have been added.
            mchart.ChartAreas.Clear()

            If mchart.ChartAreas.IsUniqueName("ChartArea1") = True Then
                mchart.ChartAreas.Add("ChartArea1")
            End If
            ' Each column becomes one series. It is named by its header, or, with
            ' CheckBoxlegenddata, by its row-0 cell. With the box checked, iislegenddata is 1 and
            ' row 0 is never plotted, even when that cell was empty and the header was used. Two
            ' columns with the same name feed one series.
            For i = 0 To graphdataview.Columns.Count - 1
                If CheckBoxlegenddata.Checked = True Then
                    If IsNothing(graphdataview.Item(i, 0).Value) = False Then
                        addseries = graphdataview.Item(i, 0).Value.ToString
                        iislegenddata = 1
                    Else
                        addseries = (graphdataview.Columns(i).HeaderText.ToString)
                        iislegenddata = 1
                    End If
                Else
                    addseries = (graphdataview.Columns(i).HeaderText.ToString)
                    iislegenddata = 0
                End If

                ' With gphxvalues on, column 0 supplies X for every other column. Example: legend
                ' on, row 0 holds "X" and "Sales", and rows 1 and 2 hold "1","5" and "2","7".
                ' Column 1 becomes series Sales with points (1,5) and (2,7), and column 0 goes to
                ' the branch below.
                If My.Settings.gphxvalues = True And i <> 0 Then
                    If mchart.Series.IsUniqueName(addseries) = True Then
                        mchart.Series.Add(addseries)
                    End If

                    ' A series flagged for a new chart area gets one of its own under a generated
                    ' unique name. Every other series shares ChartArea1.
                    If checkextradata(addseries, 1) = True Then
                        Dim chartareaname As String
                        chartareaname = mchart.ChartAreas.NextUniqueName()
                        mchart.ChartAreas.Add(chartareaname)
                        mchart.Series(addseries).ChartArea = chartareaname
                    Else
                        If mchart.ChartAreas.IsUniqueName("ChartArea1") = True Then
                            mchart.ChartAreas.Add("ChartArea1")
                        End If
                        mchart.Series(addseries).ChartArea = "ChartArea1"
                    End If

                    For j = iislegenddata To graphdataview.Rows.Count - 1
                        ' A numeric X is converted to Double. A non-numeric X is passed as given,
                        ' with the Y wrapped in an object array. A row with an empty X cell adds
                        ' nothing.
                        If IsNumeric(graphdataview.Item(i, j).Value) Then
                            If IsNothing(graphdataview.Item(0, j).Value) = False Then
                                If IsNumeric(graphdataview.Item(0, j).Value) Then
                                    mchart.Series(addseries).Points.AddXY(CDbl(graphdataview.Item(0, j).Value), CDbl(graphdataview.Item(i, j).Value))
                                Else
                                    mchart.Series(addseries).Points.AddXY(graphdataview.Item(0, j).Value, New Object() {graphdataview.Item(i, j).Value})
                                End If
                            End If
                        Else
                            ' This branch is reached when the Y cell is not numeric. The And also
                            ' needs a numeric Y, so such rows add no point.
                            If IsNothing(graphdataview.Item(0, j).Value) = False And IsNumeric(graphdataview.Item(i, j).Value) Then
                                If IsNumeric(graphdataview.Item(0, j).Value) Then
                                    mchart.Series(addseries).Points.AddXY(CDbl(graphdataview.Item(0, j).Value), CDbl(graphdataview.Item(i, j).Value))
                                Else
                                    mchart.Series(addseries).Points.AddXY(graphdataview.Item(0, j).Value, New Object() {graphdataview.Item(i, j).Value})
                                End If
                            End If
                        End If
                    Next
                Else
                    ' This branch runs for every column when gphxvalues is off, and for column 0
                    ' when it is on.
                    If mchart.Series.IsUniqueName(addseries) = True Then
                        mchart.Series.Add(addseries)
                    End If
                    If checkextradata(addseries, 1) = True Then
                        Dim chartareaname As String
                        chartareaname = mchart.ChartAreas.NextUniqueName()
                        mchart.ChartAreas.Add(chartareaname)
                        mchart.Series(addseries).ChartArea = chartareaname
                    Else
                        If mchart.ChartAreas.IsUniqueName("ChartArea1") = True Then
                            mchart.ChartAreas.Add("ChartArea1")
                        End If
                        mchart.Series(addseries).ChartArea = "ChartArea1"
                    End If

                    For j = iislegenddata To graphdataview.Rows.Count - 1
                        If My.Settings.gphxvalues = False Then
                            mchart.Series(addseries).Enabled = True
                            ' The test is on column 0, not column i. A row whose first cell is
                            ' empty adds no point to any series, even when column i holds a
                            ' number.
                            If IsNothing(graphdataview.Item(0, j).Value) = False Then
                                If IsNumeric(graphdataview.Item(i, j).Value) Then
                                    ' Without X values the points are placed in row order by AddY.
                                    ' Text cells go in wrapped in an object array, and empty cells
                                    ' are skipped.
                                    mchart.Series(addseries).Points().AddY(CDbl(graphdataview.Item(i, j).Value))
                                Else
                                    If IsNothing(graphdataview.Item(i, j).Value) = False Then
                                        mchart.Series(addseries).Points().AddY(New Object() {graphdataview.Item(i, j).Value})
                                    End If
                                End If
                            End If
                        Else
                            ' With gphxvalues on, this is column 0. Its series is hidden and takes
                            ' column 0 as both X and Y, so the X column never shows as a line of
                            ' its own.
                            mchart.Series(addseries).Enabled = False
                            If IsNothing(graphdataview.Item(0, j).Value) = False Then
                                If IsNumeric(graphdataview.Item(0, j).Value) Then
                                    mchart.Series(addseries).Points.AddXY(CDbl(graphdataview.Item(0, j).Value), CDbl(graphdataview.Item(i, j).Value))
                                Else
                                    If IsNothing(graphdataview.Item(i, j).Value) = False And IsNothing(graphdataview.Item(0, j).Value) = False Then
                                        mchart.Series(addseries).Points.AddXY(graphdataview.Item(0, j).Value, New Object() {graphdataview.Item(i, j).Value})
                                    End If
                                End If
                            End If
                        End If
                    Next

                End If
            Next

            ' 3D is a setting of the chart area, not of the series. Flagging one series that sits
            ' in the shared ChartArea1 makes every series in that area 3D.
            For i = 0 To mchart.Series.Count - 1
                If checkextradata(mchart.Series(i).Name, 0) = True Then
                    mchart.ChartAreas(mchart.Series(i).ChartArea).Area3DStyle.Enable3D = True
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripButton1insertrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowToolStripMenuItem.Click, ToolStripButton1insertrow.Click
        Try
            ' A DataGridView cannot add rows while it has no columns, so an empty grid first gets
            ' series_0.
            If graphdataview.Columns.Count = 0 Then
                graphdataview.Columns.Add("series_0", "series_0")
                graphdataview.Rows.Add()
                Return
            Else
                graphdataview.Rows.Add()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripButton2insertcolumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewColumnToolStripMenuItem.Click, ToolStripButton2insertcolumn.Click
        Try
            ' The name is count + 1, so with one column the next one is series_2. If that name
            ' is taken the number is raised until it is free: series_0, series_2 and series_3
            ' minus series_2 leaves two columns, so series_3 is skipped and series_4 is used.
            ' DrawPlotGraph merges columns with the same header into one series.
            Dim sno As Integer = graphdataview.Columns.Count + 1
            Do While graphdataview.Columns.Contains("series_" + sno.ToString)
                sno += 1
            Loop
            graphdataview.Columns.Add("series_" + sno.ToString, "series_" + sno.ToString)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem1deleterow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1deleterow.Click
        Dim i As Integer = 0
        Dim arr As New ArrayList
        Dim str1 As String = ""
        Try
            ' Indices are collected in ascending order, and the uncommitted new row is left out.
            For i = 0 To graphdataview.Rows.Count - 1
                If graphdataview.Rows(i).Selected = True Then
                    If graphdataview.Rows(i).IsNewRow = False Then
                        arr.Add(graphdataview.Rows(i).Index.ToString)
                    End If
                End If
            Next
            If arr.Count > 0 Then
                ' Removing from the highest index down keeps the stored indices valid. With rows 1
                ' and 3 selected, row 3 goes first and then row 1. The other way round, the second
                ' removal would hit what was row 4.
                For i = arr.Count - 1 To 0 Step -1
                    str1 = arr(i).ToString
                    graphdataview.Rows.RemoveAt(CInt(str1))
                Next
            End If
        Catch ex As Exception
            If ex.Message.Contains("Uncommitted new row cannot") = True Or ex.Message.Contains("Row index provided is out") = True Then
            End If

        End Try
    End Sub

    Private Sub ToolStripMenuItem1deletecolumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1deletecolumn.Click
        Dim i As Integer = 0
        Dim arr As New ArrayList
        Dim str1 As String = ""
        Try
            ' Column 0 and -1 are refused, so the first column, which DrawPlotGraph uses for X
            ' values, stays. iselectedcolumn is not changed here, so a second click removes
            ' whichever column has moved into that position.
            If iselectedcolumn <> 0 And iselectedcolumn <> -1 Then
                ' Points are cleared through the series named by the column's Name before the
                ' column is removed. If no series has that name, nothing is cleared and only the
                ' column is removed.
                If MainForm.DefInstance.PChart1.Series.IsUniqueName(graphdataview.Columns.Item(iselectedcolumn).Name) = False Then
                    MainForm.DefInstance.PChart1.Series(graphdataview.Columns.Item(iselectedcolumn).Name).Points().Clear()
                End If
                graphdataview.Columns.RemoveAt(iselectedcolumn)
            End If
        Catch ex As Exception
            If ex.Message.Contains("Uncommitted new") = True Or ex.Message.Contains("index provided is out") = True Then
            End If

        End Try
    End Sub

    Private Sub chkgraph3d_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkgraph3d.CheckedChanged
        Dim i As Integer = 0
        Dim bf As Boolean = False
        Try
            If ComboBox1series.Text <> "" Then
                For i = 0 To arrseriesextra.Count - 1
                    ' Entries look like "Sales3dTrue". Matching is on the whole entry, so only
                    ' the entry for this name is rewritten. A new entry is added only
                    ' when none matches.
                    If arrseriesextra(i).ToString = ComboBox1series.Text & "3dTrue" Or arrseriesextra(i).ToString = ComboBox1series.Text & "3dFalse" Then
                        ' Checked.ToString gives "True" or "False", which matches the suffix
                        ' checkextradata looks for. CheckedChanged also fires when code sets
                        ' Checked, so the entry is written for whatever name the combo holds at
                        ' that moment.
                        arrseriesextra(i) = ComboBox1series.Text & "3d" & chkgraph3d.Checked.ToString
                        bf = True
                    End If
                Next
                If bf = False Then
                    arrseriesextra.Add(ComboBox1series.Text & "3d" & chkgraph3d.Checked.ToString)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ' Stored as chkgraph3d stores 3D; DrawPlotGraph gives such a series a chart area of its own.
    Private Sub chknewchartarea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chknewchartarea.CheckedChanged
        Dim i As Integer = 0
        Dim bf As Boolean = False
        Try
            If ComboBox1series.Text <> "" Then
                For i = 0 To arrseriesextra.Count - 1
                    If arrseriesextra(i).ToString = ComboBox1series.Text & "newchartareaTrue" Or arrseriesextra(i).ToString = ComboBox1series.Text & "newchartareaFalse" Then
                        ' The flag only takes effect when DrawPlotGraph next runs. Nothing is
                        ' redrawn here.
                        arrseriesextra(i) = ComboBox1series.Text & "newchartarea" & chknewchartarea.Checked.ToString
                        bf = True
                    End If
                Next
                If bf = False Then
                    arrseriesextra.Add(ComboBox1series.Text & "newchartarea" & chknewchartarea.Checked.ToString)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub CheckBox1graphxvalues_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1graphxvalues.CheckedChanged
        If CheckBox1graphxvalues.Checked = True Then
            ' DrawPlotGraph reads the setting on its next call. Ticking the box does not redraw
            ' the chart.
            My.Settings.gphxvalues = True
        Else
            My.Settings.gphxvalues = False
        End If
    End Sub


    ' True when the series has extra data of the flag's kind (0: 3D, 1: a new chart area) set on,
    ' as the check boxes store it in arrseriesextra: "Sales3dTrue", "SalesnewchartareaTrue".
    Public Function checkextradata(ByVal sseries As String, ByVal iflag As Integer) As Boolean
        ' Contains compares whole strings case-sensitively, so "sales" does not match entries made
        ' for "Sales". Any iflag other than 1 looks for the 3D flag.
        Return arrseriesextra.Contains(sseries & If(iflag = 1, "newchartarea", "3d") & "True")
    End Function
End Class
