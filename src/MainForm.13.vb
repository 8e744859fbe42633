' Lets the user browse folders in two trees, treedrives for ripping and treeburn for burning, and
' drop folders or files onto the matching list views. Each folder node's Name holds its full path
' and its Text holds the last path segment. A folder is filled the first time it is selected or
' expanded; the two events split the work through the IsSelected check. Subfolders that have
' subfolders of their own get a hidden "[EMPTY]" child so an expand glyph shows, and that child is
' cleared before the real fill. Drops collect paths in the shared arrayfileslist, hand them to
' addfilestoRipview or addfilestoBurnview, and then clear the list.
Imports Microsoft.Win32.RegistryKey
Imports System.IO
Imports System.IO.Path
Imports WMPLib

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on TabControl1_SelectedIndexChanged can bind to
    ''' it.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    ''' <summary>
    ''' Fills a rip-tree folder node when it is selected. Subfolders are always listed, but files
    ''' are listed only when checkext accepts them. The handler uses late binding on sender, so
    ''' sender must be the TreeView that raised the event.
    ''' </summary>
    Private Sub treedrives_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treedrives.AfterSelect
        Dim filefound As Boolean
        Dim nodeselected As System.Windows.Forms.TreeNode
        Dim treemain As New TreeView
        nodeselected = e.Node      ' get the selected node 

        Dim _sname As String
        ' sender is typed Object, so selectednode and isexpanded are resolved at run time rather
        ' than checked at compile time.
        _sname = sender.selectednode.name
        Dim foldername As String
        Dim treetext As String = treemain.Name
        Dim fileext As String
        Dim _nodeel As System.Windows.Forms.TreeNode
        Dim dotpos As Integer
        filefound = False
        Dim fileextension As New ArrayList
        Dim filenametext As New ArrayList
        Try

            ' Only a collapsed node is filled, because an expanded node already shows its
            ' children.
            If Not sender.selectednode.isexpanded Then
                'refresh if empty
                Dim array() As TreeNode = e.Node.Nodes.Find("[EMPTY]", False)
                If array.Length > 0 Then
                    e.Node.Nodes.Clear()
                End If

                Dim foldernametext As String
                ' The full path is read from Name, and Text is used only when Name is Nothing.
                If IsNothing((e.Node.Name)) Then
                    foldernametext = e.Node.Text
                Else
                    foldernametext = e.Node.Name
                End If
                'Display information of directory

                'display files
                foldernametext = If(foldernametext.ToUpper = "PC", "", foldernametext)
                ' Directory.Exists returns False for the empty string, so the "PC" node gets no
                ' children from this handler. A node whose path is a file falls to the Else
                ' branch.
                If Directory.Exists(foldernametext) Then
                    'display the files in each folder
                    Try
                        ' Each subfolder is looked up by its full path as the key, so selecting
                        ' the node again does not add duplicates. If access is denied, the Catch
                        ' below ends the fill quietly and keeps whatever children were already
                        ' added.
                        For Each dir As String In Directory.GetDirectories(foldernametext)
                            Dim array1() As TreeNode = e.Node.Nodes.Find(dir, False)
                            If array1.Length = 0 Then
                                ' Split always returns at least one element, and the last one is
                                ' the display name. For example, "C:\Music\Rock" gives "Rock".
                                Dim aryfilename As String() = dir.Split("\")
                                Dim filename As String
                                Dim filenamename As String
                                If aryfilename.Length > 0 Then
                                    filename = aryfilename(aryfilename.Length - 1)
                                    filenamename = dir
                                Else
                                    filename = dir
                                    filenamename = dir
                                End If
                                ' The key is the full path and the text is the bare name. Later
                                ' Find calls and the drop handlers read Name as the path.
                                _nodeel = e.Node.Nodes.Add(filenamename, filename)
                                ' New children take the parent's check state, and Tag keeps a copy
                                ' of that Boolean.
                                _nodeel.Checked = e.Node.Checked
                                _nodeel.Tag = _nodeel.Checked
                                ' Image 0 is used for folder nodes here and image 1 for file
                                ' nodes.
                                _nodeel.ImageIndex = 0
                                Try
                                    ' A subfolder gets the "[EMPTY]" placeholder only if it has
                                    ' subfolders itself, so folders that hold only files show no
                                    ' expand glyph. If reading the subfolder fails, the error is
                                    ' ignored and the node has no placeholder.
                                    If Directory.GetDirectories(dir).Length <> 0 Then
                                        _nodeel.Nodes.Add("[EMPTY]", "")
                                    End If
                                Catch
                                End Try
                                _nodeel = Nothing
                            End If
                        Next dir
                        ' The path is read from the node again in the same way before its files
                        ' are listed.
                        If IsNothing((e.Node.Name)) Then
                            foldernametext = e.Node.Text
                        Else
                            foldernametext = e.Node.Name
                        End If

                        foldernametext = If(foldernametext.ToUpper = "PC", "", foldernametext)
                        ' Files are listed after folders, so folders appear first among the
                        ' children.
                        For Each file As String In Directory.GetFiles(foldernametext)
                            Dim aryfilename As String() = file.Split("\")
                            Dim filename As String
                            Dim filenamename As String
                            If aryfilename.Length > 0 Then
                                filename = aryfilename(aryfilename.Length - 1)
                                filenamename = file
                            Else
                                filename = file
                                filenamename = file
                            End If

                            Dim arrext1() As String
                            ' If the name has no dot, LastIndexOf returns -1 and the whole name
                            ' becomes the extension. For "song.mp3", dotpos is 4 and Substring(5,
                            ' 3) gives "mp3".
                            dotpos = filename.LastIndexOf(".")
                            fileext = filename.Substring(dotpos + 1, filename.Length - (dotpos + 1))
                            fileextension = checkext(filename)
                            ' The file is added only when element 0 of checkext's result converts
                            ' to True and no child with the same path key exists.
                            If CBool(fileextension(0)) AndAlso e.Node.Nodes.Find(filenamename, False).Length = 0 Then
                                _nodeel = e.Node.Nodes.Add(filenamename, filename)
                                _nodeel.Checked = e.Node.Checked
                                _nodeel.Tag = _nodeel.Checked

                                _nodeel.ImageIndex = 1
                                _nodeel.Expand()

                            End If
                        Next file
                        ' Expanding raises BeforeExpand. That handler skips the node because it is
                        ' selected, so the node is not filled twice.
                        sender.selectednode.expand()
                    Catch excpt As UnauthorizedAccessException
                    End Try
                Else


                    ' For a path that is not a folder, the extension is worked out and checkext is
                    ' called, but no node is added.
                    dotpos = foldernametext.LastIndexOf(".")
                    fileext = foldernametext.Substring(dotpos + 1, foldernametext.Length - (dotpos + 1))

                    fileextension = checkext(foldernametext)

                End If
            End If
        Catch ex As Exception
            ' Any other error is reported through programissue, together with the handler's name.
            Call programissue(ex.Message.ToString, "treedrives_AfterSelect")
        End Try

    End Sub


    ''' <summary>
    ''' Fills a rip-tree node when it is expanded without being selected, for example by clicking
    ''' its glyph. Files are kept only when their extension followed by "1" equals an arrextensions
    ''' entry.
    ''' </summary>
    Private Sub treedrives_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treedrives.BeforeExpand
        Dim nx As Integer
        Dim _nodeel As System.Windows.Forms.TreeNode
        Dim file, foldername As String
        Dim filearray() As String
        Dim filename, fileext, filenamewithpath As String
        Dim array() As TreeNode
        Dim arrext1() As String
        Try
            ' The placeholder lookup happens before the IsSelected test, but its result is used
            ' only inside that test.
            array = e.Node.Nodes.Find("[EMPTY]", False)
            ' Selected nodes are skipped because treedrives_AfterSelect fills them and then
            ' expands them itself.
            If Not e.Node.IsSelected Then
                If array.Length > 0 Then
                    e.Node.Nodes.Clear()
                End If
                If IsNothing((e.Node.Name)) Then
                    foldername = e.Node.Text
                Else
                    foldername = e.Node.Name
                End If
                'Display information of directory

                'display files
                foldername = If(foldername.ToUpper = "PC", "", foldername)
                If Directory.Exists(foldername) Then
                    'display the files in each folder
                    Try
                        ' The file variable is reused here to hold folder paths. Each new folder
                        ' inherits the parent's check state and gets a placeholder if it has
                        ' subfolders.
                        For Each file In Directory.GetDirectories(foldername)
                            array = e.Node.Nodes.Find(file, False)
                            If array.Length = 0 Then
                                filearray = file.Split("\")
                                If filearray.Length > 0 Then
                                    filename = filearray(filearray.Length - 1)
                                    filenamewithpath = file
                                Else
                                    filename = file
                                    filenamewithpath = file
                                End If
                                _nodeel = e.Node.Nodes.Add(filenamewithpath, filename)
                                _nodeel.Checked = e.Node.Checked
                                _nodeel.Tag = _nodeel.Checked
                                _nodeel.ImageIndex = 0
                                Try
                                    If Directory.GetDirectories(file).Length <> 0 Then

                                        _nodeel.Nodes.Add("[EMPTY]", "")
                                    End If
                                Catch
                                End Try
                                _nodeel = Nothing
                            End If
                        Next file
                        If IsNothing((e.Node.Name)) Then
                            foldername = e.Node.Text
                        Else
                            foldername = e.Node.Name
                        End If

                        foldername = If(foldername.ToUpper = "PC", "", foldername)
                        ' The file pass follows the folder pass. An UnauthorizedAccessException in
                        ' either pass ends both, and the nodes added so far are kept.
                        For Each file In Directory.GetFiles(foldername)

                            arrext1 = file.Split("\")
                            If arrext1.Length > 0 Then
                                filename = arrext1(arrext1.Length - 1)
                                filenamewithpath = file
                            Else
                                filename = file
                                filenamewithpath = file
                            End If

                            ' For "a.b.wav", dotpos is 3 and fileext is "wav", so the string
                            ' compared is "wav1".
                            Dim dotpos As Integer = filename.LastIndexOf(".")
                            fileext = filename.Substring(dotpos + 1, filename.Length - (dotpos + 1))

                            ' The extension with the enabled flag "1" must equal an arrextensions
                            ' entry exactly ("mp3" matches "mp31"), and the comparison is
                            ' case-sensitive. Exit For stops after the first match, so each file
                            ' gets one node.
                            For nx = 0 To arrextensions.Length - 1
                                If fileext & "1" = arrextensions(nx) AndAlso e.Node.Nodes.Find(filenamewithpath, False).Length = 0 Then
                                    _nodeel = e.Node.Nodes.Add(filenamewithpath, filename)
                                    _nodeel.Checked = e.Node.Checked

                                    _nodeel.Tag = _nodeel.Checked
                                    _nodeel.ImageIndex = 1
                                    Exit For
                                End If
                            Next nx
                        Next file
                    Catch excpt As UnauthorizedAccessException

                    End Try
                End If
            End If
        Catch ex As Exception
            ' Errors other than denied access are reported with this handler's name.
            Call programissue(ex.Message.ToString, "treedrives_beforeexpand")
        End Try

    End Sub


    ''' <summary>
    ''' The drag is started on vwriptrackslist with the TreeNode as its data. That lets
    ''' vwriptrackslist_DragDrop find the node with GetDataPresent(GetType(TreeNode)).
    ''' </summary>
    Sub treedrives_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles treedrives.ItemDrag
        'Unable items dragged from treeview1 to be drop in treeview1 
        vwriptrackslist.DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub

    ''' <summary>
    ''' Any drag entering this tree is shown as a Move.
    ''' </summary>
    Sub treedrives_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treedrives.DragEnter
        'Permitted to drag items from treeview1 
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' The handler is empty, so it does not change the drag effect while the pointer moves over the
    ''' tree.
    ''' </summary>
    Sub treedrives_Dragover(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treedrives.DragOver
        'Unabel to drop items in treeviw1 
    End Sub

    ''' <summary>
    ''' Setting Checked on a child raises AfterCheck for that child. The new state therefore spreads
    ''' down through every descendant that has been loaded, but not to placeholders' future
    ''' children.
    ''' </summary>
    Private Sub treedrives_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treedrives.AfterCheck
        Dim elnode As TreeNode
        For Each elnode In e.Node.Nodes
            elnode.Checked = e.Node.Checked
        Next elnode
    End Sub

    ''' <summary>
    ''' Accepts Explorer file drops and dragged tree nodes. The format string is the full type name,
    ''' the same format that GetData(GetType(TreeNode)) reads.
    ''' </summary>
    Sub vwriptrackslist_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles vwriptrackslist.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.All
            ElseIf e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
                e.Effect = DragDropEffects.All
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            Call programissue(ex.Message.ToString, "vwriptrackslist_DragEnter")
        End Try
    End Sub
    ''' <summary>
    ''' Builds arrayfileslist from the drop and passes it to addfilestoRipview. The list is cleared
    ''' first, so paths from an earlier drop are not added again.
    ''' </summary>
    Sub vwriptrackslist_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles vwriptrackslist.DragDrop
        Dim arrobjects As New ArrayList
        Dim xxy As Integer = 0
        Dim filename As String

        Try
            'clear existing files along with any associated mediattributes
            arrayfileslist.Clear()
            Cursor.Current = Cursors.WaitCursor  'set hourglass

            ' Tree-node drops are tried first. Any other drop is treated as a FileDrop string
            ' array.
            If e.Data.GetDataPresent(GetType(TreeNode)) Then



                Dim node As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
                filename = node.Name

                ' A folder node goes to getfileslist with True. A file node is added only if
                ' checkext accepts it.
                If Directory.Exists(filename) Then
                    getfileslist(filename, True)
                ElseIf File.Exists(filename) Then
                    arrobjects = checkext(filename)
                    If CBool(arrobjects(0)) Then
                        arrayfileslist.Add(filename)
                    End If

                Else
                    ' When Name is neither a folder nor a file, each child's Text is tested as a
                    ' path, with files added directly and folders passed to getfileslist.
                    For Each chldnode As TreeNode In node.Nodes
                        If File.Exists(chldnode.Text) Then
                            arrayfileslist.Add(chldnode.Text)
                        ElseIf Directory.Exists(chldnode.Text) Then
                            getfileslist(chldnode.Text, True)
                        End If
                        For Each chldnode1 As TreeNode In chldnode.Nodes
                        Next
                    Next
                End If

            Else
                ' Paths dropped from Explorer that are files are added without a checkext test.
                ' Folders go to getfileslist with True.
                Dim filenames As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

                For xxy = 0 To filenames.Length - 1
                    If File.Exists(filenames(xxy)) Then
                        arrayfileslist.Add(filenames(xxy))
                    ElseIf Directory.Exists(filenames(xxy)) Then
                        getfileslist(filenames(xxy), True)
                    End If
                Next
            End If
            'add files to profile
            If arrayfileslist.Count > 0 Then

                ' The list is handed over only when it holds at least one path, and it is cleared
                ' right after so the next drop starts empty.
                Call addfilestoRipview(arrayfileslist)

                arrayfileslist.Clear()

            End If

            ' The wait cursor is set back to the arrow only when the drop finishes without an
            ' exception.
            Cursor.Current = Cursors.Arrow 'set cursor to an arrow.


        Catch ex As Exception
            Call programissue(ex.Message.ToString, "vwriptrackslist_DragDrop")
        End Try

    End Sub
    ''' <summary>
    ''' DoDragDrop does not return until the drag ends, so the lines after it run only once the drop
    ''' or cancel is complete.
    ''' </summary>
    Sub vwriptrackslist_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles vwriptrackslist.ItemDrag
        Me.DoDragDrop(e.Item, DragDropEffects.Move)
        Dim itemtext As String
        itemtext = Nothing
        itemtext = itemtext + e.Item.name.ToString()

    End Sub

    ''' <summary>
    ''' Tabs 1 and 2 need Windows Media Player. The bmediaplayer flag turns the rip and burn buttons
    ''' on or off every time either tab is selected, and each tab shows its own instruction set.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Select Case TabControl1.SelectedIndex()


            Case 1, 2
                If Not bmediaplayer Then
                    Call errordisplay("Windows Media Player is not installed, so can not rip or burn CD's")
                    ToolStriprip.Enabled = False
                    ToolStripburn.Enabled = False
                Else
                    ToolStriprip.Enabled = True
                    ToolStripburn.Enabled = True
                End If
                If TabControl1.SelectedIndex = 1 Then
                    Call displayinstructions(23, "")
                Else
                    Call displayinstructions(24, "")
                End If
            ' Tab 0 calls webfunctions and shows the media_player instructions.
            Case 0
                Call webfunctions(19) 'media monkeytab
                Call displayinstructions(Enum_INSTRUC.media_player, "") 'media monkeytab
        End Select
    End Sub
    ''' <summary>
    ''' Fills a burn-tree folder node when it is selected, like treedrives_AfterSelect, with two
    ''' differences. New nodes do not copy the parent's check state, and every file is listed
    ''' whatever its extension.
    ''' </summary>
    Private Sub treeburn_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
Handles treeburn.AfterSelect
        Dim filefound As Boolean
        Dim nodeselected As System.Windows.Forms.TreeNode
        Dim treemain As New TreeView
        nodeselected = e.Node      ' get the selected node 

        Dim _sname As String
        ' Late binding on sender, as in the rip tree.
        _sname = sender.selectednode.name
        Dim foldername, filename, filenamewithpath As String, treetext As String = treemain.Name
        Dim _nodeel As System.Windows.Forms.TreeNode
        Dim fileext As String
        filefound = False
        Dim fileextension As New ArrayList
        Dim filenametext As New ArrayList
        Try

            If Not sender.selectednode.isexpanded Then
                'refresh if empty
                Dim array() As TreeNode = e.Node.Nodes.Find("[EMPTY]", False)
                If array.Length > 0 Then
                    e.Node.Nodes.Clear()
                End If
                Dim foldernametext As String
                If IsNothing((e.Node.Name)) Then
                    foldernametext = e.Node.Text
                Else
                    foldernametext = e.Node.Name
                End If
                'Display information of directory

                'display files
                foldernametext = If(foldernametext.ToUpper = "PC", "", foldernametext)
                ' Directory.Exists returns False for the empty string that the "PC" node maps to,
                ' so that node gets no children here.
                If Directory.Exists(foldernametext) Then
                    'display the files in each folder
                    Try
                        For Each dir As String In Directory.GetDirectories(foldernametext)
                            Dim array1() As TreeNode = e.Node.Nodes.Find(dir, False)
                            If array1.Length = 0 Then
                                Dim aryfilename As String() = dir.Split("\")
                                Dim filenamename As String

                                If aryfilename.Length > 0 Then
                                    filename = aryfilename(aryfilename.Length - 1)
                                    filenamename = dir
                                Else
                                    filename = dir
                                    filenamename = dir
                                End If

                                ' Unlike the rip tree, Checked and Tag are left at their defaults.
                                _nodeel = e.Node.Nodes.Add(filenamename, filename)
                                _nodeel.ImageIndex = 0
                                Try
                                    If Directory.GetDirectories(dir).Length <> 0 Then
                                        _nodeel.Nodes.Add("[EMPTY]", "")
                                    End If
                                Catch
                                End Try
                                _nodeel = Nothing
                            End If

                        Next dir
                        If IsNothing((e.Node.Name)) Then
                            foldernametext = e.Node.Text
                        Else
                            foldernametext = e.Node.Name
                        End If

                        foldernametext = If(foldernametext.ToUpper = "PC", "", foldernametext)
                        For Each file As String In Directory.GetFiles(foldernametext)
                            Dim aryfilename As String() = file.Split("\")
                            Dim filenamename As String

                            If aryfilename.Length > 0 Then
                                filename = aryfilename(aryfilename.Length - 1)
                                filenamename = file
                            Else
                                filename = file
                                filenamename = file
                            End If

                            Dim arrext1() As String
                            Dim dotpos As Integer
                            dotpos = filename.LastIndexOf(".")
                            fileext = filename.Substring(dotpos + 1, filename.Length - (dotpos + 1))
                            fileextension = checkext(filename)
                            ' Every file not yet listed is added with no extension filter. checkext
                            ' is called, but its result does not decide whether the node is added.
                            If e.Node.Nodes.Find(filenamename, False).Length > 0 Then Continue For
                            _nodeel = e.Node.Nodes.Add(filenamename, filename)

                            ' Burn-tree files use image 31, while rip-tree files use image 1.
                            _nodeel.ImageIndex = 31
                            _nodeel.Expand()
                        Next file
                        ' The BeforeExpand this raises skips the selected node, so only this
                        ' handler fills it.
                        sender.selectednode.expand()
                    Catch excpt As UnauthorizedAccessException
                    End Try

                End If

            End If
        Catch ex As Exception
            Call programissue(ex.Message.ToString, "treeburn_AfterSelect")
        End Try

    End Sub
    ''' <summary>
    ''' Fills a burn-tree node expanded without being selected. It adds subfolders with
    ''' placeholders, then adds every file not already keyed under the node.
    ''' </summary>
    Private Sub treeburn_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treeburn.BeforeExpand
        Dim _nodeel As System.Windows.Forms.TreeNode
        Dim file, foldername As String
        Dim filearray() As String
        Dim filename, fileext, filenamewithpath As String
        Dim array() As TreeNode
        Dim arrext1() As String
        Try
            array = e.Node.Nodes.Find("[EMPTY]", False)
            ' Selected nodes are left to treeburn_AfterSelect, which fills them and then expands
            ' them.
            If Not e.Node.IsSelected Then
                If array.Length > 0 Then
                    e.Node.Nodes.Clear()
                End If
                If IsNothing((e.Node.Name)) Then
                    foldername = e.Node.Text
                Else
                    foldername = e.Node.Name
                End If

                'Display information of directory


                'display files
                foldername = If(foldername.ToUpper = "PC", "", foldername)
                If Directory.Exists(foldername) Then
                    'display the files in each folder
                    Try
                        For Each file In Directory.GetDirectories(foldername)
                            array = e.Node.Nodes.Find(file, False)
                            If array.Length = 0 Then
                                filearray = file.Split("\")
                                If filearray.Length > 0 Then
                                    filename = filearray(filearray.Length - 1)
                                    filenamewithpath = file
                                Else
                                    filename = file
                                    filenamewithpath = file
                                End If
                                ' As in treeburn_AfterSelect, folder nodes are added without
                                ' copying the check state.
                                _nodeel = e.Node.Nodes.Add(filenamewithpath, filename)

                                _nodeel.ImageIndex = 0
                                Try
                                    If Directory.GetDirectories(file).Length <> 0 Then

                                        _nodeel.Nodes.Add("[EMPTY]", "")
                                    End If
                                Catch
                                End Try
                                _nodeel = Nothing
                            End If
                        Next file
                        If IsNothing((e.Node.Name)) Then
                            foldername = e.Node.Text
                        Else
                            foldername = e.Node.Name
                        End If

                        foldername = If(foldername.ToUpper = "PC", "", foldername)

                        ' The file pass starts only after the folder pass has finished without an
                        ' UnauthorizedAccessException.
                        For Each file In Directory.GetFiles(foldername)
                            arrext1 = file.Split("\")
                            If arrext1.Length > 0 Then
                                filename = arrext1(arrext1.Length - 1)
                                filenamewithpath = file
                            Else
                                filename = file
                                filenamewithpath = file
                            End If


                            ' All files not yet listed are added regardless of extension, matching
                            ' treeburn_AfterSelect.
                            If e.Node.Nodes.Find(filenamewithpath, False).Length > 0 Then Continue For
                            _nodeel = e.Node.Nodes.Add(filenamewithpath, filename)

                            _nodeel.ImageIndex = 31
                        Next file
                    Catch excpt As UnauthorizedAccessException
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Errors other than denied access are reported with this handler's name.
            Call programissue(ex.Message.ToString, "treeburn_BeforeExpand")
        End Try

    End Sub
    ''' <summary>
    ''' The drag starts on lstvwburn with the TreeNode as its data, which is what lstvwburn_DragDrop
    ''' looks for.
    ''' </summary>
    Sub treeburn_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles treeburn.ItemDrag
        'Unabled items dragged from treeview1 to be dropped in treeview1 ( Filtering dragging in treeview1)
        lstvwburn.DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub
    ''' <summary>
    ''' Any drag entering the burn tree is shown as a Move.
    ''' </summary>
    Sub treeburn_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treeburn.DragEnter
        'Permitted to drag items from treeview to treeview 
        e.Effect = DragDropEffects.Move
    End Sub
    ''' <summary>
    ''' The handler is empty, so the tree does not change the effect while the pointer moves over
    ''' it.
    ''' </summary>
    Sub treeburn_Dragover(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treeburn.DragOver
        'Unabel to drop items in treeviw1 ( Get rid of the Drop cursor - that circle with a slash )
    End Sub
    ''' <summary>
    ''' Each child's AfterCheck fires again, so the check state spreads down through all loaded
    ''' levels.
    ''' </summary>
    Private Sub treeburn_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeburn.AfterCheck
        Dim elnode As TreeNode
        For Each elnode In e.Node.Nodes
            elnode.Checked = e.Node.Checked
        Next
    End Sub

    ''' <summary>
    ''' Accepts the same two formats as vwriptrackslist_DragEnter: Explorer file lists and tree
    ''' nodes.
    ''' </summary>
    Private Sub lstvwburn_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstvwburn.DragEnter
        Try

            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.All
            ElseIf e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
                e.Effect = DragDropEffects.All
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            Call programissue(ex.Message.ToString, "lstvwburn_DragEnter")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the burn list the same way vwriptrackslist_DragDrop builds the rip list, with two
    ''' differences. getfileslist gets False, and a dropped file node is added without a checkext
    ''' test.
    ''' </summary>
    Private Sub lstvwburn_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstvwburn.DragDrop
        Dim arrobjects As New ArrayList
        Dim xxy As Integer = 0
        Dim filename As String

        Try
            ' Here the wait cursor is set before the list is cleared, the reverse of the rip
            ' handler's order. Either way, both steps happen before any path is gathered.
            Cursor.Current = Cursors.WaitCursor  'set hourglass
            'clear existing files along with any associated mediattributes
            arrayfileslist.Clear()

            If e.Data.GetDataPresent(GetType(TreeNode)) Then


                Dim node As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
                filename = node.Name

                If Directory.Exists(filename) Then
                    getfileslist(filename, False)
                ElseIf File.Exists(filename) Then
                    arrayfileslist.Add(filename)
                Else
                    ' When the node's Name is neither a folder nor a file, each child's Text is
                    ' tested as a path. Files are added directly and folders go to getfileslist
                    ' with False.
                    For Each chldnode As TreeNode In node.Nodes
                        If File.Exists(chldnode.Text) Then
                            arrayfileslist.Add(chldnode.Text)
                        ElseIf Directory.Exists(chldnode.Text) Then
                            getfileslist(chldnode.Text, False)
                        End If
                        For Each chldnode1 As TreeNode In chldnode.Nodes
                        Next
                    Next
                End If

            Else
                ' Paths dropped from Explorer that are files are added as they are. Folders go to
                ' getfileslist with False.
                Dim filenames As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

                For xxy = 0 To filenames.Length - 1
                    If File.Exists(filenames(xxy)) Then
                        arrayfileslist.Add(filenames(xxy))

                    ElseIf Directory.Exists(filenames(xxy)) Then

                        getfileslist(filenames(xxy), False)
                    End If
                Next
            End If

            If arrayfileslist.Count > 0 Then
                Call addfilestoBurnview(arrayfileslist)
                ' This is called after addfilestoBurnview and before the clear, so arrayfileslist
                ' still holds the dropped paths while it runs.
                Call burnfilesamountdisplay()
                arrayfileslist.Clear()

            End If
            ' The arrow cursor comes back only on the path without an exception.
            Cursor.Current = Cursors.Arrow 'set cursor to an arrow.
        Catch ex As Exception
            Call programissue(ex.Message.ToString, "lstvwburn_DragDrop")
        End Try

    End Sub
    ''' <summary>
    ''' DoDragDrop blocks until the drag ends, so the string built afterwards is built only once the
    ''' drag is over.
    ''' </summary>
    Sub lstvwburn_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles lstvwburn.ItemDrag
        Me.DoDragDrop(e.Item, DragDropEffects.Move)
        Dim itemtext As String
        itemtext = Nothing
        itemtext = itemtext + e.Item.name.ToString()

    End Sub

End Class
