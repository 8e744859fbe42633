' Deletes the items, labels and line graphics that fall inside one selection box on the
' Splitprosim drawing panel, paints and hit-tests eight resize handles around a picture control,
' and appends the grid's contents to a fixed-width text file. The delete handler removes the
' matching controls and hands item keys to deleteitem, which drops their grid rows and combo box
' references; it then prunes arrgraphics, clears the panel and calls drawlines. The handle painter
' and the MouseIsOnRect tests share the same 5-pixel handle layout. The flags mDrawRect,
' mblnResizingPicBoxFlag and mblnDragOKFlag decide whether the handles are drawn in black or
' painted over in white. Selection boxes and graphics are strings split on stringSeparators, with
' coordinates in fields 4 to 7.
Imports System.IO
Imports AxWMPLib
Imports WMPLib
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panel2 of this split container holds the item and label controls by key and is the surface
    ''' cleared and redrawn after a delete.
    ''' </summary>
    Public WithEvents Splitprosim As System.Windows.Forms.SplitContainer

    ''' <summary>
    ''' Inside saveprosimfile this field is hidden by the parameter of the same name, so that method
    ''' neither reads nor changes it.
    ''' </summary>
    Private icount As Byte


    ''' <summary>
    ''' Deletes only when exactly one selection box exists; its fields 4 to 7 are left, top, width
    ''' and height. An item or label goes when its first control's top-left corner lies inside the
    ''' box, edges included. A graphic goes when its fields 4 and 5 are at or past the box's left
    ''' and top and its fields 6 and 7 are at or before its right and bottom. Example: box
    ''' 100,50,200,100 covers x 100 to 300 and y 50 to 150, so Left 120, Top 60 is deleted and Left
    ''' 310 is kept.
    ''' </summary>
    Private Sub DeleteToolStripMenuItemprosim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItemprosim.Click
        Dim arrdelete As New ArrayList
        Dim ctrlarr() As Control
        Dim objPaint As System.Windows.Forms.PaintEventArgs


        Dim i As Integer = 0


        Dim strproperty() As String
        Dim strkey As String = ""
        Dim strkey1() As String

        Dim strkeyremove As String = ""
        Dim c As Integer


        Dim ix As Integer
        Dim iy As Integer
        Dim il As Integer
        Dim ib As Integer
        Dim xpt, ypt As Integer
        Try
            ix = 0
            With grddata
                If arrselectgraphics.Count = 1 Then ' delete selection boxes selected 
                    strkey1 = arrselectgraphics(0).Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                    ix = CInt(strkey1(4))
                    iy = CInt(strkey1(5))
                    il = CInt(strkey1(6))
                    ib = CInt(strkey1(7))

                    ' Keys are gathered in arrdelete and passed to deleteitem only after the loop,
                    ' so arritems is not changed while it is being enumerated.
                    For Each strkeyremove In arritems
                        ctrlarr = rtncontrols(strkeyremove, "tabprosim")
                        ypt = ctrlarr(0).Top
                        xpt = ctrlarr(0).Left
                        If xpt >= ix And xpt <= ix + il And ypt >= iy And ypt <= iy + ib Then
                            arrdelete.Add(strkeyremove)
                            Splitprosim.Panel2.Controls.RemoveByKey(strkeyremove)
                            ctrlarr(0).Dispose()

                        End If
                    Next
                    ' Besides the arritems entries, this also removes the matching grid rows and
                    ' combo box references; arrdelete is then cleared so it can be reused for
                    ' labels.
                    deleteitem(arrdelete)
                    arrdelete.Clear()

                    For Each strkeyremove In arrlabelitems
                        ctrlarr = rtncontrols(strkeyremove, "tabprosim")
                        ypt = ctrlarr(0).Top
                        xpt = ctrlarr(0).Left
                        If xpt >= ix And xpt <= ix + il And ypt >= iy And ypt <= iy + ib Then
                            arrdelete.Add(strkeyremove)
                            Splitprosim.Panel2.Controls.RemoveByKey(strkeyremove)
                            ctrlarr(0).Dispose()
                        End If
                    Next


                    ' Labels are taken out of arrlabelitems only after the enumeration above has
                    ' finished, for the same reason as with arritems.
                    For Each strkeyremove In arrdelete
                        arrlabelitems.Remove(strkeyremove)
                    Next
                    arrdelete.Clear()
                    strkeyremove = ""
                    c = 0
                    For i = 0 To arrgraphics.Count - 1

                        strproperty = arrgraphics(i).split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                        If CDbl(strproperty(4)) >= ix And CDbl(strproperty(6)) <= ix + il And _
                        CDbl(strproperty(5)) >= iy And CDbl(strproperty(7)) <= iy + ib Then
                            arrgraphics(i) = "line|^|Aquamarine|^|" & strproperty(2) & "|^|" & strproperty(3) & "|^|" & strproperty(4) & "|^|" & strproperty(5) & "|^|" & strproperty(6) & "|^|" & strproperty(7) & strproperty(8) & "|^|" & strproperty(9) & "|^|" & strproperty(10) & "|^|" & strproperty(11)
                            ' The index is stored as text and removal is deferred, so the scan's
                            ' indices stay valid while the loop runs.
                            arrdelete.Add(i.ToString())
                        End If
                    Next
                    ' Removing from the highest index down keeps the stored indices correct: with
                    ' 1 and 3, removing 3 first leaves 1 in place, while removing 1 first would
                    ' shift the old 3 to 2.
                    For c = arrdelete.Count - 1 To 0 Step -1
                        arrgraphics.RemoveAt(CInt(arrdelete(c)))
                    Next
                    ' Clearing the selection means the next delete needs a freshly drawn box.
                    arrselectgraphics.Clear()


                End If
            End With

            ' The panel is wiped to white through a temporary Graphics before drawlines is called
            ' to draw again; this runs even when no single box was selected.
            Using g As Graphics = Splitprosim.Panel2.CreateGraphics
                g.Clear(Color.White)
            End Using
            drawlines(sender, objPaint)

            bredraw = False

        Catch ex As Exception

            ' Any exception, such as a selection or graphic string with too few fields or a
            ' non-numeric coordinate, is reported through programissue instead of propagating.
            programissue(ex.Message.ToString, "Error in Deleting item")

        End Try

    End Sub

    ''' <summary>
    ''' For each key, removes it from arritems and deletes the first grid row whose column 0 and
    ''' column 1 joined by "_" equal it, e.g. "Pump" and "3" give "Pump_3". Rows with an empty first
    ''' or second cell are skipped. It then passes the key to setcomboboxes for six combo box
    ''' columns on every remaining row and removes any panel control with that key.
    ''' </summary>
    Public Sub deleteitem(ByVal arrdelete As ArrayList)


        Dim i As Integer = 0
        Dim strkeyremove As String = ""

        Dim c As Integer

        c = 0

        For Each strkeyremove In arrdelete

            arritems.Remove(strkeyremove)
            With grddata
                For c = 0 To .Rows.Count - 1
                    If Not (IsNothing(.Rows(c).Cells(0).Value)) And Not (IsNothing(.Rows(c).Cells(1).Value)) Then
                        If strkeyremove = .Rows(c).Cells(0).Value.ToString & "_" & .Rows(c).Cells(1).Value.ToString Then
                            ' Exit For stops after the first match, because RemoveAt shifts later
                            ' rows while the loop's upper bound was fixed at the start.
                            .Rows.RemoveAt(c)
                            Exit For
                        End If
                    End If
                Next
                ' Runs after the row removal, so only rows still in the grid are updated.
                For i = 0 To .Rows.Count - 1
                    setcomboboxes(i, 0, "coliteminput", strkeyremove)
                    setcomboboxes(i, 0, "colitemoutput1", strkeyremove)
                    setcomboboxes(i, 0, "colitemoutput2", strkeyremove)
                    setcomboboxes(i, 0, "coltanknumber", strkeyremove)
                    setcomboboxes(i, 0, "colItemInput1", strkeyremove)
                    setcomboboxes(i, 0, "colcrtlvalveno", strkeyremove)


                Next
                Splitprosim.Panel2.Controls.RemoveByKey(strkeyremove)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Draws a 2-pixel outline around the sender with eight 5 by 5 handles at the corners and edge
    ''' midpoints. Otherwise it draws the same shapes in white, which covers them on a white
    ''' background. The sender is used late bound and must expose Width and Height.
    ''' </summary>
    Private Sub Piccontrol_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim myPen As New Pen(Color.Black, 1)
        Dim myPen2 As New Pen(Color.Black, 2)
        Dim topRight As Rectangle
        Dim right, bottomRight, bottom, bottomLeft, left As Rectangle
        Dim Rect As New Rectangle(0, 0, sender.Width, sender.Height)
        Dim xSides, ySides As Single
        xSides = sender.Width / 2
        ySides = sender.Height / 2
        Dim left1 As Rectangle
        Dim top1 As Rectangle

        left1 = New Rectangle(0, 0, 5, 5)

        ' Midpoint handles are offset by 2.5 to centre them; for a width of 100, xSides is 50 and
        ' the Single 47.5 becomes the Integer 48 when the Rectangle is built.
        top1 = New Rectangle(xSides - 2.5, 0, 5, 5)
        topRight = New Rectangle(sender.Width - 5, 0, 5, 5)
        right = New Rectangle(sender.Width - 5, ySides - 2.5, 5, 5)
        bottom = New Rectangle(xSides - 2.5, sender.Height - 5, 5, 5)
        bottomRight = New Rectangle( _
        sender.Width - 5, sender.Height - 5, 5, 5)
        bottomLeft = New Rectangle(0, sender.Height - 5, 5, 5)
        left = New Rectangle(0, ySides - 2.5, 5, 5)
        ' Black handles need mDrawRect True with both the resize flag and the drag flag False.
        If mDrawRect = True And mblnResizingPicBoxFlag = False And (mDrawRect = True And mblnDragOKFlag = False) Then

            e.Graphics.DrawRectangle(myPen2, Rect) ' Outer rectangle

            ' Draw the selection rectangles.
            e.Graphics.DrawRectangle(myPen, left1)
            e.Graphics.DrawRectangle(myPen, top1)
            e.Graphics.DrawRectangle(myPen, topRight)
            e.Graphics.DrawRectangle(myPen, right)
            e.Graphics.DrawRectangle(myPen, bottom)
            e.Graphics.DrawRectangle(myPen, bottomRight)
            e.Graphics.DrawRectangle(myPen, bottomLeft)
            e.Graphics.DrawRectangle(myPen, left)
        Else

            ' White pens paint over handles left by an earlier paint, so they disappear only where
            ' the background is white.
            Dim myPen1 As New Pen(Color.White, 1)
            Dim myPen3 As New Pen(Color.White, 2)
            e.Graphics.DrawRectangle(myPen3, Rect) ' Outer rectangle

            ' Draw the selection rectangles.
            e.Graphics.DrawRectangle(myPen1, left1)
            e.Graphics.DrawRectangle(myPen1, top1)
            e.Graphics.DrawRectangle(myPen1, topRight)
            e.Graphics.DrawRectangle(myPen1, right)
            e.Graphics.DrawRectangle(myPen1, bottom)
            e.Graphics.DrawRectangle(myPen1, bottomRight)
            e.Graphics.DrawRectangle(myPen1, bottomLeft)
            e.Graphics.DrawRectangle(myPen1, left)
            myPen1.Dispose()
            myPen3.Dispose()
        End If
        myPen.Dispose()
        myPen2.Dispose()


    End Sub

    ''' <summary>
    ''' Restores the arrow cursor once the pointer leaves the picture control.
    ''' </summary>
    Private Sub PicBox_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)

        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Invalidates the sender only on the first call of a resize. The queued repaint runs after
    ''' mblnResizingPicBoxFlag is True, so Piccontrol_Paint takes its white branch and erases the
    ''' handles. Later calls skip the invalidate because the flag is already set.
    ''' </summary>
    Sub UndrawSelRectAndSetFlags(ByVal sender As Object)
        ' Erase current selection rectangles.
        If mblnResizingPicBoxFlag = False Then sender.Invalidate()
        mblnResizingPicBoxFlag = True
        mPicBoxMouseMovedFlag = True
    End Sub

    ''' <summary>
    ''' These hit tests mirror the handle positions in Piccontrol_Paint and expect MousePoint in the
    ''' sender's own client coordinates. Bounds are inclusive, so each zone spans 0 to 5, six pixels
    ''' per axis. This one ignores sender because the top-left handle does not depend on size.
    ''' </summary>
    Private Function MouseIsOnRectTopLeft(ByVal sender As Object, ByVal MousePoint As Point) As Boolean

        Dim blnOutput As Boolean = False
        If MousePoint.X >= 0 And MousePoint.X <= 5 _
        And MousePoint.Y >= 0 And MousePoint.Y <= 5 Then
            blnOutput = True
        End If
        Return blnOutput
    End Function

    ''' <summary>
    ''' For a width of 100 the X range is 47.5 to 52.5, so whole-pixel X from 48 to 52 counts as a
    ''' hit.
    ''' </summary>
    Private Function MouseIsOnRectTop(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        Dim blnOutput As Boolean = False
        If MousePoint.X >= (sender.Width / 2) - 2.5 _
        And MousePoint.X <= (sender.Width / 2) + 2.5 _
        And MousePoint.Y >= 0 And MousePoint.Y <= 5 Then
            blnOutput = True
        End If
        Return blnOutput
    End Function

    ''' <summary>
    ''' Right-side zones are measured from sender.Width, so they follow the control as it is
    ''' resized.
    ''' </summary>
    Private Function MouseIsOnRectTopRight(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        Dim blnOutput As Boolean = False
        If MousePoint.X >= sender.Width - 5 _
        And MousePoint.X <= sender.Width _
        And MousePoint.Y >= 0 And MousePoint.Y <= 5 Then
            blnOutput = True
        End If

        Return blnOutput

    End Function

    Private Function MouseIsOnRectRight(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        Dim blnOutput As Boolean = False

        If MousePoint.X >= sender.Width - 5 _
        And MousePoint.X <= sender.Width _
        And MousePoint.Y >= (sender.Height / 2) - 2.5 _
        And MousePoint.Y <= (sender.Height / 2) + 2.5 Then
            blnOutput = True
        End If


        Return blnOutput
    End Function

    Private Function MouseIsOnRectBottomRight(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        Dim blnOutput As Boolean = False

        If MousePoint.X >= sender.Width - 5 _
        And MousePoint.X <= sender.Width _
        And MousePoint.Y >= sender.Height - 5 _
        And MousePoint.Y <= sender.Height Then
            blnOutput = True
        End If
        Return blnOutput
    End Function

    ''' <summary>
    ''' Uses the same centred X range as MouseIsOnRectTop, tested against the bottom 5 pixels
    ''' instead of the top.
    ''' </summary>
    Private Function MouseIsOnRectBottom(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        Dim blnOutput As Boolean = False

        If MousePoint.X >= (sender.Width / 2) - 2.5 _
        And MousePoint.X <= (sender.Width / 2) + 2.5 _
        And MousePoint.Y >= sender.Height - 5 _
        And MousePoint.Y <= sender.Height Then
            blnOutput = True
        End If
        Return blnOutput
    End Function

    Private Function MouseIsOnRectBottomLeft(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        Dim blnOutput As Boolean = False

        If MousePoint.X >= 0 And MousePoint.X <= 5 _
        And MousePoint.Y >= sender.Height - 5 _
        And MousePoint.Y <= sender.Height Then
            blnOutput = True
        End If
        Return blnOutput
    End Function

    ''' <summary>
    ''' The vertical centring matches MouseIsOnRectRight, anchored at X 0 to 5.
    ''' </summary>
    Private Function MouseIsOnRectLeft(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        Dim blnOutput As Boolean = False

        If MousePoint.X >= 0 And MousePoint.X <= 5 _
        And MousePoint.Y >= (sender.Height / 2) - 2.5 _
        And MousePoint.Y <= (sender.Height / 2) + 2.5 Then
            blnOutput = True
        End If

        Return blnOutput
    End Function


#Region "prosimfile"

    ''' <summary>
    ''' Writes one line per grid row. Empty cells become a space, and numeric text gets four
    ''' decimals, e.g. "12.5" becomes "12.5000". Values under 20 characters are padded to 20, with
    ''' the column header padded alongside. Cells are joined with " | ". Returns True on success and
    ''' False on any exception, after closing the writer.
    ''' </summary>
    Public Function saveprosimfile(ByVal sfilename As String, ByVal icount As Integer) As Boolean

        Dim objWriter As StreamWriter = Nothing
        Dim dlgSaveFile As New SaveFileDialog
        Dim strValueProsim As String
        Dim strTitleProsim As String

        Dim strValueProsimtemp As String
        Dim strTitleProsimtemp As String
        Dim strValueProsimdiag As String

        Dim icnt As Integer
        Dim i As Integer
        Dim tc As System.ComponentModel.TypeConverter

        Try
            With dlgSaveFile
                strValueProsimtemp = ""
                strValueProsimdiag = ""
                tc = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
                strValueProsim = ""
                strTitleProsim = ""
                strTitleProsimtemp = ""
                i = 0

                ' The True argument opens the file named in My.Settings.prosimdatfilename for
                ' appending, so each save adds lines after earlier content.
                objWriter = New System.IO.StreamWriter(My.Settings.prosimdatfilename.ToString, True)
                icnt = 0
                seditctlrname = ""
                With grddata
                    For icnt = 0 To .Rows.Count - 1
                        For i = 0 To .Columns.Count - 1

                            'get the column name
                            strTitleProsim = .Rows(icnt).Cells(i).OwningColumn.HeaderText
                            'get the values of the column
                            If Not (IsNothing(.Rows(icnt).Cells(i).Value)) Then
                                strValueProsim = .Rows(icnt).Cells(i).Value.ToString
                            Else
                                strValueProsim = " "
                            End If
                            If IsNumeric(strValueProsim) Then
                                strValueProsim = CDbl(strValueProsim).ToString("f4")
                            End If

                            ' Headers are padded only when the value is short, so a column whose
                            ' first-row value has 20 or more characters keeps an unpadded header.
                            If strValueProsim.Length < 20 Then
                                Dim diffSpaces As Integer = 20 - (strValueProsim.Length)

                                strValueProsim = strValueProsim.PadRight(20, ChrW(32))
                                strTitleProsim = strTitleProsim.PadRight(20, ChrW(32))

                            End If

                            strValueProsimtemp = strValueProsimtemp & strValueProsim & " | "
                            strTitleProsimtemp = strTitleProsimtemp & strTitleProsim & " | "
                        Next
                        ' icount is the ByVal parameter, so the increment changes only the local
                        ' copy. A caller passing 0 gets one header line, stamped with the current
                        ' time, before the first row. A caller passing 1 or more gets no header.
                        ' Titles keep accumulating across rows, but only the first row's set is
                        ' ever written.
                        If icount < 1 Then ' write the Column Header only for the first time 

                            objWriter.WriteLine(strTitleProsimtemp + " Start time : " + System.DateTime.Now.ToString)
                            icount += 1
                        End If
                        objWriter.WriteLine(strValueProsimtemp)
                        strTitleProsim = "" : strValueProsim = ""
                        strValueProsimtemp = ""
                    Next
                End With

                objWriter.Close()

            End With
            Return True
        Catch ex As System.Exception

            ' Close flushes the lines already written before the error, so they stay in the file.
            If objWriter IsNot Nothing Then objWriter.Close()
            Return False

        End Try


    End Function

#End Region

    ''' <summary>
    ''' Saving from this toolbar button is done entirely by filesavechem.
    ''' </summary>
    Sub ToolStripButton2chemnew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2chemnew.Click
        filesavechem()

    End Sub
    ''' <summary>
    ''' Delegates to clearchemdesign with no further work.
    ''' </summary>
    Private Sub clear_draw_command()
        clearchemdesign()
    End Sub
End Class
