' Wires the form's embedded media player, music list, network tree and CD ripping controls to
' their menu, toolbar, mouse and timer events. Play-state events drive two timers: timmusic
' refreshes the now-playing details while media is active, and timermenu hides the video control
' panel, which mouse moves over the player bring back. Tree edits are saved through
' GetAllNodes_savefile after each change, so the stored tree follows the screen. Ripping runs in
' three steps: playstuff_Click marks checked tracks and starts the rip, Chk_save_file_content sets
' the rip folder first, and timeripping polls progress until the rip stops or reaches 100%.
Imports System.Windows.Forms
Imports System.IO
Imports System.Data.OleDb
Imports WMPLib

Imports System.Threading

Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Management

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Private a As Integer

    ''' <summary>
    ''' Polls rip progress once a rip has started; it is started in playstuff_Click and stopped by
    ''' its own Tick when the rip ends.
    ''' </summary>
    Friend WithEvents timeripping As System.Windows.Forms.Timer
    Friend WithEvents ZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Hides panvidcontrols on its first Tick; only used when ihidemenu is 1.
    ''' </summary>
    Public WithEvents timermenu As System.Windows.Forms.Timer
    ''' <summary>
    ''' Runs while media is playing, paused, stopped or scanning, so the now-playing details keep
    ''' refreshing.
    ''' </summary>
    Friend WithEvents timmusic As System.Windows.Forms.Timer


#Region " Media Player Section"


    '* All Media Player control items here 
    'Use AxwindowsMediaplayer Object in all cases and get aproperty by control and specify propery before you can Use any There methods/properties

#Region "Media Player Refresh"

    ''' <summary>
    ''' Two separate checks run here: the first reads the player's current playState to control
    ''' timmusic and the menu timer, the second uses the event's newState only to set the status
    ''' text. Any error goes to programissue with this method's name, as in the other handlers in
    ''' this file.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_playstatechange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        Dim pstate As Integer
        pstate = AxWindowsMediaPlayer1.playState
        Try
            Select Case pstate

                ' Ended and transitioning media stop the refresh timer so no details are read
                ' while there is no settled current item.
                Case WMPPlayState.wmppsMediaEnded
                    timmusic.Stop()
                Case WMPPlayState.wmppsTransitioning
                    timmusic.Stop()
                Case WMPPlayState.wmppsPlaying, WMPPlayState.wmppsPaused, WMPPlayState.wmppsStopped, WMPPlayState.wmppsScanForward, WMPPlayState.wmppsScanReverse

                    ' Refresh and log only when the current item has a source URL; playingnow is
                    ' given the file name taken from that URL.
                    If IsNothing(AxWindowsMediaPlayer1.Ctlcontrols.currentItem.sourceURL) = False Then

                        play_current_item_info()
                        timmusic.Start()
                        playingnow(rtnfilename(AxWindowsMediaPlayer1.Ctlcontrols.currentItem.sourceURL))

                        ' With auto-hide on, each settled play state starts the countdown that
                        ' hides the video controls.
                        If ihidemenu = 1 Then
                            timermenu.Start()
                        End If

                    End If
                Case WMPPlayState.wmppsReady

                Case Else
            End Select
            '*
            '* Media PlayStates Information 
            '* Note that all of the events come from the  IWMPPlayer4 object 

            Select Case e.newState
                Case WMPLib.WMPPlayState.wmppsBuffering
                    Me.ToolStripstatuslb.Text = "Media Buffering Waiting"

                Case WMPLib.WMPPlayState.wmppsMediaEnded
                    Me.ToolStripstatuslb.Text = "Media has Finished"

                Case WMPLib.WMPPlayState.wmppsPaused
                    Me.ToolStripstatuslb.Text = "Paused Playing"

                Case WMPLib.WMPPlayState.wmppsPlaying
                    Me.ToolStripstatuslb.Text = "Playing ....  "

                Case WMPLib.WMPPlayState.wmppsReady
                    Me.ToolStripstatuslb.Text = "Ready, Waiting"

                Case WMPLib.WMPPlayState.wmppsReconnecting
                    Me.ToolStripstatuslb.Text = "Wait Reconnecting"

                Case WMPLib.WMPPlayState.wmppsScanForward
                    Me.ToolStripstatuslb.Text = "Forward Scannning"

                Case WMPLib.WMPPlayState.wmppsScanReverse
                    Me.ToolStripstatuslb.Text = "Reverse Scanning"

                Case WMPLib.WMPPlayState.wmppsStopped
                    Me.ToolStripstatuslb.Text = "Playing Stopped ! "

                Case WMPLib.WMPPlayState.wmppsTransitioning
                    Me.ToolStripstatuslb.Text = "Wait Transitioning Media"

                Case WMPLib.WMPPlayState.wmppsWaiting
                    Me.ToolStripstatuslb.Text = "Waiting Status"

                Case Else
                    Me.ToolStripstatuslb.Text = "...."

            End Select

        Catch ex As Exception
            programissue(ex.Message.ToString, "AxWindowsMediaPlayer1_playstatechange")
        End Try
    End Sub

    ''' <summary>
    ''' Only runs after the play-state handler has started timmusic, and stops with it on media end
    ''' or transition.
    ''' </summary>
    Private Sub timmusic_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timmusic.Tick
        '* This timer is used to refresh the label status and info
        '*  Then when play status is 3 (playing pause if 2) then Constantlt refresh info 
        '* Then record what is playing
        play_current_item_info()
    End Sub

    ''' <summary>
    ''' Full screen is offered only while media is playing; ZoomToolStripMenuItem_Click checks the
    ''' same state again before switching.
    ''' </summary>
    Private Sub mnumediaplayer_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnumediaplayer.Opening

        Select Case AxWindowsMediaPlayer1.playState
            Case WMPPlayState.wmppsPlaying
                ZoomToolStripMenuItem.Enabled = True
            Case Else
                ZoomToolStripMenuItem.Enabled = False
        End Select
    End Sub

    '* BALANCE SECTION
    Private Sub AxWindowsMediaPlayer1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter

    End Sub

    ''' <summary>
    ''' Moving the mouse over the player with auto-hide on stops the hide countdown and shows the
    ''' controls again; moving over the tree or music list starts it again.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_mousemove(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_MouseMoveEvent) Handles AxWindowsMediaPlayer1.MouseMoveEvent
        If ihidemenu = 1 Then
            timermenu.Stop()
            panvidcontrols.Show()
        End If


    End Sub

    Private Sub AxWindowsMediaPlayer1_ModeChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_ModeChangeEvent) Handles AxWindowsMediaPlayer1.ModeChange

    End Sub

    Private Sub progbalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "Media Player Play Settings"




    '* Balance Integer Value from -100 to +100 // store the value somewhere like INI
    '* So multiplyl * 10 to match the -1000 to 1000 ( -100 * 10 ) // then read this INI and set the Slider value here

    '* Rate freq range from 0.5 to 2.0
    '* 1) 1.0 normal speed 2) More than one increases 
    '*3) less on than decreases 0.5 half speed 2.0 Double  speed


    Public Sub Set_play_settings(ByVal icase As Integer)
        Dim vol As Double = Nothing
        Dim bval As Double = Nothing
        Dim rval As Double = Nothing

        Try
            ' Only case 1 changes the player: the balance control's value is multiplied by 10, so
            ' 25 gives 250 and -100 gives -1000.
            With AxWindowsMediaPlayer1
                Select Case icase
                    Case 0
                        '* DEPRECATED/ OBSOLETE
                    Case 1
                        '* mediaplayer balance
                        .settings.balance = Convert.ToInt32(balupdown.Value) * 10
                    Case 2
                        '* Can be used for FasterSlower or check out actual value in INI file

                    Case 3

                End Select
            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, " Set_play_settings")
        End Try
    End Sub

    ''' <summary>
    ''' Finds the index of a CD drive in the player's cdromCollection by letter, "E" is matched
    ''' against the specifier "E:". The result is 0 when no drive matches or when an error comes
    ''' before a match.
    ''' </summary>
    Public Function rtncdromdriveinteger(ByVal scdromletter As String) As Integer
        Dim icntr As Integer = Nothing
        Dim icdromindex As Integer = Nothing

        Try

            ' numDrives sets how many collection items are searched; the first match ends the
            ' loop.
            For icntr = 0 To numDrives - 1
                If scdromletter & ":" = AxWindowsMediaPlayer1.cdromCollection.Item(icntr).driveSpecifier Then
                    icdromindex = (icntr)
                    Exit For
                End If

            Next

            rtncdromdriveinteger = icdromindex
        Catch ex As Exception
            programissue(ex.Message.ToString, " rtncdromdriveinteger")
            rtncdromdriveinteger = icdromindex
        End Try
    End Function

   

