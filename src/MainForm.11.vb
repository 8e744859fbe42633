' Fills a file-browsing tree from the file system only when a node is opened, sends selected or
' dropped files to a list view and to the embedded media player or web browser, and manages named
' music lists through context menus. Each tree node uses the full path as its key (Name) and the
' last path segment as its text. A folder that has subfolders gets a placeholder child "[EMPTY]"
' so it shows an expand sign, and the placeholder is swapped for real children when the node is
' selected or expanded. List view rows keep the file name in Text and the folder in sub-item 3,
' and every list action rebuilds a full path as folder & "\" & file. Closing the form asks for
' confirmation while a CD rip or burn is running.
Imports System.IO
Imports System.Security.Permissions
Imports WMPLib

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

#Region "Variable and declarations"

    Private stateValue As Integer
    ''' <summary>
    ''' Holds the music list names; choosing one passes the selected text to pmusiclist.
    ''' </summary>
    Public WithEvents cmdmlists As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Its drop-down is rebuilt from arrmuslist on every hover, and each entry's click goes to
    ''' mylist_Click.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Rebuilt on hover like ToolStripMenuItem6, but each entry's click goes to mylistAdd_Click,
    ''' which adds the selected rows to that list.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem

#End Region

#Region "Treenetwork Events"

    ''' <summary>
    ''' On selection, a collapsed folder node is filled with its subfolders and matching files and
    ''' then expanded. A node whose key is not a folder is treated as a file: it is either shown in
    ''' the browser or given to the player, but only when one of the mouse flags is 1.
    ''' </summary>
    Private Sub treenetwork_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treenetwork.AfterSelect
        Dim dmc As New TreeView
        Dim arrext As ArrayList
        Dim tnode As TreeNode
        Dim tnode1 As System.Windows.Forms.TreeNode
        tnode = e.Node
        Dim x As String
        Dim dname As String
        Dim ext As String
        Dim name As String
        Dim path As String
        Dim surname As String
        Dim result As String
        Dim j As Integer
        Dim b As Boolean
        Dim currentitem As String
        Dim itemreplaced As String
        Dim PastArr As ArrayList
        Dim currentarr As ArrayList
        Dim uriResult As Uri = Nothing
        Dim tnodes() As TreeNode
        Dim currentitem1 As String
        currentitem1 = sender.selectednode.name
        dname = dmc.Name
        b = False
        arrext = New ArrayList
        currentarr = New ArrayList
        Try
            ' All work happens only while the selected node is collapsed, so reselecting an
            ' expanded folder neither reloads it nor plays anything.
            If Not sender.selectednode.isexpanded Then
                ' If the placeholder is present, every child is cleared and rebuilt from disk.
                ' Without it, existing children are kept, and the Find checks below stop
                ' duplicates.
                tnodes = e.Node.Nodes.Find("[EMPTY]", False)
                If tnodes.Length > 0 Then
                    e.Node.Nodes.Clear()
                End If
                ' The node key is the path, with the node text as the fallback. Any "MYPC" text is
                ' removed so the rest can be tested as a folder or file path.
                If IsNothing(e.Node.Name) Then
                    itemreplaced = e.Node.Text
                Else
                    itemreplaced = e.Node.Name
                End If
                itemreplaced = itemreplaced.Replace("MYPC", "")
                If Directory.Exists(itemreplaced) Then
                    Try
                        ' Each subfolder not already present as a child (looked up by full-path
                        ' key, without recursing) is added with its last segment as text, e.g.
                        ' "C:\Music\Rock" gets key "C:\Music\Rock" and text "Rock".
                        For Each tpath As String In System.IO.Directory.GetDirectories(itemreplaced)
                            tnodes = e.Node.Nodes.Find(tpath, False)
                            If tnodes.Length = 0 Then
                                Dim allfolders() As String = tpath.Split("\/".ToCharArray)
                                If allfolders.Length > 0 Then
                                    name = allfolders(allfolders.Length - 1)
                                    surname = tpath
                                Else
                                    name = tpath
                                    surname = tpath
                                End If
                                tnode1 = e.Node.Nodes.Add(surname, name)
                                ' New children copy the parent's check state, so a checked
                                ' folder's newly loaded contents start checked.
                                tnode1.Checked = e.Node.Checked
                                tnode1.ImageIndex = 0
                                Try
                                    ' A subfolder gets a placeholder only if it has subfolders of
                                    ' its own. Errors such as access denied are swallowed, so such
                                    ' a folder simply shows no expand sign.
                                    If System.IO.Directory.GetDirectories(tpath).Length <> 0 Then
                                        tnode1.Nodes.Add("[EMPTY]", "")
                                    End If
                                Catch
                                End Try
                                tnode1 = Nothing
                            End If
                        Next

                        If IsNothing(e.Node.Name) Then
                            itemreplaced = e.Node.Text
                        Else
                            itemreplaced = e.Node.Name
                        End If
                        itemreplaced = itemreplaced.Replace("MYPC", "")
                        ' Files are listed only when checkext's flag at index 0 is set and no
                        ' child has the same path key. The flag at index 2 picks image 5 over
                        ' image 8.
                        For Each tpath As String In System.IO.Directory.GetFiles(itemreplaced)
                            Dim allfiles() As String = tpath.Split("\/".ToCharArray)
                            If allfiles.Length > 0 Then
                                surname = allfiles(allfiles.Length - 1)
                                result = tpath
                            Else
                                surname = tpath
                                result = tpath
                            End If

                            ' For "song.mp3", j is 4 and ext is "mp3". For a name with no dot, j
                            ' is -1 and ext is the whole name.
                            j = surname.LastIndexOf(".")
                            ext = surname.Substring(j + 1, surname.Length - (j + 1))
                            arrext = checkext(surname)
                            If arrext(0) AndAlso e.Node.Nodes.Find(result, False).Length = 0 Then
                                tnode1 = e.Node.Nodes.Add(result, surname)
                                tnode1.Checked = e.Node.Checked
                                If arrext(2) Then
                                    tnode1.ImageIndex = 5
                                Else
                                    tnode1.ImageIndex = 8

                                End If

                            End If
                        Next

                        ' Expanding raises BeforeExpand, but that handler skips selected nodes, so
                        ' the folder is not loaded a second time.
                        sender.selectednode.expand()

                        ' A folder always leaves here, so only non-folder keys reach the playing
                        ' code below.
                        Return
                    Catch UnauthorizedAccessException As UnauthorizedAccessException
                        Exit Sub
                    End Try
                End If

                ' The key was not a folder, so checkext decides whether it counts as a playable or
                ' viewable file.
                j = itemreplaced.LastIndexOf(".")
                ext = itemreplaced.Substring(j + 1, itemreplaced.Length - (j + 1))
                arrext = checkext(itemreplaced)
                If arrext(0) Then
                    b = True


                End If
                If b = True AndAlso (imouseclick = 1 Or imousedclick = 1) Then
                    ' When the key parses as a URI and flag 2 is set, the item goes to the
                    ' browser; otherwise its path is given to the player. A local path such as
                    ' "C:\a\b.htm" parses as an absolute file URI.
                    If Uri.TryCreate(itemreplaced, UriKind.RelativeOrAbsolute, uriResult) And arrext(2) Then

                        WebBrowser2.Navigate(uriResult)
                        ' If the browser is already showing, only its page changes; otherwise the
                        ' browser replaces the player on screen.
                        If WebBrowser2.Visible = True Then
                            Exit Sub
                        Else
                            WebBrowser2.Visible = True
                            AxWindowsMediaPlayer1.Visible = False
                        End If
                    Else
                        ' The player always gets the file here. Only when iplaynow is 1 is the
                        ' file also appended to the list view and the player brought back in front
                        ' of the browser.
                        AxWindowsMediaPlayer1.URL = itemreplaced
                        If iplaynow = 1 Then
                            currentarr.Add(itemreplaced)
                            addfilestolistview(currentarr)
                            If WebBrowser2.Visible = True Then
                                WebBrowser2.Visible = False
                                AxWindowsMediaPlayer1.Visible = True
                            End If
                        End If
                    End If
                End If
            End If

        Catch eventex As Exception
            ' Any other error is reported through programissue together with the handler name.
            programissue(eventex.Message.ToString, "treenetwork_AfterSelect")
        End Try
    End Sub

    ''' <summary>
    ''' Loads a node's subfolders and files just before it opens from the user's expand action. It
    ''' repeats the AfterSelect loading with these differences: Tag stores the check state, files
    ''' use image 1, and files are matched against arrextensions rather than checkext.
    ''' </summary>
    Private Sub treenetwork_BeforeExpand(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treenetwork.BeforeExpand
        Dim j As Integer = 0
        Dim filename As Integer
        Dim tnode1 As TreeNode
        Dim name As String
        Dim surname As String
        Dim path As String
        Dim ext As String
        Dim allfiles() As String
        Dim result As String
        Dim tnodes() As TreeNode
        Dim itemreplaced As String
        Dim currentitem As String
        Try
            tnodes = e.Node.Nodes.Find("[EMPTY]", False)

            ' A selected node is left to AfterSelect, which loads it and then calls Expand. This
            ' check keeps the two handlers from filling the same node.
            If Not e.Node.IsSelected Then
                If tnodes.Length > 0 Then
                    e.Node.Nodes.Clear()
                End If
                If IsNothing(e.Node.Name) Then
                    itemreplaced = e.Node.Text
                Else
                    itemreplaced = e.Node.Name
                End If
                itemreplaced = itemreplaced.Replace("MYPC", "")
                If Directory.Exists(itemreplaced) Then
                    Try
                        For Each tpath As String In System.IO.Directory.GetDirectories(itemreplaced)
                            tnodes = e.Node.Nodes.Find(tpath, False)
                            If tnodes.Length = 0 Then
                                Dim allfolders() As String = tpath.Split("\/".ToCharArray)
                                If allfolders.Length > 0 Then
                                    name = allfolders(allfolders.Length - 1)
                                    surname = tpath
                                Else
                                    name = tpath
                                    surname = tpath
                                End If
                                tnode1 = e.Node.Nodes.Add(surname, name)
                                tnode1.Checked = e.Node.Checked
                                ' Tag records the check state the node had when it was created.
                                tnode1.Tag = tnode1.Checked
                                tnode1.ImageIndex = 0
                                Try
                                    If System.IO.Directory.GetDirectories(tpath).Length <> 0 Then
                                        tnode1.Nodes.Add("[EMPTY]", "")
                                    End If
                                Catch
                                End Try
                                tnode1 = Nothing
                            End If
                        Next

                        If IsNothing(e.Node.Name) Then
                            itemreplaced = e.Node.Text
                        Else
                            itemreplaced = e.Node.Name
                        End If
                        itemreplaced = itemreplaced.Replace("MYPC", "")
                        For Each tpath As String In System.IO.Directory.GetFiles(itemreplaced)
                            allfiles = tpath.Split("\/".ToCharArray)
                            If allfiles.Length > 0 Then
                                surname = allfiles(allfiles.Length - 1)
                                result = tpath
                            Else
                                surname = tpath
                                result = tpath
                            End If

                            ' For "track.mp3", filename is 5 and ext is "mp3", which is then
                            ' compared with entries such as "mp31".
                            filename = surname.LastIndexOf(".")
                            ext = surname.Substring(filename + 1, surname.Length - (filename + 1))
                            ' A file is listed only if its extension with the enabled flag "1"
                            ' matches an entry in arrextensions ("mp3" matches "mp31"). Exit For
                            ' keeps a file from being added once for each match.
                            For j = 0 To arrextensions.Length - 1
                                If ext & "1" = arrextensions(j) Then
                                    tnode1 = e.Node.Nodes.Add(result, surname)
                                    tnode1.Checked = e.Node.Checked
                                    tnode1.Tag = tnode1.Checked
                                    tnode1.ImageIndex = 1
                                    Exit For
                                End If
                            Next
                        Next

                    Catch UnauthorizedAccessException As UnauthorizedAccessException
                        ' Access denied stops the load silently, keeping the nodes added so far.
                        Return
                    End Try
                End If
            End If


        Catch eventex As Exception
            programissue(eventex.Message.ToString, "treenetwork_BeforeExpand")
        End Try
    End Sub

    ''' <summary>
    ''' Copies a node's check state to its direct children. Setting a child's Checked raises
    ''' AfterCheck again for that child, so the state cascades through every loaded descendant,
    ''' placeholders included.
    ''' </summary>
    Private Sub treenetwork_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treenetwork.AfterCheck
        Dim tsubitem As TreeNode


        For Each tsubitem In e.Node.Nodes
            tsubitem.Checked = e.Node.Checked
        Next
    End Sub

    Private Sub treenetwork_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treenetwork.MouseDown
        ' A right-click selects the node under the mouse, which the context menu then acts on.
        If e.Button = Windows.Forms.MouseButtons.Right Then treenetwork.SelectedNode = treenetwork.GetNodeAt(e.X, e.Y)
    End Sub

    Private Sub treenetwork_AfterExpand(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treenetwork.AfterExpand

    End Sub
#End Region

#Region "Close and Application Events"


    ''' <summary>
    ''' Checks the rip drive and then the burn drive. While either is busy, the user is asked
    ''' whether to exit: Yes stops the operation and lets the form close, and No cancels the close.
    ''' The burn check runs second, so its answer is the last to set e.Cancel.
    ''' </summary>
    Private Sub mainform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim cmwmp As WMPLib.IWMPCdrom = Nothing
        Dim msgresult As Integer
        Dim cmwmpburn As WMPLib.IWMPCdromBurn = Nothing
        Dim cmwmpripburn As WMPLib.IWMPCdromRip = Nothing
        cmwmpburn = Nothing
        msgresult = Nothing

        If ToolStripcmdcdrom.Text.Length > 0 Then
            ' The drive specifier is the combo text minus its last character, e.g. "E:\" becomes
            ' "E:".
            cmwmp = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdcdrom.Text.Remove(ToolStripcmdcdrom.Text.Length - 1, 1))
            ' The same drive object is read through IWMPCdromRip to get its rip state.
            cmwmpripburn = cmwmp
            If Not IsNothing(cmwmp) Then
                If cmwmpripburn.ripState = WMPLib.WMPRipState.wmprsRipping Then
                    msgresult = MsgBox("You are currently Ripping/Burning a CDRom are you sure you want to exit ?", vbYesNo)
                    If msgresult = vbYes Then
                        cmwmpripburn.stopRip()
                        e.Cancel = False
                    ElseIf msgresult = vbNo Then
                        e.Cancel = True
                    End If
                End If
            End If
        End If
        If ToolStripcmdburncd.Text.Length > 0 Then
            ' A burn combo whose text contains "Select" has no drive chosen, so no burn check is
            ' done.
            If Not ToolStripcmdburncd.Text.Contains("Select") Then
                cmwmpburn = AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1))
                If Not IsNothing(cmwmpburn) Then
                    ' Erasing a disc counts as busy as well as burning.
                    If cmwmpburn.burnState = WMPLib.WMPBurnState.wmpbsBurning Or cmwmpburn.burnState = WMPLib.WMPBurnState.wmpbsErasing Then
                        msgresult = MsgBox("You are currently Ripping/Burning a CDRom are you sure you want to exit ?", vbYesNo)
                        If msgresult = vbYes Then
                            cmwmpburn.stopBurn()
                            e.Cancel = False
                            Exit Sub
                        ElseIf msgresult = vbNo Then
                            e.Cancel = True
                        End If
                    End If
                End If
            End If

        End If
    End Sub
#End Region

#Region "Music list events"

    Private Sub lstmusicplay_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstmusicplay.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Accepts file drops from the shell and tree nodes dragged from the browser tree; any other
    ''' data is refused.
    ''' </summary>
    Private Sub lstmusicplay_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstmusicplay.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.All
            ElseIf e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
                e.Effect = DragDropEffects.All
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "lstmusicplay_DragEnter")
        End Try
    End Sub

    ''' <summary>
    ''' Gathers dropped paths into the shared arrayfileslist, which is cleared before and after use,
    ''' and sends them to the list view in one call to addfilestolistview.
    ''' </summary>
    Private Sub lstmusicplay_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstmusicplay.DragDrop
        Dim findext As New ArrayList
        Dim j As Integer = 0
        Dim strarray() As String
        Dim cursetNod As System.Windows.Forms.TreeNode
        Dim nodearray As System.Windows.Forms.TreeNode
        Dim nodesarray As System.Windows.Forms.TreeNode
        Dim pathname As String
        Dim isdirectory As Boolean
        Dim ext As String

        Try
            arrayfileslist.Clear()
            Cursor.Current = Cursors.WaitCursor
            If e.Data.GetDataPresent(GetType(System.Windows.Forms.TreeNode)) Then
                cursetNod = CType(e.Data.GetData(GetType(System.Windows.Forms.TreeNode)), TreeNode)
                ' The tree node's key is its path. A folder is expanded through getfileslist, and
                ' a single file is added only when checkext's flag 0 is set.
                pathname = cursetNod.Name
                If System.IO.Directory.Exists(pathname) Then
                    getfileslist(pathname, True)

                ElseIf File.Exists(pathname) Then
                    findext = checkext(pathname)
                    If findext(0) Then
                        arrayfileslist.Add(pathname)
                    End If
                Else
                    ' A node whose key is neither a folder nor a file contributes its children
                    ' instead, with each child's Text used as the path.
                    For Each nodearray In cursetNod.Nodes
                        If File.Exists(nodearray.Text) Then
                            arrayfileslist.Add(nodearray.Text)
                        ElseIf System.IO.Directory.Exists(nodearray.Text) Then
                            getfileslist(nodearray.Text, True)

                        End If
                        For Each nodesarray In nodearray.Nodes
                        Next
                    Next
                End If
            Else
                ' A shell drop supplies a string array of full paths. Files are added without an
                ' extension check, and folders go through getfileslist.
                strarray = e.Data.GetData("FileDrop", False)

                For j = 0 To strarray.Length - 1
                    If File.Exists(strarray(j)) Then
                        arrayfileslist.Add(strarray(j))
                    ElseIf System.IO.Directory.Exists(strarray(j)) Then
                        getfileslist(strarray(j), True)
                    End If
                Next
            End If
            If arrayfileslist.Count > 0 Then
                addfilestolistview(arrayfileslist)
                arrayfileslist.Clear()
            End If
            Cursor.Current = Cursors.Arrow
        Catch ex As Exception
            programissue(ex.Message.ToString, "lstmusicplay_DragDrop")
        End Try
    End Sub

    Sub lstmusicplay_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstmusicplay.ItemDrag
        ' DoDragDrop returns only when the drag ends, so the lines after it run after the drop.
        DoDragDrop(e.Item, DragDropEffects.Move)  ' Initiates the drag and drop.

        Dim str As String = Nothing ' This variable will store the string 
        ' to be transferred in the
        ' drag/drop action. 
        ' Gets the text (or any other data that needs to be transferred)
        ' as a string.
        str = str & e.Item.name.ToString()

    End Sub

    ''' <summary>
    ''' Plays the last of the selected rows, because each pass of the loop overwrites file and fold.
    ''' For example, Text "a.mp3" with sub-item 3 "C:\Music" plays "C:\Music\a.mp3".
    ''' </summary>
    Private Sub lstmusicplay_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstmusicplay.DoubleClick
        Dim j As Integer
        Dim fold As String = ""
        Dim file As String = ""
        Try
            If lstmusicplay.SelectedItems.Count > 0 Then
                For j = 0 To lstmusicplay.SelectedItems.Count - 1
                    file = lstmusicplay.SelectedItems(j).Text
                    fold = lstmusicplay.SelectedItems(j).SubItems(3).Text
                Next
                AxWindowsMediaPlayer1.URL = fold & "\" & file
            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "lstmusicplay_DoubleClick")
        End Try
    End Sub
    ''' <summary>
    ''' Sends every row of the list, in display order, to playmusiclist as full paths.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim playarray As New ArrayList
        Dim lwitem As ListViewItem
        Dim file As String = ""


        Try
            With AxWindowsMediaPlayer1

                For Each lwitem In lstmusicplay.Items
                    playarray.Add(lwitem.SubItems(3).Text & "\" & lwitem.Text)
                Next
                playmusiclist(playarray)

            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "ToolStripMenuItem1_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Sends only the selected rows, as full paths, to playmusiclist. Nothing happens when no row
    ''' is selected.
    ''' </summary>
    Private Sub PlaySelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySelectedToolStripMenuItem.Click
        Dim j As Integer
        Dim file As String = ""
        Dim fold As String = ""
        Dim playarray As New ArrayList
        Try
            If lstmusicplay.SelectedItems.Count > 0 Then
                For j = 0 To lstmusicplay.SelectedItems.Count - 1
                    file = lstmusicplay.SelectedItems(j).Text
                    fold = lstmusicplay.SelectedItems(j).SubItems(3).Text
                    playarray.Add(fold & "\" & file)
                Next
                playmusiclist(playarray)
            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "PlaySelectedToolStripMenuItem_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Each column click flips the sort order between ascending and descending, whichever column
    ''' was clicked.
    ''' </summary>
    Private Sub lstmusicplay_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstmusicplay.ColumnClick
        Try
            If lstmusicplay.Sorting = Windows.Forms.SortOrder.Ascending Then
                lstmusicplay.Sorting = Windows.Forms.SortOrder.Descending
            Else
                lstmusicplay.Sorting = Windows.Forms.SortOrder.Ascending
            End If
            lstmusicplay.Sort()
        Catch ex As Exception
            programissue(ex.Message.ToString, "lstmusicplay_ColumnClick")
        End Try

    End Sub

    ''' <summary>
    ''' An empty selection makes SelectedItem Nothing, and the resulting error is caught and
    ''' reported.
    ''' </summary>
    Private Sub cmdmlists_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdmlists.SelectedIndexChanged

        Try
            With cmdmlists
                Dim pname As String
                pname = .SelectedItem.ToString
                pmusiclist(pname)
            End With

        Catch ex As Exception
            programissue(ex.Message.ToString, "SelectedIndexChanged")
        End Try
    End Sub


    Private Sub ToolStripMenuItem6_Hoover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.MouseHover
        Dim menulist As New ToolStripMenuItem
        Dim tlistmuslist As String
        Dim j As Integer


        Try
            j = 0
            ' Clearing first discards the old items and their handlers, so handlers do not pile up
            ' across hovers, and index j matches each newly added item.
            ToolStripMenuItem6.DropDownItems.Clear()
            For Each tlistmuslist In arrmuslist

                ToolStripMenuItem6.DropDownItems.Add(tlistmuslist)
                AddHandler ToolStripMenuItem6.DropDownItems.Item(j).Click, AddressOf mylist_Click
                j += 1
            Next
        Catch ex As Exception
            programissue(ex.Message.ToString, "ToolStripMenuItem6_Click")
        End Try
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' The sender is the clicked drop-down item, whose ToString gives its text, the music list
    ''' name, which is passed to pmusiclist.
    ''' </summary>
    Sub mylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim mlistname As String
            mlistname = sender.ToString
            pmusiclist(mlistname)

        Catch ex As Exception
            programissue(ex.Message.ToString, "mylist_Click")
        End Try
    End Sub

#Region "Music list add"

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem3_Hoover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.MouseHover
        Dim menulist As New ToolStripMenuItem
        Dim tlistmuslist As String
        Dim j As Integer

        Try
            j = 0
            ToolStripMenuItem3.DropDownItems.Clear()
            For Each tlistmuslist In arrmuslist

                ToolStripMenuItem3.DropDownItems.Add(tlistmuslist)
                AddHandler ToolStripMenuItem3.DropDownItems.Item(j).Click, AddressOf mylistAdd_Click
                j += 1
            Next
        Catch ex As Exception
            programissue(ex.Message.ToString, "ToolStripMenuItem3_Hoover")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the selected rows' full paths to the music list named by the clicked item. With no
    ''' selection, Addplaymusiclist still runs with an empty array.
    ''' </summary>
    Sub mylistAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer
        Dim file As String = ""
        Dim fold As String = ""
        Dim playarray As New ArrayList
        Dim playlistname As String
        Try
            playlistname = sender.ToString
            If lstmusicplay.SelectedItems.Count > 0 Then
                For j = 0 To lstmusicplay.SelectedItems.Count - 1
                    file = lstmusicplay.SelectedItems(j).Text
                    fold = lstmusicplay.SelectedItems(j).SubItems(3).Text
                    playarray.Add(fold & "\" & file)
                Next
            End If
            Addplaymusiclist(playlistname, playarray)

        Catch ex As Exception
            programissue(ex.Message.ToString, "mylistAdd_Click")
        End Try
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Try
            ' Opens the playlist-name dialog modally, so this handler waits until it closes.
            frmplaylistname.ShowDialog()
        Catch ex As Exception
            programissue(ex.Message.ToString, "ToolStripMenuItem4_Click")
        End Try
    End Sub

#End Region

#Region "Music listview play"
    ''' <summary>
    ''' Records each selected path in arrdontplay and removes the row. Walking from the last
    ''' selected item to the first keeps the lower positions in SelectedItems valid while rows are
    ''' removed.
    ''' </summary>
    Private Sub FromPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromPlayToolStripMenuItem.Click
        Dim j As Integer
        Dim file As String = ""
        Dim fold As String = ""

        Try
            If lstmusicplay.SelectedItems.Count > 0 Then
                For j = lstmusicplay.SelectedItems.Count - 1 To 0 Step -1
                    file = lstmusicplay.SelectedItems(j).Text
                    fold = lstmusicplay.SelectedItems(j).SubItems(3).Text
                    arrdontplay.Add(fold & "\" & file)
                    lstmusicplay.SelectedItems(j).Remove()
                Next
            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "FromPlayToolStripMenuItem_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Collects the selected paths and row indexes first, then passes the paths to
    ''' removeplaymusiclist, and only then removes the rows.
    ''' </summary>
    Private Sub FromMusicListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromMusicListToolStripMenuItem.Click
        Dim j As Integer
        Dim file As String = ""
        Dim fold As String = ""
        Dim tposlist As ArrayList = New ArrayList
        Dim tremovelist As ArrayList = New ArrayList

        Try
            If lstmusicplay.SelectedItems.Count > 0 Then
                For j = 0 To lstmusicplay.SelectedItems.Count - 1
                    file = lstmusicplay.SelectedItems(j).Text
                    fold = lstmusicplay.SelectedItems(j).SubItems(3).Text
                    arrdontplay.Add(fold & "\" & file)
                    tremovelist.Add(fold & "\" & file)
                    tposlist.Add(lstmusicplay.SelectedItems(j).Index)
                Next
                removeplaymusiclist(tremovelist)
                ' SelectedItems follow index order, so the reversed list removes the highest index
                ' first, e.g. indexes 2 and 5 remove row 5 and then row 2, and row 2 is still the
                ' right one.
                tposlist.Reverse()
                For Each j In tposlist
                    lstmusicplay.Items(j).Remove()
                Next
                lstmusicplay.Refresh()
            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "FromMusicListToolStripMenuItem_Click")
        End Try
    End Sub
#End Region

    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
    End Sub
#End Region

End Class
