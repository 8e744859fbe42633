' Turns context-menu clicks into calls to existing toolbar and menu handlers, and runs the drawing
' surface on tabchemdesigner, where lines, squares, circles and a selection box are made with two
' clicks. A tool menu item sets the cross cursor and a shape flag. MouseDown counts clicks in
' profirstpointchem: the first click stores a point and the second builds a "|^|"-separated
' record, adds it to arrchemdesgcitem, clears the flags and redraws through drawgrapics. MouseMove
' draws an unsaved preview between the two clicks. The line-style, anchor, width, colour and font
' handlers only write My.Settings, which MouseDown reads when it builds the next record.
Imports System.IO
Imports System.Collections
Imports System.Data.OleDb
Imports WMPLib
Imports System.Management
Imports System.Security
Imports System.Net.Mail
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Routes a graph context-menu click by the item's caption, so the menu needs no handler of its
    ''' own per item. The caption is lowercased first, so "Save Graph" and "save graph" both match;
    ''' a caption not listed does nothing. The menu item itself is passed on as sender.
    ''' </summary>
    Public Sub gphmenucnt_Click(sender As Object, e As EventArgs)
        Try
            ' sender is Object, so .text is resolved late at run time; a sender without a Text
            ' member throws here and lands in the Catch below.
            Dim strmenuname As String = sender.text.ToString.ToLower
            If strmenuname = "save graph" Then
                ToolStripButton3savegraph_Click(sender, e)
            ElseIf strmenuname = "open file" Then
                ToolStripButton2opengraph_Click(sender, e)
            ElseIf strmenuname = "save as image" Then
                ToolStripButton2copygraph_Click(sender, e)
            ElseIf strmenuname = "paste data" Then
                ToolStripButton2pastegraph_Click(sender, e)
            ElseIf strmenuname = "data/settings" Then
                ToolStripButton2Settingsgraph_Click(sender, e)
            ElseIf strmenuname = "print graph" Then
                ToolStripButton2printgraph_Click(sender, e)
            ElseIf strmenuname = "print preview" Then
                ToolStripButton1graphprintpreview_Click(sender, e)
            ElseIf strmenuname = "print setup page" Then
                ToolStripButton2graphprintpage_Click(sender, e)
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "gphmenucnt_Click")
        End Try
    End Sub
    ''' <summary>
    ''' For "delete selected row", gathers a key for each selected row of grddata and hands them all
    ''' to deleteitem in one call.
    ''' </summary>
    Public Sub gphmenupros_Click(sender As Object, e As EventArgs)
        Dim collstrMenu As New ArrayList
        Dim i As Integer = 0
        Try
            Dim strmenuname As String = sender.text.ToString.ToLower
            If strmenuname = "add row" Then
                ToolStripButton1NewDesign_Click(sender, e)
            ElseIf strmenuname = "delete selected row" Then
                Try
                    ' IsNewRow rows are skipped because the grid's blank entry row has no data to
                    ' delete.
                    For i = 0 To Me.grddata.Rows.Count - 1
                        If Me.grddata.Rows(i).Selected = True AndAlso Me.grddata.Rows(i).IsNewRow = False Then
                            ' Both of the first two cells must hold a value to form a key.
                            ' Example: cells 12 and "Pump" give the key "12_Pump". Rows missing
                            ' either cell are left out without a message.
                            If IsNothing(Me.grddata.Rows(i).Cells(0).Value) = False And IsNothing(Me.grddata.Rows(i).Cells(1).Value) = False Then
                                collstrMenu.Add(Me.grddata.Rows(i).Cells(0).Value.ToString + "_" + Me.grddata.Rows(i).Cells(1).Value.ToString)
                            End If
                        End If
                    Next i
                    ' deleteitem is called only when at least one key was found, so a click with
                    ' no usable selection changes nothing.
                    If collstrMenu.Count > 0 Then
                        deleteitem(collstrMenu)
                    End If
                Catch ex As Exception
                    ' The inner Catch reports under its own tag, so a failed delete can be told
                    ' apart from a failure in reading the caption.
                    programissue(ex.Message.ToString, "gphmenupros_Click_delete")
                End Try
            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "gphmenupros_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Caption-based router for the process menu. It has no Try, so an error in any handler called
    ''' from here goes back to the caller unreported.
    ''' </summary>
    Public Sub promenu_Click(sender As Object, e As EventArgs)
        Dim strmenuname As String = sender.text.ToString.ToLower
        If strmenuname = "add new item" Then
            ToolStripButton1NewDesign_Click(sender, e)
        ElseIf strmenuname = "select tool" Then
            SelectToolToolStripMenuItem_Click_1(sender, e)
        ElseIf strmenuname = "delete" Then
            DeleteToolStripMenuItemprosim_Click(sender, e)
        ElseIf strmenuname = "line" Then
            LineToolStripMenuItem_Click(sender, e)
        ElseIf strmenuname = "square" Then
            SquareToolStripMenuItem_Click(sender, e)
        ElseIf strmenuname = "circle" Then
            CircleToolStripMenuItem_Click(sender, e)
        ElseIf strmenuname = "text" Then
            TextToolStripMenuItem_Click(sender, e)
        ElseIf strmenuname = "start process" Then
            btnstartgo_Click(sender, e)
        ElseIf strmenuname = "stop process" Then
            ToolStripButton1stop_Click(sender, e)
        ElseIf strmenuname = "settings" Then
            btnsettingsgo_Click(sender, e)
        ElseIf strmenuname = "print" Then
            ToolStripButton1print_Click(sender, e)
        ElseIf strmenuname = "printpreview" Then
            ToolStripButton1printpreview_Click(sender, e)

        End If
    End Sub
    ''' <summary>
    ''' Caption-based router for the chemical designer menu. "insert image" goes to the image item's
    ''' MouseHover handler rather than to a click handler.
    ''' </summary>
    Public Sub chemenucnt_Click(sender As Object, e As EventArgs)
        Dim strmenuname As String = sender.text.ToString.ToLower
        If strmenuname = "insert image" Then
            ImageToolStripMenuItem_MouseHover(sender, e)
        ElseIf strmenuname = "select tool" Then
            SelectToolToolStripMenuItem1_Click(sender, e)
        ElseIf strmenuname = "delete" Then
            DeleteToolStripMenuItems1_Click(sender, e)
        ElseIf strmenuname = "line" Then
            LineToolStripMenuItem1_Click(sender, e)
        ElseIf strmenuname = "square" Then
            SquareToolStripMenuItem1_Click(sender, e)
        ElseIf strmenuname = "circle" Then
            CircleToolStripMenuItem1_Click(sender, e)
        ElseIf strmenuname = "text" Then
            TextToolStripMenuItem1_Click(sender, e)
        ElseIf strmenuname = "print" Then
            Printchemdes_Click(sender, e)
        ElseIf strmenuname = "printpreview" Then
            Printpreviewchemdes_Click(sender, e)

        End If
    End Sub
    Private Sub AddTextToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTextToolStripMenuItem1.Click
        Dim strstringsdrawing() As String = Nothing
        createchemdeslabel(False, strstringsdrawing)

    End Sub
    ''' <summary>
    ''' When mDrawRect or mDrawRectlb is set, clears the flag and invalidates each picture box or
    ''' label named in the matching list, so those controls repaint once.
    ''' </summary>
    Private Sub tabchemdesigner_Click(sender As Object, e As EventArgs) Handles tabchemdesigner.Click
        Dim identcontrol() As Control
        Dim strkeychild As String = ""

        If mDrawRect = True Then
            Dim piccontrolitem As PictureBox
            mDrawRect = False
            For Each strkeychild In arrchemdesitem
                ' rtncontrols looks up controls by key under tabchemdesigner; a key with no match
                ' returns an empty array and is skipped by the length check.
                identcontrol = rtncontrols(strkeychild, "tabchemdesigner")
                If identcontrol.Length > 0 Then
                    piccontrolitem = CType(identcontrol(0), PictureBox)
                    piccontrolitem.Invalidate()
                End If
            Next
        End If
        If mDrawRectlb = True Then
            Dim labelcontrolitem As Label
            mDrawRectlb = False
            For Each strkeychild In arrlabelchemdesitems
                identcontrol = rtncontrols(strkeychild, "tabchemdesigner")
                If identcontrol.Length > 0 Then
                    labelcontrolitem = CType(identcontrol(0), Label)
                    labelcontrolitem.Invalidate()
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' After a drop, the surface is refreshed, wiped to white and every stored shape is drawn
    ''' again.
    ''' </summary>
    Private Sub tabchemdesigner_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tabchemdesigner.DragDrop
        Try

            tabchemdesigner.Refresh()
            tabchemdesigner.CreateGraphics().Clear(Color.White)
            drawgrapics("tabchemdesigner")
        Catch ex As Exception
            errordisplay("tabchemdesigner_DragDrop" + ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Two-click state machine for the surface. The drawing branch and the selection branch each
    ''' keep their own click counter.
    ''' </summary>
    Private Sub tabchemdesigner_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tabchemdesigner.MouseDown
        Try
            ' Holds "1" only until the width setting is read, which happens only inside the
            ' drawing branch.
            Dim width = "1"

            ' The tool menu items set Cursors.Cross, so this branch runs only while a shape tool
            ' is armed. The Is test compares references, which works because the Cursors
            ' properties give back the same cursor object each time.
            If Me.Cursor Is Cursors.Cross Or Me.Cursor Is Cursors.Help Then
                profirstpointchem = profirstpointchem + 1
                Dim endlinewidth As String = My.Settings.endlinechemdes.ToString
                width = My.Settings.linewidthchemdes.ToString
                Dim startlinewidth As String = My.Settings.startlinechemdes.ToString
                Dim linetype As String = My.Settings.linetypchemdes.ToString
                Dim strcol As String = My.Settings.colourchemdesgr.Name.ToString
                ' Joins the current style settings into the record's tail. Example: line type 4,
                ' start anchor 1, end anchor 0 and width 2 give "4|^|1|^|0|^|2".
                Dim propertyline As String = linetype + "|^|" + startlinewidth + "|^|" + endlinewidth + "|^|" + width
                Dim strdrawing As String = ""
                Select Case profirstpointchem
                    Case 1
                        ' First click: only the anchor point is kept. No record is made until the
                        ' second click.
                        ifirstpointxchem = e.X
                        ifirstpointychem = e.Y
                    Case 2
                        If proddlinechem = True Then
                            'have the graphical part
                            strdrawing = "line" + "|^|" + strcol + "|^|" + "0" + "|^|" + "1" + "|^|" + ifirstpointxchem.ToString + "|^|" + ifirstpointychem.ToString + "|^|" + e.X.ToString + "|^|" + e.Y.ToString + "|^|" + propertyline
                            arrchemdesgcitem.Add(strdrawing)
                        End If
                        If proddsquarechem = True Then
                            Dim x As Single
                            Dim y As Single
                            ' Width and height are absolute differences, so the shape comes out
                            ' the same whatever the direction of the drag.
                            x = Math.Abs(ifirstpointxchem - e.X)
                            y = Math.Abs(ifirstpointychem - e.Y)
                            ' For squares and circles the seventh and eighth fields hold width and
                            ' height, not a second point. Example: first click (10,20), second
                            ' click (40,5) gives 10, 5, 30, 15: the shape starts at the smaller
                            ' coordinates of the two clicks, so it spans both points.
                            strdrawing = "square" + "|^|" + strcol + "|^|" + "0" + "|^|" + "1" + "|^|" + Math.Min(ifirstpointxchem, e.X).ToString + "|^|" + Math.Min(ifirstpointychem, e.Y).ToString + "|^|" + x.ToString + "|^|" + y.ToString + "|^|" + propertyline
                            arrchemdesgcitem.Add(strdrawing)
                        End If
                        If proddcirclechem = True Then
                            Dim x As Single
                            Dim y As Single
                            x = Math.Abs(ifirstpointxchem - e.X)
                            y = Math.Abs(ifirstpointychem - e.Y)
                            ' Uses the same layout as the square record: top-left corner from the
                            ' smaller coordinates, then width and height. drawgrapics is left to
                            ' fit the ellipse inside that box.
                            strdrawing = "circle" + "|^|" + strcol + "|^|" + "0" + "|^|" + "1" + "|^|" + Math.Min(ifirstpointxchem, e.X).ToString + "|^|" + Math.Min(ifirstpointychem, e.Y).ToString + "|^|" + x.ToString + "|^|" + y.ToString + "|^|" + propertyline
                            arrchemdesgcitem.Add(strdrawing)
                        End If
                        If proddlineschem = True Then
                            ' This branch adds two line records. The first runs from the stored
                            ' anchor to the click. The second starts from ifirstpointx and
                            ' ifirstpointy, which this method never sets, and neither record
                            ' carries the style fields.
                            strdrawing = "line" + "|^|" + strcol + "|^|" + "0" + "|^|" + "1" + "|^|" + ifirstpointxchem.ToString + "|^|" + ifirstpointychem.ToString + "|^|" + e.X.ToString + "|^|" + e.Y.ToString
                            arrchemdesgcitem.Add(strdrawing)
                            strdrawing = "line" + "|^|" + strcol + "|^|" + "0" + "|^|" + "1" + "|^|" + ifirstpointx.ToString + "|^|" + ifirstpointy.ToString + "|^|" + e.X.ToString + "|^|" + e.Y.ToString
                            arrchemdesgcitem.Add(strdrawing)
                        End If
                        ' Setting the counter back to 0 makes the next armed click start a new
                        ' shape. The cursor and flags are cleared, so another shape needs the tool
                        ' to be chosen again from the menu.
                        profirstpointchem = 0
                        Me.Cursor = Cursors.Arrow
                        proddlinechem = False
                        proddcirclechem = False
                        proddsquarechem = False
                        ' Redraws at once so the new record shows without waiting for a paint.
                        drawgrapics("tabchemdesigner")
                End Select

            End If
            ''select item
            If bchemdesselect = True Then
                ' The selection box uses its own counter, so it does not disturb a shape that is
                ' half drawn.
                proSelectfirstpointchem = proSelectfirstpointchem + 1
                ' After this, the cursor is UpArrow and not Cross or Help, so the drawing branch
                ' above stays off for the clicks that follow until a tool is armed again.
                Me.Cursor = Cursors.UpArrow

                Select Case proSelectfirstpointchem
                    Case 1
                        ifirstpointxchem = e.X
                        ifirstpointychem = e.Y
                    Case 2
                        Dim a As Single
                        Dim b As Single
                        a = Math.Abs(ifirstpointxchem - e.X)
                        b = Math.Abs(ifirstpointychem - e.Y)
                        ' The selection record is a red square that starts at the first click, not
                        ' at the smaller corner, and has no style fields. Example: clicks at
                        ' (10,10) and (50,30) give "square|^|red|^|0|^|1|^|10|^|10|^|40|^|20".
                        Dim strdrawingselect As String = "square" + "|^|" + "red" + "|^|" + "0" + "|^|" + "1" + "|^|" + ifirstpointxchem.ToString + "|^|" + ifirstpointychem.ToString + "|^|" + a.ToString + "|^|" + b.ToString
                        ' Kept in arrchemdesselectgraphics, apart from the shape list, so a
                        ' selection box never becomes part of arrchemdesgcitem.
                        arrchemdesselectgraphics.Add(strdrawingselect)
                        proSelectfirstpointchem = 0
                        bchemdesselect = False
                        Me.Cursor = Cursors.Default
                        drawgrapics("tabchemdesigner")

                End Select

            End If
        Catch ex As Exception
            errordisplay("tabchemdesigner_MouseDown" + ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Preview runs only while the first click has been taken (counter = 1). Refresh repaints the
    ''' saved shapes, and the guide shape is then drawn straight on the control without being
    ''' stored, so the next move or paint erases it.
    ''' </summary>
    Private Sub tabchemdesigner_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tabchemdesigner.MouseMove
        Try
            If proddlinechem = True And profirstpointchem = 1 Then
                ''draw line
                tabchemdesigner.Refresh()
                ' Using disposes the Graphics from CreateGraphics on each mouse move.
                Using g As Graphics = tabchemdesigner.CreateGraphics()
                    g.DrawLine(Pens.Black, ifirstpointxchem, ifirstpointychem, e.X, e.Y)
                End Using
            End If


            If proddsquarechem = True And profirstpointchem = 1 Then
                ''draw square
                tabchemdesigner.Refresh()
                Dim x As Single
                Dim y As Single
                x = Math.Abs(ifirstpointxchem - e.X)
                y = Math.Abs(ifirstpointychem - e.Y)
                Using g As Graphics = tabchemdesigner.CreateGraphics()
                    ' Uses the same Min and Abs rule as the stored square, so the preview matches
                    ' what the second click will save.
                    g.DrawRectangle(Pens.Black, Math.Min(ifirstpointxchem, e.X), Math.Min(ifirstpointychem, e.Y), x, y)
                End Using
            End If
            If proddcirclechem = True And profirstpointchem = 1 Then
                ''draw circle ellipse
                tabchemdesigner.Refresh()
                Dim x As Single
                Dim y As Single
                x = Math.Abs(ifirstpointxchem - e.X)
                y = Math.Abs(ifirstpointychem - e.Y)
                Using g As Graphics = tabchemdesigner.CreateGraphics()
                    g.DrawEllipse(Pens.Black, Math.Min(ifirstpointxchem, e.X), Math.Min(ifirstpointychem, e.Y), x, y)
                End Using
            End If

            If proddlineschem = True And profirstpointchem = 1 Then
                ''draw line
                tabchemdesigner.Refresh()
                Using g As Graphics = tabchemdesigner.CreateGraphics()
                    g.DrawLine(Pens.Black, ifirstpointxchem, ifirstpointychem, e.X, e.Y)
                End Using
            End If
            ' select tool design square box

            If bchemdesselect = True And proSelectfirstpointchem = 1 Then
                ''draw square
                Me.Refresh()
                Dim x As Single
                Dim y As Single
                x = Math.Abs(ifirstpointxchem - e.X)
                y = Math.Abs(ifirstpointychem - e.Y)
                Using g As Graphics = tabchemdesigner.CreateGraphics()
                    ' The selection preview starts at the first click with no Min, which matches
                    ' the record that the second click stores.
                    g.DrawRectangle(Pens.Red, ifirstpointxchem, ifirstpointychem, x, y)
                End Using

            End If

            ' Saved shapes are drawn on every mouse move, whether or not a tool is armed.
            drawgrapics("tabchemdesigner")

        Catch ex As Exception
            errordisplay("tabchemdesigner_MouseMove" + ex.Message.ToString)
        End Try
    End Sub

    Private Sub tabchemdesigner_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tabchemdesigner.MouseUp
        Try


            ' Redraws on release only. Clicks, not drags, create the shapes.
            drawgrapics("tabchemdesigner")


        Catch ex As Exception
            errordisplay("tabchemdesigner_MouseUp" + ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears to white and draws every saved shape on each paint, which is what keeps shapes on
    ''' screen after a Refresh or after the window is covered.
    ''' </summary>
    Private Sub tabchemdesigner_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles tabchemdesigner.Paint
        Try

            e.Graphics.Clear(Color.White)
            drawgrapics("tabchemdesigner")

        Catch ex As Exception
            errordisplay("tabchemdesigner_Paint" + ex.Message.ToString)
        End Try
    End Sub

    Private Sub ToolStripMenuItem39dashchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39dashchem.Click
        ' The line-type number is written into the first style field of the next shape record. 4
        ' is set from the dash item, and the items below use 3 down to 0.
        My.Settings.linetypchemdes = 4

    End Sub

    Private Sub ToolStripMenuItem39dashdotchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39dashdotchem.Click
        My.Settings.linetypchemdes = 3

    End Sub

    Private Sub ToolStripMenuItem39dashdotdotchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39dashdotdotchem.Click
        My.Settings.linetypchemdes = 2

    End Sub

    Private Sub ToolStripMenuItem39dotchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39dotchem.Click
        My.Settings.linetypchemdes = 1

    End Sub

    Private Sub ToolStripMenuItem39solidchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39solidchem.Click
        My.Settings.linetypchemdes = 0

    End Sub

    Private Sub RoundAnchorStartchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundAnchorStartchem.Click
        ' Start-anchor code: 2, 1 or 0 from the round, arrow and none items. MouseDown copies it
        ' into the second style field.
        My.Settings.startlinechemdes = 2

    End Sub

    Private Sub ArrowAnchorStartchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArrowAnchorStartchem.Click
        My.Settings.startlinechemdes = 1

    End Sub

    Private Sub nonechem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nonechem.Click
        My.Settings.startlinechemdes = 0

    End Sub

    Private Sub RoundAnchorEndchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundAnchorEndchem.Click
        ' End-anchor code: 2, 1 or 0, copied into the third style field of the next record.
        My.Settings.endlinechemdes = 2

    End Sub

    Private Sub ArrowAnchorEndchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArrowAnchorEndchem.Click
        My.Settings.endlinechemdes = 1

    End Sub

    Private Sub noneendchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles noneendchem.Click
        My.Settings.endlinechemdes = 0

    End Sub

    Private Sub widthlinechem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles widthlinechem.SelectedIndexChanged
        ' Converts the chosen width text to Single. A text that is not numeric throws
        ' InvalidCastException, and this handler has no Try.
        My.Settings.linewidthchemdes = CType(widthlinechem.Text, Single)

    End Sub

    Private Sub LineToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineToolStripMenuItem1.Click
        ' Arms the line tool. MouseDown's drawing branch runs only under this cross cursor.
        Me.Cursor = Cursors.Cross
        proddlinechem = True

    End Sub

    Private Sub SquareToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SquareToolStripMenuItem1.Click
        Me.Cursor = Cursors.Cross

        proddsquarechem = True
    End Sub

    Private Sub CircleToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CircleToolStripMenuItem1.Click
        Me.Cursor = Cursors.Cross

        proddcirclechem = True
    End Sub
    ''' <summary>
    ''' Builds the colour submenu on first hover. The file is read only while the mnucolouropts
    ''' cache is empty, and the items are added only while the submenu has none, so later hovers do
    ''' nothing.
    ''' </summary>
    Private Sub ColorToolStripMenuItemchem1_MouseHover(sender As Object, e As System.EventArgs) Handles ColourToolStripMenuItemchem1.MouseHover
        Dim myStream As Stream = Nothing
        Dim sr As StreamReader
        Dim strdatafile As String = ""
        Dim strArryitems() As String = Nothing
        Dim currentrow As Integer = 0
        Dim item As String = ""
        currentrow = 0
        Try
            currentrow = 0
            If Me.ColourToolStripMenuItemchem1.DropDownItems.Count = 0 Then
                If mnucolouropts.Count = 0 Then

                    ' Each line of menu\colouropts.txt beside the program is taken as one colour
                    ' name. A missing file throws, the Catch reports it, and the submenu stays
                    ' empty, so the next hover tries again.
                    sr = New StreamReader(Application.StartupPath + "\menu\" + "colouropts.txt")
                    If Not IsNothing(sr) Then

                        strdatafile = sr.ReadLine
                        ''put it inside the arraylist
                        Do Until strdatafile Is Nothing
                            mnucolouropts.Add(strdatafile)
                            currentrow = currentrow + 1
                            strdatafile = sr.ReadLine
                        Loop
                        sr.Close()

                    End If
                End If

                currentrow = 0
                For Each item In mnucolouropts
                    Me.ColourToolStripMenuItemchem1.DropDownItems.Add(item)
                    ' DropDownItems(currentrow) is the item just added, because the submenu was
                    ' empty before this loop. Its back colour is set from the same name, and the
                    ' click handler later reads that colour back.
                    Me.ColourToolStripMenuItemchem1.DropDownItems(currentrow).BackColor = Color.FromName(item)
                    ' Every colour item shares one handler, which tells the colours apart by the
                    ' sender's BackColor.
                    AddHandler Me.ColourToolStripMenuItemchem1.DropDownItems(currentrow).Click, AddressOf mycolourchemdes_Click
                    currentrow = currentrow + 1
                Next


            End If

        Catch ex As Exception
            programissue("Cannot read file from disk. Original error: " & ex.Message.ToString, "ColorToolStripMenuItemchem1_mousehover")
        Finally

            ' Check this again, since we need to make sure we didn't throw an exception on open.
            If (myStream IsNot Nothing) Then
                myStream.Close()
            End If

        End Try

    End Sub
    Public Sub mycolourchemdes_Click(sender As Object, e As EventArgs)
        Try

            ' Stores the clicked item's back colour and saves it at once. MouseDown takes its Name
            ' into the colour field of each new record.
            My.Settings.colourchemdesgr = CType(sender.backcolor, Color)
            My.Settings.Save()

        Catch ex As Exception
            programissue(ex.Message.ToString, "mycolourchemdes_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Only OK stores the picked font and text colour. Cancel leaves both settings as they were.
    ''' </summary>
    Private Sub FontToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem1.Click
        Dim fonter = New FontDialog
        fonter.ShowColor = True
        fonter.ShowApply = True
        fonter.ShowEffects = True
        fonter.ShowHelp = True
        If (fonter.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            My.Settings.colourchemdestext = fonter.Color
            My.Settings.fontchemdes = fonter.Font
        End If
    End Sub
End Class
