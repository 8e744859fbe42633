Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Each test opens the Graphs tab through MainForm and its data form and checks what lands on
''' PChart1. xUnit disposes the class after every test, so every test here ends on the units tab.
''' </summary>
Public Class GraphTests
    Implements IDisposable

    ''' <summary>Back to the first tab, where the program starts.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The default instance is reset rather than a form a test started, so this holds even when
        ' a test failed part-way.
        MainForm.DefInstance.tabmain.SelectedTab = MainForm.DefInstance.Tabunits
    End Sub

    ''' <summary>
    ''' Drives a menu item as if the mouse rested on it. The series-menu test calls it at each level
    ''' before it looks among that level's DropDownItems.
    ''' </summary>
    Friend Shared Sub Hover(ByVal item As ToolStripItem)
        ' OnMouseHover is protected, so it is found by reflection on ToolStripItem. Invoke still
        ' dispatches virtually, so a ToolStripMenuItem's own override runs.
        GetType(ToolStripItem).GetMethod("OnMouseHover", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
    End Sub

    ''' <summary>The Graphs tab with its data form opened from the toolbar.</summary>
    Private Shared Function OpenGraphData(ByVal main As MainForm) As frmGraphData
        ' The toolbar button is clicked only after the Graphs tab is selected, the order a user
        ' would follow.
        main.tabmain.SelectedTab = main.TabPgraphs
        main.ToolStripButton2Settingsgraph.PerformClick()
        ' The form is taken from My.Forms' default instance, the same one the later clicks and
        ' asserts use.
        Return WindowsApplication4.My.MyProject.Forms.frmGraphData
    End Function

    ''' <summary>Types the rows into a cleared grid (row 0 the legend names) and plots them.</summary>
    Private Shared Sub TypeAndPlot(ByVal frm As frmGraphData, ByVal rows As String())
        ' Clearing first makes the typed rows the only ones. The column loop below also counts on
        ' the cleared grid having a single column.
        frm.ToolStripcleardata.PerformClick()
        For Each row As String In rows
            frm.ToolStripButton1insertrow.PerformClick()
        Next
        ' The column count comes from row 0 only. For "T,flow,heat" the loop runs for c = 2 and 3,
        ' adding two columns to make three.
        Dim cells As String() = rows(0).Split(","c)
        For c As Integer = 2 To cells.Length
            frm.ToolStripButton2insertcolumn.PerformClick()
        Next
        ' A row with fewer cells than row 0 leaves its trailing cells unset. For example, "3,1"
        ' under "x,a,b" leaves b blank in that row.
        For r As Integer = 0 To rows.Length - 1
            cells = rows(r).Split(","c)
            For c As Integer = 0 To cells.Length - 1
                ' Item takes the column first and the row second.
                frm.graphdataview.Item(c, r).Value = cells(c)
            Next
        Next
        frm.ToolStripbtnplotdata.PerformClick()
    End Sub

    ''' <summary>
    ''' Writes each point as "x;y", with the points separated by spaces. The &amp; conversion
    ''' follows the current culture, so callers compare only under a culture that writes "0.5".
    ''' </summary>
    Private Shared Function Pts(ByVal s As Series) As String
        Return String.Join(" ", s.Points.Select(Function(p) p.XValue & ";" & p.YValues(0)))
    End Function

    <Fact>
    Public Sub TypedDataPlotsAsTwoSeriesOfDifferentTypes()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        ' Row 0 names the legend. The first column becomes series T and supplies the x values, so
        ' flow reads 1;10 2;30 4;20.
        TypeAndPlot(frm, {"T,flow,heat", "1,10,5", "2,30,7", "4,20,6"})
        ' Tools > Series > heat > ChartType > Line
        Hover(main.SeriesdataToolStripMenuItem)
        ' Path through the menu: Series, then the series "heat", then its first sub-item, then
        ' "Line", hovering each level first.
        Dim heat As ToolStripMenuItem = main.SeriesdataToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem).First(Function(i) i.Text = "heat")
        Hover(heat)
        Hover(heat.DropDownItems(0))
        CType(heat.DropDownItems(0), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Line").PerformClick()

        Dim chart As Chart = main.PChart1
        Assert.Equal({"T", "flow", "heat"}, chart.Series.Select(Function(s) s.Name).ToArray())
        ' The x column is kept as a series but disabled, so it is not drawn.
        Assert.False(chart.Series("T").Enabled)
        Assert.Equal("1;10 2;30 4;20", Pts(chart.Series("flow")))
        Assert.Equal("1;5 2;7 4;6", Pts(chart.Series("heat")))
        ' The typed series come up as Column, and only heat changes, to Line.
        Assert.Equal(SeriesChartType.Column, chart.Series("flow").ChartType)
        Assert.Equal(SeriesChartType.Line, chart.Series("heat").ChartType)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PastedDataPlotsAgainstItsFirstColumn()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabPgraphs
        ' A new graph comes first, so the paste starts on an empty chart.
        main.ToolStripButton2newgraph.PerformClick()
        Clipboard.SetText("1,10,5" & vbCrLf & "2,20,7" & vbCrLf & "3,15,6")
        main.ToolStripButton2pastegraph.PerformClick()
        Dim frm As frmGraphData = WindowsApplication4.My.MyProject.Forms.frmGraphData
        Assert.True(frm.Visible)
        ' The pasted columns are named by position plus one. Column 1 is headed "Series2" in the
        ' legend row, and the first column gives the x values.
        Assert.Equal("Series2", frm.graphdataview.Item(1, 0).Value)
        frm.ToolStripbtnplotdata.PerformClick()
        Assert.Equal("1;10 2;20 3;15", Pts(main.PChart1.Series("Series2")))
        Assert.Equal("1;5 2;7 3;6", Pts(main.PChart1.Series("Series3")))

        ' Copy two rows and insert them again below (appended: No to clearing the grid).
        frm.graphdataview.ClearSelection()
        ' Row 0 is the legend and rows 1 to 3 are the data, so rows 2 and 3 are the last two data
        ' rows.
        frm.graphdataview.Rows(2).Selected = True
        frm.graphdataview.Rows(3).Selected = True
        frm.CopyToClipboardToolStripMenuItem.PerformClick()
        ' The answer is No only for this paste, so the rows are added below the existing ones. It
        ' is then set back to OK for any later prompts.
        Program.MessageAnswer = DialogResult.No
        frm.PasteRowsToolStripMenuItem.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        Assert.Equal(3, frm.graphdataview.Columns.Count)
        ' The copies land in rows 4 and 5, cell for cell.
        Assert.Equal({"2", "20", "7", "3", "15", "6"}, {4, 5}.SelectMany(Function(r) frm.graphdataview.Rows(r).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value))).ToArray())
        frm.ToolStripbtnplotdata.PerformClick()
        ' The repeated x values 2 and 3 become extra points in row order; they are not merged with
        ' the existing ones.
        Assert.Equal("1;10 2;20 3;15 2;20 3;15", Pts(main.PChart1.Series("Series2")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub OneColumnPasteAndTextDroppedOnTheChartPlotTheirOwnValues()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabPgraphs
        main.ToolStripButton2newgraph.PerformClick()
        ' Gives each series' y values as one string, ignoring x, in series order.
        Dim seriesValues As Func(Of String()) = Function() main.PChart1.Series.Select(Function(s) String.Join(" ", s.Points.Select(Function(p) p.YValues(0)))).ToArray()
        ' A column of numbers is one series.
        Clipboard.SetText("4" & vbCrLf & "5" & vbCrLf & "6")
        main.ToolStripButton2pastegraph.PerformClick()
        ' Three lines of one value each make a single series of three points.
        Assert.Equal({"4 5 6"}, seriesValues())
        ' Text dropped from another program is plotted, not the clipboard (Yes: the chart is cleared first).
        Program.MessageAnswer = DialogResult.Yes
        ' "7,8" is one line of two values, so it makes two series of one point each. The Yes
        ' answer clears the earlier "4 5 6" series first.
        MediaTests.Raise(main.PChart1, "OnDragDrop", New DragEventArgs(New DataObject("7,8"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Program.MessageAnswer = DialogResult.OK
        Assert.Equal({"7", "8"}, seriesValues())
        ' A column pasted into the data grid, cleared first, is one grid column (under the legend row).
        Dim frm As frmGraphData = WindowsApplication4.My.MyProject.Forms.frmGraphData
        Clipboard.SetText("9" & vbCrLf & "10")
        Program.MessageAnswer = DialogResult.Yes
        frm.PasteRowsToolStripMenuItem.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        Assert.Equal(1, frm.graphdataview.Columns.Count)
        ' After a cleared paste the legend row gets "series_0" above the values 9 and 10.
        Assert.Equal({"series_0", "9", "10"}, {frm.graphdataview.Item(0, 0).Value, frm.graphdataview.Item(0, 1).Value, frm.graphdataview.Item(0, 2).Value})
        frm.Close()
        ' A row longer than the first stops the paste with a message on the status bar.
        main.ToolStripButton2newgraph.PerformClick()
        ' Emptying the status text makes the prefix check match only this paste's message.
        main.toolerror.Text = ""
        ' The second line has two cells where the first has one, which stops the paste.
        Clipboard.SetText("1" & vbCrLf & "2,3")
        main.ToolStripButton2pastegraph.PerformClick()
        Assert.StartsWith("paste_data : ", main.toolerror.Text)
    End Sub

    <Fact>
    Public Sub SettingsGiveASeriesItsOwnChartAreaIn3DAndTitlesTheirColour()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        TypeAndPlot(frm, {"x,a,b", "1,2,3", "2,4,5"})
        frm.tabgraphsettings.SelectedTab = frm.TabPagegraphsettings
        ' Settings made while b is chosen stay with b after the choice moves to a, even though
        ' Apply is clicked once, with a chosen.
        frm.ComboBox1series.Text = "b"
        frm.chknewchartarea.Checked = True
        frm.chkgraph3d.Checked = True
        frm.ComboBox1series.Text = "a"
        frm.cmdmarkerstyle.Text = "Diamond"
        frm.btn_apply_grh.PerformClick()
        Dim chart As Chart = main.PChart1
        Assert.Equal("ChartArea1", chart.Series("a").ChartArea)
        Assert.Equal("ChartArea2", chart.Series("b").ChartArea)
        ' The new area, ChartArea2, gets the 3D style; a's area does not.
        Assert.False(chart.ChartAreas("ChartArea1").Area3DStyle.Enable3D)
        Assert.True(chart.ChartAreas("ChartArea2").Area3DStyle.Enable3D)
        Assert.Equal(MarkerStyle.Diamond, chart.Series("a").MarkerStyle)

        frm.tabgraphsettings.SelectedTab = frm.TabPage1titles
        ' No Apply click is needed here: the title's colour and text reach the chart as they are
        ' set.
        frm.LinkLabel4topcolour.LinkColor = Color.Red
        frm.txtboxgraphtitle.Text = "Flows"
        Assert.Equal("Flows", chart.Titles("top").Text)
        Assert.Equal(Color.Red.ToArgb, chart.Titles("top").ForeColor.ToArgb)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ShorterSeriesOpensWithItsSettings()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        ' The trailing comma leaves b's cell in row 2 empty, so b has one point fewer than a.
        TypeAndPlot(frm, {"x,a,b", "1,2,3", "2,4,"})
        frm.Close()
        frm = OpenGraphData(main)
        ' Reopened, the form shows "0" where that cell was empty.
        Assert.Equal({"2", "4", "0"}, frm.graphdataview.Rows(2).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray())
        ' The predefined list holds 16 graphs; the theory below uses indices up to 15.
        Assert.Equal(16, frm.boxGraphOptions.Items.Count)
        frm.tabgraphsettings.SelectedTab = frm.TabPagegraphsettings
        ' The settings tab opens on the first series, x, with no marker style.
        Assert.Equal("x", frm.ComboBox1series.Text)
        Assert.Equal("None", frm.cmdmarkerstyle.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PredefinedSinePlotsOverTheRange()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        frm.tabgraphsettings.SelectedTab = frm.TabPage1pregraphs
        ' Index 5 is the sine entry. Only A and B are set, and the expected values equal 2·sin(x).
        frm.boxGraphOptions.SelectedIndex = 5
        Assert.Equal("y = A sin(Bx + C) + D", frm.lbgrapheq.Text)
        frm.nNum1.Value = 2
        frm.nNum2.Value = 1
        frm.minxaxis.Value = 0
        frm.maxxaxis.Value = 3
        ' The range 0 to 3 in steps of 0.5 includes both ends: (3 − 0) / 0.5 + 1 = 7 points.
        frm.numstep.Value = 0.5D
        ' Clearing the chart first leaves Sine as the only new data.
        frm.chkcleargraphdata.Checked = True
        frm.btnaddgraph.PerformClick()
        Dim sine As Series = main.PChart1.Series("Sine")
        Assert.Equal(7, sine.Points.Count)
        For i As Integer = 0 To 6
            Assert.Equal(i * 0.5, sine.Points(i).XValue, 6)
            Assert.Equal(2 * Math.Sin(i * 0.5), sine.Points(i).YValues(0), 6)
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub SavedGraphClearedAndOpenedAgainIsTheSame()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        TypeAndPlot(frm, {"x,a,b", "1,2,3", "2,4,5", "3,1,6"})
        frm.tabgraphsettings.SelectedTab = frm.TabPage1titles
        frm.txtboxgraphtitle.Text = "Flows: all"
        frm.txtboxgraphtitlebottom.Text = "time"
        ' The chart type is changed on the chart itself, not through the form, to show the save
        ' reads it from the chart.
        main.PChart1.Series("b").ChartType = SeriesChartType.Spline
        Dim file As String = Path.Combine(Path.GetTempPath(), "graphtest.chg")
        ' A leftover file from an earlier run is removed, so the open reads only this save.
        IO.File.Delete(file)
        ' The same path is given to Program.AnswerFile before both the save and the open.
        Program.AnswerFile(file)
        main.ToolStripButton3savegraph.PerformClick()
        main.ToolStripButton2newgraph.PerformClick()
        Assert.Equal(0, main.PChart1.Series.Count)
        Program.AnswerFile(file)
        main.ToolStripButton2opengraph.PerformClick()

        Dim chart As Chart = main.PChart1
        Assert.Equal({"x", "a", "b"}, chart.Series.Select(Function(s) s.Name).ToArray())
        Assert.Equal("1;2 2;4 3;1", Pts(chart.Series("a")))
        Assert.Equal("1;3 2;5 3;6", Pts(chart.Series("b")))
        Assert.Equal(SeriesChartType.Column, chart.Series("a").ChartType)
        Assert.Equal(SeriesChartType.Spline, chart.Series("b").ChartType)
        Assert.False(chart.Series("x").Enabled)
        ' The colon inside "Flows: all" survives the save and open.
        Assert.Equal("Flows: all", chart.Titles("top").Text)
        Assert.Equal("time", chart.Titles("bottom").Text)
        ' The default instance is closed rather than frm, because the open works through My.Forms.
        WindowsApplication4.My.MyProject.Forms.frmGraphData.Close()
    End Sub

    <Fact>
    Public Sub SavedUnderACommaCultureKeepsFractionalPointsAndPalette()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        ' With this box checked, the first column is read as x values, which makes the fractional
        ' x points possible.
        frm.CheckBox1graphxvalues.Checked = True
        TypeAndPlot(frm, {"x,a", "0.5,2.25", "1.5,4"})
        main.PChart1.Series("a").Palette = ChartColorPalette.Berry
        Dim file As String = Path.Combine(Path.GetTempPath(), "graphcomma.chg")
        IO.File.Delete(file)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Both the save and the open run under a culture whose decimal separator is a comma.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Program.AnswerFile(file)
            main.ToolStripButton3savegraph.PerformClick()
            main.ToolStripButton2newgraph.PerformClick()
            Program.AnswerFile(file)
            main.ToolStripButton2opengraph.PerformClick()
        Finally
            ' The culture is restored in Finally, before Pts formats the points, so the expected
            ' strings use a point.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal("0.5;2.25 1.5;4", Pts(main.PChart1.Series("a")))
        Assert.Equal(ChartColorPalette.Berry, main.PChart1.Series("a").Palette)
        WindowsApplication4.My.MyProject.Forms.frmGraphData.Close()
    End Sub

    <Fact>
    Public Sub GraphFileReaderAppliesLinesInOrderAndStopsAtABadOne()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabPgraphs
        Dim file As String = Path.Combine(Path.GetTempPath(), "graphread.chg")
        ' Each line is a key, a colon, then a value. "titletop:Yield: batch 4" splits at the first
        ' colon only, and the assertions read -65536 and -16776961 as the ARGB of red and blue.
        IO.File.WriteAllLines(file, {"titletop:Yield: batch 4", "titletopcolour:-65536", "titleleft:", "titleright:", "titlebottom:hours",
            "titlebottomcolour:-16776961", "", "serriesname:conc", "Xvalue:False", "Points:2.5", "Points:3", "graphtype:3", "plot3d:True",
            "grapharea:Area9", "serriesname:conc", "Points:4", "MarkerSize:big", "serriesname:late"})
        ' The setting is saved before the open and put back after, so nothing the load leaves in
        ' gphxvalues carries into later tests.
        Dim xvalues As Boolean = WindowsApplication4.My.MySettings.Default.gphxvalues
        Program.AnswerFile(file)
        main.ToolStripButton2opengraph.PerformClick()
        WindowsApplication4.My.MySettings.Default.gphxvalues = xvalues

        Dim chart As Chart = main.PChart1
        Assert.Equal("Yield: batch 4", chart.Titles("top").Text)
        Assert.Equal(Color.Red.ToArgb, chart.Titles("top").ForeColor.ToArgb)
        Assert.Equal(Color.Blue.ToArgb, chart.Titles("bottom").ForeColor.ToArgb)
        ' A repeated series name adds to the series; the bad MarkerSize ends the load before "late".
        Assert.Equal({"conc"}, chart.Series.Select(Function(s) s.Name).ToArray())
        ' With Xvalue False every point gets x 0. The second "conc" block appends 4 after 2.5 and
        ' 3.
        Assert.Equal("0;2.5 0;3 0;4", Pts(chart.Series("conc")))
        ' The assertions show graphtype 3 read as Line. plot3d enables 3D on Area9, even though
        ' grapharea comes after it in the file.
        Assert.Equal(SeriesChartType.Line, chart.Series("conc").ChartType)
        Assert.Equal("Area9", chart.Series("conc").ChartArea)
        Assert.True(chart.ChartAreas("Area9").Area3DStyle.Enable3D)
    End Sub

    ''' <summary>
    ''' Each row gives the list index, A to D, the x range and the expected points at step 1. A row
    ''' listing fewer points than its range holds shows x values that add no point; for example,
    ''' index 10 over −1..1 yields only 1;0.
    ''' </summary>
    <Theory>
    <InlineData(1, 2, 1, -1, 0, -1, 1, "-1;4 0;2 1;0")>
    <InlineData(3, 1, 0, -2, 1, -1, 1, "-1;2 0;1 1;0")>
    <InlineData(7, 1, 1, 0, 0, 0, 1, "0;1 1;2.71828")>
    <InlineData(9, 1, 1, 0, 5, 0, 1, "0;5 1;4")>
    <InlineData(10, 1, 1, 0, 0, -1, 1, "1;0")>
    <InlineData(11, 2, 10, 0, 0, 1, 1, "1;2")>
    <InlineData(12, 3, 2, 1, 0, 1, 2, "1;4 2;13")>
    <InlineData(15, 1, 1, 0, 0, 0, 0, "0;1")>
    Public Sub PredefinedGraphsFollowTheirEquations(ByVal graph As Integer, ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal minx As Integer, ByVal maxx As Integer, ByVal expected As String)
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        frm.tabgraphsettings.SelectedTab = frm.TabPage1pregraphs
        frm.boxGraphOptions.SelectedIndex = graph
        frm.nNum1.Value = a
        frm.nNum2.Value = b
        frm.nNum3.Value = c
        frm.nNum4.Value = d
        frm.minxaxis.Value = minx
        frm.maxxaxis.Value = maxx
        frm.numstep.Value = 1
        frm.chkcleargraphdata.Checked = True
        frm.btnaddgraph.PerformClick()
        ' The series is named after the option's text in boxGraphOptions.
        Dim s As Series = main.PChart1.Series(frm.boxGraphOptions.Text)
        ' y is rounded to 5 places, so a value such as 2.71828 compares exactly.
        Assert.Equal(expected, String.Join(" ", s.Points.Select(Function(p) p.XValue & ";" & Math.Round(p.YValues(0), 5))))
        frm.Close()
    End Sub

    <Fact>
    Public Sub PrintAndPreviewUseTheChartsDocument()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabPgraphs
        Dim shown As New List(Of Object)
        ' The preview handler records the dialog's Document and closes the dialog at once, so
        ' PerformClick returns.
        Program.Answer("PrintPreviewDialog", Sub(f)
                                                 shown.Add(CType(f, PrintPreviewDialog).Document)
                                                 f.Close()
                                             End Sub)
        main.ToolStripButton1graphprintpreview.PerformClick()
        ' The print dialog (cancelled here) comes first; there is no printer to print on.
        Program.Answer("DialogForm", Sub(f)
                                         ' The print dialog appears as a form that keeps its
                                         ' PrintDialog in a private field named owner, read here
                                         ' by reflection.
                                         shown.Add(CType(f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), PrintDialog).Document)
                                         f.Close()
                                     End Sub)
        main.ToolStripButton2printgraph.PerformClick()
        Assert.Equal(2, shown.Count)
        ' Both the preview and the print use the chart's own PrintDocument object.
        Assert.All(shown, Sub(d) Assert.Same(main.PChart1.Printing.PrintDocument, d))
        Assert.Equal("printinggrapgh", main.PChart1.Printing.PrintDocument.DocumentName)
    End Sub

    <Fact>
    Public Sub ExportWritesAPngImage()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabPgraphs
        Dim file As String = Path.Combine(Path.GetTempPath(), "graphtest.png")
        IO.File.Delete(file)
        Program.AnswerFile(file)
        ' The export writes a PNG the same size as the chart to the path given to
        ' Program.AnswerFile.
        main.ToolStripButton2copygraph.PerformClick()
        Using img As Image = Image.FromFile(file)
            Assert.Equal(Imaging.ImageFormat.Png, img.RawFormat)
            Assert.Equal(main.PChart1.Size, img.Size)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOnAPointShowsItsDetails()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        TypeAndPlot(frm, {"x,a", "1,2", "2,4"})
        frm.Close()
        Dim chart As Chart = main.PChart1
        ' Point.Empty means "not found yet". The first match in this column-by-column scan wins,
        ' and a hit at (0, 0) itself would not be kept.
        Dim hit As Point = Point.Empty
        For x As Integer = 0 To chart.Width Step 2
            For y As Integer = 0 To chart.Height Step 2
                ' The scan looks for point index 1 of a, the point at x = 2, y = 4.
                If hit.IsEmpty AndAlso chart.HitTest(x, y).ChartElementType = ChartElementType.DataPoint AndAlso chart.HitTest(x, y).PointIndex = 1 Then hit = New Point(x, y)
            Next
        Next
        Dim details As String = Nothing
        ' The details form is closed first and its label read after.
        Program.Answer("frmgraphdisplay", Sub(f)
                                              f.Close()
                                              details = f.Controls("lbgraphpoint")?.Text
                                          End Sub)
        ' OnMouseDoubleClick is protected on Control, so it is raised by reflection at the found
        ' position.
        GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(chart, {New MouseEventArgs(MouseButtons.Left, 2, hit.X, hit.Y, 0)})
        Assert.Equal("Graph Area : ChartArea1" & vbNewLine & "Graph Series : a" & vbNewLine & "Point Index : 1" & vbNewLine & "Graph Point : X = 2   Y = 4", details)
    End Sub

    <Fact>
    Public Sub TextAndBlankCellsAddNoPointAgainstXValues()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        ' b has text in row 1 and nothing in row 3.
        TypeAndPlot(frm, {"x,a,b", "1,2,n/a", "2,4,5", "3,1"})
        Assert.Equal("1;2 2;4 3;1", Pts(main.PChart1.Series("a")))
        ' Only the one numeric cell in b makes a point; a keeps all three.
        Assert.Equal("2;5", Pts(main.PChart1.Series("b")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub MarkerSizeWithNoSeriesChosenChangesNothing()
        Dim main As MainForm = Program.Start()
        Dim frm As frmGraphData = OpenGraphData(main)
        frm.tabgraphsettings.SelectedTab = frm.TabPagegraphsettings
        frm.ComboBox1series.Text = ""
        frm.nummarkersize.Value += 1
        frm.Close()
    End Sub
End Class
