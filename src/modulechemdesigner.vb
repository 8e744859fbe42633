' Keeps the shared state of the chem designer tab and the routines that change it. That state is a
' list of item control names, a list of label control names, a list of delimited graphic records,
' and counters used to name new labels. Labels are built fresh or from a split saved record, put
' on the tabchemdesigner page, wired to Modlabel handlers, and tracked by name. clearchemdesign
' and deleteitemscemdes then remove them by key. A late-bound Paint handler draws or erases a
' selection frame and eight handles, switched by chemdescrlt through mDrawRect.
Imports System.ComponentModel
Public Module modulechemdesigner
    Public arrchemdesitem As New ArrayList
    Public arrchemdesgcitem As New ArrayList
    Public arrlabelchemdesitems As New ArrayList
    Public mnuchemdessturs As New ArrayList
    Public Sub chemstatus(ByRef chemmsg As String)

    End Sub
    Public cltrchemdesitemcounter As Integer = 0
    Public ilabelchemdescounter As Integer
    Public Sub filesavechem()
        Dim iretval As Integer = 0
        iretval = MsgBox("Save current file ? ", _
                    MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, _
                    "Save Dialog")
        ' MsgBox returns MsgBoxResult codes: 2 is Cancel, 6 is Yes, 7 is No. Yes saves and then
        ' clears, No only clears, and Cancel leaves everything untouched.
        Select Case iretval
            Case 2  'cancel 
            Case 6 'yes
                ' Saving runs before clearing so the save still sees the current design.
                chemsavefile()
                clearchemdesign()
            Case 7
                clearchemdesign()
        End Select
    End Sub
    ''' <summary>
    ''' Controls are removed by the names held in the two lists, so a control left out of those
    ''' lists stays on the tab.
    ''' </summary>
    Public Sub clearchemdesign()
        Dim ks As String = ""

        For Each ks In arrchemdesitem
            MainForm.DefInstance.tabmain.TabPages.Item("tabchemdesigner").Controls.RemoveByKey(ks)

        Next
        For Each ks In arrlabelchemdesitems
            MainForm.DefInstance.tabmain.TabPages.Item("tabchemdesigner").Controls.RemoveByKey(ks)

        Next
        arrchemdesitem.Clear()
        arrchemdesgcitem.Clear()
        arrlabelchemdesitems.Clear()
        cltrchemdesitemcounter = 0
        ilabelchemdescounter = 0
        ' The Graphics object is disposed at End Using, so the white fill is only on screen until
        ' the next repaint of the tab.
        Using gclear As Graphics = MainForm.DefInstance.tabchemdesigner.CreateGraphics()
            gclear.Clear(Color.White)
        End Using
        drawgrapics("tabchemdesigner")
        bredraw = False
    End Sub
    Public Sub chemsavefile()
        ' Reuses the main form's Save menu handler, passing Nothing as sender, so saving here
        ' follows the same path as the menu.
        MainForm.DefInstance.SaveToolStripMenuItem_Click(Nothing, EventArgs.Empty)
    End Sub
    Public proddlinechem As Boolean
    Public ifirstpointxchem As Single
    Public ifirstpointychem As Single
    Public isecondpointxchem As Single
    Public isecondpointychem As Single
    Public proddsquarechem As Boolean
    Public proddcirclechem As Boolean
    Public proddlineschem As Boolean
    Public proSelectfirstpointchem As Integer
    ''' <summary>
    ''' Each call flips mDrawRect and invalidates the sender, so its Paint handler redraws the frame
    ''' shown or erased; sender is late-bound and must expose Invalidate.
    ''' </summary>
    Public Sub chemdescrlt(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mDrawRect = False Then
            mDrawRect = True

            sender.Invalidate()
        Else
            mDrawRect = False

            sender.Invalidate()
        End If
    End Sub
    Public Sub PicchemdesBox1_Showtext(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ttip As New System.Windows.Forms.ToolTip
        Dim strtoolTip As String = ""

    End Sub
    Public profirstpointchem As Integer = 0
    Public Sub Picchemdescontrol_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)


        Dim PnDash As New Pen(Drawing.Color.Black, 1.0)
        Dim PnDot As New Pen(Drawing.Color.Black, 2.0)

        ' The frame covers the whole control. The eight 5 by 5 handles sit at the corners and edge
        ' midpoints. For a control 100 wide and 60 high, picWidth is 50 and Mid_Upper1 starts near
        ' x 47.5, rounded when converted to an Integer coordinate.
        Dim pthRect1 As New System.Drawing.Rectangle(0, 0, sender.Width, sender.Height)

        Dim Mid_Upper1, Right_Upper1,
             Right_Bottom, Mid_Bottom, Left_Bottom, Left_Lower1, Left_Upper1 As System.Drawing.Rectangle
        Dim picWidth As Single, picHeight As Single

        picWidth = sender.Width / 2
        picHeight = sender.Height / 2

        Left_Upper1 = New System.Drawing.Rectangle(0, 0, 5, 5)
        Mid_Upper1 = New System.Drawing.Rectangle(picWidth - 2.5, 0, 5, 5)
        Right_Upper1 = New System.Drawing.Rectangle(sender.Width - 5, 0, 5, 5)
        Right_Bottom = New System.Drawing.Rectangle(sender.Width - 5, picHeight - 2.5, 5, 5)
        Mid_Bottom = New System.Drawing.Rectangle(picWidth - 2.5, sender.Height - 5, 5, 5)

        Dim obliterate As New System.Drawing.Rectangle(sender.Width - 5, sender.Height - 5, 5, 5)
        Left_Bottom = New System.Drawing.Rectangle(0, sender.Height - 5, 5, 5)
        Left_Lower1 = New System.Drawing.Rectangle(0, picHeight - 2.5, 5, 5)

        ' The frame is shown only while selected and neither resizing nor dragging. Otherwise the
        ' same shapes are drawn in white, which erases them on the white background.
        If mDrawRect = True And mblnResizingPicBoxFlag = False And (mDrawRect = True And mblnDragOKFlag = False) Then

            e.Graphics.DrawRectangle(PnDot, pthRect1)
            e.Graphics.DrawRectangle(PnDash, Left_Upper1)
            e.Graphics.DrawRectangle(PnDash, Mid_Upper1)
            e.Graphics.DrawRectangle(PnDash, Right_Upper1)
            e.Graphics.DrawRectangle(PnDash, Right_Bottom)
            e.Graphics.DrawRectangle(PnDash, Mid_Bottom)
            e.Graphics.DrawRectangle(PnDash, obliterate)
            e.Graphics.DrawRectangle(PnDash, Left_Bottom)
            e.Graphics.DrawRectangle(PnDash, Left_Lower1)

        Else
            Dim PnW As New Pen(Drawing.Color.White, 1.0)
            Dim PnG As New Pen(Drawing.Color.White, 2.0)
            e.Graphics.DrawRectangle(PnG, pthRect1)
            e.Graphics.DrawRectangle(PnW, Left_Upper1)
            e.Graphics.DrawRectangle(PnW, Mid_Upper1)
            e.Graphics.DrawRectangle(PnW, Right_Upper1)
            e.Graphics.DrawRectangle(PnW, Right_Bottom)
            e.Graphics.DrawRectangle(PnW, Mid_Bottom)
            e.Graphics.DrawRectangle(PnW, obliterate)
            e.Graphics.DrawRectangle(PnW, Left_Bottom)
            e.Graphics.DrawRectangle(PnW, Left_Lower1)
            PnW.Dispose()
            PnG.Dispose()
        End If
        PnDash.Dispose()
        PnDot.Dispose()
    End Sub
    ''' <summary>
    ''' When bload is True, stextdata is a split record. Index 1 is the name, 2 the text, 3 a font
    ''' string, 4 the top, 5 the left, 6 an ARGB colour, and 7 and 8 an optional height and width.
    ''' </summary>
    Public Sub createchemdeslabel(ByVal bload As Boolean, Optional ByVal stextdata() As String = Nothing)
        Dim newlabel As New Label
        Dim c As Color
        Dim tbl As New TabControl
        Dim ctrls As New ArrayList
        Dim strname As String = ""
        Dim strtext As String = ""
        Dim pntlbl As Point = New Point(100, 200)
        Dim fntlbl As Font
        Dim tc As TypeConverter = TypeDescriptor.GetConverter(GetType(Font))
        Dim lbldata() As String
        If bload = True Then
            strname = stextdata(1)
            strtext = stextdata(2)
            ' Index 5 becomes X and index 4 becomes Y, so the record stores top before left.
            pntlbl = New Point(CInt(stextdata(5)), CInt(stextdata(4)))
            ' The font text is turned back into a Font by the standard Font TypeConverter.
            fntlbl = tc.ConvertFromString(stextdata(3))

            If (IsNumeric(stextdata(6))) Then
                ' A colour of 0 leaves the label's default ForeColor in place.
                If CInt(stextdata(6)) <> 0 Then
                    newlabel.ForeColor = Color.FromArgb(CInt(stextdata(6)))
                End If
            End If
            ' Records with only seven fields keep the label's default size.
            If stextdata.Length > 7 Then
                newlabel.Height = CInt(stextdata(7))
                newlabel.Width = CInt(stextdata(8))
            End If
        Else
            ' New labels are named label_ plus the counter, for example label_3, which keeps the
            ' numeric suffix that the load branch below parses.
            strname = "label_" & ilabelchemdescounter.ToString
            strtext = "Label"
            c = Color.White
            fntlbl = My.Settings.fontchemdes
            newlabel.ForeColor = My.Settings.colourchemdestext
        End If


        newlabel.Name = strname
        newlabel.BackColor = c
        newlabel.Location = pntlbl
        newlabel.Text = strtext
        newlabel.Font = fntlbl

        MainForm.DefInstance.tabmain.TabPages.Item("tabchemdesigner").Controls.Add(newlabel)
        AddHandler newlabel.MouseDoubleClick, AddressOf Modlabel.showchemdatacrltlb
        AddHandler newlabel.MouseDown, AddressOf Modlabel.PictureBox1lb_MouseDown
        AddHandler newlabel.DragEnter, AddressOf Modlabel.PictureBox2lb_DragEnter
        AddHandler newlabel.DragDrop, AddressOf Modlabel.PictureBox2lb_DragDrop
        AddHandler newlabel.MouseMove, AddressOf Modlabel.PictureBox1lb_MouseMove
        AddHandler newlabel.MouseUp, AddressOf Modlabel.PictureBox1lb_MouseUp
        AddHandler newlabel.Paint, AddressOf Modlabel.Piccontrollb_Paint
        AddHandler newlabel.MouseLeave, AddressOf Modlabel.PicBoxlb_MouseLeave

        AddHandler newlabel.MouseClick, AddressOf Modlabel.PicBoxlb_MouseClick
        newlabel.AllowDrop = True
        ' The name is recorded so that clearing and deleting can find the control again by key.
        arrlabelchemdesitems.Add(newlabel.Name)
        If bload = True Then
            ' The loaded name must have an integer after its first underscore, or CInt fails.
            ' Starting from 0, loading label_4 sets the counter to 5, and then loading label_7
            ' sets it to 13.
            lbldata = strname.Split("_"c)
            ilabelchemdescounter = ilabelchemdescounter + 1 + CInt(lbldata(1))
        Else
            ilabelchemdescounter = ilabelchemdescounter + 1
        End If
    End Sub
    Public Sub bchemdesslect()
        If bchemdesselect = True Then
            bchemdesselect = False
        Else
            bchemdesselect = True
        End If
    End Sub
    Public bchemdesselect As Boolean = False

    Public arrchemdesselectgraphics As New ArrayList
    Public arrchemdesdeleteitems As New ArrayList
    ''' <summary>
    ''' Works only when exactly one selection record exists. Its fields 4 and 5 are the origin and
    ''' fields 6 and 7 the extent. Items, labels and graphic records inside that rectangle are
    ''' removed, and then the selection is cleared.
    ''' </summary>
    Public Sub deleteitemscemdes()
        Dim listitem As Integer = 0
        Dim y As Integer
        Dim x As Integer
        Dim lstcntlname As String = ""
        Dim ctrls() As Control
        Dim arrdelitems As New ArrayList
        Dim deldata() As String
        If arrchemdesselectgraphics.Count = 1 Then
            Dim gdata() As String
            Dim shapex1 As Integer
            Dim shapeY1 As Integer
            Dim shapeX2 As Integer
            Dim shapeY2 As Integer
            gdata = arrchemdesselectgraphics(0).Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
            shapex1 = gdata(4)
            shapeY1 = gdata(5)
            shapeX2 = gdata(6)
            shapeY2 = gdata(7)
            For Each lstcntlname In arrchemdesitem
                ctrls = rtncontrols(lstcntlname, "tabchemdesigner")
                y = ctrls(0).Top
                x = ctrls(0).Left
                ' A control counts as inside when its top-left corner lies in the rectangle. With
                ' a selection of 10,20,100,50, a control at left 60 and top 40 falls within
                ' 10..110 and 20..70 and is removed.
                If x >= shapex1 And x <= shapex1 + shapeX2 And y >= shapeY1 And y <= shapeY1 + shapeY2 Then
                    arrchemdesdeleteitems.Add(lstcntlname)
                    MainForm.DefInstance.tabmain.TabPages.Item("tabchemdesigner").Controls.RemoveByKey(lstcntlname)
                End If
            Next
            ' Names are collected first and taken out of the list after the loop, because removing
            ' from an ArrayList during For Each over it throws.
            For Each lstcntlname In arrchemdesdeleteitems
                arrchemdesitem.Remove(lstcntlname)
            Next
            arrchemdesdeleteitems.Clear()
            For Each lstcntlname In arrlabelchemdesitems
                ctrls = rtncontrols(lstcntlname, "tabchemdesigner")
                y = ctrls(0).Top
                x = ctrls(0).Left
                If x >= shapex1 And x <= shapex1 + shapeX2 And y >= shapeY1 And y <= shapeY1 + shapeY2 Then
                    arrdelitems.Add(lstcntlname)
                    MainForm.DefInstance.tabmain.TabPages.Item("tabchemdesigner").Controls.RemoveByKey(lstcntlname)
                End If
            Next
            For Each lstcntlname In arrdelitems
                arrlabelchemdesitems.Remove(lstcntlname)
            Next
            ' Walking backwards lets RemoveAt run without shifting the indices still to be
            ' visited.
            For listitem = arrchemdesgcitem.Count - 1 To 0 Step -1
                deldata = arrchemdesgcitem(listitem).Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                ' Here a record's fields 4 and 5 must be at or past the origin, and its fields 6
                ' and 7 at or before the far edge, for the shape to be dropped.
                If deldata(4) >= shapex1 And deldata(6) <= shapex1 + shapeX2 And deldata(5) >= shapeY1 And deldata(7) <= shapeY1 + shapeY2 Then
                    arrchemdesgcitem.RemoveAt(listitem)
                End If
            Next
            arrchemdesselectgraphics.Clear()
        End If
    End Sub
End Module
