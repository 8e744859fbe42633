Imports System.IO
Imports System.Reflection

''' <summary>
''' The Media tab: the user library tree, the Play Now list, playback and named playlists, with a
''' folder of short WAVE files made for the run: alpha.wav (30 s), beta.wav (20 s) and a text file,
''' and in its folder more\, gamma.wav (5 s) and an empty folder deeper\.
''' </summary>
Public Class MediaTests
    Private Shared ReadOnly Folder As String = MakeFolder()

    Private Shared Function MakeFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "chemmaths-media")
        Directory.CreateDirectory(Path.Combine(dir, "more", "deeper"))
        WriteWave(Path.Combine(dir, "alpha.wav"), 30)
        WriteWave(Path.Combine(dir, "beta.wav"), 20)
        WriteWave(Path.Combine(dir, "more", "gamma.wav"), 5)
        File.WriteAllText(Path.Combine(dir, "notes.txt"), "not media")
        Return dir
    End Function

    ' Silence, 8000 samples a second of 8 bits, one channel.
    Private Shared Sub WriteWave(ByVal file As String, ByVal seconds As Integer)
        Dim data As Integer = 8000 * seconds
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + data) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            w.Write(16) : w.Write(1S) : w.Write(1S) : w.Write(8000) : w.Write(8000) : w.Write(1S) : w.Write(8S)
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(data) : w.Write(New Byte(data - 1) {})
        End Using
    End Sub

    Friend Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As Object)
        Dim t As Type = target.GetType()
        While t.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing) Is Nothing
            t = t.BaseType
        End While
        t.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Clicks this mouse button (1 left, 3 right) at a point of the control on the display, as a user does.</summary>
    Private Shared Sub ClickAt(ByVal target As Control, ByVal at As Point, ByVal button As Integer)
        Dim p As Point = target.PointToScreen(at)
        Diagnostics.Process.Start("xdotool", String.Format("mousemove --sync {0} {1} click {2}", p.X, p.Y, button)).WaitForExit()
        Wait(200)
    End Sub

    Private Shared Sub Wait(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Opens the Media tab with an empty Play Now list.</summary>
    Private Shared Function OpenMedia() As MainForm
        Dim main As MainForm = Program.Start()
        ' At a usable size, at the screen's corner, where the real clicks of these tests are aimed.
        main.Bounds = New Rectangle(0, 0, 1400, 900)
        main.tabmain.SelectedTab = main.Tabunits
        main.tabmain.SelectedTab = main.tabmediaweb
        main.TabControl1.SelectedTab = main.tabmedia
        ' The set-up ran to its end, with or without a CD drive.
        Assert.Equal(100, main.menupbar.Value)
        Program.MessageAnswer = DialogResult.Yes
        main.YesClearToolStripMenuItem.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        Assert.Equal(0, main.lstmusicplay.Items.Count)
        Return main
    End Function

    ''' <summary>Drops the media folder on the Play Now list, as from a file manager.</summary>
    Private Shared Sub DropFolder(ByVal main As MainForm)
        Raise(main.lstmusicplay, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {Folder}), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
    End Sub

    Private Shared Function Row(ByVal main As MainForm, ByVal name As String) As ListViewItem
        Return main.lstmusicplay.Items.Cast(Of ListViewItem).Single(Function(r) r.Text = name)
    End Function

    Private Shared Sub SelectRows(ByVal main As MainForm, ByVal ParamArray names() As String)
        For Each r As ListViewItem In main.lstmusicplay.Items
            r.Selected = names.Contains(r.Text)
        Next
    End Sub

    Private Shared Function Texts(ByVal node As TreeNode) As String()
        Return node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(t) t).ToArray()
    End Function

    <Fact>
    Public Sub LibraryTreeKeepsAUserFolderAndListsItsMedia()
        Dim main As MainForm = OpenMedia()
        Assert.Equal({"Disk Drives", "UserDefined"}, main.treenetwork.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Dim user As TreeNode = main.treenetwork.Nodes(1)
        Try
            main.treenetwork.SelectedNode = user
            main.AddSubItemToolStripMenuItem.PerformClick()
            ' The new item is renamed to the folder's path; selected, it lists folders and media.
            Dim node As TreeNode = user.Nodes(user.Nodes.Count - 1)
            main.treenetwork.SelectedNode = node
            node.BeginEdit()
            main.treenetwork.Controls.OfType(Of TextBox).Single().Text = Folder
            node.EndEdit(False)
            Assert.Equal(Folder, node.Name)
            main.treenetwork.SelectedNode = user
            main.treenetwork.SelectedNode = node
            Assert.Equal({"alpha.wav", "beta.wav", "more"}, Texts(node))
            ' Collapsed and selected again, it lists each file once.
            node.Collapse()
            main.treenetwork.SelectedNode = user
            main.treenetwork.SelectedNode = node
            Assert.Equal({"alpha.wav", "beta.wav", "more"}, Texts(node))
            ' Expanding a folder lists its media too.
            Dim more As TreeNode = node.Nodes(Path.Combine(Folder, "more"))
            more.Expand()
            Assert.Equal({"deeper", "gamma.wav"}, Texts(more))
            ' The library is saved: after Refresh View the folder is still there.
            main.RefreshViewToolStripMenuItem.PerformClick()
            user = main.treenetwork.Nodes(1)
            node = user.Nodes.Cast(Of TreeNode).Single(Function(n) n.Name = Folder)
            ' Add Files to Play Now takes the media of the folder and its folders: a right-click on the
            ' folder selects it for the menu, though another node was selected.
            main.treenetwork.SelectedNode = node
            main.treenetwork.SelectedNode = node.Nodes(Path.Combine(Folder, "more"))
            ClickAt(main.treenetwork, New Point(node.Bounds.X + 5, node.Bounds.Y + 5), 3)
            Dim item As Rectangle = main.AddFilesToPlayToolStripMenuItem.Bounds
            ClickAt(main.mnudiskfolder, New Point(item.X + 10, item.Y + item.Height \ 2), 1)
            Assert.Equal({"alpha.wav", "beta.wav", "gamma.wav"}, main.lstmusicplay.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).OrderBy(Function(t) t).ToArray())
            ' Clicking a file node plays it.
            main.treenetwork.SelectedNode = node.Nodes(Path.Combine(Folder, "beta.wav"))
            Assert.Equal(Path.Combine(Folder, "beta.wav"), main.AxWindowsMediaPlayer1.URL)
            ' Removed, it stays removed.
            main.treenetwork.SelectedNode = node
            Program.MessageAnswer = DialogResult.Yes
            main.ToolStripremoveitem.PerformClick()
            Program.MessageAnswer = DialogResult.OK
            main.ToolStripBtnrefreshview.PerformClick()
            user = main.treenetwork.Nodes(1)
            Assert.DoesNotContain(user.Nodes.Cast(Of TreeNode), Function(n) n.Name = Folder)
        Finally
            For Each n As TreeNode In user.Nodes.Cast(Of TreeNode).Where(Function(x) x.Name = Folder OrElse x.Text = "New Sub Item").ToList()
                n.Remove()
            Next
            genfunctions.GetAllNodes_savefile(main.treenetwork)
        End Try
    End Sub

    <Fact>
    Public Sub PlayNowListShowsDetailsStatsAndRemovesRows()
        Dim main As MainForm = OpenMedia()
        DropFolder(main)
        Assert.Equal(3, main.lstmusicplay.Items.Count)
        Dim alpha As ListViewItem = Row(main, "alpha.wav")
        ' Length, type and location.
        Assert.Equal("00:00:30", alpha.SubItems(1).Text)
        Assert.Equal("Audio", alpha.SubItems(2).Text)
        Assert.Equal(Folder, alpha.SubItems(3).Text)
        ' Stats of the selected rows, with their total time.
        Dim total As String = "", rows As Integer = -1
        Program.Answer("frminfo", Sub(f)
                                      Dim info As frminfo = CType(f, frminfo)
                                      total = info.labtotaltime.Text
                                      rows = info.infoListView.Items.Count
                                      info.Button1.PerformClick()
                                  End Sub)
        SelectRows(main, "alpha.wav", "beta.wav")
        main.statsStripMenuItem11.PerformClick()
        Assert.Equal("Total Time : 00:00:50", total)
        Assert.Equal(2, rows)
        ' A click on a column header sorts, turning the order round each time.
        main.lstmusicplay.Sorting = SortOrder.Descending
        ClickAt(main.lstmusicplay, New Point(20, 8), 1)
        Assert.Equal("alpha.wav", main.lstmusicplay.Items(0).Text)
        ClickAt(main.lstmusicplay, New Point(20, 8), 1)
        Assert.Equal("gamma.wav", main.lstmusicplay.Items(0).Text)
        ' Removed from play, a row leaves the list; Clear empties it.
        SelectRows(main, "beta.wav")
        main.FromPlayToolStripMenuItem.PerformClick()
        Assert.Equal({"alpha.wav", "gamma.wav"}, main.lstmusicplay.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).OrderBy(Function(t) t).ToArray())
        Program.MessageAnswer = DialogResult.Yes
        main.YesClearToolStripMenuItem.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        Assert.Equal(0, main.lstmusicplay.Items.Count)
    End Sub

    <Fact>
    Public Sub ImportCdRomAddsARowPerDiscTrack()
        Dim disc As String = Path.Combine(Path.GetTempPath(), "chemmaths-cd")
        Directory.CreateDirectory(disc)
        WriteWave(Path.Combine(disc, "Track 01.wav"), 3)
        WriteWave(Path.Combine(disc, "Track 02.wav"), 4)
        Environment.SetEnvironmentVariable("CHEMMATHS_CD_FOLDER", disc)
        Try
            Dim main As MainForm = OpenMedia()
            main.ToolStripBtnimportcdrom.PerformClick()
            Assert.Equal({"Track 01.wav 00:00:03", "Track 02.wav 00:00:04"}, main.lstmusicplay.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & " " & r.SubItems(1).Text).OrderBy(Function(t) t).ToArray())
        Finally
            Environment.SetEnvironmentVariable("CHEMMATHS_CD_FOLDER", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub PlaybackFollowsTheControls()
        Dim main As MainForm = OpenMedia()
        DropFolder(main)
        Dim player As AxWMPLib.AxWindowsMediaPlayer = main.AxWindowsMediaPlayer1
        ' Double-clicking a row plays it: state, track, length and a running position are shown.
        SelectRows(main, "alpha.wav")
        Raise(main.lstmusicplay, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
        Assert.Equal("Playing ....  ", main.ToolStripstatuslb.Text)
        Assert.Equal("alpha", main.labtrack.Text)
        Assert.Equal("00:30", main.labtracktotaltime.Text)
        Wait(1300)
        Assert.NotEqual("00:00", main.labtimeprogress.Text)
        Assert.InRange(main.ToolStripPB1.Value, 1, 50)
        ' Clicking half-way along the position bar seeks to the middle.
        ClickAt(main.ToolStripPB1.ProgressBar, New Point(main.ToolStripPB1.Width \ 2, 5), 1)
        Assert.InRange(player.Ctlcontrols.currentPosition, 14.0, 16.5)
        ' Play All plays the list from its first row; Next goes on to the other row.
        main.ToolStripMenuItem1.PerformClick()
        Dim first As String = main.lstmusicplay.Items(0).Text
        Assert.Equal(Path.GetFileNameWithoutExtension(first), main.labtrack.Text)
        main.ToolStripavf.PerformClick()
        Dim second As String = main.lstmusicplay.Items(1).Text
        Assert.Equal(Path.GetFileNameWithoutExtension(second), main.labtrack.Text)
        Assert.Equal(Color.Green, Row(main, second).ForeColor)
        ' Play pauses and plays again; Stop stops; the player's own menu acts the same.
        main.ToolStripavplay.PerformClick()
        Assert.Equal("Paused Playing", main.ToolStripstatuslb.Text)
        main.PlayToolStripMenuItem1.PerformClick()
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
        main.prevStripMenuItem7.PerformClick()
        Assert.Equal(Path.GetFileNameWithoutExtension(first), main.labtrack.Text)
        main.ToolStripavstop.PerformClick()
        Assert.Equal("Playing Stopped ! ", main.ToolStripstatuslb.Text)
        ' The volume bar sets the player's volume on its own 0-100 scale; mute toggles.
        ClickAt(main.ToolStripPBvolume.ProgressBar, New Point(main.ToolStripPBvolume.Width \ 4, 5), 1)
        Assert.InRange(player.settings.volume, 23, 27)
        Assert.Equal(main.ToolStripPBvolume.Value, player.settings.volume)
        main.ToolStripavmute.PerformClick()
        Assert.True(player.settings.mute)
        main.ToolStripMenuItem7.PerformClick()
        Assert.False(player.settings.mute)
    End Sub

    <Fact>
    Public Sub NamedPlaylistIsSavedListedAgainAndPlayed()
        Const name As String = "Run list"
        Dim main As MainForm = OpenMedia()
        DropFolder(main)
        ' Save List keeps the selected rows under a name.
        Program.Answer("frmplaylistname", Sub(f)
                                              Dim dialog As frmplaylistname = CType(f, frmplaylistname)
                                              dialog.txtmusiclstname.Text = name
                                              dialog.chkaddfiles.Checked = True
                                              dialog.btncreatemuslist.PerformClick()
                                          End Sub)
        SelectRows(main, "beta.wav")
        main.ToolStripMenuItem4.PerformClick()
        Assert.Contains(name, main.cmdmlists.Items.Cast(Of String))
        ' Add To List appends the selection; saving again under the name replaces the list.
        Raise(main.ToolStripMenuItem3, "OnMouseHover", EventArgs.Empty)
        SelectRows(main, "alpha.wav")
        main.ToolStripMenuItem3.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = name).PerformClick()
        Dim saved As WMPLib.IWMPPlaylist = main.AxWindowsMediaPlayer1.playlistCollection.getByName(name).Item(0)
        Assert.Equal(2, saved.count)
        SelectRows(main, "beta.wav", "alpha.wav")
        main.ToolStripMenuItem4.PerformClick()
        Assert.Equal(2, saved.count)
        ' A new start reads the list from the player's library.
        Dim library As New WMPLib.WMPPlaylistCollection(WMPLib.WMPPlaylistCollection.DefaultFile)
        Assert.Equal(2, library.getByName(name).Item(0).count)
        ' Opening the tab lists it again; Play MusicList brings its files back to Play Now.
        main = OpenMedia()
        Assert.Equal(1, main.cmdmlists.Items.Cast(Of String).Count(Function(n) n = name))
        Raise(main.ToolStripMenuItem6, "OnMouseHover", EventArgs.Empty)
        main.ToolStripMenuItem6.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = name).PerformClick()
        Assert.Equal({"alpha.wav", "beta.wav"}, main.lstmusicplay.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).OrderBy(Function(t) t).ToArray())
        main.ToolStripMenuItem1.PerformClick()
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)
        Assert.Equal(Path.GetFileNameWithoutExtension(main.lstmusicplay.Items(0).Text), main.labtrack.Text)
        ' Removed from the music list, a row leaves the list being played as well.
        main.ToolStripavstop.PerformClick()
        SelectRows(main, main.lstmusicplay.Items(0).Text)
        main.FromMusicListToolStripMenuItem.PerformClick()
        Assert.Equal(1, main.lstmusicplay.Items.Count)
        Assert.Equal(1, main.AxWindowsMediaPlayer1.playlistCollection.getByName(genfunctions.sdefplaylist).Item(0).count)
        Assert.DoesNotContain("removeplaymusiclist", main.toolerror.Text)
    End Sub
End Class
