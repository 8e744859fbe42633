''' <summary>
''' Builds a cascading menu under MainForm's SeriesdataToolStripMenuItem that lets the user restyle
''' single series of the PChart1 chart, and applies each choice to the chart. seriespresent lists
''' one item per series. Hovering a series item stores its name in scurrentselectedseries and, the
''' first time only, adds six option items. Hovering an option item fills it with the allowed
''' values, and clicking a value maps its text to the matching chart enum and assigns it to the
''' series named by scurrentselectedseries. The click handlers read that shared field rather than
''' their own menu path, so the series changed is the one whose item set the field last, normally
''' the last series item hovered. Every method wraps its work in Try with an empty Catch, so an
''' exception ends that method silently.
''' </summary>
Module modpchart
    ''' <summary>
    ''' Name of the series that the click handlers in this module change; seriespresenthover_hover
    ''' overwrites it with the text of the hovered series item. Until then the handlers target a
    ''' series called "series_0", and if the chart has no series by that name, any exception from
    ''' the lookup is caught and ignored by the handler.
    ''' </summary>
    Public scurrentselectedseries As String = "series_0"
    Public xgraphxvaluept As Double = 0
    Public ygraphxvaluept As Double = 0
    Public strgraphseriesname As String = ""
    Public igraphptindexselected As String = 0
    Public strgraphchartname As String = ""

    ''' <summary>
    ''' Clears the series menu, then walks the items the dropdown holds at that point and attaches
    ''' charttype_Click to each item's Click event. It works on the same menu item that
    ''' seriespresent fills with series names.
    ''' </summary>
    Sub seriestype()
        Dim tempint As Integer = Nothing
        Try

            MainForm.DefInstance.SeriesdataToolStripMenuItem.DropDownItems.Clear()

            ' The loop bound is read after the Clear above, so it reflects the collection as it
            ' stands once emptied.
            For tempint = 0 To MainForm.DefInstance.SeriesdataToolStripMenuItem.DropDownItems.Count - 1 Step 1
                AddHandler MainForm.DefInstance.SeriesdataToolStripMenuItem.DropDownItems.Item(tempint).Click, AddressOf charttype_Click
            Next

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Click handler for the items built by chseriespresenthover_hover. The clicked item's text is
    ''' compared, case-sensitively, against the 31 chart type names that method adds, and the match
    ''' is assigned to the ChartType of the series named by scurrentselectedseries. For example,
    ''' clicking "Pie" while the field holds "series_1" turns series_1 into a pie chart. Text that
    ''' matches no branch changes nothing, so any name added to that menu also needs a branch here.
    ''' </summary>
    Sub charttype_Click(sender As Object, e As EventArgs)

        Try
            ' sender is typed Object, so .text is resolved by late binding at run time; a sender
            ' without a Text member raises an exception that the outer Catch ignores.
            Dim typeofchart As String = sender.text.ToString

            If typeofchart = "Area" Then
                Try
                    ' Each assignment has its own Try, so an exception from the series lookup or
                    ' from the assignment is caught right here; no later branch runs either way,
                    ' because the If chain has already matched.
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Area
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Bar" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Bar
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "BoxPlot" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.BoxPlot
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Bubble" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Bubble
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Candlestick" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Candlestick
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Column" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Column
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Doughnut" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Doughnut
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "ErrorBar" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.ErrorBar
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "FastLine" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "FastPoint" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.FastPoint
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Funnel" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Funnel
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Kagi" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Kagi
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Line" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Line
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Pie" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Pie
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Point" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Point
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "PointAndFigure" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.PointAndFigure
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Polar" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Polar
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Pyramid" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Pyramid
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Radar" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Radar
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "RangeColumn" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.RangeColumn
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "RangeBar" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.RangeBar
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Renko" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Renko
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Spline" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Spline
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "SplineArea" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.SplineArea
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "SplineRange" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.SplineRange
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "StackedArea" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.StackedArea
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "StackedArea100" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.StackedArea100
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "StackedColumn" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "StepLine" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.StepLine
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "Stock" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.Stock
                Catch ex As Exception

                End Try
            ElseIf typeofchart = "ThreeLineBreak" Then
                Try
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).ChartType = DataVisualization.Charting.SeriesChartType.ThreeLineBreak
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Click handler for the hatch items built by chserieshatchhover_hover. The item text is
    ''' matched case-sensitively against the 55 ChartHatchStyle names that method adds, and the
    ''' match is set as the BackHatchStyle of the series named by scurrentselectedseries; choosing
    ''' "None" assigns ChartHatchStyle.None. Unlike charttype_Click, the branches share one Try, so
    ''' any failure lands in the single outer Catch.
    ''' </summary>
    Sub hatchtype_Click(sender As Object, e As EventArgs)
        Try
            ' Late-bound read of Text, as in charttype_Click; unmatched or missing text leaves the
            ' series as it was.
            Dim typeofhatch As String = sender.text.ToString

            If typeofhatch = "BackwardDiagonal" Then

                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.BackwardDiagonal
            ElseIf typeofhatch = "Cross" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Cross
            ElseIf typeofhatch = "DarkDownwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
            ElseIf typeofhatch = "DarkHorizontal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DarkHorizontal
            ElseIf typeofhatch = "DarkUpwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DarkUpwardDiagonal
            ElseIf typeofhatch = "DarkVertical" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DarkVertical
            ElseIf typeofhatch = "DashedDownwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DashedDownwardDiagonal
            ElseIf typeofhatch = "DashedHorizontal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DashedHorizontal
            ElseIf typeofhatch = "DashedUpwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DashedUpwardDiagonal
            ElseIf typeofhatch = "DashedVertical" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DashedVertical
            ElseIf typeofhatch = "DiagonalBrick" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DiagonalBrick
            ElseIf typeofhatch = "DiagonalCross" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DiagonalCross
            ElseIf typeofhatch = "Divot" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Divot
            ElseIf typeofhatch = "DottedDiamond" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DottedDiamond
            ElseIf typeofhatch = "DottedGrid" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.DottedGrid
            ElseIf typeofhatch = "ForwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.ForwardDiagonal
            ElseIf typeofhatch = "Horizontal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Horizontal
            ElseIf typeofhatch = "HorizontalBrick" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.HorizontalBrick
            ElseIf typeofhatch = "LargeCheckerBoard" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.LargeCheckerBoard
            ElseIf typeofhatch = "LargeConfetti" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.LargeConfetti
            ElseIf typeofhatch = "LargeGrid" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.LargeGrid
            ElseIf typeofhatch = "LightDownwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.LightDownwardDiagonal
            ElseIf typeofhatch = "LightHorizontal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.LightHorizontal
            ElseIf typeofhatch = "LightUpwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.LightUpwardDiagonal
            ElseIf typeofhatch = "LightVertical" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.LightVertical
            ElseIf typeofhatch = "NarrowHorizontal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.NarrowHorizontal
            ElseIf typeofhatch = "NarrowVertical" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.NarrowVertical
            ElseIf typeofhatch = "None" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.None
            ElseIf typeofhatch = "OutlinedDiamond" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.OutlinedDiamond
            ElseIf typeofhatch = "Percent05" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent05
            ElseIf typeofhatch = "Percent10" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent10
            ElseIf typeofhatch = "Percent20" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent20
            ElseIf typeofhatch = "Percent25" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent25
            ElseIf typeofhatch = "Percent30" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent30
            ElseIf typeofhatch = "Percent40" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent40
            ElseIf typeofhatch = "Percent50" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent50
            ElseIf typeofhatch = "Percent60" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent60
            ElseIf typeofhatch = "Percent70" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent70
            ElseIf typeofhatch = "Percent75" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent75
            ElseIf typeofhatch = "Percent80" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent80
            ElseIf typeofhatch = "Percent90" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent90
            ElseIf typeofhatch = "Plaid" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Plaid
            ElseIf typeofhatch = "Shingle" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Shingle
            ElseIf typeofhatch = "SmallCheckerBoard" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.SmallCheckerBoard
            ElseIf typeofhatch = "SmallConfetti" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.SmallConfetti
            ElseIf typeofhatch = "SmallGrid" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.SmallGrid
            ElseIf typeofhatch = "SolidDiamond" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.SolidDiamond
            ElseIf typeofhatch = "Sphere" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Sphere
            ElseIf typeofhatch = "Trellis" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Trellis
            ElseIf typeofhatch = "Vertical" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Vertical
            ElseIf typeofhatch = "Wave" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Wave
            ElseIf typeofhatch = "Weave" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Weave
            ElseIf typeofhatch = "WideDownwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.WideDownwardDiagonal
            ElseIf typeofhatch = "WideUpwardDiagonal" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.WideUpwardDiagonal
            ElseIf typeofhatch = "ZigZag" Then
                MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.ZigZag
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the series menu from the chart. It adds one dropdown item per series in
    ''' PChart1.Series, labelled with the series name and in collection order, and wires each item
    ''' to seriespresenthover_hover on MouseHover. For a chart holding "series_0" and "series_1" the
    ''' menu shows those two names; for a chart with no series it ends empty. The menu reflects the
    ''' series present at the moment of the call, so it has to be called again after series are
    ''' added, removed or renamed.
    ''' </summary>
    Sub seriespresent()

        Dim seriesint As Integer = Nothing
        Dim seriesint2 As Integer = Nothing
        Try
            ' Clearing first keeps repeated calls from stacking duplicate names; the old items are
            ' dropped together with their handlers and the option submenus built under them.
            MainForm.DefInstance.SeriesdataToolStripMenuItem.DropDownItems.Clear()
            'Add series into the series field

            For seriesint = 0 To MainForm.DefInstance.PChart1.Series.Count - 1 Step 1
                ' The item text is the series name, and seriespresenthover_hover copies that text
                ' into scurrentselectedseries, so the shown label must equal the chart's series
                ' name exactly for the lookups in the click handlers to find it.
                MainForm.DefInstance.SeriesdataToolStripMenuItem.DropDownItems.Add(MainForm.DefInstance.PChart1.Series.Item(seriesint).Name.ToString)
            Next

            ' The dropdown was just cleared and refilled, so its items are exactly the series
            ' items added above, and each new item gets a single MouseHover handler per call.
            For seriesint2 = 0 To MainForm.DefInstance.SeriesdataToolStripMenuItem.DropDownItems.Count - 1 Step 1
                AddHandler MainForm.DefInstance.SeriesdataToolStripMenuItem.DropDownItems.Item(seriesint2).MouseHover, AddressOf seriespresenthover_hover
            Next

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Hover handler for a series item. It records the item's text as the selected series and, if
    ''' the item has no submenu yet, adds six option items and wires each one to the handler that
    ''' builds or toggles that option. The options act on scurrentselectedseries rather than on this
    ''' item; this holds together because the user must hover this item to open its submenu.
    ''' </summary>
    Sub seriespresenthover_hover(sender As Object, e As EventArgs)
        Dim item As New ToolStripMenuItem
        Try
            ' The conversion fails for a sender that is not a ToolStripMenuItem; the exception is
            ' caught below and the selection is left unchanged.
            item = CType(sender, ToolStripMenuItem)

            ' Set before the early return, so that moving back to a series whose submenu already
            ' exists still switches the selection to it. With items A and B, hovering A, then B,
            ' then A again leaves the field at A.
            scurrentselectedseries = item.Text.ToString

            'This avoids duplicating events when the mouse is hovered over multiple times
            If item.HasDropDownItems Then
                ' Returning here also preserves the relabelled legend and visibility items,
                ' because they are not recreated on later hovers.
                Return
            End If
            item.DropDownItems.Clear()

            ' The order of these six adds fixes the indexes 0 to 5 used by the AddHandler lines
            ' below; inserting or reordering an option means updating those indexes too.
            item.DropDownItems.Add("ChartType")
            item.DropDownItems.Add("HatchType")
            item.DropDownItems.Add("Legend - On")
            item.DropDownItems.Add("BorderStyle")
            item.DropDownItems.Add("Palette")
            item.DropDownItems.Add("Series Visible")
            ' ChartType, HatchType, BorderStyle and Palette fill their own value lists on hover.
            ' The legend and visibility items act directly on click and rewrite their own text to
            ' show the new state. The guard above lets this block run only while the item is still
            ' empty, so each option item gets exactly one handler.
            AddHandler item.DropDownItems.Item(0).MouseHover, AddressOf chseriespresenthover_hover
            AddHandler item.DropDownItems.Item(1).MouseHover, AddressOf chserieshatchhover_hover
            ' Click rather than MouseHover: this item and the one at index 5 have no submenu and
            ' toggle immediately.
            AddHandler item.DropDownItems.Item(2).Click, AddressOf IsVisibleInLegend_click
            AddHandler item.DropDownItems.Item(3).MouseHover, AddressOf chseriesborderhover_hover
            AddHandler item.DropDownItems.Item(4).MouseHover, AddressOf chseriesPalettehover_hover
            AddHandler item.DropDownItems.Item(5).Click, AddressOf IsVisibleChart_click
        Catch ex As Exception

        End Try
    End Sub

    'Change the charttype for the particular selected series obtained from the from seriespresent
    Sub chseriespresenthover_hover(sender As Object, e As EventArgs)
        Dim subItem As New ToolStripMenuItem
        Dim subItem_counter As Integer = Nothing

        Try
            ' sender is the "ChartType" option item created by seriespresenthover_hover.
            subItem = CType(sender, ToolStripMenuItem)

            ' The list is rebuilt on every hover. Clearing first discards the previous items
            ' together with their Click handlers, so each fresh item carries exactly one
            ' charttype_Click and a click applies the type once.
            subItem.DropDownItems.Clear()

            ' These texts must equal the strings tested in charttype_Click, including case,
            ' because that handler compares them with =.
            subItem.DropDownItems.Add("Area")
            subItem.DropDownItems.Add("Bar")
            subItem.DropDownItems.Add("BoxPlot")
            subItem.DropDownItems.Add("Bubble")
            subItem.DropDownItems.Add("Candlestick")
            subItem.DropDownItems.Add("Column")
            subItem.DropDownItems.Add("Doughnut")
            subItem.DropDownItems.Add("ErrorBar")
            subItem.DropDownItems.Add("FastLine")
            subItem.DropDownItems.Add("FastPoint")
            subItem.DropDownItems.Add("Funnel")
            subItem.DropDownItems.Add("Kagi")
            subItem.DropDownItems.Add("Line")
            subItem.DropDownItems.Add("Pie")
            subItem.DropDownItems.Add("Point")
            subItem.DropDownItems.Add("PointAndFigure")
            subItem.DropDownItems.Add("Polar")
            subItem.DropDownItems.Add("Pyramid")
            subItem.DropDownItems.Add("Radar")
            subItem.DropDownItems.Add("RangeColumn")
            subItem.DropDownItems.Add("RangeBar")
            subItem.DropDownItems.Add("Renko")
            subItem.DropDownItems.Add("Spline")
            subItem.DropDownItems.Add("SplineArea")
            subItem.DropDownItems.Add("SplineRange")
            subItem.DropDownItems.Add("StackedArea")
            subItem.DropDownItems.Add("StackedArea100")
            subItem.DropDownItems.Add("StackedColumn")
            subItem.DropDownItems.Add("StepLine")
            subItem.DropDownItems.Add("Stock")
            subItem.DropDownItems.Add("ThreeLineBreak")

            ' The bound is read after the adds, so the loop covers all 31 names.
            For subItem_counter = 0 To subItem.DropDownItems.Count - 1 Step 1
                ' charttype_Click takes the chart type from the clicked item's own text, so no
                ' per-item state is needed here.
                AddHandler subItem.DropDownItems.Item(subItem_counter).Click, AddressOf charttype_Click
            Next
        Catch ex As Exception

        End Try

    End Sub

    'Hatch type to change the appearance
    Sub chserieshatchhover_hover(sender As Object, e As EventArgs)
        Dim subItem As New ToolStripMenuItem
        Dim subItem_counter As Integer = Nothing

        Try
            ' sender is the "HatchType" option item created by seriespresenthover_hover.
            subItem = CType(sender, ToolStripMenuItem)

            ' Uses the same clear-then-refill approach as the chart type list: each hover
            ' recreates the 55 items, each with one hatchtype_Click handler.
            subItem.DropDownItems.Clear()

            ' These texts must match the case-sensitive strings tested in hatchtype_Click.
            subItem.DropDownItems.Add("BackwardDiagonal")
            subItem.DropDownItems.Add("Cross")
            subItem.DropDownItems.Add("DarkDownwardDiagonal")
            subItem.DropDownItems.Add("DarkHorizontal")
            subItem.DropDownItems.Add("DarkUpwardDiagonal")
            subItem.DropDownItems.Add("DarkVertical")
            subItem.DropDownItems.Add("DashedDownwardDiagonal")
            subItem.DropDownItems.Add("DashedHorizontal")
            subItem.DropDownItems.Add("DashedUpwardDiagonal")
            subItem.DropDownItems.Add("DashedVertical")
            subItem.DropDownItems.Add("DiagonalBrick")
            subItem.DropDownItems.Add("DiagonalCross")
            subItem.DropDownItems.Add("Divot")
            subItem.DropDownItems.Add("DottedDiamond")
            subItem.DropDownItems.Add("DottedGrid")
            subItem.DropDownItems.Add("ForwardDiagonal")
            subItem.DropDownItems.Add("Horizontal")
            subItem.DropDownItems.Add("HorizontalBrick")
            subItem.DropDownItems.Add("LargeCheckerBoard")
            subItem.DropDownItems.Add("LargeConfetti")
            subItem.DropDownItems.Add("LargeGrid")
            subItem.DropDownItems.Add("LightDownwardDiagonal")
            subItem.DropDownItems.Add("LightHorizontal")
            subItem.DropDownItems.Add("LightUpwardDiagonal")
            subItem.DropDownItems.Add("LightVertical")
            subItem.DropDownItems.Add("NarrowHorizontal")
            subItem.DropDownItems.Add("NarrowVertical")
            subItem.DropDownItems.Add("None")
            subItem.DropDownItems.Add("OutlinedDiamond")
            subItem.DropDownItems.Add("Percent05")
            subItem.DropDownItems.Add("Percent10")
            subItem.DropDownItems.Add("Percent20")
            subItem.DropDownItems.Add("Percent25")
            subItem.DropDownItems.Add("Percent30")
            subItem.DropDownItems.Add("Percent40")
            subItem.DropDownItems.Add("Percent50")
            subItem.DropDownItems.Add("Percent60")
            subItem.DropDownItems.Add("Percent70")
            subItem.DropDownItems.Add("Percent75")
            subItem.DropDownItems.Add("Percent80")
            subItem.DropDownItems.Add("Percent90")
            subItem.DropDownItems.Add("Plaid")
            subItem.DropDownItems.Add("Shingle")
            subItem.DropDownItems.Add("SmallCheckerBoard")
            subItem.DropDownItems.Add("SmallConfetti")
            subItem.DropDownItems.Add("SmallGrid")
            subItem.DropDownItems.Add("SolidDiamond")
            subItem.DropDownItems.Add("Sphere")
            subItem.DropDownItems.Add("Trellis")
            subItem.DropDownItems.Add("Vertical")
            subItem.DropDownItems.Add("Wave")
            subItem.DropDownItems.Add("Weave")
            subItem.DropDownItems.Add("WideDownwardDiagonal")
            subItem.DropDownItems.Add("WideUpwardDiagonal")
            subItem.DropDownItems.Add("ZigZag")

            For subItem_counter = 0 To subItem.DropDownItems.Count - 1 Step 1
                ' hatchtype_Click reads the clicked item's text to pick the hatch style.
                AddHandler subItem.DropDownItems.Item(subItem_counter).Click, AddressOf hatchtype_Click
            Next
        Catch ex As Exception

        End Try

    End Sub

    'Toggle button to show or hide the legend
    Sub IsVisibleInLegend_click(sender As Object, e As EventArgs)

        Try

            Dim tempchart As New DataVisualization.Charting.Chart
            Dim tempitem As New ToolStripMenuItem

            ' sender is the option item created at index 2 by seriespresenthover_hover, whose
            ' first label is "Legend - On".
            tempitem = CType(sender, ToolStripMenuItem)
            tempchart = MainForm.DefInstance.PChart1

            ' The label is set to the state the series has after the click. A series shown in the
            ' legend is hidden and its item reads "Legend - Off"; clicking again shows it and
            ' restores "Legend - On". The new text persists because the option item is created
            ' only once per series item.
            If tempchart.Series(scurrentselectedseries).IsVisibleInLegend Then
                tempitem.Text = "Legend - Off"
                tempchart.Series(scurrentselectedseries).IsVisibleInLegend = False
            Else
                tempitem.Text = "Legend - On"
                tempchart.Series(scurrentselectedseries).IsVisibleInLegend = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    'Toggle button to visibility the Chartarea
    Sub IsVisibleChart_click(sender As Object, e As EventArgs)

        Try

            Dim tempchart As New DataVisualization.Charting.Chart
            Dim tempitem As New ToolStripMenuItem

            ' sender is the option item created at index 5, first labelled "Series Visible".
            tempitem = CType(sender, ToolStripMenuItem)
            tempchart = MainForm.DefInstance.PChart1

            ' Toggles Series.Enabled, which controls whether the series is drawn. An enabled
            ' series is switched off and its item is relabelled "InVisible"; a second click
            ' switches it back on and shows "Visible". The original "Series Visible" label is
            ' replaced on the first click.
            If tempchart.Series(scurrentselectedseries).Enabled Then
                tempitem.Text = "InVisible"
                tempchart.Series(scurrentselectedseries).Enabled = False
            Else
                tempitem.Text = "Visible"
                tempchart.Series(scurrentselectedseries).Enabled = True
            End If

        Catch ex As Exception

        End Try

    End Sub
    'BorderDashStyle for series
    Sub chseriesborderhover_hover(sender As Object, e As EventArgs)

        ' Hover handler for the "BorderStyle" option. It fills the item with six ChartDashStyle
        ' names and wires each to bordertype_Click.
        Dim tempint As Integer = 0
        Dim tempitem As ToolStripMenuItem
        Try
            tempitem = New ToolStripMenuItem
            ' The implicit conversion from Object relies on late binding; a sender that is not a
            ' ToolStripMenuItem raises an exception that is caught below.
            tempitem = sender
            ' The list is rebuilt on every hover, so old items and their handlers are discarded
            ' and each new item carries a single bordertype_Click.
            tempitem.DropDownItems.Clear()
            tempitem.DropDownItems.Add("Dash")
            tempitem.DropDownItems.Add("DashDot")
            tempitem.DropDownItems.Add("DashDotDot")
            tempitem.DropDownItems.Add("Dot")
            tempitem.DropDownItems.Add("NotSet")
            tempitem.DropDownItems.Add("Solid")

            ' The bound is taken after the six adds, so every dash style gets its handler.
            For tempint = 0 To tempitem.DropDownItems.Count - 1 Step 1
                AddHandler tempitem.DropDownItems.Item(tempint).Click, AddressOf bordertype_Click
            Next

        Catch ex As Exception

        End Try

    End Sub
    'Change the bordertype for particular series
    Sub bordertype_Click(sender As Object, e As EventArgs)
        ' Sets BorderDashStyle on the series named by scurrentselectedseries. The item text is
        ' lower-cased before matching, so unlike the chart type and hatch handlers the match
        ' ignores case. For example, "DashDot" becomes "dashdot" and selects
        ' ChartDashStyle.DashDot. Text that matches no Case leaves the series unchanged.
        Dim tempitem As ToolStripMenuItem

        Try

            tempitem = New ToolStripMenuItem
            tempitem = sender

            ' The selector is lower-cased, so every Case label here must be written in lower case
            ' or it can never match.
            Select Case tempitem.Text.ToLower
                Case "dash"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
                Case "dashdot"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
                Case "dashdotdot"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot
                Case "dot"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
                Case "notset"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
                Case "solid"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            End Select
        Catch ex As Exception

        End Try

    End Sub
    'Palletetype Lists
    Sub palletetype_Click(sender As Object, e As EventArgs)
        ' Sets the Palette of the series named by scurrentselectedseries from the clicked item's
        ' text. The text is matched case-insensitively against 13 ChartColorPalette names; for
        ' example, "SeaGreen" becomes "seagreen" and selects ChartColorPalette.SeaGreen. Unmatched
        ' text changes nothing.
        Dim tempitem As ToolStripMenuItem
        Try
            tempitem = New ToolStripMenuItem
            tempitem = sender
            ' Lower-casing the text lets the mixed-case menu labels meet the lower-case Case
            ' labels below.
            Select Case tempitem.Text.ToLower
                Case "berry"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Berry
                Case "bright"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Bright
                Case "brightpastel"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel
                Case "chocolate"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Chocolate
                Case "earthtones"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.EarthTones
                Case "excel"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Excel
                Case "fire"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Fire
                Case "grayscale"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Grayscale
                Case "light"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Light
                Case "none"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.None
                Case "pastel"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.Pastel
                Case "seagreen"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.SeaGreen
                Case "semitransparent"
                    MainForm.DefInstance.PChart1.Series(scurrentselectedseries).Palette = DataVisualization.Charting.ChartColorPalette.SemiTransparent
            End Select
        Catch ex As Exception

        End Try
    End Sub
    'PalleteType
    Sub chseriesPalettehover_hover(sender As Object, e As EventArgs)

        ' Hover handler for the "Palette" option. It fills the item with 13 palette names and
        ' wires each one to palletetype_Click.
        Dim tempint As Integer = 0
        Dim tempitem As ToolStripMenuItem
        Try
            tempitem = New ToolStripMenuItem
            tempitem = sender
            ' The list is cleared and refilled on each hover, so repeated hovers never leave more
            ' than one palletetype_Click on an item.
            tempitem.DropDownItems.Clear()
            ' The case of these labels may differ from the Case labels in palletetype_Click,
            ' because that handler lower-cases the text before comparing.
            tempitem.DropDownItems.Add("Berry")
            tempitem.DropDownItems.Add("Bright")
            tempitem.DropDownItems.Add("BrightPastel")
            tempitem.DropDownItems.Add("Chocolate")
            tempitem.DropDownItems.Add("EarthTones")
            tempitem.DropDownItems.Add("Excel")
            tempitem.DropDownItems.Add("Fire")
            tempitem.DropDownItems.Add("Grayscale")
            tempitem.DropDownItems.Add("Light")
            tempitem.DropDownItems.Add("None")
            tempitem.DropDownItems.Add("Pastel")
            tempitem.DropDownItems.Add("SeaGreen")
            tempitem.DropDownItems.Add("SemiTransparent")

            ' The bound is read after the adds, so all 13 palette items are wired.
            For tempint = 0 To tempitem.DropDownItems.Count - 1 Step 1
                AddHandler tempitem.DropDownItems.Item(tempint).Click, AddressOf palletetype_Click
            Next
        Catch ex As Exception

        End Try

    End Sub


End Module