#End Region

#End Region

#Region "Music list"

    ''' <summary>
    ''' Shared by the toolbar clear button and the confirm menu item; nothing happens when the list
    ''' is already empty.
    ''' </summary>
    Private Sub YesClearToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripbtnclearmusiclist.Click, YesClearToolStripMenuItem.Click
        Dim reply As Integer = Nothing

        Try

            If lstmusicplay.Items.Count > 0 Then
                reply = MsgBox("Are you sure you want to remove all files in the Music list below ?", MsgBoxStyle.YesNo)
                Select Case reply
                    Case MsgBoxResult.Yes
                        ' Playback is stopped first, but only in playing, paused or scanning
                        ' states, so the list is not cleared under active media.
                        Select Case AxWindowsMediaPlayer1.playState
                            Case WMPPlayState.wmppsPaused, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsScanForward, WMPPlayState.wmppsScanReverse

                                AxWindowsMediaPlayer1.Ctlcontrols.stop()
                        End Select
                        lstmusicplay.Items.Clear()
                        lstmusicplay.Refresh()
                        ' The default playlist is cleared as well, so the saved list matches the
                        ' now empty list view.
                        clearremoveplaylist(genfunctions.sdefplaylist, False)
                    Case MsgBoxResult.No

                End Select

            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "YesClearToolStripMenuItem_Click")
        End Try

    End Sub

    Private Sub statsStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles statsStripMenuItem11.Click, ToolStripMenuItem8.Click
        frminfo.ShowDialog()
    End Sub

