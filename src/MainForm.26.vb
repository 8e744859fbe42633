' Moves tabular text into the chart PChart1 and into the grid on frmGraphData, and wires up the
' chart's printing, drag-and-drop, double-click and context menus. paste_data does the core work.
' The paste button and a drop on the chart call it with method 0, which turns each column of text
' into a chart series. Method 1 loads the same text into frmGraphData's grid instead. Both methods
' ask whether to clear existing data first and pick a delimiter for each row in the order comma,
' tab, space. Errors in the menu handler and in paste_data go to programissue, while the drag
' handlers, the print and paste buttons and the double-click handler catch and discard them, and
' createcontectmnu routes every item of each context menu to one handler per menu.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub DataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataToolStripMenuItem.Click
        ' When checkformopen returns False the data form is shown first; either way it ends up in
        ' front.
        Try

            If Not checkformopen("frmGraphData") Then
                frmGraphData.Show()
                frmGraphData.BringToFront()
            Else
                frmGraphData.BringToFront()
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "DataToolStripMenuItem_click")
        End Try


    End Sub

    Private Sub SeriesdataToolStripMenuItem_Hover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeriesdataToolStripMenuItem.MouseHover
        ' Calls seriespresent on every hover over this menu item, so that work repeats each time
        ' the pointer rests there.
        seriespresent()
    End Sub


    'paste data in the datagrid
    Public Sub paste_data(ByVal imethod As Integer, ByVal sValues As String)
        ' imethod 0 targets the chart and 1 the grid on frmGraphData; any other value does
        ' nothing. For method 1 an empty sValues also does nothing.
        Dim sRows() As String = Nothing, svalue() As String = Nothing
        Dim scolvalues() As String
        Dim din As Integer = 0, icnt2 As Integer = 0, i As Integer, j2 As Integer, io As Integer = 0, j As Integer, icolumnscnt As Integer
        Dim sclcolvalue() As String = Nothing, scolvalue() As String = Nothing

        Dim scs As String = "Do you want to clear the datagrid before pasting the data ?"
        Dim stitle As String = "Clear DataGrid"
        ' The style sum gives Yes/No buttons, a critical icon and No as the default button, so
        ' pressing Enter keeps the existing data and appends. It is held as a String and converted
        ' back when passed to MsgBox.
        Dim iconfirsg As String = MsgBoxStyle.ApplicationModal + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        ' Holds the series names created for this paste in column order, so field k of a row is
        ' looked up as arlSeriesname(k).
        Dim arlSeriesname As ArrayList
        arlSeriesname = New ArrayList
        Dim l As Integer = 0, i2 As Integer = 0, sch As String = "", ns As String = "", nsf As String = ""
        Dim sList() As String
        Try
            Select Case imethod
                ' Method 0 plots sValues, a drop on the chart, or else the clipboard's text.
                Case 0 'clipboard data
                    If sValues = "" Then sValues = Clipboard.GetText()
                    If Len(sValues) > 0 Then  'text not empty
                        ' A row ends at CR-LF, a lone CR or a lone LF.
                        sRows = sValues.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
                        din = sRows.Length
                        ' Only the first row sets icnt2, the number of series or columns created.
                        ' Example: a first row "1,2,3" gives icnt2 = 3.
                        If sRows(0).ToString.Contains(",") = True Then
                            svalue = sRows(0).Split(",")
                        ElseIf sRows(0).ToString.Contains(vbTab) Then
                            svalue = sRows(0).Split(vbTab)
                        ElseIf sRows(0).ToString.Contains(" ") Then
                            svalue = sRows(0).Split(" ")
                        Else
                            ' With no delimiter in the first row, each row holds one value.
                            svalue = sRows(0).Split(vbNullChar)
                        End If
                        icnt2 = svalue.Length
                    End If
                    ' When sValues was empty and the clipboard holds no text, sRows stays Nothing
                    ' and nothing is plotted.
                    If Not IsNothing(sRows) Then

                        ' With no series on the chart the data goes straight into new series
                        ' without the clear-or-append question.
                        If PChart1.Series.Count > 0 Then
                            io = MsgBox(scs, iconfirsg, stitle)
                            If io = MsgBoxResult.Yes Then      'replaces or appende data is asked
                                'replace data
                                PChart1.Series.Clear()
                                ' After Clear the new series are added in field order, so
                                ' Series(k) by position is the series for field k.
                                For j = 0 To icnt2 - 1
                                    If PChart1.Series.IsUniqueName("series_" & j.ToString) = True Then
                                        PChart1.Series.Add("series_" & j.ToString)
                                    Else
                                        nsf = PChart1.Series.NextUniqueName
                                        PChart1.Series.Add(nsf)
                                    End If
                                Next

                                ' Each row picks its own delimiter. A row with fewer fields than
                                ' icnt2 fills only the first series, and one with more fields
                                ' indexes past the last series and raises an error that the outer
                                ' Catch reports, leaving the points added so far in place. A
                                ' trailing line break gives an empty last row, which splits into
                                ' one empty field and adds a 0 point to the first series.
                                For Each sch In sRows
                                    If sch.Contains(",") = True Then
                                        scolvalues = sch.Split(",")
                                    ElseIf sch.Contains(vbTab) Then
                                        scolvalues = sch.Split(vbTab)
                                    ElseIf sch.Contains(" ") Then
                                        scolvalues = sch.Split(" ")
                                    Else
                                        scolvalues = sch.Split(vbNullChar)
                                    End If
                                    For k = 0 To scolvalues.Length - 1
                                        If IsNumeric(scolvalues(k)) Then
                                            ' Each point gets only a Y value; no X value is
                                            ' supplied.
                                            PChart1.Series(k).Points.AddY(CDbl(scolvalues(k).ToString()))
                                        Else
                                            If scolvalues(k).ToString <> "" Then
                                                PChart1.Series(k).Points.AddY(New Object() {scolvalues(k).ToString()})
                                            Else
                                                ' An empty field, such as two adjacent commas, still
                                                ' adds a 0 point, so this series gains one point for
                                                ' the row like the others.
                                                PChart1.Series(k).Points.AddY(CDbl("0"))
                                            End If

                                        End If

                                    Next
                                Next
                                scolvalues = Nothing
                            Else  'if user wants to apped the data 
                                ' Appending adds icnt2 new series beside the old ones instead of
                                ' extending them. NextUniqueName is called after each Add, so each
                                ' name differs. Example: a chart with 2 series and a 3-column
                                ' paste ends with 5 series.
                                For j = 0 To icnt2 - 1
                                    nsf = PChart1.Series.NextUniqueName
                                    PChart1.Series.Add(nsf)
                                    arlSeriesname.Add(nsf)
                                Next
                                For Each sch In sRows
                                    If sch.Contains(",") = True Then
                                        scolvalues = sch.Split(",")
                                    ElseIf sch.Contains(vbTab) Then
                                        scolvalues = sch.Split(vbTab)
                                    ElseIf sch.Contains(" ") Then
                                        scolvalues = sch.Split(" ")
                                    Else
                                        scolvalues = sch.Split(vbNullChar)
                                    End If
                                    For k = 0 To scolvalues.Length - 1
                                        If IsNumeric(scolvalues(k)) Then
                                            PChart1.Series(arlSeriesname(k)).Points.AddY(CDbl(scolvalues(k).ToString()))
                                        Else
                                            If scolvalues(k).ToString <> "" Then
                                                PChart1.Series(arlSeriesname(k)).Points.AddY(scolvalues(k).ToString())
                                            Else
                                                PChart1.Series(arlSeriesname(k)).Points.AddY(CDbl("0"))
                                            End If

                                        End If

                                    Next
                                    scolvalues = Nothing
                                Next
                            End If
                            ' Closing an open frmGraphData before showing it makes the form open
                            ' afresh after the chart's series changed.
                            If checkformopen("frmGraphData") Then _
                                frmGraphData.Close()
                            frmGraphData.Show()
                            frmGraphData.BringToFront()
                        Else 'if chart is not having any series
                            For j = 0 To icnt2 - 1

                                nsf = PChart1.Series.NextUniqueName
                                PChart1.Series.Add(nsf)
                                arlSeriesname.Add(nsf)
                            Next
                            For Each sch In sRows
                                If sch.Contains(",") = True Then
                                    scolvalues = sch.Split(",")
                                ElseIf sch.Contains(vbTab) Then
                                    scolvalues = sch.Split(vbTab)
                                ElseIf sch.Contains(" ") Then
                                    scolvalues = sch.Split(" ")
                                Else
                                    scolvalues = sch.Split(vbNullChar)
                                End If
                                For k = 0 To scolvalues.Length - 1
                                    If IsNumeric(scolvalues(k)) Then
                                        PChart1.Series(arlSeriesname(k)).Points.AddY(CDbl(scolvalues(k).ToString()))
                                    Else
                                        If scolvalues(k).ToString <> "" Then
                                            PChart1.Series(arlSeriesname(k)).Points.AddY(scolvalues(k).ToString)
                                        Else
                                            PChart1.Series(arlSeriesname(k)).Points.AddY(CDbl("0"))
                                        End If
                                    End If
                                Next
                                scolvalues = Nothing
                            Next
                            If checkformopen("frmGraphData") Then _
                                frmGraphData.Close()
                            frmGraphData.Show()
                            frmGraphData.BringToFront()
                        End If
                    End If
                ' Method 1 fills frmGraphData's grid with text cells rather than the chart, and
                ' fields are not checked for being numeric.
                Case 1 ' text data
                    If Len(sValues) > 0 Then
                        sList = sValues.ToString().Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
                        din = sList.Length
                        If sList(0).ToString.Contains(",") = True Then
                            svalue = sList(0).Split(",")
                        ElseIf sList(0).ToString.Contains(vbTab) Then
                            svalue = sList(0).Split(vbTab)
                        ElseIf sList(0).ToString.Contains(" ") Then
                            svalue = sList(0).Split(" ")
                        Else
                            svalue = sList(0).Split(vbNullChar)
                        End If
                        icnt2 = svalue.Length
                        ' Text is added only when the grid reports at least one row; the answer to
                        ' the question decides between rebuilding the columns and appending rows.
                        If frmGraphData.graphdataview.Rows.Count > 0 Then

                            io = MsgBox(scs, iconfirsg, stitle)
                            If io = MsgBoxResult.Yes Then      'replaces or appende data is asked

                                frmGraphData.graphdataview.Rows.Clear()
                                frmGraphData.graphdataview.Columns.Clear()
                                For j = 0 To icnt2 - 1
                                    frmGraphData.graphdataview.Columns.Add("series_" & j.ToString, "series_" & j.ToString())
                                    arlSeriesname.Add("series_" & j.ToString)
                                Next
                                ' With the legend box checked, the first added row holds the
                                ' column names, so the names sit in the grid as an ordinary row.
                                If frmGraphData.CheckBoxlegenddata.Checked Then
                                    Dim s(arlSeriesname.Count) As String
                                    For j = 0 To arlSeriesname.Count - 1
                                        s(j) = arlSeriesname(j)
                                    Next
                                    frmGraphData.graphdataview.Rows.Add(s)

                                End If
                                For Each sch In sList
                                    If sch.Contains(",") = True Then
                                        scolvalues = sch.Split(",")
                                    ElseIf sch.Contains(vbTab) Then
                                        scolvalues = sch.Split(vbTab)
                                    ElseIf sch.Contains(" ") Then
                                        scolvalues = sch.Split(" ")
                                    Else
                                        scolvalues = sch.Split(vbNullChar)
                                    End If
                                    ' Each field becomes one cell in column order; more fields
                                    ' than columns raise an error that the outer Catch shows.
                                    frmGraphData.graphdataview.Rows.Add(scolvalues)
                                Next
                            Else  'if user wants to apped the data 
                                ' Appending only adds columns and never removes them. Example: 2
                                ' existing columns and a first row of 4 fields give icolumnscnt =
                                ' 2.
                                If icnt2 > frmGraphData.graphdataview.Columns.Count Then
                                    icolumnscnt = icnt2 - frmGraphData.graphdataview.Columns.Count

                                    For j = 0 To icolumnscnt - 1
                                        Randomize()
                                        ' Rnd returns a value from 0 up to but not including 1, so
                                        ' l runs from 1 to 10000. Appended after the current
                                        ' column count it forms names such as series_2 followed by
                                        ' that number, making a clash with an existing column name
                                        ' unlikely. Randomize reseeds from the system timer on
                                        ' each pass.
                                        l = Int((10000 * Rnd()) + 1)
                                        frmGraphData.graphdataview.Columns.Add("series_" & frmGraphData.graphdataview.Columns.Count.ToString & l.ToString, "series_" & frmGraphData.graphdataview.Columns.Count.ToString & l.ToString())

                                    Next
                                End If
                                For Each sch In sList
                                    If sch.Contains(",") = True Then
                                        scolvalues = sch.Split(",")
                                    ElseIf sch.Contains(vbTab) Then
                                        scolvalues = sch.Split(vbTab)
                                    ElseIf sch.Contains(" ") Then
                                        scolvalues = sch.Split(" ")
                                    Else
                                        scolvalues = sch.Split(vbNullChar)
                                    End If
                                    ' Rows with fewer fields than columns leave their remaining
                                    ' cells empty.
                                    frmGraphData.graphdataview.Rows.Add(scolvalues)
                                Next
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            ' Reports a failure from either method together with this method's name.
            programissue(ex.Message.ToString, "paste_data")
        End Try
    End Sub
    'to get the data from the datagrid and plot in 
    Private Sub PChart1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PChart1.DragDrop
        Try
            ' Only plain string data is read. The text takes the same chart path as a clipboard
            ' paste, so the clear-or-append question can appear during a drop too.
            If e.Data.GetDataPresent(GetType(System.String)) Then
                Dim textdatan As String = CType(e.Data.GetData(GetType(System.String)), String)
                Call paste_data(0, textdatan)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PChart1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PChart1.DragOver
        Try
            ' Offering Copy here pairs with DragDrop, which reads the same string format.
            If e.Data.GetDataPresent(GetType(System.String)) Then
                e.Effect = DragDropEffects.Copy
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub ToolStripButton2printgraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2printgraph.Click
        Try
            ' Print(True) shows the print dialog before printing, and the document name is set
            ' first so it applies to this job.
            PChart1.Printing.PrintDocument.DocumentName = "printinggrapgh"
            PChart1.Printing.Print(True)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ToolStripButton1graphprintpreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1graphprintpreview.Click
        ' Unlike the print button, this call and the page setup call have no Try, so an error is
        ' not caught inside these methods.
        PChart1.Printing.PrintPreview()
    End Sub


    Public Sub ToolStripButton2graphprintpage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2graphprintpage.Click
        PChart1.Printing.PageSetup()
    End Sub

    Public Sub ToolStripButton2pastegraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2pastegraph.Click
        Try
            ' An empty string makes paste_data read the clipboard.
            paste_data(0, "")
        Catch ex As Exception

        End Try

    End Sub

    'display graph details on double click
    Private Sub PChart1_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PChart1.MouseDoubleClick
        Dim hitResultGraph As HitTestResult
        Dim sInfo As String, xvalue As String, yvalue As String
        Try
            ' HitTest maps the mouse position to the chart element under it. Only a hit on a data
            ' point continues, so double-clicks on axes or background do nothing.
            hitResultGraph = PChart1.HitTest(e.X, e.Y)
            If hitResultGraph.ChartElementType = ChartElementType.DataPoint Then
                sInfo = ""
                ' Only the first Y value of the point is read. Example: a point at X = 0, Y = 4.5
                ' gives "Graph Point : X = 0   Y = 4.5".
                xvalue = hitResultGraph.Series.Points(hitResultGraph.PointIndex).XValue.ToString()
                yvalue = hitResultGraph.Series.Points(hitResultGraph.PointIndex).YValues(0).ToString()
                sInfo = "Graph Area : " & hitResultGraph.ChartArea.Name.ToString & vbNewLine & "Graph Series : " & hitResultGraph.Series.Name.ToString & vbNewLine
                sInfo = sInfo + "Graph Point : X = " & xvalue & "   Y = " & yvalue & vbNewLine
                ' These shared fields take the point's values, series name, index and area name.
                ' They are set before ShowDialog, which blocks until frmgraphdisplay closes.
                xgraphxvaluept = hitResultGraph.Series.Points(hitResultGraph.PointIndex).XValue.ToString()
                ygraphxvaluept = hitResultGraph.Series.Points(hitResultGraph.PointIndex).YValues(0).ToString()
                strgraphseriesname = hitResultGraph.Series.Name.ToString
                igraphptindexselected = hitResultGraph.PointIndex
                strgraphchartname = hitResultGraph.ChartArea.Name.ToString
                frmgraphdisplay.ShowDialog()

            End If
        Catch ex As Exception

        End Try
    End Sub

    'creates the context menu for the Objects Inserted in the Drawing area.
    Public Sub createcontectmnu()
        ' Builds four context menus, for the process panel, the design tab, the chart and the data
        ' grid, and attaches each one. All items of one menu share a single click handler.
        Dim chprocessmnu As Windows.Forms.ContextMenuStrip, chemdesignmnu As Windows.Forms.ContextMenuStrip
        Dim graphmnu As Windows.Forms.ContextMenuStrip, datagridmnu As Windows.Forms.ContextMenuStrip, i As Integer = 0
        'For Prosim Game

        chprocessmnu = New ContextMenuStrip()
        chprocessmnu.Items.Add("Add New Item")
        ' Adding the text "-" creates a separator rather than a clickable entry.
        chprocessmnu.Items.Add("-")
        chprocessmnu.Items.Add("Select Tool")
        chprocessmnu.Items.Add("Delete")
        chprocessmnu.Items.Add("-")
        chprocessmnu.Items.Add("Line")
        chprocessmnu.Items.Add("Square")
        chprocessmnu.Items.Add("Circle")
        chprocessmnu.Items.Add("Text")
        chprocessmnu.Items.Add("-")
        chprocessmnu.Items.Add("Start Process")
        chprocessmnu.Items.Add("Stop Process")
        chprocessmnu.Items.Add("-")

        chprocessmnu.Items.Add("Settings")
        chprocessmnu.Items.Add("Print")
        chprocessmnu.Items.Add("PrintPreview")
        ' The loop covers every item added above, so an item added to this menu before the loop
        ' has its clicks routed to promenu_Click with no further wiring.
        For i = 0 To chprocessmnu.Items.Count - 1
            AddHandler chprocessmnu.Items(i).Click, AddressOf promenu_Click
        Next
        Splitprosim.Panel2.ContextMenuStrip = chprocessmnu

        chemdesignmnu = New ContextMenuStrip()
        chemdesignmnu.Items.Add("Insert Image")
        chemdesignmnu.Items.Add("-")
        chemdesignmnu.Items.Add("Select Tool")
        chemdesignmnu.Items.Add("Delete")
        chemdesignmnu.Items.Add("-")
        chemdesignmnu.Items.Add("Line")
        chemdesignmnu.Items.Add("Square")
        chemdesignmnu.Items.Add("Circle")
        chemdesignmnu.Items.Add("Text")
        chemdesignmnu.Items.Add("-")

        chemdesignmnu.Items.Add("Print")
        chemdesignmnu.Items.Add("PrintPreview")
        ' Every item of the design menu is routed to chemenucnt_Click in the same way.
        For i = 0 To chemdesignmnu.Items.Count - 1
            AddHandler chemdesignmnu.Items(i).Click, AddressOf chemenucnt_Click
        Next
        tabchemdesigner.ContextMenuStrip = chemdesignmnu

        'For graphs Region 
        graphmnu = New ContextMenuStrip()
        graphmnu.Items.Add("Save Graph")
        graphmnu.Items.Add("Open File")
        graphmnu.Items.Add("Save as Image")
        graphmnu.Items.Add("-")
        graphmnu.Items.Add("Paste Data")
        graphmnu.Items.Add("Data/Settings")
        graphmnu.Items.Add("-")

        graphmnu.Items.Add("Print Graph")
        graphmnu.Items.Add("Print Preview")
        graphmnu.Items.Add("Print Setup Page")
        ' Every chart menu item, including Paste Data and the print entries, goes to
        ' gphmenucnt_Click rather than to the toolbar button handlers above.
        For i = 0 To graphmnu.Items.Count - 1
            AddHandler graphmnu.Items(i).Click, AddressOf gphmenucnt_Click
        Next
        ' Attaching graphmnu to PChart1 makes a right-click on the chart show these graph
        ' commands.
        PChart1.ContextMenuStrip = graphmnu

        datagridmnu = New ContextMenuStrip()
        datagridmnu.Items.Add("Add Row")
        datagridmnu.Items.Add("Delete Selected Row")


        For i = 0 To datagridmnu.Items.Count - 1
            ' Both grid row commands go to gphmenupros_Click, and the menu is attached to grddata
            ' below.
            AddHandler datagridmnu.Items(i).Click, AddressOf gphmenupros_Click
        Next
        grddata.ContextMenuStrip = datagridmnu
    End Sub

End Class
