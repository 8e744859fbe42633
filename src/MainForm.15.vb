' Handles the CD rip and burn tool strips, the burn and tree-node menus, the closable web tabs,
' the layout switch and a set of calculator buttons on the main form. Rip actions look up the
' Windows Media Player drive named by ToolStripcmdcdrom, minus its last character. They read that
' drive's playlist into '^'-joined track strings and pass them to
' genfunctions.addfilestoRipviewlist. Burn actions pass a numeric op code and the
' ToolStripcmdburncd drive to genfunctions.cdburnfuncs, and refreshscreen shows the details it
' returns. Files reach the burn list through getfileslist, which fills the shared
' genfunctions.arrayfileslist and genfunctions.ltotalfilesize, so callers clear those around each
' use; burnfilesamountdisplay then sends the checked lstvwburn rows to genfunctions.burnlist.
Imports System.Management

Imports System.IO

Imports System.Drawing ' Needed for Color Structure
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Object

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom
    ' The area at the right of a web tab's text, " x", that closes the tab when clicked.
    Private ReadOnly TabTarget As New Size(14, 14)

    Private Sub ToolStripbtnburnselectedburn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripbtnburnselectedburn.Click

        Dim arrDetails As New ArrayList
        Dim strdriveletter As String = ""
        Dim arrwmpplaylist1 As New ArrayList

        Try
            ' While the burn combo still shows a prompt containing "Select", no drive is chosen
            ' and the click does nothing.
            If ToolStripcmdburncd.Text.Contains("Select") Then
            Else
                ' Drops the last character of the combo text to get the drive string, then calls
                ' cdburnfuncs with op code 3; an empty combo text makes Remove throw, which the
                ' Catch reports.
                arrwmpplaylist1 = genfunctions.cdburnfuncs(3, ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1))
            End If
        Catch ex As Exception : genfunctions.programissue(ex.Message.ToString, "ToolStripbtnburnselectedburn_Click") : End Try
        '----end try

    End Sub

    ''Sub to retrieve cd drive to rip from and add to a listview
    Private Sub ToolStripcmdcdrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripcmdcdrom.SelectedIndexChanged
        ' Fills the rip list as soon as a drive is picked; unlike ToolStripBtngetfiles_Click it
        ' does not clear vwriptrackslist first, so rows may pile up across selections.
        Dim iCounter As Integer
        Dim objCdRom As WMPLib.IWMPCdrom
        Dim objPlaylist As WMPLib.IWMPPlaylist = Nothing
        Dim Currentplayfile As String = ""
        Dim strtrackdetails As New ArrayList


        'get all files to rip
        Try
            ' The combo text minus its last character must match a drive specifier known to the
            ' player's cdromCollection; otherwise the lookup or the Playlist access fails and the
            ' Catch reports it.
            objCdRom = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1))
            iCounter = 0
            objPlaylist = objCdRom.Playlist

            With objPlaylist


                 For iCounter = 0 To .count - 1
                    ' Each track becomes one string of six '^'-separated fields in a fixed order:
                    ' name, duration string, Artist, genre, Rating, Style; addfilestoRipviewlist
                    ' receives them in this form.
                    strtrackdetails.Add(.Item(iCounter).name.ToString & "^" & .Item(iCounter).durationString.ToString & "^" & .Item(iCounter).getItemInfo("Artist").ToString & "^" & .Item(iCounter).getItemInfo("genre").ToString & "^" & .Item(iCounter).getItemInfo("Rating").ToString & "^" & .Item(iCounter).getItemInfo("Style").ToString)
                Next iCounter


            End With


            ' An empty disc yields no strings, so the rip list is left untouched.
            If strtrackdetails.Count > 0 Then

                genfunctions.addfilestoRipviewlist(strtrackdetails)
            End If


        Catch ex As Exception : genfunctions.programissue(ex.Message.ToString, "ToolStripcmdcdrom_SelectedIndexChanged") : End Try
    End Sub


    Private Sub ToolStripBtngetfiles_Click(sender As Object, e As EventArgs) Handles ToolStripBtngetfiles.Click
        Dim iCounter As Integer
        Dim objCdRom As WMPLib.IWMPCdrom
        Dim objPlaylist As WMPLib.IWMPPlaylist = Nothing
        Dim Currentplayfile As String = ""
        Dim strtrackdetails As New ArrayList


        'get all files to rip
        Try
            ' Same drive lookup as the combo's SelectedIndexChanged handler; a button press
            ' re-reads the disc without changing the selection.
            objCdRom = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1))
            iCounter = 0
            objPlaylist = objCdRom.Playlist

            With objPlaylist
                ' The old rip list is cleared only when the disc has tracks, so pressing the
                ' button with an empty drive keeps the previous list on screen.
                If .count > 0 Then
                    vwriptrackslist.Items.Clear()
                End If

                For iCounter = 0 To .count - 1
                    ' Builds the same six-field '^' string as the combo handler; the two must stay
                    ' in step because both feed addfilestoRipviewlist.
                    strtrackdetails.Add(.Item(iCounter).name.ToString & "^" & .Item(iCounter).durationString.ToString & "^" & .Item(iCounter).getItemInfo("Artist").ToString & "^" & .Item(iCounter).getItemInfo("genre").ToString & "^" & .Item(iCounter).getItemInfo("Rating").ToString & "^" & .Item(iCounter).getItemInfo("Style").ToString)
                Next iCounter


            End With
            '-----end object

            If strtrackdetails.Count > 0 Then

                genfunctions.addfilestoRipviewlist(strtrackdetails)
            End If


        Catch ex As Exception : genfunctions.programissue(ex.Message.ToString, "ToolStripBtngetfiles_Click") : End Try

    End Sub


    'select all cd tracks to rip
    Private Sub ToolStripBtnselectallfiles_Click(sender As Object, e As EventArgs) Handles ToolStripBtnselectallfiles.Click
        Dim lvi As New ListViewItem
        ' Checks every row in the rip list, whatever its current state.
        For Each lvi In vwriptrackslist.Items
            With lvi
                .Checked = True
            End With
        Next
    End Sub
    'Clear all cd tracks to rip
    Private Sub ToolStripBtnclearallselected_Click(sender As Object, e As EventArgs) Handles ToolStripBtnclearallselected.Click
        Dim lvi As New ListViewItem
        For Each lvi In vwriptrackslist.Items
            With lvi
                ' Only rows that are checked are changed, so unchecked rows raise no check-change
                ' events.
                If .Checked = True Then
                    .Checked = False
                End If
            End With
        Next

    End Sub

    Private Sub ToolStripBtnclearlistfiles_Click(sender As Object, e As EventArgs) Handles ToolStripBtnclearlistfiles.Click
        ' ListView.Clear also removes the columns, so after this call the column headers must be
        ' rebuilt before rows show properly again.
        vwriptrackslist.Items.Clear()
        vwriptrackslist.Clear()
    End Sub

    Private Sub ToolStripBtnripfiles_Click(sender As Object, e As EventArgs) Handles ToolStripBtnripfiles.Click
        ' Ripping itself goes through playstuff_Click with argument 0.
        playstuff_Click(0)

    End Sub
    Private Sub ToolStripBtnstopripping_Click(sender As Object, e As EventArgs) Handles ToolStripBtnstopripping.Click
        ' IWMPControls3 is reached by casting the player's controls object; neither variable is
        ' read later in this handler.
        Dim objctls As WMPLib.IWMPControls = AxWindowsMediaPlayer1.Ctlcontrols()
        Dim objctls2 As WMPLib.IWMPControls3 = objctls
        Dim blCdrom As WMPLib.IWMPCdrom

        Dim iReply As Integer
        Dim objDiscRipper As WMPLib.IWMPCdromRip

        Try
            ' Uses the rip drive combo, not the burn combo, so stopping acts on the drive the rip
            ' list came from.
            blCdrom = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1))
            ' The drive object is cast to IWMPCdromRip to reach the rip state and stopRip.
            objDiscRipper = blCdrom

            ' The confirmation prompt appears only while a rip is running; in any other state the
            ' click does nothing.
            If objDiscRipper.ripState = WMPLib.WMPRipState.wmprsRipping Then
                iReply = MsgBox("Are you sure you want to stop ripping ?",
                MsgBoxStyle.YesNo, "Ripping in progress")

                If iReply = MsgBoxResult.Yes Then

                    ' Stops the rip first, then resetripvalues returns the rip UI to its idle
                    ' state; only a Yes answer reaches these steps.
                    objDiscRipper.stopRip()

                    Call resetripvalues()


                End If
            End If

        Catch ex As Exception : genfunctions.programissue(ex.Message.ToString, "ToolStripBtnstopripping_Click") : End Try
    End Sub
    'show music list menu options
    Private Sub ToolStripBtnmusiclistmenu_Click(sender As Object, e As EventArgs) Handles ToolStripBtnmusiclistmenu.Click
        'hide rip files options as not in pl view
        ToolStripMenuItem5.Visible = False
        ' The context menu is shared with other views, so items that do not apply to the playlist
        ' view are hidden before it opens.
        PlaySelectedToolStripMenuItem.Visible = False


        statsStripMenuItem11.Visible = False


        ' ContextMenuStrip.Show takes coordinates relative to TabControl1, so the tab control's
        ' Location is used here as an offset inside it.
        mnuplaylistview.Show(TabControl1, TabControl1.Location.X, TabControl1.Location.Y)
        mnuplaylistview.BringToFront()

    End Sub

    Private Sub ToolStripBtnstopburn_Click(sender As Object, e As EventArgs) Handles ToolStripBtnstopburn.Click
        Dim arrDetails As New ArrayList

        ' The same "Select" prompt guard as the burn button; this call is outside any Try.
        If ToolStripcmdburncd.Text.Contains("Select") Then
        Else
            ' Op code 4 is sent for the selected burn drive.
            arrDetails = genfunctions.cdburnfuncs(4, ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1))


        End If

    End Sub
    'eject cd drive
    Private Sub btnejectcd_Click(sender As Object, e As EventArgs) Handles btnejectcd.Click
        Dim arrDetails As New ArrayList

        ' The eject button goes through the burn drive combo, not the rip combo.
        If ToolStripcmdburncd.Text.Contains("Select") Then
        Else
            ' Op code 8 is sent for the selected burn drive.
            arrDetails = genfunctions.cdburnfuncs(8, ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1))

        End If
    End Sub

    Private Sub btnerasecd_Click(sender As Object, e As EventArgs) Handles btnerasecd.Click

        Dim arrDetails As New ArrayList

        ' Erase uses op code 0 with the same drive-string trimming as the other burn actions.
        If ToolStripcmdburncd.Text.Contains("Select") Then
        Else
            'erase cd disc
            arrDetails = genfunctions.cdburnfuncs(0, ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1))

        End If
    End Sub

    Private Sub ToolStripcmdburncd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripcmdburncd.SelectedIndexChanged
        ' Each new burn drive selection reloads the drive details and totals.
        Call refreshscreen()
    End Sub

    ''' <summary>
    ''' Turns all burn controls on or off together, so the drive cannot be changed mid-operation
    ''' while they are off.
    ''' </summary>
    Sub refreshcontrols(ByVal bvalue As Boolean)
        btnejectcd.Enabled = bvalue
        ToolStripbtnburnselectedburn.Enabled = bvalue
        btnerasecd.Enabled = bvalue
        grpcdtypeburn.Enabled = bvalue
        ToolStripcmdburncd.Enabled = bvalue
        ToolStripBtnremovefiles.Enabled = bvalue
        ToolStripBtnclearfilelist.Enabled = bvalue
        ToolStripBtnchkfilesize.Enabled = bvalue
        ToolStripBtnselectallfilestburn.Enabled = bvalue

        ' The stop-burn button ignores bvalue: it follows genfunctions.berase instead, and is
        ' disabled whenever that flag is True.
        If genfunctions.berase = True Then
            ToolStripBtnstopburn.Enabled = False
        Else
            ToolStripBtnstopburn.Enabled = True
        End If
    End Sub


    'Gets drive details and puts them into burnview label
    Sub refreshscreen()
        Dim arrDetails As New ArrayList

        Try

            ' With no drive chosen, the labels show zeros and the shared free-space value is
            ' reset, so later size checks measure against 0.
            If ToolStripcmdburncd.Text.Contains("Select") Then
                lbdrivetime.Text = "Total Time (s): 0"
                lbsizeblank.Text = "Blank Disc inserted :  0"
                lbfreespace.Text = "Disc Free Space (bytes): 0"
                lbtotalspace.Text = "Total Disc Space (bytes): 0"
                lbdiscspacewarning.Text = ""
                genfunctions.burndiscfreespace = 0
            Else

                ' Op code 1 returns at least four entries in order: total time, blank-disc flag,
                ' free bytes, total bytes; indexes 0 to 3 map onto the four labels.
                arrDetails = genfunctions.cdburnfuncs(1, ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1))

                lbdrivetime.Text = "Total Time (s): " & arrDetails(0).ToString
                lbsizeblank.Text = "Blank Disc inserted :  " & arrDetails(1).ToString
                lbfreespace.Text = "Disc Free Space (bytes): " & arrDetails(2).ToString

                lbtotalspace.Text = "Total Disc Space (bytes): " & arrDetails(3).ToString
                ' Free space is copied to genfunctions.burndiscfreespace only when non-empty, so
                ' an empty reply keeps the previous value.
                If arrDetails(2) <> "" Then
                    genfunctions.burndiscfreespace = arrDetails(2)
                End If
                ' Re-totals the checked burn files against the fresh free-space figure.
                Call burnfilesamountdisplay()
            End If

            ' Both progress bars are reset on every refresh, whether or not a drive is chosen.
            ProgressBarfilespercentage.Value = 0
            progburnbar.Value = 0

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "refreshscreen")
        End Try
    End Sub
    Private Sub ToolStripbtnrefresh_Click(sender As Object, e As EventArgs) Handles ToolStripbtnrefresh.Click
        Dim iRefreshtimer As Integer = 0
        ' Jumping to index 0 and back forces SelectedIndexChanged, and so refreshscreen, for the
        ' same drive; when index 0 is already selected neither assignment changes the index, so no
        ' refresh happens.
        iRefreshtimer = ToolStripcmdburncd.SelectedIndex
        ToolStripcmdburncd.SelectedIndex = 0
        ToolStripcmdburncd.SelectedIndex = iRefreshtimer


    End Sub

    Private Sub AxWindowsMediaPlayer1_CdromMediaChange(sender As Object, e As AxWMPLib._WMPOCXEvents_CdromMediaChangeEvent) Handles AxWindowsMediaPlayer1.CdromMediaChange
        Try

            ' The burn screen is refreshed only when the drive whose media changed is the one
            ' selected in the burn combo; e.cdromNum indexes the player's drive collection.
            If ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1) = AxWindowsMediaPlayer1.cdromCollection.Item(e.cdromNum).driveSpecifier Then
                Call refreshscreen()
            End If


        Catch ex As Exception : genfunctions.programissue(ex.Message.ToString, "AxWindowsMediaPlayer1_CdromMediaChange") : End Try
    End Sub

    ''' <summary>
    ''' The stop-ripping button is not in this set, so it stays usable while the other rip controls
    ''' are disabled.
    ''' </summary>
    Sub refreshripcontrols(ByVal bvalue As Boolean)
        ToolStripcmdcdrom.Enabled = bvalue
        ToolStripBtngetfiles.Enabled = bvalue
        ToolStripBtnselectallfiles.Enabled = bvalue
        ToolStripBtnclearallselected.Enabled = bvalue
        ToolStripBtnclearlistfiles.Enabled = bvalue
        ToolStripBtnripfiles.Enabled = bvalue


    End Sub

    Private Sub HelpFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpFilesToolStripMenuItem.Click
        ' Opens the help page in a new web tab through optennewtab.
        optennewtab("https://helpdesk.example/helponline.aspx")
    End Sub
    'move list of files to burnview list
    Private Sub MoveToBurnViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MoveToBurnViewToolStripMenuItem.Click
        Dim sDirectory1 As String
        Dim nod1 As TreeNode
        Dim nod2 As TreeNode
        Dim strtext As String = ""
        Dim arrgetfiles As New ArrayList
        Dim n As TreeNode = New TreeNode()

        Try
            ' The shared file list is cleared first so that files from an earlier action are not
            ' burned again.
            genfunctions.arrayfileslist.Clear()
            Cursor.Current = Cursors.WaitCursor


            If Not IsNothing(treeburn.SelectedNode) Then
                ' The burn tree holds a full path in each node's Name; a folder is walked
                ' recursively with no extension filter, and a file is added as it is.
                sDirectory1 = treeburn.SelectedNode.Name
                If Directory.Exists(sDirectory1) = True Then
                    Call getfileslist(sDirectory1, False)
                Else
                    If File.Exists(sDirectory1) Then
                        genfunctions.arrayfileslist.Add(sDirectory1)
                    Else
                        ' When the node's Name is neither a file nor a folder, each child's Text
                        ' is tried as a path instead, going only one level down.
                        For Each nod1 In treeburn.SelectedNode.Nodes
                            If File.Exists(nod1.Text) = True Then
                                genfunctions.arrayfileslist.Add(nod1.Text)
                            Else
                                If Directory.Exists(nod1.Text) = True Then
                                    Call getfileslist(nod1.Text, False)
                                End If
                            End If
                            For Each nod2 In nod1.Nodes
                            Next
                        Next
                    End If
                End If

            End If
            ''----------
            If genfunctions.arrayfileslist.Count > 0 Then
                ' The collected files are added to the burn view, re-totaled, and the shared list
                ' emptied again for the next caller.
                genfunctions.addfilestoBurnview(genfunctions.arrayfileslist)
                Call burnfilesamountdisplay()
                genfunctions.arrayfileslist.Clear()
            End If
            ' The wait cursor is restored only on success; if an exception is caught here, it
            ' stays as the wait cursor.
            Cursor.Current = Cursors.Arrow

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "movesburntoviewlist")
        End Try
    End Sub
    Private Sub FilesizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FilesizeToolStripMenuItem.Click


        Dim strtext As String = ""
        Dim arrgetfiles As New ArrayList
        Dim finfo As FileInfo
        Dim lTotalsize As Long ' total file size of all files
        Dim sDirectory1 As String
        Dim sItem As String = ""
        Dim strfilename As String = ""
        Dim strpath As String = ""
        Dim strext As String = ""
        Dim arrfilesizetmp As New ArrayList
        Dim arrfiles As New ArrayList
        Dim arrdirs As New ArrayList


        Try
            ' ltotalfilesize is a shared running total that getfileslist adds to, so it must start
            ' at 0 before each measurement.
            genfunctions.ltotalfilesize = 0
            genfunctions.arrayfileslist.Clear()
            Cursor.Current = Cursors.WaitCursor


            If Not IsNothing(treeburn.SelectedNode) Then
                lTotalsize = 0
                sDirectory1 = treeburn.SelectedNode.Name
                ' For a folder, getfileslist adds every file's length; for a single file, only
                ' that file's length is added.
                If Directory.Exists(sDirectory1) = True Then
                    Call getfileslist(sDirectory1, False)
                Else
                    If File.Exists(sDirectory1) Then
                        finfo = My.Computer.FileSystem.GetFileInfo(sDirectory1)
                        genfunctions.ltotalfilesize += finfo.Length
                    End If
                End If


                ' convertfilestosize returns an array whose entries 0 and 2 are shown, e.g. for a
                ' total near 5 MB the message reads "Total File(s) is " followed by those two
                ' entries; a zero total shows no message.
                If genfunctions.ltotalfilesize > 0 Then
                    arrfilesizetmp = genfunctions.convertfilestosize(genfunctions.ltotalfilesize)
                    Call errordisplay("Total File(s) is " & arrfilesizetmp(0) & " (" & arrfilesizetmp(2) & ")")
                End If
                ' Reset after display so the next caller does not start from this total.
                genfunctions.ltotalfilesize = 0

            End If

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "filesizetoolmenu")
        End Try
    End Sub


    'recurse through the directories selected getting files for the listbox
    Public Sub getfileslist(ByVal strdir As String, ByVal bextcheck As Boolean)
        Dim arrtemp As New ArrayList
        Dim strliststuff As New ArrayList
        Dim arrallfiles As String()
        Dim strfilenames As String
        Dim sSubDirectory As String
        Dim finfo As FileInfo
        Dim arrdirlist As String()

        Try

            ' Walks depth first: files of this folder are handled before any subfolder, so the
            ' list order follows the tree.
            arrallfiles = System.IO.Directory.GetFiles(strdir)
            For Each strfilenames In arrallfiles
                ' checkext runs for every file; its first entry is read as a yes/no answer only
                ' when bextcheck is True, otherwise every file is added.
                arrtemp = genfunctions.checkext(strfilenames)
                If bextcheck Then
                    If arrtemp(0) Then
                        genfunctions.arrayfileslist.Add(strfilenames)
                    End If
                Else
                    genfunctions.arrayfileslist.Add(strfilenames)
                End If

                ' Every file's length is added to the running total, including files that the
                ' extension check left out.
                finfo = My.Computer.FileSystem.GetFileInfo(strfilenames)
                genfunctions.ltotalfilesize += finfo.Length


            Next strfilenames
            arrdirlist = System.IO.Directory.GetDirectories(strdir)

            'loop on all sub dirs
            For Each sSubDirectory In arrdirlist

                ' Recursion goes through every subfolder; an access error in one subfolder is
                ' caught inside that call, so its sibling folders are still walked.
                getfileslist(sSubDirectory, bextcheck)
            Next sSubDirectory
        Catch ex As UnauthorizedAccessException

            ' Only UnauthorizedAccessException is caught here; any other IO error goes up to the
            ' caller's handler.
            genfunctions.programissue(ex.Message.ToString, "getfileslist")

        End Try
    End Sub
    Private Sub AddSubItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddSubItemToolStripMenuItem.Click
        Try
            If Not IsNothing(treenetwork.SelectedNode) Then
                ' Only root nodes (Level 0) may get children, which keeps the tree at most two
                ' levels deep.
                If treenetwork.SelectedNode.Level < 1 Then
                    ' A root node has no parent, so the check falls to the node's own text; the
                    ' root named "Disk Drives" never gets new children.
                    If Not IsNothing(treenetwork.SelectedNode.Parent) Then
                        If treenetwork.SelectedNode.Parent.Text <> "Disk Drives" Then
                            treenetwork.SelectedNode.Nodes.Add("New Sub Item")
                        End If
                    Else
                        If treenetwork.SelectedNode.Text <> "Disk Drives" Then
                            treenetwork.SelectedNode.Nodes.Add("New Sub Item")
                        End If

                    End If


                Else
                    Call errordisplay("Only 1 Sub level can exist and cannot create new items under Disk Drives node")
                End If
            End If
            ' The whole tree is saved after every click, even when no node was added.
            genfunctions.GetAllNodes_savefile(treenetwork)

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "AddSubItemToolStripMenuItem_Click")
        End Try
    End Sub
    Private Sub AddSubNodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddSubNodeToolStripMenuItem.Click
        Try
            If Not IsNothing(Treewebview.SelectedNode) Then

                ' Same one-level rule as the network tree, but with no protected node name.
                If Treewebview.SelectedNode.Level < 1 Then
                    Treewebview.SelectedNode.Nodes.Add("New Sub Node")
                Else
                    Call errordisplay("Only 1 Sub level can exist !")
                End If

            End If
            ' Saves Treewebview after the change through the same routine used for the network
            ' tree.
            genfunctions.GetAllNodes_savefile(Treewebview)

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "AddSubNodeToolStripMenuItem_Click")
        End Try

    End Sub

    Sub ToolStripMenuhome_Click(sender As Object, e As EventArgs) Handles ToolStripMenuhome.Click

        Try
            ' Loads the home address into the search box, then webfunctions(0) loads whatever that
            ' box holds.
            menuwebsearch.Text = genfunctions.strhome
            Call webfunctions(0)

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "ToolStripMenuhome_Click")
        End Try
    End Sub
    Private Sub tabmain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabmain.MouseUp

        Dim iIndex As Integer
        Dim cntr() As Control

        Dim tbcurrent As New WebBrowser
        Dim r As Rectangle

        Try

            With tabmain
                ' check to see if the selected tab's text ends with x. 
                ' This will allow you to customize the tabs that have the x displayed.
                If .SelectedTab.Text.EndsWith(" x") Then

                    ' Get the area for the Text of the selected Tab.
                    ' This includes the 'x'
                    r = .GetTabRect(.SelectedIndex)

                    ' if the location of the mouse clic is in the area.
                    If r.Contains(e.Location) Then

                        ' if the location of the click is
                        ' the far right of the 'x' 
                        If e.Location.X > (r.Right - TabTarget.Width) Then
                            ' The browser inside a tab is named "WebBrowser1" plus the tab page's
                            ' TabIndex, so closing depends on that naming.
                            iIndex = .SelectedTab.TabIndex


                            ' The search includes nested controls; the browser is disposed only
                            ' when exactly one match is found.
                            cntr = tabmain.SelectedTab.Controls.Find("WebBrowser1" & iIndex.ToString, True)
                            If cntr.Length = 1 Then
                                tbcurrent = CType(cntr(0), WebBrowser)
                                tbcurrent.Dispose()
                            End If

                            ' The page is removed from the TabControl before it is disposed, so
                            ' the control never holds a disposed page.
                            Dim tpclosed As TabPage = .SelectedTab
                            .TabPages.Remove(tpclosed)
                            tpclosed.Dispose()
                            'set cuirrent active tab to one before it

                            .SelectedIndex = iIndex - 1
                            'trying to kill tab source 
                            GC.Collect()
                        End If
                    End If
                End If
            End With


        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "tabmain_MouseUp")

        End Try

    End Sub
    Private Sub tabmain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabmain.MouseMove
        Dim r As Rectangle
        Dim g As Graphics

        Try

            With tabmain
                ' check to see if the selected tab's text ends with x. 
                ' This will allow you to customize the tabs that have the x displayed.
                If .SelectedTab.Text.EndsWith(" x") Then

                    ' Get the area for the Text of the selected Tab.
                    ' This includes the 'x'
                    r = .GetTabRect(.SelectedIndex)

                    ' if the location of the mouse clic is in the area.
                    If r.Contains(e.Location) Then

                        ' if the location of the click is
                        ' the far right of the 'x' 
                        If e.Location.X > (r.Right - TabTarget.Width) Then
                            ' Draws directly on the control, not in a Paint handler, so the red
                            ' box lasts only until the tab strip repaints.
                            g = .CreateGraphics


                            ' An 11 x 11 box with its left edge 15 pixels in from the tab's right
                            ' edge and its top 5 pixels below the strip's top; e.g. with r.Right =
                            ' 200 it spans x 185 to 196.
                            g.DrawRectangle(System.Drawing.Pens.Red, New Rectangle(r.Right - 15, 5, 11, 11))

                            'Dispose Graphics.

                            g.Dispose()
                        End If
                    End If
                End If
            End With


        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "tabmain_MouseMove")

        End Try

    End Sub


    ''horizontal/vertical layout switcher
    Sub setlayout(ByVal iorientvalue As Integer)

        ' 0 stacks the main panels top over bottom with the inner panes side by side; any other
        ' value swaps both orientations.
        If iorientvalue = 0 Then
            SplitContainermain.Orientation = Orientation.Horizontal
            SplitContainertreeviewinstru.Orientation = Orientation.Vertical
            ' The inner splitter is put at 65% of the form's width, e.g. a 1000-pixel-wide form
            ' gives 650; the Double result is rounded to an Integer.
            SplitContainertreeviewinstru.SplitterDistance = Me.Width * 0.65
        Else
            SplitContainermain.Orientation = Orientation.Vertical
            SplitContainertreeviewinstru.Orientation = Orientation.Horizontal
            ' In the other layout the 65% is taken from the form's height instead, e.g. 800 gives
            ' 520.
            SplitContainertreeviewinstru.SplitterDistance = Me.Height * 0.65

        End If

    End Sub

    Private Sub lstvwburn_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lstvwburn.ItemChecked
        ' burnfilesamountdisplay reads SubItems(1), so rows without that subitem do not trigger a
        ' re-total.
        If e.Item.SubItems.Count > 1 Then
            burnfilesamountdisplay()
        End If

    End Sub

    Private Sub lstvwburn_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles lstvwburn.ItemCheck


        If e.NewValue = CheckState.Unchecked Then
        End If

    End Sub

    Private Sub SymbolsUsedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SymbolsUsedToolStripMenuItem.Click
        frmDisplayhelp.Show()
    End Sub
    Private Sub Treewebview_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Treewebview.DoubleClick
        Dim str1 As String
        Dim strdir As String
        Dim url As Uri
        Dim pcstance As New TreeView

        ' The node is read late-bound from sender, outside the Try. A double-click with no
        ' selected node does nothing.
        If sender.selectednode Is Nothing Then Exit Sub
        strdir = sender.selectednode.text
        str1 = pcstance.Name
        url = Nothing
        Try

            ' A double-click loads the node's text as an address only when genfunctions.iwebdbclk
            ' is 1.
            If genfunctions.iwebdbclk = 1 Then
                menuwebsearch.Text = strdir
                Call webfunctions(0)  ''treeaction 0 stands for url: load based on menu searchbar value
            End If

        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "Treewebview_AfterSelect")

        End Try

    End Sub
