' Lets the user select, resize and move Label controls with the mouse, and overlays a text box on
' a label so its text can be typed. PictureBox1lb_MouseDown stores the label's position, size and
' press point, then picks which of eight 5-pixel handles was grabbed or arms a drag.
' PictureBox1lb_MouseMove uses those stored values to resize or move the label inside its parent's
' client area. PictureBox1lb_MouseUp clears the gesture flags, and Piccontrollb_Paint draws the
' frame in black when it is selected or in white otherwise. Every label wired to these handlers
' shares one set of module-level fields, so only one gesture is tracked at a time.
Imports System.Data.OleDb
Module Modlabel
    ''' <summary>
    ''' When True, Piccontrollb_Paint draws the black frame with handles. PicBoxlb_MouseClick
    ''' toggles it, MouseUp sets it after a resize, drag or move, and a resize sets it when it hits
    ''' the 10-pixel minimum.
    ''' </summary>
    Public mDrawRectlb As Boolean = False
    ''' <summary>
    ''' Label Top and Left when the button went down, in parent coordinates. Every resize is
    ''' computed from these values and never from the label's current position.
    ''' </summary>
    Public mPicBoxTopWhenMouseDownlb As Integer = 0
    Public mPicBoxLeftWhenMouseDownlb As Integer = 0
    ''' <summary>
    ''' Screen-coordinate values set at MouseDown; no other shown method reads them.
    ''' </summary>
    Public mPicBoxTopWhenMouseDownSClb As Integer = 0
    Public mPicBoxLeftWhenMouseDownSClb As Integer = 0
    ''' <summary>
    ''' Set once a resize or move has changed the label, so that MouseUp repaints it.
    ''' </summary>
    Public mPicBoxMouseMovedFlaglb As Boolean = False
    ''' <summary>
    ''' Handle flags. MouseDown sets at most one of the eight, MouseMove keeps resizing through that
    ''' flag even if the cursor leaves the handle zone, and MouseUp clears all eight.
    ''' </summary>
    Public mMouseIsOnRectTopLeftFlaglb As Boolean = False
    Public mMouseIsOnRectTopFlaglb As Boolean = False
    Public mMouseIsOnRectTopRightFlaglb As Boolean = False
    Public mMouseIsOnRectRightFlaglb As Boolean = False
    Public mMouseIsOnRectBottomRightFlaglb As Boolean = False
    Public mMouseIsOnRectBottomFlaglb As Boolean = False
    Public mMouseIsOnRectBottomLeftFlaglb As Boolean = False
    Public mMouseIsOnRectLeftFlaglb As Boolean = False
    ''' <summary>
    ''' True while a resize is in progress. The first call to UndrawSelRectAndSetFlagslb invalidates
    ''' the label so that Paint draws the white frame while this stays True.
    ''' </summary>
    Public mblnResizingPicBoxFlaglb As Boolean = False
    ''' <summary>
    ''' Set when the press misses every handle. While it is True, no resize branch in MouseMove can
    ''' be entered through a handle flag.
    ''' </summary>
    Public mblnCheckDragFlaglb As Boolean = False
    ''' <summary>
    ''' Becomes True once the cursor is more than 3 pixels from the press point on either axis while
    ''' the button is down. A move requires it.
    ''' </summary>
    Public mblnDragOKFlaglb As Boolean = False
    ''' <summary>
    ''' Press point in label coordinates. A move measures its offset from this point.
    ''' </summary>
    Public mMousePointDownlb As Point
    ''' <summary>
    ''' Press point in screen coordinates. A resize measures its offset from this point, because the
    ''' label coordinates change as Top and Left change.
    ''' </summary>
    Public mMousePointDownScrColb As Point
    Public mMousePointMovelb As Point
    Public mMousePointUplb As Point
    Public mMousePointDeltaXlb As Single
    ''' <summary>
    ''' Label size at press time. It is the base for every resize computation.
    ''' </summary>
    Public mPicBoxOldHeightlb As Integer
    Public mPicBoxOldWidthlb As Integer
    ''' <summary>
    ''' True from MouseDown until MouseUp. It separates hovering, which only changes the cursor,
    ''' from dragging, which changes geometry.
    ''' </summary>
    Public mPicBoxMouseDownFlaglb As Boolean

    ''' <summary>
    ''' Puts the shared txttyping box exactly over the label, with the same bounds and text, and
    ''' makes it editable. The label is then blanked so that its text does not show through, and its
    ''' name is kept in seditctlrname.
    ''' </summary>
    Sub showdatacrltlb(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim ctlrname As String = sender.name
        With MainForm.DefInstance.txttyping
            .Top = sender.top
            .Left = sender.left
            .Text = sender.text
            .Height = sender.height
            .Width = sender.width
            .Visible = True
            .ReadOnly = False
        End With
        ' The label's text now exists only in txttyping until some other code writes it back.
        sender.text = ""
        seditctlrname = sender.name
        MainForm.DefInstance.txttyping.BringToFront()

    End Sub
    ''' <summary>
    ''' Starts a gesture. It snapshots the label's geometry and the press point, then works out
    ''' whether the press landed on a handle or in the body.
    ''' </summary>
    Sub PictureBox1lb_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim mPictureBoxSender As System.Windows.Forms.Label
        mPictureBoxSender = sender
        mPicBoxTopWhenMouseDownlb = mPictureBoxSender.Top
        mPicBoxLeftWhenMouseDownlb = mPictureBoxSender.Left
        mPicBoxTopWhenMouseDownSClb = sender.PointToScreen(New Point(mPictureBoxSender.Left, mPictureBoxSender.Top)).Y
        mPicBoxLeftWhenMouseDownSClb = sender.PointToScreen(New Point(mPictureBoxSender.Left, mPictureBoxSender.Top)).X
        ' DragOK is reset here, so each press has to pass the 3-pixel threshold again before a
        ' move can start.
        mPicBoxMouseDownFlaglb = True
        mblnDragOKFlaglb = False
        mMousePointDownlb = e.Location
        ' The screen-coordinate copy lets MouseMove measure resize deltas that stay valid while
        ' the label itself moves under the cursor.
        mMousePointDownScrColb = sender.PointToScreen(mMousePointDownlb)
        ' Bringing the label to the front keeps it drawn above any siblings while it is resized or
        ' moved.
        mPictureBoxSender.BringToFront()
        mPicBoxOldHeightlb = sender.Height
        mPicBoxOldWidthlb = sender.Width
        ' The order of the checks matters where handle zones overlap on small labels. For example,
        ' on a label 10 wide, X=5 and Y=0 falls in both the top-left and top-right zones, and
        ' top-left wins.
        If MouseIsOnRectTopLeftlb((sender), mMousePointDownlb) Then
            mMouseIsOnRectTopLeftFlaglb = True

        ElseIf MouseIsOnRectToplb((sender), mMousePointDownlb) Then
            mMouseIsOnRectTopFlaglb = True

        ElseIf MouseIsOnRectTopRightlb((sender), mMousePointDownlb) Then
            mMouseIsOnRectTopRightFlaglb = True

        ElseIf MouseIsOnRectRightlb((sender), mMousePointDownlb) Then
            mMouseIsOnRectRightFlaglb = True

        ElseIf MouseIsOnRectBottomRightlb((sender), mMousePointDownlb) Then
            mMouseIsOnRectBottomRightFlaglb = True

        ElseIf MouseIsOnRectBottomlb((sender), mMousePointDownlb) Then
            mMouseIsOnRectBottomFlaglb = True

        ElseIf MouseIsOnRectBottomLeftlb((sender), mMousePointDownlb) Then
            mMouseIsOnRectBottomLeftFlaglb = True

        ElseIf MouseIsOnRectLeftlb((sender), mMousePointDownlb) Then
            mMouseIsOnRectLeftFlaglb = True

        Else
            ' No handle was hit. The press becomes a possible move, shown by the hand cursor, and
            ' resize through a handle is blocked until MouseUp.
            MainForm.DefInstance.Cursor = Cursors.Hand
            mblnCheckDragFlaglb = True
        End If
    End Sub
    ''' <summary>
    ''' Handles both hover and drag. VB's And binds tighter than Or, so each branch runs when the
    ''' cursor is over that handle with no button down (cursor change only), or when that handle's
    ''' flag is set with mDrawRectlb True and no drag check pending (actual resize).
    ''' </summary>
    Sub PictureBox1lb_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mMousePointMovelb = e.Location
        Dim MousePointScr As Point = sender.PointToScreen(mMousePointMovelb) '' mMousePointMove is relative to the sender control, not to the parent (form in this case), so convert to screen coordinates in order to calculate new size and position of target    
        Dim mPictureBoxSender As Windows.Forms.Label
        ' The label's parent client area is the limit for right and bottom growth and for moves.
        Dim ParentControl As Control = DirectCast(sender.Parent, Control)
        Dim nSenderParentHeightlb As Integer = ParentControl.ClientRectangle.Height
        Dim nSenderParentWidthlb As Integer = ParentControl.ClientRectangle.Width
        Dim MouseDeltaXlb As Single '' Change in mouse position 
        Dim MouseDeltaYlb As Single
        Dim control_xlb As Single
        Dim control_ylb As Single
        ' Example: with a press at (20,10), moving to (24,10) exceeds the 3-pixel band and allows
        ' a move, while (23,12) does not.
        If ((mMousePointMovelb.X < (mMousePointDownlb.X - 3)) Or (mMousePointMovelb.X > (mMousePointDownlb.X + 3)) Or (mMousePointMovelb.Y < (mMousePointDownlb.Y - 3)) Or (mMousePointMovelb.Y > (mMousePointDownlb.Y + 3))) And mPicBoxMouseDownFlaglb Then mblnDragOKFlaglb = True
        mPictureBoxSender = sender
        ParentControl = mPictureBoxSender.Parent
        nSenderParentHeightlb = ParentControl.ClientRectangle.Height
        nSenderParentWidthlb = ParentControl.ClientRectangle.Width
        mMousePointMovelb = e.Location
        If ((mMousePointMovelb.X < (mMousePointDownlb.X - 3)) Or (mMousePointMovelb.X > (mMousePointDownlb.X + 3)) Or (mMousePointMovelb.Y < (mMousePointDownlb.Y - 3)) Or (mMousePointMovelb.Y > (mMousePointDownlb.Y + 3))) And mPicBoxMouseDownFlaglb Then mblnDragOKFlaglb = True
        MousePointScr = sender.PointToScreen(mMousePointMovelb) '' mMousePointMove is relative to the sender control, not to the parent (form in this case), so convert to screen coordinates in order to calculate new size and position of target    
        ' Top-left resize moves the top and left edges while the bottom and right edges stay fixed
        ' at their press-time positions.
        If ((MouseIsOnRectTopLeftlb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb))) Or (mMouseIsOnRectTopLeftFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            MainForm.DefInstance.Cursor = Cursors.SizeNWSE
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                ' Deltas come from screen coordinates against the press point. Example: press at
                ' screen Y 300 and cursor now at 285 gives deltaY -15.
                MouseDeltaXlb = MousePointScr.X - mMousePointDownScrColb.X
                MouseDeltaYlb = MousePointScr.Y - mMousePointDownScrColb.Y
                ' Example: old height 40 and Top 100. With deltaY 35 the height would be 5, which
                ' is under 10, so it becomes 10 and Top becomes 130, keeping the bottom at 140.
                If (mPicBoxOldHeightlb - MouseDeltaYlb) < 10 Then
                    mPictureBoxSender.Height = 10
                    ' The minimum height is held at 10 pixels, and Top is chosen so that the
                    ' bottom edge does not move.
                    mPictureBoxSender.Top = mPicBoxTopWhenMouseDownlb + mPicBoxOldHeightlb - 10
                    mDrawRectlb = True
                ElseIf (mPicBoxTopWhenMouseDownlb + MouseDeltaYlb) < 0 Then
                    mPictureBoxSender.Top = 0
                    ' The top edge stops at the parent's top. Example: Top 20, height 40 and
                    ' deltaY -30 give Top 0 and height 60, so the bottom stays at 60.
                    mPictureBoxSender.Height = mPicBoxTopWhenMouseDownlb + mPicBoxOldHeightlb
                Else
                    ' A Single is assigned to an Integer property here, so the value is rounded.
                    mPictureBoxSender.Height = mPicBoxOldHeightlb - MouseDeltaYlb
                    mPictureBoxSender.Top = mPicBoxTopWhenMouseDownlb + MouseDeltaYlb
                End If
                ' The horizontal case mirrors the vertical one: a 10-pixel minimum width with the
                ' right edge fixed, and a left edge that stops at 0.
                If (mPicBoxOldWidthlb - MouseDeltaXlb) < 10 Then
                    mPictureBoxSender.Width = 10
                    mPictureBoxSender.Left = mPicBoxLeftWhenMouseDownlb + mPicBoxOldWidthlb - 10
                    mDrawRectlb = True
                ElseIf (mPicBoxLeftWhenMouseDownlb + MouseDeltaXlb) < 0 Then
                    mPictureBoxSender.Left = 0
                    mPictureBoxSender.Width = mPicBoxLeftWhenMouseDownlb + mPicBoxOldWidthlb
                Else
                    mPictureBoxSender.Width = mPicBoxOldWidthlb - MouseDeltaXlb
                    mPictureBoxSender.Left = mPicBoxLeftWhenMouseDownlb + MouseDeltaXlb
                End If
            End If
        ElseIf (MouseIsOnRectToplb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb)) Or (mMouseIsOnRectTopFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            ' Top-only resize uses only the vertical delta, with the same 10-pixel and zero-Top
            ' limits as the top-left case.
            MainForm.DefInstance.Cursor = Cursors.SizeNS
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                MouseDeltaYlb = MousePointScr.Y - mMousePointDownScrColb.Y
                If (mPicBoxOldHeightlb - MouseDeltaYlb) < 10 Then
                    mPictureBoxSender.Height = 10
                    mPictureBoxSender.Top = mPicBoxTopWhenMouseDownlb + mPicBoxOldHeightlb - 10
                    mDrawRectlb = True
                ElseIf (mPicBoxTopWhenMouseDownlb + MouseDeltaYlb) < 0 Then
                    mPictureBoxSender.Height = mPicBoxTopWhenMouseDownlb + mPicBoxOldHeightlb
                    mPictureBoxSender.Top = 0
                Else
                    mPictureBoxSender.Height = mPicBoxOldHeightlb - MouseDeltaYlb
                    mPictureBoxSender.Top = mPicBoxTopWhenMouseDownlb + MouseDeltaYlb
                End If
            End If
        ElseIf (MouseIsOnRectTopRightlb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb)) Or (mMouseIsOnRectTopRightFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            ' Top-right resize combines the top-edge rules for height with right-edge rules for
            ' width. The right edge grows with deltaX.
            MainForm.DefInstance.Cursor = Cursors.SizeNESW
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                MouseDeltaXlb = MousePointScr.X - mMousePointDownScrColb.X
                MouseDeltaYlb = MousePointScr.Y - mMousePointDownScrColb.Y
                If (mPicBoxOldHeightlb - MouseDeltaYlb) < 10 Then
                    mPictureBoxSender.Height = 10
                    mPictureBoxSender.Top = mPicBoxTopWhenMouseDownlb + mPicBoxOldHeightlb - 10
                    mDrawRectlb = True
                ElseIf (mPicBoxTopWhenMouseDownlb + MouseDeltaYlb) < 0 Then
                    mPictureBoxSender.Height = mPicBoxTopWhenMouseDownlb + mPicBoxOldHeightlb
                    mPictureBoxSender.Top = 0
                Else
                    mPictureBoxSender.Height = mPicBoxOldHeightlb - MouseDeltaYlb
                    mPictureBoxSender.Top = mPicBoxTopWhenMouseDownlb + MouseDeltaYlb
                End If
                ' Width is old width plus deltaX. Below 10 it is held at 10, and Left is never
                ' changed on the right side.
                If (mPicBoxOldWidthlb + MouseDeltaXlb) < 10 Then
                    mPictureBoxSender.Width = 10
                    mDrawRectlb = True
                ElseIf ((mPictureBoxSender.Left + mPicBoxOldWidthlb) + MouseDeltaXlb) > nSenderParentWidthlb Then
                    ' Example: Left 50, old width 100, parent width 200 and deltaX 80 give
                    ' 50+100+80=230, which exceeds 200, so the width becomes 200-50=150.
                    mPictureBoxSender.Width = nSenderParentWidthlb - mPicBoxLeftWhenMouseDownlb
                Else
                    mPictureBoxSender.Width = mPicBoxOldWidthlb + MouseDeltaXlb
                End If
            End If
        ElseIf (MouseIsOnRectRightlb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb)) Or (mMouseIsOnRectRightFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            ' Right-only resize applies the same width rules as top-right, with the height left as
            ' it is.
            MainForm.DefInstance.Cursor = Cursors.SizeWE
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                MouseDeltaXlb = MousePointScr.X - mMousePointDownScrColb.X
                If (mPicBoxOldWidthlb + MouseDeltaXlb) < 10 Then
                    mPictureBoxSender.Width = 10
                    mDrawRectlb = True
                ElseIf ((mPictureBoxSender.Left + mPicBoxOldWidthlb) + MouseDeltaXlb) > nSenderParentWidthlb Then
                    mPictureBoxSender.Width = nSenderParentWidthlb - mPicBoxLeftWhenMouseDownlb
                Else
                    mPictureBoxSender.Width = mPicBoxOldWidthlb + MouseDeltaXlb
                End If
            End If
        ElseIf (MouseIsOnRectBottomRightlb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb)) Or (mMouseIsOnRectBottomRightFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            ' Bottom-right resize grows both width and height from the press-time size, each
            ' limited by the parent's client width or height.
            MainForm.DefInstance.Cursor = Cursors.SizeNWSE
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                MouseDeltaXlb = MousePointScr.X - mMousePointDownScrColb.X
                MouseDeltaYlb = MousePointScr.Y - mMousePointDownScrColb.Y
                If (mPicBoxOldWidthlb + MouseDeltaXlb) < 10 Then
                    mPictureBoxSender.Width = 10
                    mDrawRectlb = True
                ElseIf ((mPictureBoxSender.Left + mPicBoxOldWidthlb) + MouseDeltaXlb) > nSenderParentWidthlb Then
                    mPictureBoxSender.Width = nSenderParentWidthlb - mPicBoxLeftWhenMouseDownlb
                Else
                    mPictureBoxSender.Width = mPicBoxOldWidthlb + MouseDeltaXlb
                End If
                ' Height is old height plus deltaY. It is held at 10 when smaller, and capped so
                ' the bottom edge ends at the parent's client height.
                If (mPicBoxOldHeightlb + MouseDeltaYlb) < 10 Then
                    mPictureBoxSender.Height = 10
                    mDrawRectlb = True
                ElseIf ((mPictureBoxSender.Top + mPicBoxOldHeightlb) + MouseDeltaYlb) > nSenderParentHeightlb Then
                    ' Example: Top 120, old height 40, parent height 150 and deltaY 20 give 180,
                    ' which exceeds 150, so the height becomes 150-120=30.
                    mPictureBoxSender.Height = nSenderParentHeightlb - mPicBoxTopWhenMouseDownlb
                Else
                    mPictureBoxSender.Height = mPicBoxOldHeightlb + MouseDeltaYlb
                End If
            End If
        ElseIf (MouseIsOnRectBottomlb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb)) Or (mMouseIsOnRectBottomFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            ' Bottom-only resize uses the vertical delta and the same limits as the bottom-right
            ' case.
            MainForm.DefInstance.Cursor = Cursors.SizeNS
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                MouseDeltaYlb = MousePointScr.Y - mMousePointDownScrColb.Y
                If (mPicBoxOldHeightlb + MouseDeltaYlb) < 10 Then
                    mPictureBoxSender.Height = 10
                    mDrawRectlb = True
                ElseIf ((mPictureBoxSender.Top + mPicBoxOldHeightlb) + MouseDeltaYlb) > nSenderParentHeightlb Then
                    mPictureBoxSender.Height = nSenderParentHeightlb - mPicBoxTopWhenMouseDownlb
                Else
                    mPictureBoxSender.Height = mPicBoxOldHeightlb + MouseDeltaYlb
                End If
            End If
        ElseIf (MouseIsOnRectBottomLeftlb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb)) Or (mMouseIsOnRectBottomLeftFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            ' Bottom-left resize uses bottom-edge rules for height and left-edge rules for width,
            ' keeping the right edge fixed.
            MainForm.DefInstance.Cursor = Cursors.SizeNESW
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                MouseDeltaXlb = MousePointScr.X - mMousePointDownScrColb.X
                MouseDeltaYlb = MousePointScr.Y - mMousePointDownScrColb.Y
                If (mPicBoxOldHeightlb + MouseDeltaYlb) < 10 Then
                    mPictureBoxSender.Height = 10
                    mDrawRectlb = True
                ElseIf ((mPictureBoxSender.Top + mPicBoxOldHeightlb) + MouseDeltaYlb) > nSenderParentHeightlb Then
                    mPictureBoxSender.Height = nSenderParentHeightlb - mPicBoxTopWhenMouseDownlb
                Else
                    mPictureBoxSender.Height = mPicBoxOldHeightlb + MouseDeltaYlb
                End If
                If (mPicBoxOldWidthlb - MouseDeltaXlb) < 10 Then
                    mPictureBoxSender.Width = 10
                    mPictureBoxSender.Left = mPicBoxLeftWhenMouseDownlb + mPicBoxOldWidthlb - 10
                    mDrawRectlb = True
                ElseIf (mPicBoxLeftWhenMouseDownlb + MouseDeltaXlb) < 0 Then
                    mPictureBoxSender.Left = 0
                    mPictureBoxSender.Width = mPicBoxLeftWhenMouseDownlb + mPicBoxOldWidthlb
                Else
                    mPictureBoxSender.Width = mPicBoxOldWidthlb - MouseDeltaXlb
                    mPictureBoxSender.Left = mPicBoxLeftWhenMouseDownlb + MouseDeltaXlb
                End If
            End If
        ElseIf (MouseIsOnRectLeftlb((sender), mMousePointMovelb) And Not (mPicBoxMouseDownFlaglb)) Or (mMouseIsOnRectLeftFlaglb) And (mDrawRectlb) And Not (mblnCheckDragFlaglb) Then
            ' Left-only resize moves the left edge. Width and Left change together so that the
            ' right edge stays at its press-time position.
            MainForm.DefInstance.Cursor = Cursors.SizeWE
            If mPicBoxMouseDownFlaglb Then
                UndrawSelRectAndSetFlagslb(mPictureBoxSender)
                MouseDeltaXlb = MousePointScr.X - mMousePointDownScrColb.X
                If (mPicBoxOldWidthlb - MouseDeltaXlb) < 10 Then
                    mPictureBoxSender.Width = 10
                    mPictureBoxSender.Left = mPicBoxLeftWhenMouseDownlb + mPicBoxOldWidthlb - 10
                    mDrawRectlb = True
                ElseIf (mPicBoxLeftWhenMouseDownlb + MouseDeltaXlb) < 0 Then
                    mPictureBoxSender.Left = 0
                    mPictureBoxSender.Width = mPicBoxLeftWhenMouseDownlb + mPicBoxOldWidthlb
                Else
                    mPictureBoxSender.Width = mPicBoxOldWidthlb - MouseDeltaXlb
                    mPictureBoxSender.Left = mPicBoxLeftWhenMouseDownlb + MouseDeltaXlb
                End If
            End If
        ElseIf Not (mPicBoxMouseDownFlaglb) Then
            ' The cursor is over no handle and no button is down, so the normal arrow is restored.
            MainForm.DefInstance.Cursor = Cursors.Arrow
        ElseIf (mblnDragOKFlaglb) And mPicBoxMouseDownFlaglb And Not (mMouseIsOnRectTopFlaglb) And Not (mMouseIsOnRectRightFlaglb) And Not (mMouseIsOnRectTopRightFlaglb) Then
            mPicBoxMouseMovedFlaglb = True
            ' Label-relative deltas are used here. Because the label shifts by the same offset,
            ' the grabbed point stays under the cursor.
            MouseDeltaXlb = mMousePointMovelb.X - mMousePointDownlb.X
            MouseDeltaYlb = mMousePointMovelb.Y - mMousePointDownlb.Y
            control_xlb = mPictureBoxSender.Location.X
            control_ylb = mPictureBoxSender.Location.Y
            ' Each axis is clamped to the parent's client area. Example: Left 190, width 50,
            ' parent width 220 and deltaX 10 give 250, which exceeds 220, so Left becomes 170.
            If (control_xlb + MouseDeltaXlb) < 0 Then
                mPictureBoxSender.Left = 0
            ElseIf (control_xlb + mPictureBoxSender.Width) + MouseDeltaXlb > nSenderParentWidthlb Then
                mPictureBoxSender.Left = nSenderParentWidthlb - mPictureBoxSender.Width
            Else
                mPictureBoxSender.Left = control_xlb + MouseDeltaXlb
            End If
            ' The vertical clamp works the same way, using Top, Height and the parent's client
            ' height.
            If (control_ylb + MouseDeltaYlb) < 0 Then
                mPictureBoxSender.Top = 0
            ElseIf (control_ylb + mPictureBoxSender.Height) + MouseDeltaYlb > nSenderParentHeightlb Then
                mPictureBoxSender.Top = nSenderParentHeightlb - mPictureBoxSender.Height
            Else
                mPictureBoxSender.Top = control_ylb + MouseDeltaYlb
            End If
        End If
    End Sub
    ''' <summary>
    ''' Called on every resize step. Only the first call in a gesture invalidates the label, so the
    ''' next Paint sees the resizing flag and draws the white frame in place of the selection.
    ''' </summary>
    Sub UndrawSelRectAndSetFlagslb(ByVal sender As Object)
        If Not mblnResizingPicBoxFlaglb Then
            sender.Invalidate()
        End If
        ' Setting the flags after Invalidate is fine, because Paint runs later, by which time both
        ' flags are already True.
        mblnResizingPicBoxFlaglb = True
        mPicBoxMouseMovedFlaglb = True
    End Sub

    ''' <summary>
    ''' The top-left handle is the square from 0 to 5 on both axes in label coordinates, with both
    ''' ends inclusive, so it is 6 pixels across for integer points.
    ''' </summary>
    Function MouseIsOnRectTopLeftlb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the top left.
        Dim retval As Boolean = False
        If (MousePoint.X >= 0 And MousePoint.X <= 5 And MousePoint.Y >= 0 And MousePoint.Y <= 5) Then
            retval = True
        End If
        Return retval
    End Function

    ''' <summary>
    ''' The top-center zone is centred on Width/2. Example: Width 100 accepts X from 47.5 to 52.5,
    ''' which is integer X 48 to 52, with Y from 0 to 5.
    ''' </summary>
    Function MouseIsOnRectToplb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the top.
        Dim retval As Boolean = False
        If MousePoint.X >= sender.Width / 2 - 2.5 And _
          MousePoint.X <= sender.Width / 2 + 2.5 And _
          MousePoint.Y >= 0 And _
          MousePoint.Y <= 5 Then
            retval = True
        End If
        Return retval
    End Function

    ''' <summary>
    ''' The zone covers the last 5 pixels up to and including X equal to Width, with Y from 0 to 5.
    ''' </summary>
    Function MouseIsOnRectTopRightlb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the top right.
        Dim retval As Boolean = False
        If MousePoint.X >= sender.Width - 5 And _
          MousePoint.X <= sender.Width And _
          MousePoint.Y >= 0 And _
          MousePoint.Y <= 5 Then
            retval = True
        End If
        Return retval
    End Function

    ''' <summary>
    ''' The right-center zone is Width-5 to Width across and Height/2 ± 2.5 down. For example, with
    ''' Height 40 it accepts Y from 17.5 to 22.5.
    ''' </summary>
    Function MouseIsOnRectRightlb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the right.
        Dim retval As Boolean = False
        If MousePoint.X >= sender.Width - 5 And _
          MousePoint.X <= sender.Width And _
          MousePoint.Y >= sender.Height / 2 - 2.5 And _
          MousePoint.Y <= sender.Height / 2 + 2.5 Then
            retval = True
        End If
        Return retval
    End Function

    ''' <summary>
    ''' The bottom-right zone covers the last 5 pixels on both axes, up to and including Width and
    ''' Height.
    ''' </summary>
    Function MouseIsOnRectBottomRightlb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the bottm right.
        Dim retval As Boolean = False
        If MousePoint.X >= sender.Width - 5 And _
          MousePoint.X <= sender.Width And _
          MousePoint.Y >= sender.Height - 5 And _
          MousePoint.Y <= sender.Height Then
            retval = True
        End If
        Return retval
    End Function

    ''' <summary>
    ''' The bottom-center zone is Width/2 ± 2.5 across and Height-5 to Height down.
    ''' </summary>
    Function MouseIsOnRectBottomlb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the bottom.
        Dim retval As Boolean = False
        If MousePoint.X >= sender.Width / 2 - 2.5 And _
          MousePoint.X <= sender.Width / 2 + 2.5 And _
          MousePoint.Y >= sender.Height - 5 And _
          MousePoint.Y <= sender.Height Then
            retval = True
        End If
        Return retval
    End Function
    ''' <summary>
    ''' The bottom-left zone is X from 0 to 5 and Y from Height-5 to Height.
    ''' </summary>
    Function MouseIsOnRectBottomLeftlb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the bottom left.
        Dim retval As Boolean = False
        If MousePoint.X >= 0 And _
          MousePoint.X <= 5 And _
          MousePoint.Y >= sender.Height - 5 And _
          MousePoint.Y <= sender.Height Then
            retval = True
        End If
        Return retval
    End Function
    ''' <summary>
    ''' The left-center zone is X from 0 to 5 and Height/2 ± 2.5 down.
    ''' </summary>
    Function MouseIsOnRectLeftlb(ByVal sender As Object, ByVal MousePoint As Point) As Boolean
        'Check and see if we are on the left.
        Dim retval As Boolean = False
        If MousePoint.X >= 0 And _
          MousePoint.X <= 5 And _
          MousePoint.Y >= sender.Height / 2 - 2.5 And _
          MousePoint.Y <= sender.Height / 2 + 2.5 Then
            retval = True
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Only bitmap data is accepted. A KeyState of exactly 9 gives Copy, and every other key and
    ''' button combination gives Move.
    ''' </summary>
    Sub PictureBox2lb_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' See if there is a bitmap being dragged over us.
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            ' There is a bitmap. Display a Copy or Move cursor.
            If (e.KeyState = 9) Then ' CTRL KEY
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.Move
            End If
        Else
            ' The data being dragged is not a bitmap. Do not allow a drop.
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Sub PictureBox2lb_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Any KeyState other than 8 clears the Image of the control that raised this event.
        If (e.KeyState <> 8) Then ' NOT CTRL KEY
            ' This is a move (no CTRL key was pressed), so remove the bitmap
            ' from the source PictureBox.
            sender.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Ends a gesture. All handle flags are cleared, the selection is restored if a resize, drag or
    ''' move happened, and the label is repainted so Paint draws the black frame again.
    ''' </summary>
    Sub PictureBox1lb_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim myArrayaa As New ArrayList()
        Dim serverarray As String() = Nothing
        Dim newserver As String = ""

        Try
            Dim ctlrname As String = sender.name
            Dim mPictureBoxSender As Windows.Forms.Label
            ' If sender is not a Label, this cast throws and the Catch exits before any flag is
            ' reset.
            mPictureBoxSender = sender
            ' Then check the ME mouse status
            mMouseIsOnRectTopLeftFlaglb = False
            mMouseIsOnRectTopFlaglb = False
            mMouseIsOnRectTopRightFlaglb = False
            mMouseIsOnRectRightFlaglb = False
            mMouseIsOnRectBottomRightFlaglb = False
            mMouseIsOnRectBottomFlaglb = False
            mMouseIsOnRectBottomLeftFlaglb = False
            mMouseIsOnRectLeftFlaglb = False
            ' This has to run before mblnResizingPicBoxFlaglb is cleared on the next line, or a
            ' finished resize would not be shown as selected.
            If mblnResizingPicBoxFlaglb Then mDrawRectlb = True
            mblnResizingPicBoxFlaglb = False
            mblnCheckDragFlaglb = False
            ' Likewise, a drag that passed the threshold leaves the label selected, and the flag
            ' is reset for the next press.
            If mblnDragOKFlaglb Then mDrawRectlb = True
            mblnDragOKFlaglb = False
            MainForm.DefInstance.Cursor = Cursors.Arrow
            mMousePointUplb = e.Location
            Dim MouseDeltaXlb As Single
            Dim MouseDeltaYlb As Single
            MouseDeltaXlb = mMousePointUplb.X - mMousePointDownlb.X
            MouseDeltaYlb = mMousePointUplb.Y - mMousePointDownlb.Y
            Dim Control_Xlb As Single = mPictureBoxSender.Location.X
            Dim Control_Ylb As Single = mPictureBoxSender.Location.Y
            ' A repaint is needed only if geometry changed. After it, Paint sees the resizing and
            ' drag flags cleared and mDrawRectlb True.
            If mPicBoxMouseMovedFlaglb Then
                mDrawRectlb = True
                mPictureBoxSender.Invalidate()
            End If
            mPicBoxMouseMovedFlaglb = False
            ' Clearing this flag returns MouseMove to hover-only behaviour, where it changes the
            ' cursor but not geometry.
            mPicBoxMouseDownFlaglb = False
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Draws the outer frame and eight 5-by-5 handle squares, in black when selected and in white
    ''' otherwise, so a white pass overpaints an earlier black one.
    ''' </summary>
    Sub Piccontrollb_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim PenB1 As New Pen(Color.Black, 1)
        Dim PenB2 As New Pen(Color.Black, 2)
        ' The frame spans the full client size. A 2-pixel pen is centred on the edge line, so part
        ' of the stroke falls outside the visible area.
        Dim RProm As New Rectangle(0, 0, _
          sender.Width, _
          sender.Height)
        Dim rectTopLeftlb As Rectangle
        Dim rectTopCenterlb As Rectangle
        Dim rectTopRightlb As Rectangle
        Dim rectCenterRightlb As Rectangle
        Dim rectBottomRightlb As Rectangle
        Dim rectBottomCenterlb As Rectangle
        Dim rectBottomLeftlb As Rectangle
        Dim rectCenterLeftlb As Rectangle
        ' Half the width and height place the center handles. Example: Width 100 gives a
        ' top-center square starting at 47.5, which is rounded when converted to an Integer
        ' Rectangle.
        Dim HORIZlb As Single = sender.Width / 2
        Dim VERTlb As Single = sender.Height / 2


        rectTopLeftlb = New Rectangle(0, 0, 5, 5)
        rectTopCenterlb = New Rectangle(HORIZlb - 2.5, 0, 5, 5)
        rectTopRightlb = New Rectangle(sender.Width - 5, 0, 5, 5)

        rectCenterRightlb = New Rectangle(sender.Width - 5, VERTlb - 2.5, 5, 5)
        rectBottomRightlb = New Rectangle(sender.Width - 5, sender.Height - 5, 5, 5)
        rectBottomCenterlb = New Rectangle(HORIZlb - 2.5, sender.Height - 5, 5, 5)
        rectBottomLeftlb = New Rectangle(0, sender.Height - 5, 5, 5)
        rectCenterLeftlb = New Rectangle(0, VERTlb - 2.5, 5, 5)

        ' The black frame is drawn only when the label is selected and no resize or drag is in
        ' progress. mDrawRectlb appears twice in the test, which does not change the result.
        If mDrawRectlb And Not (mblnResizingPicBoxFlaglb) And (mDrawRectlb And Not (mblnDragOKFlaglb)) Then
            e.Graphics.DrawRectangle(PenB2, RProm)
            e.Graphics.DrawRectangle(PenB1, rectTopLeftlb)
            e.Graphics.DrawRectangle(PenB1, rectTopCenterlb)
            e.Graphics.DrawRectangle(PenB1, rectTopRightlb)
            e.Graphics.DrawRectangle(PenB1, rectBottomRightlb)
            e.Graphics.DrawRectangle(PenB1, rectBottomCenterlb)
            e.Graphics.DrawRectangle(PenB1, rectBottomLeftlb)
            e.Graphics.DrawRectangle(PenB1, rectCenterLeftlb)
            e.Graphics.DrawRectangle(PenB1, rectCenterRightlb)
        Else

            ' The white pens are created only in this branch and disposed within it, while the
            ' black pens are disposed after either branch.
            Dim PenW1 As New Pen(Color.White, 1)
            Dim PenW2 As New Pen(Color.White, 2)

            e.Graphics.DrawRectangle(PenW2, RProm)
            e.Graphics.DrawRectangle(PenW1, rectTopLeftlb)
            e.Graphics.DrawRectangle(PenW1, rectTopCenterlb)
            e.Graphics.DrawRectangle(PenW1, rectTopRightlb)
            e.Graphics.DrawRectangle(PenW1, rectBottomRightlb)
            e.Graphics.DrawRectangle(PenW1, rectBottomCenterlb)
            e.Graphics.DrawRectangle(PenW1, rectBottomLeftlb)
            e.Graphics.DrawRectangle(PenW1, rectCenterLeftlb)
            e.Graphics.DrawRectangle(PenW1, rectCenterRightlb)
            PenW1.Dispose()
            PenW2.Dispose()
        End If
        PenB1.Dispose()
        PenB2.Dispose()
    End Sub
    ''' <summary>
    ''' Leaving the label restores the arrow, because the hover branches in MouseMove only ever set
    ''' size cursors.
    ''' </summary>
    Sub PicBoxlb_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainForm.DefInstance.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Each click flips the selection state and forces a repaint, so Paint draws either the black
    ''' or the white frame.
    ''' </summary>
    Sub PicBoxlb_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If Not (mDrawRectlb) Then
            mDrawRectlb = True
            sender.Invalidate()
        Else
            mDrawRectlb = False
            sender.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Does the same as showdatacrltlb but uses the txchemtyping box. The label is blanked and its
    ''' name kept in seditctlrname in the same way.
    ''' </summary>
    Sub showchemdatacrltlb(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ctlrname As String = sender.name
        With MainForm.DefInstance.txchemtyping
            .Top = sender.top
            .Left = sender.left
            .Text = sender.text
            .Height = sender.height
            .Width = sender.width
            .Visible = True
            .ReadOnly = False
        End With
        sender.text = ""
        seditctlrname = sender.name
        MainForm.DefInstance.txchemtyping.BringToFront()

    End Sub

End Module