#Region "Listview ContextMenuStrip"


    ''' <summary>
    ''' Node Name holds the file or folder path, while Text is the shown label, so every disk test
    ''' here uses Name.
    ''' </summary>
    Private Sub AddFilesToPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFilesToPlayToolStripMenuItem.Click, ToolStripBtnAddtoPlayNow.Click

        '* This sub takes ALL files within the folder that are within all of it's Sub-sirectories and previous
        '* directories as well !! etc as this finding of new files on disk system will create new items on the treeview
        Dim activenode As TreeNode = treenetwork.SelectedNode
        ' These two lists are not used below; all paths are gathered in the shared arrayfileslist.
        Dim arrayret As New ArrayList
        Dim arrayruntime As New ArrayList

        Try

            If IsNothing(activenode) = False Then
                '* you Can not do ( checkext(activenode.name).contains("True"))
                '* as checkext returns an ArrayOfType Variant 
                '*  (True/False , A type such as sring to indicate it's retval class
                arrayfileslist.Clear()


                Cursor.Current = Cursors.WaitCursor
                ' Three cases: a folder node is searched with getfileslist, a file node is added
                ' as is, and a node that is neither has its direct children checked one by one.
                If Directory.Exists(activenode.Name) Then

                    getfileslist(activenode.Name, True)
                ElseIf File.Exists(activenode.Name) Then
                    arrayfileslist.Add(activenode.Name)
                Else
                    ' Only the direct children are added or searched here; the inner loop below
                    ' over grandchildren has no body.
                    For Each objnode As TreeNode In activenode.Nodes
                        If File.Exists(objnode.Name) Then
                            arrayfileslist.Add(objnode.Name)
                        ElseIf Directory.Exists(objnode.Name) Then
                            getfileslist(objnode.Name, True)
                        End If

                        For Each objnode1 As TreeNode In objnode.Nodes

                        Next
                    Next

                End If
            Else
                errordisplay("Nothing selected to add ! Select a node.")

            End If

            ' Nothing is passed to addfilestolistview when no path was found, as with a node that
            ' holds no playable files.
            If arrayfileslist.Count > 0 Then
                addfilestolistview(arrayfileslist)
                arrayfileslist.Clear()
            End If
            Cursor.Current = Cursors.Arrow

        Catch ex As Exception
            programissue(ex.Message.ToString, "AddFilesToPlayToolStripMenuItem_Click")
        End Try
    End Sub

#End Region
#End Region