#Region "buttonsforcalculator"

    ''----------------- Scientific-------------
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' Switches between the degree and radian labels; after each click exactly one of them is
        ' visible.
        If ldeg.Visible = True Then
            ldeg.Visible = False
            lrad.Visible = True
        Else
            lrad.Visible = False
            ldeg.Visible = True
        End If
    End Sub


    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' Passes operator code 5 to OperatorM_Click.
        OperatorM_Click(5)
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' Passes operator code 6 to OperatorM_Click.
        OperatorM_Click(6)
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs)
        ' Toggles the inv label's visibility on each call.
        If inv.Visible = True Then
            inv.Visible = False
        Else
            inv.Visible = True
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Adds the text "^0.5", a power of one half, to the expression.
        AddExpM("^0.5")
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        AddExpM("^2")
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click, YxToolStripMenuItem.Click
        ' Also wired to the YxToolStripMenuItem menu item, so both add a bare "^" for a power the
        ' user then types.
        AddExpM("^")
    End Sub


    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Adds "*10^" so the next number typed becomes a power-of-ten exponent.
        AddExpM("*10^")
    End Sub

    Private Sub facon_Click(sender As Object, e As EventArgs) Handles facon.Click
        Label108.Text = "Faraday constant (C/mol)"
        ' Each constant button sets the Label108 caption and adds the value as expression text in
        ' "mantissa * 10 ^ exponent" form.
        AddExpM("9.6485309 * 10 ^ 4")
    End Sub
    Private Sub btnce_Click(sender As Object, e As EventArgs) Handles btnce.Click
        Label108.Text = "Elementary charge (C)"
        AddExpM("1.60217738 * 10 ^ -19")
    End Sub


    Private Sub cme_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cme.Click
        Label108.Text = "Electron mass (kg)"
        AddExpM("9.1093897 * 10 ^ -31")
    End Sub

    Private Sub btnratio_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnratio.Click
        Label108.Text = "Ratio proton mass to electron mass"
        AddExpM("1836.152701")
    End Sub

    Private Sub ceng_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Divides the shown number by 1000, e.g. "2500" becomes 2.5; text that CDbl cannot read
        ' throws, and nothing here catches it.
        richcalcdisplay.Text = (CDbl(richcalcdisplay.Text) / 1000)
    End Sub

#End Region


    ' Totals the checked burn items against the disc's free space; they become the burn list.
    Public Sub burnfilesamountdisplay()
        Dim arrfiles As New ArrayList
        ' Only checked rows count; each row's path is rebuilt from SubItems(1) as the folder plus
        ' the row text as the file name, e.g. "C:\Music" and "a.mp3" give "C:\Music\a.mp3".
        For Each li As ListViewItem In lstvwburn.CheckedItems
            arrfiles.Add(li.SubItems(1).Text & "\" & li.Text)
        Next
        genfunctions.burnlist(arrfiles)
        ' After the burn list is replaced, the playlist data named by genfunctions.sdefburnlist is
        ' reloaded through rtnplaylistdata.
        genfunctions.rtnplaylistdata(genfunctions.sdefburnlist)
    End Sub
End Class
