' Toolbar handlers on the main form save the chart PChart1 to a line-based text file, export it as
' an image, reopen a saved text file, and show the series settings window. Each text line is
' "key:value"; saving writes all title lines first, then one block per series that starts with
' serriesname: and ends with Enabled:. Loading clears the chart and replays the lines in order,
' keeping the most recently named series as shared state, so every property line applies to that
' series. My.Settings.gphxvalues is shared by both: saving chooses the point format from it, and
' loading sets it from each Xvalue: line before that block's points are parsed.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports WMPLib

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Dialog used only by the image export handler; the design-file save builds its own local
    ''' dialog instead.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Collects title lines in strs and series lines in arfileline, then writes both lists, titles
    ''' first. Because the writer is opened before anything is collected, an exception part way
    ''' through leaves the chosen file truncated or empty.
    ''' </summary>
    Public Sub ToolStripButton3savegraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3savegraph.Click

        'used to save the graphs
        Dim strs As New ArrayList
        Dim fileStream As StreamWriter = Nothing
        Dim x As Integer = 0
        Dim SaveFileDialog As New System.Windows.Forms.SaveFileDialog
        Dim arfileline As New ArrayList 'holds the file line data
        Dim arfileitemline As New ArrayList
        Dim ctlrstring As String = "" 'current controller name
        Dim sStr As String = "" 'current sub text
        Dim fontConverter As System.ComponentModel.TypeConverter = TypeDescriptor.GetConverter(GetType(Font))
        Dim sfontname As String = ""
        Dim sfileline As String = ""
        Dim lbrcline As String = ""
        seditctlrname = ""
        Dim i As Integer = 0
        Try

            'OPEN A FILE TO SAVE
            SaveFileDialog.InitialDirectory = Application.StartupPath() + "\examples"

            SaveFileDialog.Title = "Save Design File"
            SaveFileDialog.CheckFileExists = False
            SaveFileDialog.CheckPathExists = True
            SaveFileDialog.DefaultExt = "chg"
            SaveFileDialog.Filter = "Chart Files (*.chg)|*.chg"
            SaveFileDialog.FilterIndex = 2
            SaveFileDialog.RestoreDirectory = True
            SaveFileDialog.OverwritePrompt = True

            ' OverwritePrompt has already confirmed replacing an existing file, so the writer is
            ' opened with append set to False and rewrites the file from scratch.
            If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fileStream = New StreamWriter(SaveFileDialog.FileName, False)

                ' When any title exists, all four named titles "top", "left", "right" and "bottom"
                ' must exist, since Item by name throws for a missing one and control goes to the
                ' Catch.
                If PChart1.Titles.Count > 0 Then
                    strs.Add("titletop:" + PChart1.Titles.Item("top").Text.ToString)
                    ' Colours are stored as the signed ARGB integer, for example opaque red gives
                    ' -65536; the loader rebuilds them with Color.FromArgb.
                    strs.Add("titletopcolour:" + PChart1.Titles.Item("top").ForeColor.ToArgb.ToString)
                    ' The font becomes its TypeConverter string form, which ConvertFromString
                    ' turns back into a Font on load.
                    strs.Add("titletopfont:" + fontConverter.ConvertToString(PChart1.Titles.Item("top").Font))
                    strs.Add("titleleft:" + PChart1.Titles.Item("left").Text.ToString)
                    strs.Add("titleleftcolour:" + PChart1.Titles.Item("left").ForeColor.ToArgb.ToString)
                    strs.Add("titleleftfont:" + fontConverter.ConvertToString(PChart1.Titles.Item("left").Font))
                    strs.Add("titleright:" + PChart1.Titles.Item("right").Text.ToString)
                    strs.Add("titlerightcolour:" + PChart1.Titles.Item("right").ForeColor.ToArgb.ToString)
                    strs.Add("titlerightfont:" + fontConverter.ConvertToString(PChart1.Titles.Item("right").Font))
                    strs.Add("titlebottom:" + PChart1.Titles.Item("bottom").Text.ToString)
                    strs.Add("titlebottomcolour:" + PChart1.Titles.Item("bottom").ForeColor.ToArgb.ToString)
                    strs.Add("titlebottomfont:" + fontConverter.ConvertToString(PChart1.Titles.Item("bottom").Font))
                End If

                If PChart1.Series.Count > 0 Then
                    ' Each series block must begin with serriesname: because the loader only knows
                    ' which series later lines belong to from that line.
                    For i = 0 To PChart1.Series.Count - 1
                        arfileline.Add("serriesname:" + PChart1.Series.Item(i).Name.ToString)
                        arfileline.Add("axislabel:" + PChart1.Series.Item(i).AxisLabel.ToString)
                        arfileline.Add("borderwidth:" + PChart1.Series.Item(i).BorderWidth.ToString)
                        arfileline.Add("MarkerStep:" + PChart1.Series.Item(i).MarkerStep.ToString)
                        ' Enum properties such as MarkerStyle, Palette, BorderDashStyle,
                        ' BackHatchStyle and ChartType are written as their integer values and
                        ' restored with CInt.
                        arfileline.Add("MarkerStyle:" + CInt(PChart1.Series.Item(i).MarkerStyle).ToString)
                        arfileline.Add("PointColor:" + PChart1.Series.Item(i).Color.ToArgb.ToString)
                        arfileline.Add("BorderColor:" + PChart1.Series.Item(i).BorderColor.ToArgb.ToString)
                        arfileline.Add("Font:" + fontConverter.ConvertToString(PChart1.Series.Item(i).Font))
                        arfileline.Add("MarkerBorderColor:" + PChart1.Series.Item(i).MarkerBorderColor.ToArgb.ToString)
                        arfileline.Add("MarkerSize:" + PChart1.Series.Item(i).MarkerSize.ToString)
                        arfileline.Add("MarkerColor:" + PChart1.Series.Item(i).MarkerColor.ToArgb.ToString)
                        ' The same global setting is written into every series block, so on load
                        ' the last Xvalue: line read decides the setting that remains.
                        arfileline.Add("Xvalue:" + My.Settings.gphxvalues.ToString)

                        ' The 3D flag belongs to the series' chart area, not the series; it is
                        ' written before grapharea: so the loader knows it when that area line
                        ' arrives.
                        If PChart1.ChartAreas.Item(PChart1.Series.Item(i).ChartArea).Area3DStyle.Enable3D = True Then
                            arfileline.Add("plot3d:True")
                        Else
                            arfileline.Add("plot3d:False")

                        End If
                        arfileline.Add("Palette:" + CInt(PChart1.Series.Item(i).Palette).ToString)
                        arfileline.Add("BorderDashStyle:" + CInt(PChart1.Series.Item(i).BorderDashStyle).ToString)
                        arfileline.Add("BackHatchStyle:" + CInt(PChart1.Series.Item(i).BackHatchStyle).ToString)
                        arfileline.Add("graphlegend:" + PChart1.Series.Item(i).IsVisibleInLegend.ToString)
                        ' Looking the series up by its own name returns the same series as index
                        ' i, so this loops over that series' points.
                        For x = 0 To PChart1.Series.Item(PChart1.Series.Item(i).Name.ToString).Points.Count - 1
                            If My.Settings.gphxvalues Then
                                ' With X values on, each point is written as "x,y" in the
                                ' invariant culture, for example "2.5,7". Otherwise only the first
                                ' Y value is written in the current culture, and the loader passes
                                ' that text straight to Points.Add.
                                arfileline.Add("Points:" + (PChart1.Series.Item(PChart1.Series.Item(i).Name.ToString).Points(x).XValue).ToString(System.Globalization.CultureInfo.InvariantCulture) + "," + PChart1.Series.Item(PChart1.Series.Item(i).Name.ToString).Points(x).YValues(0).ToString(System.Globalization.CultureInfo.InvariantCulture))
                            Else
                                arfileline.Add("Points:" + PChart1.Series.Item(PChart1.Series.Item(i).Name.ToString).Points(x).YValues(0).ToString())
                            End If


                        Next
                        ' Chart type, area and enabled state follow the points, so the area is
                        ' only created on load after the points are in place.
                        arfileline.Add("graphtype:" + CInt(PChart1.Series.Item(i).ChartType).ToString)
                        arfileline.Add("grapharea:" + PChart1.Series.Item(i).ChartArea.ToString)
                        If PChart1.Series.Item(i).Enabled Then
                            arfileline.Add("Enabled:True")
                        Else
                            arfileline.Add("Enabled:False")
                        End If
                    Next
                End If


                ' Title lines always precede series lines, whatever order the chart holds them in.
                For Each sfileline In strs
                    fileStream.WriteLine(sfileline)
                Next
                For Each lbrcline In arfileline
                    fileStream.WriteLine(lbrcline)
                Next


                ' The writer is closed again in Finally; a second Close on a StreamWriter has no
                ' further effect.
                fileStream.Close()

            End If

        Catch ex As Exception
            ' Any failure is reported to programissue with the handler name, and the dialog is not
            ' reopened.
            programissue(ex.Message.ToString(), "ToolStripButton3savegraph_Click")
        Finally
            If Not IsNothing(fileStream) Then
                fileStream.Close()
            End If

        End Try


    End Sub

    ''' <summary>
    ''' Shows the series settings window, or brings it forward if checkformopen finds it already
    ''' open, so only one instance is displayed.
    ''' </summary>
    Public Sub ToolStripButton2Settingsgraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2Settingsgraph.Click

        'SHOW SETTINGS TO CHANGE SERRIES
        If checkformopen("frmGraphData") Then
            frmGraphData.BringToFront()
        Else
            frmGraphData.Show()
            frmGraphData.BringToFront()
        End If


    End Sub

    ''' <summary>
    ''' Saves the chart as an image whose format is chosen from the extension of the file name the
    ''' user typed or selected.
    ''' </summary>
    Public Sub ToolStripButton2copygraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2copygraph.Click

        'COPY THE GRAPH TOABOVE FILE
        Dim udtype As String = ""
        Try

            'OPEN A FILE TO SAVE
            SaveFileDialog1.InitialDirectory = Application.StartupPath() + "\examples"

            SaveFileDialog1.Title = "Save as Image File"
            SaveFileDialog1.CheckFileExists = False
            SaveFileDialog1.CheckPathExists = True
            SaveFileDialog1.DefaultExt = "gif"
            SaveFileDialog1.Filter = "Chart Image Files (*.Bmp)|*.Bmp|Emf (*.Emf)|*.Emf|Gif (*.Gif)|*.Gif|Jpeg (*.Jpeg)|*.Jpeg|Png (*.Png)|*.Png|Tiff (*.Tiff)|*.Tiff"
            SaveFileDialog1.FilterIndex = 0
            SaveFileDialog1.RestoreDirectory = True
            SaveFileDialog1.OverwritePrompt = True

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Takes the text after the last dot, so "chart.final.PNG" gives "PNG", which
                ' becomes "png" below. An extension not in the cases, such as "jpg", matches
                ' nothing and no file is written, without any message.
                udtype = SaveFileDialog1.FileName.ToString.Substring(SaveFileDialog1.FileName.LastIndexOf(".") + 1, SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf(".") - 1)
                Select Case udtype.ToLower

                    Case "bmp"
                        PChart1.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    Case "emf"
                        PChart1.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Emf)
                    Case "gif"
                        PChart1.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Gif)
                    Case "jpeg"
                        PChart1.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Case "png"
                        PChart1.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Case "tiff"
                        PChart1.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Tiff)

                End Select


            End If

        Catch ex As Exception
            programissue(ex.Message.ToString(), "ToolStripButton2copygraph_Click")

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the chart from a file written by the save handler, applying each line as it is
    ''' read. Line order therefore carries meaning: title text before its colour and font,
    ''' serriesname: before that series' properties, plot3d: before grapharea:.
    ''' </summary>
    Public Sub ToolStripButton2opengraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2opengraph.Click


        Dim fsfileopen As System.Windows.Forms.OpenFileDialog
        fsfileopen = New System.Windows.Forms.OpenFileDialog()

        Dim sstream As StreamReader = Nothing
        Dim sString As String = "" 'current string read from file
        Dim sstart As String = ""
        Dim stext As String = ""
        Dim arstrings() As String
        Dim ofont As System.ComponentModel.TypeConverter = TypeDescriptor.GetConverter(GetType(Font))
        Dim currentseriesname As String = ""
        Dim x3d As Boolean = False
        Dim pointnumber As Integer = 0
        Dim plot3d As Boolean = False

        'They are opening a graph file using this menu option

        'OPEN THE GRAPH FILE
        fsfileopen.InitialDirectory = Application.StartupPath() + "\examples"
        fsfileopen.Filter = "Graph files (*.chg)|*.chg|All files (*.*)|*.*"
        fsfileopen.FilterIndex = 1
        fsfileopen.RestoreDirectory = True


        ' Nothing is cleared unless the user confirms a file, so cancelling keeps the current
        ' chart.
        If fsfileopen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try


                ' The stream is opened before the chart is cleared, so a file that cannot be
                ' opened leaves the existing chart untouched.
                sstream = New StreamReader(fsfileopen.OpenFile())

                ' Titles, series and areas are all removed so the file fully defines the new
                ' chart; lines missing from the file are not restored from the previous chart.
                PChart1.Series.Clear()
                PChart1.Titles.Clear()
                PChart1.ChartAreas.Clear()

                ' After the Clear the name is always unique, so ChartArea1 exists before any
                ' series is added.
                If PChart1.ChartAreas.IsUniqueName("ChartArea1") Then
                    PChart1.ChartAreas.Add("ChartArea1")
                End If

                If Not IsNothing(sstream) Then

                    sString = sstream.ReadLine()
                    Do While Not sString Is Nothing 'loop to the end of the file


                        ' Lines of four or fewer characters are skipped. The key keeps its colon,
                        ' so "Points:3,4" gives sstart "Points:" and stext "3,4"; a line with no
                        ' colon gives an empty key that matches no case.
                        If sString.Length > 4 Then
                            sstart = sString.Substring(0, sString.IndexOf(":") + 1) 'get the file type text
                            stext = sString.Substring(sstart.Length, sString.Length - sstart.Length) 'get current file text

                            Select Case sstart
                                Case "titletop:"
                                    ' Add creates a new title that is renamed at once, so later
                                    ' lines can reach it by the name "top". Keys are compared
                                    ' case-sensitively against the exact spellings the save
                                    ' handler writes.
                                    PChart1.Titles.Add(0).Name = "top"
                                    PChart1.Titles.Item("top").Text = stext
                                    PChart1.Titles.Item("top").Docking = Docking.Top

                                Case "titletopcolour:"
                                    If IsNumeric(stext) Then
                                        ' A zero value, which is fully transparent black, is
                                        ' treated as unset and the current colour is kept;
                                        ' non-numeric text is ignored.
                                        If CInt(stext) <> 0 Then
                                            PChart1.Titles.Item("top").ForeColor = Color.FromArgb(CInt(stext))
                                        End If
                                    End If
                                Case "titletopfont:"
                                    PChart1.Titles.Item("top").Font = ofont.ConvertFromString(stext)
                                Case "titleleft:"
                                    PChart1.Titles.Add(1).Name = "left"
                                    PChart1.Titles.Item("left").Text = stext
                                    PChart1.Titles.Item("left").Docking = Docking.Left

                                Case "titleleftcolour:"
                                    If IsNumeric(stext) Then
                                        If CInt(stext) <> 0 Then
                                            PChart1.Titles.Item("left").ForeColor = Color.FromArgb(CInt(stext))
                                        End If
                                    End If
                                Case "titleleftfont:"
                                    PChart1.Titles.Item("left").Font = ofont.ConvertFromString(stext)
                                Case "titleright:"
                                    PChart1.Titles.Add(2).Name = "right"
                                    PChart1.Titles.Item("right").Text = stext
                                    PChart1.Titles.Item("right").Docking = Docking.Right
                                Case "titlerightcolour:"
                                    If IsNumeric(stext) Then
                                        If CInt(stext) <> 0 Then
                                            PChart1.Titles.Item("right").ForeColor = Color.FromArgb(CInt(stext))
                                        End If
                                    End If
                                Case "titlerightfont:"
                                    PChart1.Titles.Item("right").Font = ofont.ConvertFromString(stext)
                                Case "titlebottom:"
                                    PChart1.Titles.Add(3).Name = "bottom"
                                    PChart1.Titles.Item("bottom").Text = stext
                                    PChart1.Titles.Item("bottom").Docking = Docking.Bottom

                                Case "titlebottomcolour:"
                                    If IsNumeric(stext) Then
                                        If CInt(stext) <> 0 Then
                                            ' The bottom colour and font are reached by position 3
                                            ' instead of by name, which finds the bottom title
                                            ' only when top, left and right titles were added
                                            ' before it.
                                            PChart1.Titles.Item(3).ForeColor = Color.FromArgb(CInt(stext))
                                        End If
                                    End If
                                Case "titlebottomfont:"
                                    PChart1.Titles.Item(3).Font = ofont.ConvertFromString(stext)

                                ' A repeated series name reuses the existing series, so its
                                ' properties are overwritten and its points are appended.
                                Case "serriesname:"
                                    If PChart1.Series.IsUniqueName(stext) Then
                                        PChart1.Series.Add(stext)
                                    End If
                                    currentseriesname = stext

                                Case "axislabel:"
                                    ' Every series property line needs a preceding serriesname:
                                    ' line; with an empty current name Item throws, the Catch
                                    ' reports it and the rest of the file is not read.
                                    PChart1.Series.Item(currentseriesname).AxisLabel = stext
                                Case "borderwidth:"
                                    PChart1.Series.Item(currentseriesname).BorderWidth = CInt(stext)
                                Case "MarkerStep:"
                                    PChart1.Series.Item(currentseriesname).MarkerStep = CInt(stext)
                                Case "MarkerStyle:"
                                    ' With Option Strict Off, the integer from CInt is converted
                                    ' implicitly to the enum type of each property assigned this
                                    ' way.
                                    PChart1.Series.Item(currentseriesname).MarkerStyle = CInt(stext)
                                Case "PointColor:"
                                    If IsNumeric(stext) Then
                                        If CInt(stext) <> 0 Then
                                            PChart1.Series.Item(currentseriesname).Color = Color.FromArgb(CInt(stext))
                                        End If
                                    End If
                                Case "BorderColor:"
                                    If IsNumeric(stext) Then
                                        If CInt(stext) <> 0 Then
                                            PChart1.Series.Item(currentseriesname).BorderColor = Color.FromArgb(CInt(stext))
                                        End If
                                    End If

                                Case "Font:"
                                    PChart1.Series.Item(currentseriesname).Font = ofont.ConvertFromString(stext)
                                Case "MarkerBorderColor:"
                                    If IsNumeric(stext) Then
                                        If CInt(stext) <> 0 Then
                                            PChart1.Series.Item(currentseriesname).MarkerBorderColor = Color.FromArgb(CInt(stext))
                                        End If
                                    End If
                                Case "MarkerSize:"
                                    PChart1.Series.Item(currentseriesname).MarkerSize = CInt(stext)
                                Case "MarkerColor:"
                                    If IsNumeric(stext) Then
                                        If CInt(stext) <> 0 Then
                                            PChart1.Series.Item(currentseriesname).MarkerColor = Color.FromArgb(CInt(stext))
                                        End If
                                    End If
                                Case "Points:"
                                    ' The format is chosen from the setting as it stands now;
                                    ' since the save writes Xvalue: before the points in each
                                    ' block, it matches the format used when the file was saved.
                                    If My.Settings.gphxvalues Then
                                        arstrings = stext.Split(","c)
                                        ' Both parts use the invariant culture, matching the save,
                                        ' so "2.5,7" adds a point at X 2.5 with Y 7 whatever the
                                        ' machine's decimal separator is.
                                        PChart1.Series.Item(currentseriesname).Points.AddXY(Double.Parse(arstrings(0), System.Globalization.CultureInfo.InvariantCulture), Double.Parse(arstrings(1), System.Globalization.CultureInfo.InvariantCulture))
                                    Else
                                        PChart1.Series.Item(currentseriesname).Points.Add(stext)
                                    End If

                                Case "Xvalue:"
                                    'used to set whether the x axis corrdinate is shown
                                    If stext = "True" Then
                                        ' This changes the shared application setting, which also
                                        ' controls how the next save writes points.
                                        My.Settings.gphxvalues = True
                                    Else
                                        My.Settings.gphxvalues = False
                                    End If

                                Case "plot3d:"
                                    'get the plt2d

                                    If stext = "True" Then
                                        ' The value is only held here and is applied when the
                                        ' grapharea: line arrives; a block without plot3d:
                                        ' inherits the previous block's value.
                                        plot3d = True
                                    Else
                                        plot3d = False
                                    End If
                                Case "graphtype:"
                                    'graphype
                                    PChart1.Series.Item(currentseriesname).ChartType = CInt(stext)
                                Case "grapharea:"
                                    'grapharea
                                    If PChart1.ChartAreas.IsUniqueName(stext) Then
                                        PChart1.ChartAreas.Add(stext)
                                    End If
                                    PChart1.Series.Item(currentseriesname).ChartArea = stext
                                    x3d = False

                                    If plot3d Then
                                        PChart1.ChartAreas.Item(stext).Area3DStyle.Enable3D = True
                                    Else
                                        PChart1.ChartAreas.Item(stext).Area3DStyle.Enable3D = False
                                    End If

                                Case "graphlegend:"
                                    'IsVisibleInLegend
                                    If stext = "True" Then
                                        PChart1.Series.Item(currentseriesname).IsVisibleInLegend = True
                                    Else
                                        PChart1.Series.Item(currentseriesname).IsVisibleInLegend = False
                                    End If
                                ' Palette, dash style and hatch style, like chart type, are stored
                                ' as integers and converted back to their enum types.
                                Case "Palette:"
                                    'Palette

                                    PChart1.Series.Item(currentseriesname).Palette = CInt(stext)

                                Case "BorderDashStyle:"
                                    '  property BorderDashStyle As ChartDashStyle
                                    PChart1.Series.Item(currentseriesname).BorderDashStyle = CInt(stext)

                                Case "BackHatchStyle:"
                                    'property BackHatchStyle As ChartHatchStyle
                                    PChart1.Series.Item(currentseriesname).BackHatchStyle = CInt(stext)

                                ' Enabled: is the last line of each block, so it closes the
                                ' settings for the current series.
                                Case "Enabled:"
                                    If stext = "True" Then
                                        PChart1.Series.Item(currentseriesname).Enabled = True
                                    Else
                                        PChart1.Series.Item(currentseriesname).Enabled = False
                                    End If


                            End Select

                        End If

                        ' The next line is read only after the current one is handled, so the loop
                        ' stops when ReadLine returns Nothing at the end of the file.
                        stext = ""
                        sString = sstream.ReadLine()
                    Loop

                    sstream.Close()
                    ' The settings window is shown after a successful load so the loaded series
                    ' can be edited at once; it is not shown when an error ends the loop.
                    If checkformopen("frmGraphData") Then
                        frmGraphData.BringToFront()
                    Else
                        frmGraphData.Show()
                        frmGraphData.BringToFront()

                    End If
                End If



            Catch ex As Exception
                programissue(ex.Message.ToString(), "ToolStripButton2opengraph_Click")
            Finally
                ' Closes the reader even when an error stopped the load; the chart then keeps
                ' whatever lines were applied before the failure.
                If Not IsNothing(sstream) Then
                    sstream.Close()
                End If

            End Try
        End If

    End Sub

End Class
