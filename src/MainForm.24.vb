' Lets the user draw on the right panel of Splitprosim with two clicks and keeps each finished
' shape as a "|^|"-delimited string in arrgraphics, which drawlines repaints. Mouse moves draw a
' temporary black preview between the first click and the pointer. A select mode uses the same
' two-click pattern and stores a red rectangle in arrselectgraphics. Shared form state links the
' handlers: profirstpoint and proSelectfirstpoint count clicks, ifirstpointx/ifirstpointy hold the
' first point, and the prodd* flags and bselect pick the tool. Menu handlers write pen style,
' anchors, width, colour and font into My.Settings, and the next finished shape reads them when
' its record is built.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Drawing and selection each keep their own click counter, so both branches can run on the
    ''' same click. The first click stores the anchor point. The second click builds one record for
    ''' each shape flag that is set, resets the state and redraws.
    ''' </summary>
    Private Sub Splitprosim_Panel2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitprosim.Panel2.MouseDown
        ' Redraws here happen outside a Paint event, so drawlines gets Nothing rather than real
        ' paint arguments.
        Dim paintargs As System.Windows.Forms.PaintEventArgs = Nothing
        Try
            Dim sdata As String = "1"
            Dim end_anchor As String
            Dim start_anchor As String
            Dim line_style As String
            Dim sline As String
            Dim scolour As String

            ' Drawing runs only while the cursor is Cross or Help. Resetting the cursor to Arrow
            ' after the second click ends drawing mode.
            If Cursor Is Cursors.Cross Or Cursor Is Cursors.Help Then ' draw line or square*****************************************************

                ' The counter is raised before the Select Case, so the first click is case 1 and
                ' the second is case 2. Case 2 sets it back to 0, so through this path it never
                ' passes 2.
                profirstpoint += 1
                end_anchor = My.Settings.endlineprosim.ToString
                sdata = My.Settings.linewidthprosim.ToString
                start_anchor = My.Settings.startlineprosm.ToString
                line_style = My.Settings.linetyoprosim.ToString
                scolour = My.Settings.colourprosimgr.Name.ToString
                ' This is the style tail shared by line, square and circle records: line style,
                ' start anchor, end anchor, then width. For example, style 1, start 2, end 0 and
                ' width 3 give "1|^|2|^|0|^|3".
                sline = line_style & "|^|" & start_anchor & "|^|" & end_anchor & "|^|" & sdata

                Select Case profirstpoint

                    Case 1

                        ifirstpointx = e.X
                        ifirstpointy = e.Y

                    Case 2

                        If proddline Then

                            ' A line record keeps both endpoints as given. Clicks at (10,20) and
                            ' then (110,70) in Red give
                            ' "line|^|Red|^|0|^|1|^|10|^|20|^|110|^|70|^|" followed by the style
                            ' tail.
                            Dim sdatacoord As String = "line|^|" & scolour & "|^|0|^|1|^|" & ifirstpointx.ToString & "|^|" & ifirstpointy.ToString & "|^|" & e.X.ToString & "|^|" & e.Y.ToString & "|^|" & sline
                            arrgraphics.Add(sdatacoord)
                        End If

                        If proddsquare Then

                            ' Width and height are absolute differences, and the shape is
                            ' anchored at the smaller coordinates of the two clicks. So a first click at (100,50) and a
                            ' second at (40,80) give a box at (40,50) sized 60 by 30, one
                            ' spanning both points.
                            Dim xswitch As Single = Math.Abs(ifirstpointx - e.X)
                            Dim yswitch As Single = Math.Abs((ifirstpointy.ToString) - e.Y)
                            Dim sdatacoord As String = "square|^|" & scolour & "|^|0|^|1|^|" & Math.Min(ifirstpointx, e.X).ToString & "|^|" & Math.Min(ifirstpointy, e.Y).ToString & "|^|" & xswitch.ToString & "|^|" & yswitch.ToString & "|^|" & sline
                            arrgraphics.Add(sdatacoord)
                        End If

                        ' The ellipse uses the same corner-plus-size box as the square, so it fits
                        ' inside the rectangle spanned by the two clicks.
                        If proddcircle Then
                            Dim xswitch As Single = Math.Abs(ifirstpointx - e.X)
                            Dim yswitch As Single = Math.Abs((ifirstpointy.ToString) - e.Y)
                            Dim sdatacoord As String = "circle|^|" & scolour & "|^|0|^|1|^|" & Math.Min(ifirstpointx, e.X).ToString & "|^|" & Math.Min(ifirstpointy, e.Y).ToString & "|^|" & xswitch.ToString & "|^|" & yswitch.ToString & "|^|" & sline
                            arrgraphics.Add(sdatacoord)

                        End If

                        ' These records end after the second point and carry no style tail, unlike
                        ' the three shapes above. Two records with the same text are appended.
                        If proddlines Then

                            Dim sdatacoord2 As String = "line|^|" & scolour & "|^|0|^|1|^|" & ifirstpointx.ToString & "|^|" & ifirstpointy.ToString & "|^|" & e.X.ToString & "|^|" & e.Y.ToString
                            arrgraphics.Add(sdatacoord2)

                            sdatacoord2 = "line|^|" & scolour & "|^|0|^|1|^|" & ifirstpointx.ToString & "|^|" & ifirstpointy.ToString & "|^|" & e.X.ToString & "|^|" & e.Y.ToString
                            arrgraphics.Add(sdatacoord2)

                        End If
                        ' Clearing the counter, cursor and shape flags makes the next click start
                        ' a fresh shape rather than continuing this one.
                        profirstpoint = 0
                        Cursor = Cursors.Arrow
                        proddline = False
                        proddcircle = False
                        proddsquare = False
                        drawlines(sender, paintargs)
                End Select
            End If
            ' Select mode works on its own counter, so a drawing click and a selection click never
            ' share click counts.
            If bselect Then ' select data within graph ********************************************************************

                proSelectfirstpoint += 1
                Cursor = Cursors.UpArrow
                Select Case proSelectfirstpoint

                    Case 1
                        ifirstpointx = e.X
                        ifirstpointy = e.Y

                    Case 2
                        Dim xswitch As Single = Math.Abs(ifirstpointx - e.X)
                        Dim yswitch As Single = Math.Abs((ifirstpointy.ToString) - e.Y)
                        ' The selection rectangle is anchored at the first click, with absolute
                        ' width and height. It is always red and has no style tail.
                        Dim sdatacoord As String = "square|^|red|^|0|^|1|^|" & ifirstpointx.ToString & "|^|" & ifirstpointy.ToString & "|^|" & xswitch.ToString & "|^|" & yswitch.ToString
                        arrselectgraphics.Add(sdatacoord)
                        proSelectfirstpoint = 0
                        ' Clearing bselect ends select mode after a single rectangle, so the menu
                        ' toggle must be used again to select another.
                        bselect = False
                        Cursor = Cursors.Default
                        drawlines(sender, paintargs)

                End Select

            End If

        Catch ex As Exception
            errordisplay("tabprosim_split_MouseDown" & ex.Message.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' While a first point is held, each move refreshes the panel to erase the last preview and
    ''' then draws the current shape in black through CreateGraphics. Previews are never stored, so
    ''' the next repaint removes them. drawlines runs on every move, even when no tool is active.
    ''' </summary>
    Private Sub Splitprosim_Panel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitprosim.Panel2.MouseMove
        Dim paintargs As System.Windows.Forms.PaintEventArgs = Nothing
        Try
            If proddline And profirstpoint = 1 Then

                Splitprosim.Panel2.Refresh()
                Using g As System.Drawing.Graphics = Splitprosim.Panel2.CreateGraphics
                    g.DrawLine((System.Drawing.Pens.Black), ifirstpointx, ifirstpointy, e.X, e.Y)
                End Using

            End If

            If proddsquare And profirstpoint = 1 Then

                Splitprosim.Panel2.Refresh()
                Dim xswitch As Single = Math.Abs(ifirstpointx - e.X)
                Dim yswitch As Single = Math.Abs((ifirstpointy.ToString) - e.Y)
                Using g As System.Drawing.Graphics = Splitprosim.Panel2.CreateGraphics
                    g.DrawRectangle((System.Drawing.Pens.Black), Math.Min(ifirstpointx, e.X), Math.Min(ifirstpointy, e.Y), xswitch, yswitch)
                End Using
            End If

            If proddcircle And profirstpoint = 1 Then

                Splitprosim.Panel2.Refresh()
                Dim xswitch As Single = Math.Abs(ifirstpointx - e.X)
                Dim yswitch As Single = Math.Abs((ifirstpointy.ToString) - e.Y)
                Using g As System.Drawing.Graphics = Splitprosim.Panel2.CreateGraphics
                    g.DrawEllipse((System.Drawing.Pens.Black), Math.Min(ifirstpointx, e.X), Math.Min(ifirstpointy, e.Y), xswitch, yswitch)
                End Using

            End If

            If proddlines And profirstpoint = 1 Then

                Splitprosim.Panel2.Refresh()
                Using g As System.Drawing.Graphics = Splitprosim.Panel2.CreateGraphics
                    g.DrawLine((System.Drawing.Pens.Black), ifirstpointx, ifirstpointy, e.X, e.Y)
                End Using

            End If

            If bselect And proSelectfirstpoint = 1 Then
                ' This refreshes the whole form, which includes the panel, before the red
                ' selection outline is drawn.
                Me.Refresh()
                Dim xswitch As Single = Math.Abs(ifirstpointx - e.X)
                Dim yswitch As Single = Math.Abs((ifirstpointy.ToString) - e.Y)
                Using g As System.Drawing.Graphics = Splitprosim.Panel2.CreateGraphics
                    g.DrawRectangle((System.Drawing.Pens.Red), ifirstpointx, ifirstpointy, xswitch, yswitch)
                End Using
            End If
            drawlines(sender, paintargs)
        Catch ex As Exception
            errordisplay("Splitprosim_MouseMove" & ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shapes are committed on MouseDown, so releasing the button only triggers a redraw.
    ''' </summary>
    Private Sub Splitprosim_Panel2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitprosim.Panel2.MouseUp
        Dim paintargs As System.Windows.Forms.PaintEventArgs = Nothing
        Try
            drawlines(sender, paintargs)
        Catch ex As Exception
            programissue(ex.Message.ToString, "tabsplitprosim_MouseUp")
        End Try


    End Sub
    Private Sub Splitprosim_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' The panel is cleared to white before drawlines paints the stored records with the real paint
    ''' arguments. bredraw is reset only if drawing completes without an exception.
    ''' </summary>
    Private Sub Splitprosim_Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Splitprosim.Panel2.Paint
        Try

            e.Graphics.Clear(Color.White)
            drawlines(sender, e)
            bredraw = False

        Catch ex As Exception
            errordisplay("Splitprosim_Paint" & ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one empty row to grddata.
    ''' </summary>
    Sub ToolStripButton1NewDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1NewDesign.Click
        grddata.Rows.Add()
    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if it is wired up elsewhere. It calls
    ''' deletedisplay with False.
    ''' </summary>
    Private Sub ToolStripButton1TrashDesign_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        deletedisplay(False)
    End Sub

    ''' <summary>
    ''' Flips select mode on or off. The select-click counter is left unchanged.
    ''' </summary>
    Private Sub SelectToolToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectToolToolStripMenuItem.Click
        If bselect = True Then
            bselect = False
        Else
            bselect = True
        End If
    End Sub

    ''' <summary>
    ''' The colour submenu is filled once, on the first hover while it has no items. The file is
    ''' read only while mnucolouropts is empty, so later fills reuse the cached names. A missing or
    ''' unreadable file ends up in the Catch block, which shows a message box and leaves the menu
    ''' empty.
    ''' </summary>
    Private Sub ColorToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem.MouseHover ' display available colours of the menu items
        Dim myfile As System.IO.Stream = Nothing
        Dim rd As System.IO.StreamReader
        Dim sline As String = ""
        Dim strData() As String = Nothing
        Dim i As Integer = 0
        Dim s As String = ""
        Try

            i = 0
            If Me.ColorToolStripMenuItem.DropDownItems.Count = 0 Then
                If mnucolouropts.Count = 0 Then
                    ' The file sits in a menu folder under the startup path and holds one colour
                    ' name per line, each added in file order.
                    rd = New StreamReader(Application.StartupPath & "\menu\colouropts.txt")

                    If IsNothing(rd) Then

                    Else

                        sline = rd.ReadLine()
                        Do Until sline Is Nothing
                            mnucolouropts.Add(sline)
                            i += 1
                            sline = rd.ReadLine
                        Loop
                        rd.Close()

                    End If
                End If

                i = 0
                ' The index i matches each new item's position only because the dropdown was empty
                ' when filling began.
                For Each s In mnucolouropts
                    ColorToolStripMenuItem.DropDownItems.Add(s)
                    ' Each item is tinted with its own named colour, and mycolourprosim_Click
                    ' later reads that tint back as the chosen colour.
                    ColorToolStripMenuItem.DropDownItems(i).BackColor = Color.FromName(s)
                    AddHandler ColorToolStripMenuItem.DropDownItems(i).Click, AddressOf mycolourprosim_Click
                    i += 1

                Next
            End If

        Catch Ex As Exception
            MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Return
        Finally
            If (Not (myfile) Is Nothing) Then
                myfile.Close()
            End If
        End Try

    End Sub


    ''' <summary>
    ''' The sender's BackColor is read late-bound, because sender is typed as Object. Saving the
    ''' setting persists the choice, and the next finished shape takes its colour name from it at
    ''' the point where the record string is built.
    ''' </summary>
    Public Sub mycolourprosim_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            My.Settings.colourprosimgr = sender.backcolor
            My.Settings.Save()
        Catch ex As Exception
            programissue(ex.Message.ToString, "mycolourprosim_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Colour and font are stored only when the dialog returns OK, and Save is not called here,
    ''' unlike the colour menu handler.
    ''' </summary>
    Private Sub TextFontColourToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextFontColourToolStripMenuItem.Click
        Dim myFontDialog1 As New FontDialog()
        Try

            myFontDialog1.ShowColor = True
            myFontDialog1.ShowApply = True
            myFontDialog1.ShowEffects = True
            myFontDialog1.ShowHelp = True

            If myFontDialog1.ShowDialog() = DialogResult.OK Then

                My.Settings.colourprosimtext = myFontDialog1.Color
                My.Settings.fontprosim = myFontDialog1.Font

            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "TextFontColourToolStripMenuItem_Click")
        End Try


    End Sub
    Private Sub AddTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTextToolStripMenuItem.Click
        Dim stemp() As String = Nothing
        Try

            ' Passes False with a Nothing array to createlabel.
            createlabel(False, stemp)

        Catch ex As Exception
            programissue(ex.Message.ToString, "AddTextToolStripMenuItem_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Line style codes stored for the style tail: Solid 0, Dot 1, DashDotDot 2, DashDot 3, Dash 4.
    ''' </summary>
    Private Sub DashToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DashToolStripMenuItem.Click
        My.Settings.linetyoprosim = 4
    End Sub

    Private Sub DashDotToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DashDotToolStripMenuItem.Click
        My.Settings.linetyoprosim = 3
    End Sub

    Private Sub DashDotDotToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DashDotDotToolStripMenuItem.Click
        My.Settings.linetyoprosim = 2
    End Sub

    Private Sub DotToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DotToolStripMenuItem.Click
        My.Settings.linetyoprosim = 1
    End Sub

    Private Sub SolidToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SolidToolStripMenuItem.Click
        My.Settings.linetyoprosim = 0
    End Sub

    ''' <summary>
    ''' Start anchor codes: None 0, Arrow 1, Round 2. The end-anchor handlers below use the same
    ''' codes.
    ''' </summary>
    Private Sub RoundAnchorSTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RoundAnchorSTToolStripMenuItem.Click
        My.Settings.startlineprosm = 2
    End Sub

    Private Sub ArrowAnchorSTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ArrowAnchorSTToolStripMenuItem.Click
        My.Settings.startlineprosm = 1
    End Sub

    Private Sub NoneToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NoneToolStripMenuItem.Click
        My.Settings.startlineprosm = 0
    End Sub

    Private Sub RoundAnchorENToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RoundAnchorENToolStripMenuItem.Click
        My.Settings.endlineprosim = 2
    End Sub

    Private Sub ArrowAnchorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ArrowAnchorToolStripMenuItem.Click
        My.Settings.endlineprosim = 1
    End Sub

    Private Sub NoneToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles NoneToolStripMenuItem1.Click
        My.Settings.endlineprosim = 0
    End Sub

    ''' <summary>
    ''' Empty text is skipped. Any other text is assigned straight to the setting, so a value that
    ''' cannot be converted raises an exception, which is passed to programissue.
    ''' </summary>
    Private Sub ToolStriplinewidthprosim_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStriplinewidthprosim.TextChanged
        Try
            If ToolStriplinewidthprosim.Text <> "" Then
                My.Settings.linewidthprosim = ToolStriplinewidthprosim.Text
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "ToolStriplinewidthprosim_TextChanged")
        End Try

    End Sub

    ''' <summary>
    ''' If the graph data form is open, its grid is emptied before it is closed. The chart is then
    ''' reset to no titles or series and a single empty area named ChartArea1.
    ''' </summary>
    Public Sub ToolStripButton2newgraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2newgraph.Click
        If checkformopen("frmGraphData") Then
            frmGraphData.graphdataview.Columns.Clear()
            frmGraphData.graphdataview.Rows.Clear()
            frmGraphData.Close()
        End If
        PChart1.Titles.Clear()
        PChart1.Series.Clear()
        PChart1.ChartAreas.Clear()
        PChart1.ChartAreas.Add("ChartArea1")
    End Sub
End Class