#Region "Network treeview"


    ''' <summary>
    ''' The tree is saved before both trees are cleared and filled again, so edits made since the
    ''' last save are not lost by the refresh.
    ''' </summary>
    Private Sub RefreshViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshViewToolStripMenuItem.Click, ToolStripBtnrefreshview.Click

        Try

            GetAllNodes_savefile(treenetwork)
            treenetwork.Nodes.Clear()
            treeburn.Nodes.Clear()
            filltreenetwork()
        Catch ex As Exception
            programissue(ex.Message.ToString, "RefreshViewToolStripMenuItem_Click")
        End Try
    End Sub


#Region "Network Treeview Main Area"
    Private Sub ToolStripadditem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripBtnadditem.Click, ToolStripadditem.Click
        '* Add a new dummy new item
        Try

            ' Key and text are both "New Item"; treenetwork_Afterlabeledit swaps the key for the
            ' first label typed.
            treenetwork.Nodes.Add("New Item", "New Item")
            ' Saved at once so the new node survives a refresh even if it is never renamed.
            GetAllNodes_savefile(treenetwork)
        Catch ex As Exception
            programissue(ex.Message.ToString, "ToolStripadditem_Click")
        End Try
    End Sub

    Private Sub ToolStripremoveitem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripremoveitem.Click, ToolStripBtnremoveitem.Click
        Dim activenode As TreeNode = treenetwork.SelectedNode
        Dim reply As Integer = Nothing

        Try
            If IsNothing(activenode) = False Then
                ' The "Disk Drives" node and any node whose full path contains that text, in any
                ' case, cannot be removed. "And" evaluates both tests every time.
                If activenode.Name.ToUpper <> "DISK DRIVES" And activenode.FullPath.ToString.ToUpper.Contains("DISK DRIVES") = False Then

                    reply = MsgBox("Are you sure you want to remove Node  : " & activenode.Name & " ?", MsgBoxStyle.YesNo)
                    Select Case reply
                        Case MsgBoxResult.Yes

                            ' Removing a node also removes its children; the tree is then saved so
                            ' the stored copy drops them too.
                            activenode.Remove()
                            treenetwork.Refresh()
                            GetAllNodes_savefile(treenetwork)
                        Case MsgBoxResult.No

                    End Select
                Else

                    errordisplay("Windows Folders can not be removed.")
                End If

            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "ToolStripremoveitem_Click")
        End Try
    End Sub
#End Region

