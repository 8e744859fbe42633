' Runs the form's web-browser and media-player commands. Web commands from menus, the address box
' and the favourites tree go through webfunctions, which acts on whichever browser currentbrowser
' picks for the selected tab; optennewtab adds browser tabs whose control names let currentbrowser
' find them again. Favourites are nodes of Treewebview, and each change is written back with
' genfunctions.GetAllNodes_savefile; webfavsroot chooses where new entries go. Media buttons read
' AxWindowsMediaPlayer1's play state before acting, and toggle buttons keep their on/off state
' only in their back colour or image index. The burn list and CD import hand files to helpers in
' genfunctions.
Imports System.Management
Imports System.Security
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports WindowsApplication4.sharedfuncs
Imports WMPLib
Imports WindowsApplication4.genfunctions
Imports System.Security.Cryptography
Imports System.IO.Compression
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements IWMPCdrom

    ''' <summary>
    ''' Pressing Enter in the address box runs command 0, which loads the box's text in the current
    ''' browser. The handler is attached to KeyDown.
    ''' </summary>
    Private Sub menuwebsearch_Keypress(sender As Object, e As KeyEventArgs) Handles menuwebsearch.KeyDown
        If ((e.KeyCode = Keys.Enter)) Then
            webfunctions(0)
        End If
    End Sub
    ''' <summary>
    ''' Copies three program options onto a browser. isurscript = 1 hides script errors.
    ''' ichkshortcut = 1 keeps the browser's own context menu; otherwise webbrowsercontmenu replaces
    ''' it. icache then picks the refresh mode. It is called for every tab optennewtab creates and
    ''' for WebBrowser2 through command 19.
    ''' </summary>
    Public Sub setwebvalues(ByVal webcrlt As Windows.Forms.WebBrowser)
        Try
            If (isurscript = 1) Then
                webcrlt.ScriptErrorsSuppressed = True
            Else
                webcrlt.ScriptErrorsSuppressed = False
            End If

            If (ichkshortcut = 1) Then
                webcrlt.IsWebBrowserContextMenuEnabled = True
            Else
                webcrlt.ContextMenuStrip = webbrowsercontmenu
                webcrlt.IsWebBrowserContextMenuEnabled = False
            End If
            ' icache 0 uses the cache, 1 reloads everything and 2 reloads only expired content;
            ' any other value skips the refresh.
            Select Case icache
                Case 0
                    webcrlt.Refresh(WebBrowserRefreshOption.Normal)
                Case 1
                    webcrlt.Refresh(WebBrowserRefreshOption.Completely)
                Case 2
                    webcrlt.Refresh(WebBrowserRefreshOption.IfExpired)
            End Select

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "setwebvalues")
        End Try
    End Sub
    ' Writes the selected favourite as Internet shortcuts in sfolder, the folder frmiedialogfavs gives.
    Public Sub SaveIEFavourite(sdisplayname As String, sfolder As String)
        ' With no selected node nothing is written and no message is shown.
        Dim selectedNode As TreeNode = Treewebview.SelectedNode
        Dim suri As Uri = Nothing
        Dim sfilename As String = ""
        Dim icounter As Integer = 0

        Try
            If (Not IsNothing(selectedNode)) Then
                ' A node with children is treated as a folder, and each child gets its own
                ' numbered shortcut. For example, display name "News" with three valid children
                ' gives News_0.url, News_1.url and News_2.url in sfolder.
                If (selectedNode.Nodes.Count > 0) Then
                    For Each nodee As TreeNode In selectedNode.Nodes
                        ' RelativeOrAbsolute lets TryCreate accept relative text as well, so a
                        ' node does not need to hold a full absolute address.
                        If Uri.TryCreate(nodee.Text, UriKind.RelativeOrAbsolute, suri) Then
                            sfilename = Path.Combine(sfolder, sdisplayname & "_" & icounter.ToString() + ".url")
                            ' WritePrivateProfileString writes an [InternetShortcut] section with
                            ' a URL= key, which is the layout of a .url file. If the file already
                            ' exists, that key is replaced. The returned value is not checked.
                            Dim success As Int64 = WritePrivateProfileString("InternetShortcut", "URL", suri.ToString(), sfilename)
                            icounter = icounter + 1
                        Else
                            ' The exception goes to the Catch below and is reported through
                            ' programissue. Shortcuts already written for earlier children stay on
                            ' disk, and later children are skipped.
                            Throw New System.ArgumentException("Please provide a valid url")
                        End If
                    Next
                Else
                    If Uri.TryCreate(selectedNode.Text, UriKind.RelativeOrAbsolute, suri) Then
                        sfilename = Path.Combine(sfolder, sdisplayname & ".url")
                        Dim success As Int64 = WritePrivateProfileString("InternetShortcut", "URL", suri.ToString(), sfilename)
                    Else
                        Throw New System.ArgumentException("Please provide a valid url")
                    End If
                End If
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "SaveIEFavourite")
        End Try
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        ' With nothing selected, reading selectedNode.Name raises an exception, and programissue
        ' reports it.
        Dim selectedNode As TreeNode = Treewebview.SelectedNode
        Try
            ' A node is protected when its name is "Disk Drives" or when its full path contains
            ' that text, compared without regard to case. So every node under that branch is
            ' protected.
            If (Not (selectedNode.Name.ToUpper() = "DISK DRIVES" Or selectedNode.FullPath.ToString().ToUpper().Contains("DISK DRIVES"))) Then
                Dim smsg As String = "Are you sure you want to remove Node " & Chr(32) & ": " + selectedNode.Name + " " + ChrW(63)
                Select Case MsgBox(smsg, MsgBoxStyle.YesNo)
                    Case vbYes
                        selectedNode.Remove()
                        Treewebview.Refresh()
                        ' The whole tree is written out again after the removal, so the deletion
                        ' is kept on disk.
                        genfunctions.GetAllNodes_savefile(Treewebview)
                    Case vbNo
                        Exit Sub
                End Select
            Else
                errordisplay("Windows Folders can not be removed.")
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "DeleteToolStripMenuItem_Click")
        End Try
    End Sub
    Private Sub ToolStripMenuItemWritetoiefavs_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemWritetoiefavs.Click
        ' Shown modally, so this handler returns only after the dialog closes.
        frmiedialogfavs.ShowDialog()
    End Sub
    ''' <summary>
    ''' Three toolbar and menu items share this handler. Each click swaps the visibility of the page
    ''' browser and the player in the media pane.
    ''' </summary>
    Public Sub ToolStripBtnswitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnswitch.Click, ToolStripMenuItemswwebmedia.Click, ToolStripMnuItemswitchwebmedia.Click
        Try
            If (WebBrowser2.Visible) Then
                WebBrowser2.Visible = False
                AxWindowsMediaPlayer1.Visible = True
            Else
                WebBrowser2.Visible = True
                AxWindowsMediaPlayer1.Visible = False
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripBtnswitch_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick several media files and keeps only those genfunctions.checkext accepts.
    ''' Whether and where they open depends on iplaynow and on item 2 of the checkext result.
    ''' </summary>
    Public Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnopen.Click
        Dim sfile As String = ""
        Dim sfilearr As New ArrayList
        Dim sfilearropen As New ArrayList
        Dim suri As Uri = Nothing

        Try
            With OpenFileDialog1
                .FileName = ""
                .Title = "Select a media file to open"
                .Multiselect = True
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Try
                        For Each sfile In .FileNames
                            ' checkext returns an ArrayList. Item 0 decides whether the file is
                            ' kept, and item 2 decides below whether a file goes to the browser
                            ' side or the player side.
                            sfilearr = genfunctions.checkext(sfile)
                            If (sfilearr(0)) Then
                                sfilearropen.Add(sfile)
                            End If
                        Next
                        ' When iplaynow is not 1, the filtered selection is dropped and nothing
                        ' opens.
                        If (iplaynow = 1) Then
                            If (sfilearropen.Count > 1) Then
                                ' Here sfilearr still holds the checkext result for the last file
                                ' in the dialog's list, so that file's item 2 decides. When it is
                                ' true and the first kept file forms a Uri, only that first file
                                ' is added to treenetwork, keyed and labelled by its Uri text.
                                ' Otherwise all kept files go to addfilestolistview.
                                If (Uri.TryCreate(sfilearropen(0), UriKind.RelativeOrAbsolute, suri) And sfilearr(2)) Then
                                    treenetwork.Nodes.Add(suri.ToString(), suri.ToString())
                                Else
                                    genfunctions.addfilestolistview(sfilearropen)
                                End If
                            ElseIf (sfilearropen.Count = 1) Then
                                ' A single file is checked again with checkext on its own name.
                                ' When item 2 is set it opens in WebBrowser2; otherwise its path
                                ' is given to the player.
                                If (Uri.TryCreate(sfilearropen(0), UriKind.RelativeOrAbsolute, suri) And genfunctions.checkext(sfilearropen(0))(2)) Then
                                    WebBrowser2.Navigate(suri)
                                Else
                                    AxWindowsMediaPlayer1.URL = sfilearropen(0)
                                End If
                            End If
                        End If
                    Catch exopen As Exception
                        genfunctions.programissue(exopen.Message.ToString(), "ToolStripButton1_Click_1")
                    End Try
                End If
            End With
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripButton1_Click_1")
        End Try
    End Sub
    ''' <summary>
    ''' The context-menu refresh, forward and back items use the same command codes as the toolbar,
    ''' through webfunctions.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        webfunctions(4)
    End Sub
    Private Sub ForwardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForwardToolStripMenuItem.Click
        webfunctions(1)
    End Sub
    Private Sub BackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackToolStripMenuItem.Click
        webfunctions(2)
    End Sub
    ''' <summary>
    ''' Shows the browser in place of the player and opens the selected treenetwork node, using its
    ''' key (Name) rather than its text.
    ''' </summary>
    Private Sub LaunchInWebrowserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LaunchInWebrowserToolStripMenuItem.Click
        Dim suri As Uri = Nothing
        Dim sfile As String = ""
        Try
            If (Not IsNothing(treenetwork.SelectedNode)) Then
                AxWindowsMediaPlayer1.Visible = False
                WebBrowser2.Visible = True
                sfile = treenetwork.SelectedNode.Name
                If (sfile.StartsWith("http://") Or sfile.StartsWith("https://") Or sfile.StartsWith("www")) Then
                    WebBrowser2.Navigate(sfile)
                Else
                    WebBrowser2.Navigate("http://www.google.com/#hl=com&source=hp&q=" & Uri.EscapeDataString(sfile))
                End If
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "LaunchInWebrowserToolStripMenuItem_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Stop acts only while media is paused, playing or scanning; in any other state the click does
    ''' nothing. The play button's image 86 and green colour are restored. Exceptions are discarded
    ''' without a report.
    ''' </summary>
    Public Sub ToolStripavstop_Click(sender As Object, e As EventArgs) Handles ToolStripavstop.Click, StopToolStripMenuItem.Click
        Try
            Select Case AxWindowsMediaPlayer1.playState
                Case WMPPlayState.wmppsPaused, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsScanForward, WMPPlayState.wmppsScanReverse
                    AxWindowsMediaPlayer1.Ctlcontrols.stop()
                    ToolStripavplay.ImageIndex = 86
                    ToolStripavplay.BackColor = Color.LightGreen
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The play button also pauses. Image 86 with green marks playing, and image 3 with sky blue
    ''' marks paused. Stopped, ready, undefined or scanning states start the default playlist when
    ''' nothing is loaded, and resume otherwise.
    ''' </summary>
    Public Sub ToolStripavplay_Click(sender As Object, e As EventArgs) Handles ToolStripavplay.Click, PlayToolStripMenuItem1.Click
        Dim ww As IWMPControls3 = AxWindowsMediaPlayer1.Ctlcontrols
        Try
            With AxWindowsMediaPlayer1
                Select Case .playState
                    Case WMPPlayState.wmppsUndefined, WMPPlayState.wmppsScanForward, WMPPlayState.wmppsScanReverse, WMPPlayState.wmppsReady
                        ' An empty position string is read as "nothing loaded", so
                        ' genfunctions.sdefplaylist is started instead of resuming.
                        If (ww.currentPositionString = "") Then
                            genfunctions.play_the_playlist(genfunctions.sdefplaylist)
                        Else
                            ww.play()
                        End If
                        ToolStripavplay.ImageIndex = 86
                        ToolStripavplay.BackColor = Color.LightGreen
                        ToolStripavrr.BackColor = Color.White
                        ToolStripavff.BackColor = Color.White
                    Case WMPPlayState.wmppsStopped
                        ' In the stopped state, an empty source URL on the current item is read as
                        ' "nothing loaded".
                        If (ww.currentItem.sourceURL.Length = 0) Then
                            genfunctions.play_the_playlist(genfunctions.sdefplaylist)
                        Else
                            ww.play()
                        End If
                        ToolStripavplay.ImageIndex = 86
                        ToolStripavplay.BackColor = Color.LightGreen
                        ToolStripavrr.BackColor = Color.White
                        ToolStripavff.BackColor = Color.White
                    Case WMPPlayState.wmppsPaused
                        ww.play()
                        ToolStripavplay.ImageIndex = 86
                        ToolStripavplay.BackColor = Color.LightGreen
                    Case WMPPlayState.wmppsPlaying
                        ' Playing switches to paused, and the button shows image 3 in sky blue
                        ' until the next click resumes play.
                        ww.pause()
                        ToolStripavplay.ImageIndex = 3
                        ToolStripavplay.BackColor = Color.LightSkyBlue
                End Select
            End With
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavplay_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Rewind. When the control offers fast reverse, stopped, playing or ready media starts
    ''' reversing. Paused or ended media resumes normal play instead.
    ''' </summary>
    Private Sub ToolStripavrr_Click(sender As Object, e As EventArgs) Handles ToolStripavrr.Click, frevStripMenuItem7.Click
        Dim ww As IWMPControls3 = AxWindowsMediaPlayer1.Ctlcontrols
        Try
            With AxWindowsMediaPlayer1
                If (ww.isAvailable("fastReverse")) Then
                    Select Case .playState
                        Case WMPPlayState.wmppsStopped, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsReady
                            ww.fastReverse()
                            ToolStripavff.BackColor = Color.White
                            ToolStripavplay.BackColor = Color.White
                        Case WMPPlayState.wmppsPaused, WMPPlayState.wmppsMediaEnded
                            ToolStripavrr.BackColor = Color.White
                            ww.play()
                            ToolStripavplay.BackColor = Color.LightGreen
                    End Select
                Else
                    Select Case .playState
                        Case WMPPlayState.wmppsStopped, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsReady
                            ' Without fast reverse, the fallback jumps back 10 seconds only when
                            ' the position is at least 20. For example, at 25 s the position moves
                            ' to 15 s, while at 18 s nothing happens because 18 − 10 = 8 is below
                            ' 10.
                            If (ww.currentPosition - 10 >= 10) Then
                                ww.currentPosition = ww.currentPosition - 10
                                ToolStripavff.BackColor = Color.White
                                ToolStripavplay.BackColor = Color.White
                            End If
                        Case WMPPlayState.wmppsPaused, WMPPlayState.wmppsMediaEnded
                            ToolStripavrr.BackColor = Color.White
                            ww.play()
                            ToolStripavplay.BackColor = Color.LightGreen
                    End Select
                End If
            End With
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavrr_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the previous playlist item only when the control reports "previous" as available
    ''' and the state is stopped, playing, ready or paused.
    ''' </summary>
    Private Sub ToolStripavr_Click(sender As Object, e As EventArgs) Handles ToolStripavr.Click, prevStripMenuItem7.Click
        Dim ww As IWMPControls3 = AxWindowsMediaPlayer1.Ctlcontrols
        Try
            With AxWindowsMediaPlayer1
                If (ww.isAvailable("previous")) Then
                    Select Case .playState
                        Case WMPPlayState.wmppsStopped, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsReady, WMPPlayState.wmppsPaused
                            ww.previous()
                    End Select
                End If
            End With
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavr_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next playlist item under the same conditions as the previous-item button.
    ''' </summary>
    Private Sub ToolStripavf_Click(sender As Object, e As EventArgs) Handles ToolStripavf.Click, nextStripMenuItem7.Click
        Dim ww As IWMPControls3 = AxWindowsMediaPlayer1.Ctlcontrols
        Try
            With AxWindowsMediaPlayer1
                If (ww.isAvailable("next")) Then
                    Select Case .playState
                        Case WMPPlayState.wmppsStopped, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsReady, WMPPlayState.wmppsPaused
                            ww.next()
                    End Select
                End If
            End With
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavf_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Fast forward. In the ready state it starts normal play instead, and clears the forward
    ''' button's colour.
    ''' </summary>
    Private Sub ToolStripavff_Click(sender As Object, e As EventArgs) Handles ToolStripavff.Click, forwStripMenuItem7.Click
        Dim ww As IWMPControls3 = AxWindowsMediaPlayer1.Ctlcontrols
        Try
            With AxWindowsMediaPlayer1
                If (ww.isAvailable("fastForward")) Then
                    Select Case .playState
                        Case WMPPlayState.wmppsStopped, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsPaused
                            ww.fastForward()
                            ToolStripavrr.BackColor = Color.White
                            ToolStripavplay.BackColor = Color.White
                        Case WMPPlayState.wmppsReady
                            ToolStripavff.BackColor = Color.White
                            ww.play()
                            ToolStripavplay.BackColor = Color.LightGreen
                    End Select
                Else
                    Select Case .playState
                        Case WMPPlayState.wmppsStopped, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsReady
                            ' Without fast forward, the fallback jumps 10 seconds ahead only when
                            ' more than 10 seconds remain. For a 200 s item, 185 s becomes 195 s,
                            ' while at 192 s nothing happens. Paused media is not moved by this
                            ' fallback.
                            If (ww.currentItem.duration - ww.currentPosition > 10) Then
                                ww.currentPosition = ww.currentPosition + 10
                                ToolStripavrr.BackColor = Color.White
                                ToolStripavplay.BackColor = Color.White
                            End If
                    End Select
                End If
            End With
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavff_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Shuffle toggle. Green back colour is the only record that shuffle is on. If setMode throws,
    ''' the colour is left as it was.
    ''' </summary>
    Private Sub ToolStripavrandom_Click(sender As Object, e As EventArgs) Handles ToolStripavrandom.Click, randStripMenuItem7.Click
        Dim settings As IWMPSettings = AxWindowsMediaPlayer1.settings
        Try
            If (ToolStripavrandom.BackColor = Color.Green) Then
                settings.setMode("shuffle", False)
                ToolStripavrandom.BackColor = Color.White
            Else
                settings.setMode("shuffle", True)
                ToolStripavrandom.BackColor = Color.Green
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavrandom_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Loop toggle, using the same pattern as shuffle, with cyan marking "on".
    ''' </summary>
    Private Sub ToolStripavcplay_Click(sender As Object, e As EventArgs) Handles ToolStripavcplay.Click, cplayStripMenuItem7.Click
        Dim settings As IWMPSettings = AxWindowsMediaPlayer1.settings
        Try
            If (ToolStripavcplay.BackColor = Color.Cyan) Then
                settings.setMode("loop", False)
                ToolStripavcplay.BackColor = Color.White
            Else
                settings.setMode("loop", True)
                ToolStripavcplay.BackColor = Color.Cyan
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavcplay_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Auto-rewind toggle, using the same pattern as shuffle, with dark salmon marking "on".
    ''' </summary>
    Private Sub ToolStriparwind_Click(sender As Object, e As EventArgs) Handles ToolStriparwind.Click, rwindStripMenuItem7.Click
        Dim settings As IWMPSettings = AxWindowsMediaPlayer1.settings
        Try

            If (ToolStriparwind.BackColor = Color.DarkSalmon) Then
                settings.setMode("autoRewind", False)
                ToolStriparwind.BackColor = Color.White
            Else
                settings.setMode("autoRewind", True)
                ToolStriparwind.BackColor = Color.DarkSalmon
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavcplay_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Mute toggle. Image 11 marks muted and image 84 marks sound on; the image index is the state
    ''' that is tested.
    ''' </summary>
    Private Sub ToolStripavmute_Click(sender As Object, e As EventArgs) Handles ToolStripavmute.Click, ToolStripMenuItem7.Click
        Dim settings As IWMPSettings = AxWindowsMediaPlayer1.settings
        Try
            If (ToolStripavmute.ImageIndex = 11) Then
                settings.mute = False
                ToolStripavmute.ImageIndex = 84
            Else
                settings.mute = True
                ToolStripavmute.ImageIndex = 11
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripavmute_Click")
        End Try
    End Sub

    Private Sub ToolStripavopts_Click(sender As Object, e As EventArgs) Handles ToolStripavopts.Click
        ' Shown modally, so the player's toolbar waits until the settings form closes.
        frmsettings.ShowDialog()
    End Sub

    Private Sub ToolStripPB1_Click(sender As Object, e As EventArgs) Handles ToolStripPB1.Click
        Dim i As Double = sender.value
    End Sub

    ''' <summary>
    ''' Maps the click's x position to a bar value: Maximum / Width * x, rounded to an Integer. For
    ''' example, Maximum 100, Width 200 and x 50 give 25. The player is then moved to that position.
    ''' Unlike MouseUp and MouseMove there is no range check. This method has no Handles clause, so
    ''' it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub ToolStripPB1_MouseDown(sender As Object, e As MouseEventArgs)
        Dim result As Integer = ((ToolStripPB1.Maximum / ToolStripPB1.Width) * e.X)
        ToolStripPB1.Value = result
        genfunctions.Set_play_current_position(ToolStripPB1.Value)
    End Sub

    Private Sub ToolStripPB1_MouseUp(sender As Object, e As MouseEventArgs) Handles ToolStripPB1.MouseUp
        ' The same mapping, but the value is stored only when it is inside the bar's range, and
        ' the player is not moved. The Double result is converted with banker's rounding, so 100 /
        ' 200 * 101 = 50.5 becomes 50.
        Dim result As Integer = ((ToolStripPB1.Maximum / ToolStripPB1.Width) * e.X)
        If ((result <= ToolStripPB1.Maximum) And (result >= ToolStripPB1.Minimum)) Then
            ToolStripPB1.Value = result
        End If
    End Sub

    ''' <summary>
    ''' Dragging with the left button moves the bar while the mouse moves. It only updates the bar;
    ''' seeking happens in MouseDown.
    ''' </summary>
    Private Sub ToolStripPB1_MouseMove(sender As Object, e As MouseEventArgs) Handles ToolStripPB1.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Dim result As Integer = ((ToolStripPB1.Maximum / ToolStripPB1.Width) * e.X)
            If ((result <= ToolStripPB1.Maximum) And (result >= ToolStripPB1.Minimum)) Then
                ToolStripPB1.Value = result
            End If
        End If
    End Sub

    ''' <summary>
    ''' The volume bar uses the same x-to-value mapping as the position bar, then applies the value
    ''' with genfunctions.Set_play_volume. It has no range check and no Handles clause.
    ''' </summary>
    Private Sub ToolStripPBvolume_MouseDown(sender As Object, e As MouseEventArgs)
        Dim result As Integer = ((ToolStripPBvolume.Maximum / ToolStripPBvolume.Width) * e.X)
        ToolStripPBvolume.Value = result
        genfunctions.Set_play_volume(ToolStripPBvolume.Value)
    End Sub

    Private Sub ToolStripPBvolume_MouseUp(sender As Object, e As MouseEventArgs) Handles ToolStripPBvolume.MouseUp
        ' Only moves the volume bar when the value is in range; the player's volume is not changed
        ' here.
        Dim result As Integer = ((ToolStripPBvolume.Maximum / ToolStripPBvolume.Width) * e.X)
        If ((result <= ToolStripPBvolume.Maximum) And (result >= ToolStripPBvolume.Minimum)) Then
            ToolStripPBvolume.Value = result
        End If
    End Sub
    Private Sub WebBrowser1_StatusTextChanged(sender As Object, e As EventArgs) Handles WebBrowser1.StatusTextChanged
        ' All browsers share mnuencrptstatus as their status line.
        mnuencrptstatus.Text = WebBrowser1.StatusText
    End Sub
    Private Sub WebBrowser2_EncryptionLevelChanged(sender As Object, e As EventArgs) Handles WebBrowser2.EncryptionLevelChanged
        ' Passes the numeric WebBrowserEncryptionLevel together with its enum name, which becomes
        ' the label text.
        encryptbrowser(WebBrowser2.EncryptionLevel, WebBrowser2.EncryptionLevel.ToString)
    End Sub

    Private Sub WebBrowser2_ProgressChanged(sender As Object, e As WebBrowserProgressChangedEventArgs) Handles WebBrowser2.ProgressChanged
        mnuencrptstatus.Text = WebBrowser2.StatusText
    End Sub

    Private Sub WebBrowser2_StatusTextChanged(sender As Object, e As EventArgs) Handles WebBrowser2.StatusTextChanged
        mnuencrptstatus.Text = WebBrowser2.StatusText
    End Sub
    ''' <summary>
    ''' Attached by optennewtab to each browser it creates, so a new tab writes to the same status
    ''' label as the fixed browsers.
    ''' </summary>
    Public Sub Webbrowser_Progchages(ByVal sender As Windows.Forms.WebBrowser, ByVal e As System.EventArgs)
        mnuencrptstatus.Text = sender.StatusText
    End Sub
    Public Sub Webbrowser_Statchanges(ByVal sender As Windows.Forms.WebBrowser, ByVal e As System.EventArgs)
        mnuencrptstatus.Text = sender.StatusText
    End Sub

    Public Sub Webbrowser_Encrchanges(ByVal sender As Windows.Forms.WebBrowser, ByVal e As System.EventArgs)
        encryptbrowser(sender.EncryptionLevel, sender.EncryptionLevel.ToString())
    End Sub
    ''' <summary>
    ''' Sets the security icon and label from an encryption level. With WebBrowserEncryptionLevel,
    ''' values 3 to 6 (Bit40, Bit56, Fortezza, Bit128) show image 48. Insecure, Mixed, Unknown and
    ''' any other value show image 30. For example, Bit128 (6) shows image 48 with the text
    ''' "Bit128".
    ''' </summary>
    Public Sub encryptbrowser(ivalue As Integer, strencypt As String)
        Try
            Select Case ivalue
                Case 3, 4, 5, 6
                    LbsurcitystatToolStripMenuItem.ImageIndex = 48
                Case 0, 1, 2
                    LbsurcitystatToolStripMenuItem.ImageIndex = 30
                Case Else
                    LbsurcitystatToolStripMenuItem.ImageIndex = 30
            End Select
            LbsurcitystatToolStripMenuItem.Text = strencypt
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "encryptbrowser")
        End Try
    End Sub
    ''' <summary>
    ''' Reads each CD drive's playlist from the player, for drive indexes 0 to numDrives − 1. Each
    ''' drive with at least one track has its source URLs passed to addfilestolistview in one call.
    ''' If Item fails for an index, the loop stops, and drives already read stay added.
    ''' </summary>
    Public Sub Get_CDRomFiles()
        Dim sfile As IWMPPlaylist = Nothing
        Dim sfirstfile As String = ""
        Dim icounter As Integer = 0
        Dim sfilearray As New ArrayList
        Dim itempcount As Integer = 0
        Try
            icounter = 0
            For ii As Integer = 0 To numDrives - 1
                Dim item As IWMPCdrom = AxWindowsMediaPlayer1.cdromCollection.Item(ii)
                sfile = item.Playlist
                ' A fresh list for each drive, so one drive's tracks are never sent again with the
                ' next drive's.
                sfilearray = New ArrayList

                With sfile
                    For iii As Integer = 0 To .count - 1
                        sfilearray.Add(.Item(iii).sourceURL.ToString())
                    Next
                End With
                If (sfilearray.Count > 0) Then
                    genfunctions.addfilestolistview(sfilearray)
                End If
            Next
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), " Get_CDRomFiles")
        End Try
    End Sub
    Public Sub ToolStripBtnimportcdrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnimportcdrom.Click
        Get_CDRomFiles()
    End Sub

    Public Sub ToolStripBtnfileexplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnexplorer.Click, ToolStripBtnfileexplorer.Click, WindowsExploreToolStripMenuItem.Click
        Try
            ' Starts a new explorer.exe process with no arguments. Three toolbar and menu items
            ' share this handler.
            System.Diagnostics.Process.Start("explorer.exe")
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripBtnfileexplorer_Click")
        End Try
    End Sub

    Private Sub ToolStripBtnselectallfilestburn_Click(sender As Object, e As EventArgs) Handles ToolStripBtnselectallfilestburn.Click
        Dim i As Integer = 0
        Try
            ' Checks every burn-list item, then recalculates the shown total with
            ' burnfilesamountdisplay.
            For i = 0 To lstvwburn.Items.Count - 1 Step 1
                lstvwburn.Items(i).Checked = True
            Next
            burnfilesamountdisplay()
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripBtnselectallfilestburn_Click")
        End Try
    End Sub

    Private Sub ToolStripBtnremovefiles_Click(sender As Object, e As EventArgs) Handles ToolStripBtnremovefiles.Click
        Dim li As ListViewItem = Nothing
        Try
            ' Keeps the checked items and removes every unchecked one, then refreshes the total.
            For Each li In lstvwburn.Items
                If (li.Checked) Then
                Else
                    li.Remove()
                End If
            Next
            lstvwburn.Refresh()
            burnfilesamountdisplay()
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripBtnremovefiles_Click")
        End Try
    End Sub

    Private Sub ToolStripBtnclearfilelist_Click(sender As Object, e As EventArgs) Handles ToolStripBtnclearfilelist.Click
        Try
            lstvwburn.Items.Clear()
            lstvwburn.Refresh()
            ' Also clears the stored burn list sdefburnlist, so the cleared state is not only on
            ' screen.
            clearremoveplaylist(sdefburnlist, False)
            lbfilesizes.Text = "Total Size : "
            refreshscreen()
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripBtnclearfilelist_Click")
        End Try
    End Sub

    Private Sub ToolStripBtnchkfilesize_Click(sender As Object, e As EventArgs) Handles ToolStripBtnchkfilesize.Click
        burnfilesamountdisplay()
    End Sub


    ' Web commands: 0 loads the address box's URL, 1 forward, 2 back, 3 stop, 4 refresh, 19 media tab.
    Public Sub webfunctions(ByVal icode As Integer)
        Try
            ' Unlisted codes fall through the Select and do nothing.
            Select Case icode
                Case 0
                    ' The address box text is passed as it is to Navigate.
                    currentbrowser().Navigate(menuwebsearch.Text)
                Case 1
                    currentbrowser().GoForward()
                Case 2
                    currentbrowser().GoBack()
                Case 3
                    currentbrowser().Stop()
                Case 4
                    currentbrowser().Refresh()
                Case 19
                    ' The media tab's browser takes the web options.
                    setwebvalues(WebBrowser2)
            End Select
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "webfunctions")
        End Try
    End Sub

    ''' <summary>
    ''' The browser the web commands act on: the media pane's on the Media tab, the one of a tab
    ''' opened by optennewtab (named "WebBrowser1" plus the tab's TabIndex), else the Web tab's.
    ''' </summary>
    Private Function currentbrowser() As WebBrowser
        ' The media tab always uses WebBrowser2, whatever other controls it holds.
        If tabmain.SelectedTab Is tabmediaweb Then Return WebBrowser2
        ' Find is told not to search child containers, so it looks only at the tab's direct
        ' controls for the name optennewtab gives. Tabs without such a browser fall back to
        ' WebBrowser1.
        Dim found() As Control = tabmain.SelectedTab.Controls.Find("WebBrowser1" & tabmain.SelectedTab.TabIndex.ToString, False)
        If found.Length = 1 Then Return CType(found(0), WebBrowser)
        Return WebBrowser1
    End Function

    ''' <summary>
    ''' Opens surl in a new tab at the end of tabmain, whose text ends with " x" so that a click
    ''' there closes it (tabmain_MouseUp), and selects it.
    ''' </summary>
    Public Sub optennewtab(ByVal surl As String)
        Try
            Dim newtab As New TabPage("Web Page x")
            Dim browser As New WebBrowser
            ' TabIndex is set to the tab count before the tab is added. With three tabs, the new
            ' tab gets index 3 and its browser is named "WebBrowser1" & "3" = "WebBrowser13".
            newtab.TabIndex = tabmain.TabPages.Count
            browser.Name = "WebBrowser1" & newtab.TabIndex.ToString
            browser.Dock = DockStyle.Fill
            ' The program's options are applied before the first navigation.
            setwebvalues(browser)
            ' These handlers make the new browser update the shared status label and security
            ' icon.
            AddHandler browser.ProgressChanged, AddressOf Webbrowser_Progchages
            AddHandler browser.StatusTextChanged, AddressOf Webbrowser_Statchanges
            AddHandler browser.EncryptionLevelChanged, AddressOf Webbrowser_Encrchanges
            newtab.Controls.Add(browser)
            tabmain.TabPages.Add(newtab)
            ' Selecting the tab before Navigate makes currentbrowser return the new browser at
            ' once.
            tabmain.SelectedTab = newtab
            browser.Navigate(surl)
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "optennewtab")
        End Try
    End Sub

    ''' <summary>
    ''' The page menu's back, forward, refresh, stop and go items use webfunctions codes 2, 1, 4, 3
    ''' and 0.
    ''' </summary>
    Public Sub ToolStripMenuItem10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem10.Click
        webfunctions(2)
    End Sub

    Public Sub webmenugoforward_Click(ByVal sender As Object, ByVal e As EventArgs) Handles webmenugoforward.Click
        webfunctions(1)
    End Sub

    Public Sub menuwebrefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuwebrefresh.Click
        webfunctions(4)
    End Sub

    Public Sub menuwebstop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuwebstop.Click
        webfunctions(3)
    End Sub

    Public Sub menuwebgo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuwebgo.Click
        webfunctions(0)
    End Sub

    Public Sub WebPageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WebPageToolStripMenuItem.Click
        ' A new tab always opens on the home address genfunctions.strhome.
        optennewtab(genfunctions.strhome)
    End Sub

    Private Sub OpenInNewTabToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenInNewTabToolStripMenuItem.Click
        Try
            ' Before any page has loaded, Url is Nothing; the resulting exception goes to
            ' programissue.
            optennewtab(currentbrowser().Url.ToString())
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "OpenInNewTabToolStripMenuItem_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the current page's address to the web favourites and saves the tree.
    ''' </summary>
    Private Sub AddCurrentWebPageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddCurrentWebPageToolStripMenuItem.Click, AddToFavsToolStripMenuItem.Click
        Try
            Dim surl As String = currentbrowser().Url.ToString()
            ' The address is both the node key and its text. TreeNodeCollection.Add does not
            ' reject a repeated key, so adding the same page twice gives two entries.
            webfavsroot().Nodes.Add(surl, surl)
            genfunctions.GetAllNodes_savefile(Treewebview)
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "AddCurrentWebPageToolStripMenuItem_Click")
        End Try
    End Sub

    ' New favourites go under the selected root, the root of the selected node, or the first root;
    ' the tree is read first if the Web tab was not visited yet.
    Private Function webfavsroot() As TreeNode
        ' Webfilltreenetwork is called first when the tree has no nodes. If the tree is still
        ' empty, Nodes(0) raises an exception that the caller reports.
        If Treewebview.Nodes.Count = 0 Then genfunctions.Webfilltreenetwork()
        Dim root As TreeNode = Treewebview.SelectedNode
        If root Is Nothing Then root = Treewebview.Nodes(0)
        ' Moves up one level only. A selected level-1 entry yields its root, while a deeper node
        ' yields its direct parent.
        If root.Level > 0 Then root = root.Parent
        Return root
    End Function

    Private Sub CreateNewMainEntryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateNewMainEntryToolStripMenuItem.Click
        ' Adds a top-level section with key "Web" and text "NewUserSection". Each click adds
        ' another one with the same key, and the tree is saved at once.
        Treewebview.Nodes.Add("Web", "NewUserSection")
        genfunctions.GetAllNodes_savefile(Treewebview)
    End Sub

    Private Sub ToolStripMenuItemopenctab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItemopenctab.Click
        If IsNothing(Treewebview.SelectedNode) Then Exit Sub
        ' The node's text is copied into the address box, so the box keeps showing the opened
        ' address after command 0 loads it.
        menuwebsearch.Text = Treewebview.SelectedNode.Text
        webfunctions(0)
    End Sub

    Private Sub ToolStripMenuItemOpenNewtab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItemOpenNewtab.Click
        If IsNothing(Treewebview.SelectedNode) Then Exit Sub
        optennewtab(Treewebview.SelectedNode.Text)
    End Sub

    ''' <summary>
    ''' Adds the addresses of the Internet shortcuts (.url files) the user picks to the web
    ''' favourites and saves the tree.
    ''' </summary>
    Private Sub ToolStripMenuItemiefavs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItemiefavs.Click
        Try
            ' Using disposes the dialog afterwards. The dialog starts in the user's Favorites
            ' folder and shows only .url files.
            Using dialog As New OpenFileDialog With {.Title = "Select Internet shortcuts to add", .Filter = "Internet shortcuts (*.url)|*.url", .Multiselect = True, .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)}
                If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim root As TreeNode = webfavsroot()
                    For Each sfile As String In dialog.FileNames
                        ' Every line starting with exactly "URL=" (case-sensitive) adds a node
                        ' with the text after those four characters. A file with two such lines
                        ' adds two nodes, and a file with none adds nothing.
                        For Each sline As String In File.ReadAllLines(sfile)
                            If sline.StartsWith("URL=") Then root.Nodes.Add(sline.Substring(4), sline.Substring(4))
                        Next
                    Next
                    ' The tree is saved once, after all picked files have been read.
                    genfunctions.GetAllNodes_savefile(Treewebview)
                End If
            End Using
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ToolStripMenuItemiefavs_Click")
        End Try
    End Sub

    ' The page menu's print, save and edit items act on the current browser's page.
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintToolStripMenuItem.Click, PrintPreviewToolStripMenuItem.Click, mnuprintdialog.Click, SaveAsToolStripMenuItem.Click, mnucopyweb.Click, mnucutweb.Click, mnupasteweb.Click
        ' Seven menu items share this handler, and the branch is chosen by the identity of the
        ' sender. Print, preview, print dialog and save-as call the WebBrowser methods.
        Try
            With currentbrowser()
                If sender Is PrintToolStripMenuItem Then
                    .Print()
                ElseIf sender Is PrintPreviewToolStripMenuItem Then
                    .ShowPrintPreviewDialog()
                ElseIf sender Is mnuprintdialog Then
                    .ShowPrintDialog()
                ElseIf sender Is SaveAsToolStripMenuItem Then
                    .ShowSaveAsDialog()
                Else
                    ' The Edit item's text is the command: Copy, Paste or Cut.
                    .Document.ExecCommand(CType(sender, ToolStripItem).Text, False, Nothing)
                End If
            End With
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "PrintToolStripMenuItem_Click")
        End Try
    End Sub

    ' CachePage: use the cached page, get the page again, or get it again only if it expired.
    Private Sub mnuUseCachePage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUseCachePage.Click, mnuRegainPageAgain.Click, mnuRegainIfExpired.Click
        Try
            If sender Is mnuUseCachePage Then
                currentbrowser().Refresh(WebBrowserRefreshOption.Normal)
            ElseIf sender Is mnuRegainPageAgain Then
                currentbrowser().Refresh(WebBrowserRefreshOption.Completely)
            Else
                ' Any sender other than the first two items, meaning mnuRegainIfExpired, refreshes
                ' only expired content.
                currentbrowser().Refresh(WebBrowserRefreshOption.IfExpired)
            End If
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "mnuUseCachePage_Click")
        End Try
    End Sub

    Private Sub ViewSourceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewSourceToolStripMenuItem.Click
        Try
            ' DocumentText is the current page's HTML as a string. The form's default instance is
            ' reused, so a second click replaces the text in the same window.
            frmviewsource.txtrichbox.Text = currentbrowser().DocumentText
            frmviewsource.Show()
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString(), "ViewSourceToolStripMenuItem_Click")
        End Try
    End Sub
End Class