#Region "Network Treeview Feature "
    ''' <summary>
    ''' sender is an Object, so selectednode and fullpath are resolved at run time; the test uses
    ''' the tree's selected node, matching "Disk Drives" exactly or any path containing it in any
    ''' case.
    ''' </summary>
    Private Sub treenetwork_Beforelabeledit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles treenetwork.BeforeLabelEdit
        '* Before any change is allowed to the label , we check if any of the change if for the Network treeview ONLY !
        '* It must not be for the Disk drives.
        Try
            If IsNothing(sender.selectednode) = False Then
                If sender.selectednode.text = "Disk Drives" Or sender.selectednode.fullpath.ToString.ToUpper.Contains("DISK DRIVES") Then
                    errordisplay("You can not change this label node. Windows folders can not be renamed.")
                    e.CancelEdit = True
                End If

            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "treenetwork_Beforelabeledit")
        End Try

    End Sub
    ''' <summary>
    ''' Renames non-system nodes and updates the node's key (Name) to the new label when the label
    ''' is a path or the node is still a new item.
    ''' </summary>
    Private Sub treenetwork_Afterlabeledit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles treenetwork.AfterLabelEdit

        '* CAUTION ! Here Each time a treenode text is updated , it highlights all nodes
        '* Now we only edit the label name of teh non system folders
        '* we define on the MAIN FORM a Treeview name that it's fill all teh time prefilled to Disk drives 


        Dim arraynet As New ArrayList

        Try
            ' Label is Nothing when the edit was cancelled or left unchanged, and then nothing is
            ' saved.
            If Not IsNothing(e.Label) Then
                ' A blank or spaces-only label is refused and the old text kept.
                If e.Label = "" Or e.Label.Trim.Length = 0 Then
                    errordisplay("Label name can not be empty! Please enter a non empty name.")
                    e.CancelEdit = True
                Else
                    e.Node.EndEdit(False)

                    e.Node.Text = e.Label
                    ' checkext is asked about the new text; its first element is read as True or
                    ' False below.
                    arraynet = checkext(e.Node.Text)
                    If e.Node.Name = "New Item" Then
                        e.Node.Name = e.Label
                    End If

                    ' A label that names an existing folder becomes the key, so the add and play
                    ' code can open it by Name.
                    If Directory.Exists(e.Node.Text) Then
                        e.Node.Name = e.Label
                    End If

                    ' A label that names an existing file becomes the key only when checkext's
                    ' first element is True.
                    If File.Exists(e.Node.Text) Then
                        If arraynet(0) Then
                            e.Node.Name = e.Label

                        End If
                    End If
                    treenetwork.Refresh()
                    ' The tree is saved after every accepted rename so the stored tree keeps the
                    ' new label.
                    GetAllNodes_savefile(treenetwork)
                End If
            End If
        Catch exp As NullReferenceException
        Catch ex As Exception
            programissue(ex.Message.ToString, "treenetwork_Afterlabeledit")
        End Try

    End Sub
#End Region

#End Region

    Public Sub ToolStripMenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripmnusettings.Click, ToolStripMenuItem9.Click

        frmsettings.ShowDialog()

    End Sub

    ''' <summary>
    ''' Fires once the countdown started by a play state or by mouse moves over the tree or music
    ''' list runs out.
    ''' </summary>
    Private Sub timermenu_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timermenu.Tick
        panvidcontrols.Hide()

    End Sub

    Private Sub AxWindowsMediaPlayer1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Leave
        If ihidemenu = 1 Then

        End If
    End Sub

    Private Sub AxWindowsMediaPlayer1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Move


    End Sub

    Private Sub AxWindowsMediaPlayer1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.LostFocus
        If ihidemenu = 1 Then

        End If
    End Sub

    Private Sub AxWindowsMediaPlayer1_MouseUpEvent(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_MouseUpEvent) Handles AxWindowsMediaPlayer1.MouseUpEvent
        If ihidemenu = 1 Then

        End If
    End Sub

    Private Sub treenetwork_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treenetwork.MouseMove
        '* Record The Carretposition and if certain carret is not moved for period of time 
        '* Hide THe panvidcontros in dock bottom
        If ihidemenu = 1 Then
            timermenu.Start()
        End If
    End Sub

    Private Sub lstmusicplay_MouseMove(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstmusicplay.MouseMove
        If ihidemenu = 1 Then
            timermenu.Start()
        End If
    End Sub

    ''' <summary>
    ''' Switching to full screen sets the full UI mode first and shows the cursor. The context menu
    ''' is enabled only for the switch, then disabled again.
    ''' </summary>
    Private Sub ZoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomToolStripMenuItem.Click

        Try

            Select Case AxWindowsMediaPlayer1.playState
                Case WMPPlayState.wmppsPlaying
                    AxWindowsMediaPlayer1.enableContextMenu = True
                    AxWindowsMediaPlayer1.uiMode = "full"
                    AxWindowsMediaPlayer1.fullScreen = True
                    Cursor.Show()
                    AxWindowsMediaPlayer1.enableContextMenu = False

                Case Else
                    errordisplay("No media is playing, so no Full Scrren available")
            End Select

        Catch ex As Exception
            programissue(ex.Message.ToString, "ZoomToolStripMenuItem_Click")
        End Try


    End Sub

    ''' <summary>
    ''' Each change of the balance control is passed at once to the player through case 1 of
    ''' Set_play_settings.
    ''' </summary>
    Private Sub balupdown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles balupdown.ValueChanged
        Set_play_settings(1)
    End Sub

#Region "CD Reading , Writing , Ripping and Burning "

    ''' <summary>
    ''' Rips the checked tracks of the drive chosen in ToolStripcmdcdrom; its parameter is not read.
    ''' The drive specifier is the combo text without its last character, so "D:\" becomes "D:".
    ''' </summary>
    Private Sub playstuff_Click(ByVal strcdrom As String)

        Dim mp As IWMPControls = AxWindowsMediaPlayer1.Ctlcontrols
        Dim mp2 As IWMPControls2 = CType(mp, IWMPControls2)
        Dim mp3 As IWMPControls3 = CType(mp, IWMPControls3)
        Dim igetsel As Boolean = Nothing
        Dim ipmedialistitem As IWMPCdrom
        Dim isavedev As System.Windows.Forms.ListViewItem
        Dim cdrompromptlist As WMPLib.IWMPPlaylist
        Dim cdriverip As WMPLib.IWMPCdromRip
        Dim ipmedialisttrackfiles As WMPLib.IWMPPlaylist
        Dim rippingdevicelist As String = ""
        Dim getcurrentitem As String = ""
        Dim isvaldev As Boolean = False
        Dim savedevice As String = ""
        Dim savetrackno As String = ""
        Dim itestidx As Integer = Nothing

        Try
            Dim media As AxWMPLib.AxWindowsMediaPlayer = New AxWMPLib.AxWindowsMediaPlayer()

            '* choose drive to play
            ipmedialistitem = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1))

            ' The same drive object is used through its rip interface to start the rip below.
            cdriverip = CType(ipmedialistitem, WMPLib.IWMPCdromRip)
            cdrompromptlist = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1)).Playlist
            ipmedialisttrackfiles = Nothing
            rippingdevicelist = ""
            isvaldev = False
            '* Check the listviewitems ONES file Item selected and 

            For Each isavedev In vwriptrackslist.Items


                For itestidx = 0 To cdrompromptlist.count - 1
                    If isavedev.Text.ToUpper.Contains("TRACK") Then
                        ' The track number is the track's place on the disc, and
                        ' the item number is the text from index 5 on, so "Track 07" gives "07".
                        ' The item text must begin with the five letters of "Track"; any other
                        ' position of that word gives a wrong cut.
                        savedevice = (itestidx + 1).ToString
                        savetrackno = isavedev.Text.Substring(5, isavedev.Text.Length - 5).Trim
                    Else
                        savedevice = "-99"
                        savetrackno = "99"
                    End If

                    ' VB "Or" evaluates both sides, so both CInt calls run even when the names
                    ' already match. A non-numeric item tail throws and ends the whole
                    ' selection in the Catch. Items without "Track" use -99 against 99, so only
                    ' the name test can match them.
                    If isavedev.Text = cdrompromptlist.Item(itestidx).name Or CInt(savetrackno) = CInt(savedevice) Then

                        ' Checked items mark the matching track "SelectedForRip" True, unchecked
                        ' ones mark it false, so a track left marked from an earlier rip is
                        ' cleared.
                        If isavedev.Checked = True Then

                            cdrompromptlist.Item(itestidx).setItemInfo("SelectedForRip", "True")
                            isvaldev = True
                            Exit For

                        Else  ' If the proper track is found but it is not Checked .
                            cdrompromptlist.Item(itestidx).setItemInfo("SelectedForRip", "false")
                            Exit For

                        End If

                    End If
                Next
            Next
            ' The save folder is written before ripping so the rip uses it.
            Chk_save_file_content()
            ' The rip starts if at least one checked item matched a track; otherwise only an error
            ' is shown.
            If isvaldev = True Then

                '* Do NOT need to check and select on start button click for the current item 
                '* Just continue blindly
                cdriverip.startRip()
                ' Polling starts right after startRip; refreshripcontrols is called with False
                ' here and with True when the rip ends, and the rip button stays lime in between.
                timeripping.Start()
                refreshripcontrols(False)
                ToolStripBtnripfiles.BackColor = Color.Lime
            Else
                errordisplay("Problem ! No files selected or check/confirm Media Player ripping options before trying again.")
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "playstuff_Click")
        End Try


    End Sub

    ''' <summary>
    ''' Reads the drive from the combo text on every tick, so the combo is disabled while ripping to
    ''' keep the drive fixed.
    ''' </summary>
    Private Sub timeripping_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeripping.Tick

        Dim cdromlist As WMPLib.IWMPCdrom
        Dim mdummy As WMPLib.IWMPMedia
        Dim IRTnPtr As WMPLib.IWMPCdromRip
        Dim cdrompromptlist As WMPLib.IWMPPlaylist
        '   Get currentRipItem() control delegates UserControl Progress as well as  and Overall progress
        Dim sgetrippeditemsaved As String = ""
        Dim sgetcurrenttime As String = ""


        Try
            cdrompromptlist = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1)).Playlist
            cdromlist = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1))
            IRTnPtr = CType(cdromlist, WMPLib.IWMPCdromRip)
            mdummy = AxWindowsMediaPlayer1.currentMedia

            ' Ripping updates the bars, Stopped ends the poll, Unknown shows a setup message, and
            ' other states change nothing.
            Select Case IRTnPtr.ripState

                Case WMPLib.WMPRipState.wmprsRipping
                    ' ripProgress is the overall percent from 0 to 100, shown on the bar and as
                    ' text with "%".
                    progriping.Value = IRTnPtr.ripProgress
                    ToolStripcmdcdrom.Enabled = False
                    lboverallprog.Text = IRTnPtr.ripProgress.ToString & "%"

                    '* the CurrentRipItem.attribute RipProgress Minimum = 0  Minimum = 100 
                    sgetrippeditemsaved = cdrompromptlist.getItemInfo("CurrentRipTrackIndex")
                    lbrip1.Text = cdrompromptlist.Item(sgetrippeditemsaved).name
                    pbtrackrip.Value = cdrompromptlist.Item(sgetrippeditemsaved).getItemInfo("RipProgress")
                    txtripprogress.Text = cdrompromptlist.Item(sgetrippeditemsaved).getItemInfo("RipProgress").ToString & "%"
                    ' At 100% overall the poll ends and the controls and bars are reset at once.
                    If IRTnPtr.ripProgress = 100 Then

                        timeripping.Stop()
                        refreshripcontrols(True)
                        '* Make the site exsit to sahe time Overall ripping process // see if the readstate=9 and get the elapsed time in mpost common class

                        resetripvalues()
                        lbpro1.Text = "Ripping Completed Successfully .... "
                        ToolStripBtnripfiles.BackColor = SystemColors.Control

                    End If

                Case WMPLib.WMPRipState.wmprsStopped
                    timeripping.Stop()

                    refreshripcontrols(True)


                    ' A stop above 97% still counts as success, so 98 reports completed while 97
                    ' reports not completed.
                    If IRTnPtr.ripProgress > 97 Then

                        resetripvalues()
                        lbpro1.Text = "Ripping Completed Successfully .... "

                    Else
                        resetripvalues()
                        lbpro1.Text = "Ripping Not Completed Successfully .... "

                    End If
                    ToolStripBtnripfiles.BackColor = SystemColors.Control

                Case WMPLib.WMPRipState.wmprsUnknown
                    lbpro1.Text = "Ripping is setting up .... "
                Case Else

            End Select
        Catch ex As Exception
            programissue(ex.Message.ToString, "timeripping_Tick")
        End Try


    End Sub

    ''' <summary>
    ''' The chosen path is put in txtsavelocation, which Chk_save_file_content reads before a rip.
    ''' Cancel leaves the text as it was.
    ''' </summary>
    Private Sub btnselfolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnselfolder.Click
        Dim ibfoldersel As New FolderBrowserDialog()
        Try
            ibfoldersel.Description = "Select the directory that you want to use As the default."
            ibfoldersel.ShowNewFolderButton = True
            ibfoldersel.RootFolder = Environment.SpecialFolder.MyComputer

            If ibfoldersel.ShowDialog() = DialogResult.OK Then
                txtsavelocation.Text = ibfoldersel.SelectedPath
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "btnselfolder_Click")
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on uncheck too, so the value is set only for the button becoming
    ''' checked: 1 for this option, 0 for the other two.
    ''' </summary>
    Private Sub radoptlame_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radoptlame.CheckedChanged
        If sender.checked = True Then
            enccoderval = 1
        End If
    End Sub

    Private Sub radoptwav_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radoptwav.CheckedChanged
        If sender.checked = True Then
            enccoderval = 0
        End If
    End Sub

    Private Sub radoptmed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radoptmed.CheckedChanged
        If sender.checked = True Then
            enccoderval = 0

        End If
    End Sub
#End Region



    ' Puts the rip progress bars and their figures back to 0.
    Public Sub resetripvalues()
        progriping.Value = 0
        pbtrackrip.Value = 0
        ' The labels return to "0" without the "%" they show while ripping.
        lboverallprog.Text = "0"
        txtripprogress.Text = "0"
    End Sub

    ' The chosen save folder, made when missing, becomes the player's rip folder; left empty, the
    ' player keeps its own.
    Public Sub Chk_save_file_content()
        If txtsavelocation.Text.Trim = "" Then Exit Sub
        ' Creating an existing folder does nothing, so this is only needed the first time a new
        ' path is used.
        Directory.CreateDirectory(txtsavelocation.Text)
        ' The key is opened for writing, and created when missing, under the current user; Using
        ' closes it once the value is set.
        Using rkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\MediaPlayer\Preferences")
            rkey.SetValue("RipFolder", txtsavelocation.Text)
        End Using
    End Sub
End Class
