Imports System.IO

''' <summary>
''' Rip and burn pages of the Media tab, against the player stand-in's CD drive "E:", whose disc is
''' the folder CHEMMATHS_CD_FOLDER names (read each time the drive is used).
''' </summary>
Public Class CdTests
    Implements IDisposable

    ''' <summary>
    ''' The exact question asked when the window is closed mid-rip, compared with the texts
    ''' collected in Program.Messages.
    ''' </summary>
    Private Const CloseQuestion As String = "You are currently Ripping/Burning a CDRom are you sure you want to exit ?"

    ''' <summary>
    ''' Temporary folder that NewDisc creates for the current test. Dispose deletes it with
    ''' everything under it, and skips the delete while it is still Nothing.
    ''' </summary>
    Private root As String

    ' A new folder holding a disc folder (with these tracks, of this many bytes each) as drive E:.
    Private Sub NewDisc(ByVal size As Integer, ParamArray tracks() As String)
        ' An eight-character slice of a new GUID gives each test its own folder, so repeated or
        ' overlapping runs do not share files.
        root = Path.Combine(Path.GetTempPath(), "cd16-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Dim disc As String = Path.Combine(root, "disc")
        Directory.CreateDirectory(disc)
        For i As Integer = 0 To tracks.Length - 1
            ' The array holds size bytes, all zero except the first, which is the track's
            ' position: 1, 2, 3. That makes the tracks' contents differ, so the byte comparison
            ' after ripping can tell track 3 from track 1. Any call that passes tracks needs size
            ' of at least 1, because byte 0 is written.
            Dim data(size - 1) As Byte
            data(0) = CByte(i + 1)
            File.WriteAllBytes(Path.Combine(disc, tracks(i)), data)
        Next
        ' The variable is process-wide, so it stays in force until Dispose clears it.
        Environment.SetEnvironmentVariable("CHEMMATHS_CD_FOLDER", disc)
    End Sub

    ' The drive is left empty and the folders removed.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The variable is cleared before the folders are removed, so the drive no longer points
        ' into a deleted folder.
        Environment.SetEnvironmentVariable("CHEMMATHS_CD_FOLDER", Nothing)
        If root IsNot Nothing Then Directory.Delete(root, True)
    End Sub

    Private Shared Function OpenPage(ByVal page As Func(Of MainForm, TabPage)) As MainForm
        Dim main As MainForm = Program.Start()
        ' A fresh visit of the Media tab lists the drives.
        main.tabmain.SelectedTab = main.Tabunits
        ' Units is selected first so that selecting the Media tab is always a change and its
        ' handler lists the drives again. The caller's function then picks the inner page.
        main.tabmain.SelectedTab = main.tabmediaweb
        main.TabControl1.SelectedTab = page(main)
        Return main
    End Function

    ''' <summary>
    ''' Polls done every 10 ms and runs DoEvents between checks, so timers and UI updates of the
    ''' window can run on this thread. It gives up after 20 seconds and returns the last result of
    ''' done, which the caller asserts together with a message.
    ''' </summary>
    Private Shared Function Until(ByVal done As Func(Of Boolean)) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not done() AndAlso watch.ElapsedMilliseconds < 20000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return done()
    End Function

    ' Selects a folder in the burn tree, from the root drive down, as a user opens it.
    Private Shared Sub SelectFolder(ByVal tree As TreeView, ByVal folder As String)
        ' Tree nodes are keyed by their paths, starting from "/". Each level is selected in turn,
        ' so the tree's handler can fill that node's children before the next key is looked up.
        ' For /tmp/a/b the keys are /tmp, /tmp/a and /tmp/a/b.
        Dim node As TreeNode = tree.Nodes(0).Nodes("/")
        tree.SelectedNode = node
        Dim part As String = ""
        For Each name As String In folder.Trim("/"c).Split("/"c)
            part &= "/" & name
            node = node.Nodes(part)
            tree.SelectedNode = node
        Next
    End Sub

    Private Shared Function ListNames(ByVal list As ListView) As String()
        ' Returns each item's text in list order.
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub RipCopiesCheckedTracksIntoChosenFolder()
        NewDisc(600000, "Track 01.wav", "Track 02.wav", "Track 03.wav")
        Dim main As MainForm = OpenPage(Function(m) m.tabrip)
        main.ToolStripcmdcdrom.SelectedItem = "E:\"
        main.ToolStripBtngetfiles.PerformClick()
        ' The list shows track names without the .wav extension.
        Assert.Equal({"Track 01", "Track 02", "Track 03"}, ListNames(main.vwriptrackslist))
        ' Each field stands under its own header: the name (the row's text) first, then the duration.
        Assert.Equal({"Track Name", "Duration", "00:00"}, {main.vwriptrackslist.Columns(0).Text, main.vwriptrackslist.Columns(1).Text, main.vwriptrackslist.Items(0).SubItems(1).Text})
        ' Unchecking the second track leaves it out of the rip.
        main.vwriptrackslist.Items(1).Checked = False
        main.txtsavelocation.Text = Path.Combine(root, "ripped")
        main.ToolStripBtnripfiles.PerformClick()
        ' The rip button stays disabled while ripping, and it is enabled again once ripping
        ' finishes.
        Assert.False(main.ToolStripBtnripfiles.Enabled)
        Dim shown As Integer = 0
        Assert.True(Until(Function()
                              ' Keeps the highest progress value seen while waiting. A value
                              ' between 1 and 99 proves that progress was shown partway through,
                              ' not only at the start or the end.
                              shown = Math.Max(shown, main.progriping.Value)
                              Return main.lbpro1.Text = "Ripping Completed Successfully .... "
                          End Function), main.toolerror.Text)
        Assert.InRange(shown, 1, 99)
        ' Only the checked tracks 1 and 3 are written, under their .wav names.
        Assert.Equal({"Track 01.wav", "Track 03.wav"}, Directory.GetFiles(Path.Combine(root, "ripped")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
        Assert.Equal(File.ReadAllBytes(Path.Combine(root, "disc", "Track 03.wav")), File.ReadAllBytes(Path.Combine(root, "ripped", "Track 03.wav")))
        Assert.True(main.ToolStripBtnripfiles.Enabled)
        ' The progress bar is back at 0 after a completed rip.
        Assert.Equal(0, main.progriping.Value)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub ClosingOrStoppingMidRipAsksAndStopKeepsNoPart()
        ' A single 3,000,000-byte track keeps the rip running long enough for the close and stop
        ' attempts.
        NewDisc(3000000, "Track 01.wav")
        Dim main As MainForm = OpenPage(Function(m) m.tabrip)
        main.ToolStripcmdcdrom.SelectedItem = "E:\"
        main.ToolStripBtngetfiles.PerformClick()
        main.txtsavelocation.Text = Path.Combine(root, "ripped")
        main.ToolStripBtnripfiles.PerformClick()
        ' Closing mid-rip asks; No keeps the program open (the test's own handler keeps it open anyway).
        Dim keepOpen As FormClosingEventHandler = Sub(s, e) e.Cancel = True
        AddHandler main.FormClosing, keepOpen
        Program.Messages.Clear()
        Program.MessageAnswer = DialogResult.No
        Try
            main.Close()
        Finally
            RemoveHandler main.FormClosing, keepOpen
        End Try
        ' Exactly one question is asked on closing: the mid-rip warning.
        Assert.Equal({CloseQuestion}, Program.Messages.ToArray())
        ' Yes confirms the stop. The answer is set back to OK afterwards, so later message boxes
        ' get the usual answer.
        Program.MessageAnswer = DialogResult.Yes
        main.ToolStripBtnstopripping.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        Assert.Contains("Are you sure you want to stop ripping ?", Program.Messages)
        Assert.True(Until(Function() main.lbpro1.Text = "Ripping Not Completed Successfully .... "), main.toolerror.Text)
        ' Stopping leaves no partly written file in the save folder.
        Assert.Empty(Directory.GetFiles(Path.Combine(root, "ripped")))
        Assert.True(main.ToolStripBtnripfiles.Enabled)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub FolderSelectedAgainListsEachFileOnce()
        ' An empty disc with no tracks. It is used only to create root and point the drive at it.
        NewDisc(0)
        ' The letters PC in a folder's path are part of its name.
        Dim files As String = Path.Combine(root, "PCsongs")
        Directory.CreateDirectory(Path.Combine(files, "more", "deeper"))
        File.WriteAllBytes(Path.Combine(files, "a.wav"), {1})
        File.WriteAllBytes(Path.Combine(files, "b.wav"), {2})
        File.WriteAllBytes(Path.Combine(files, "more", "c.wav"), {3})
        Dim main As MainForm = OpenPage(Function(m) m.tabburn)
        ' Child node keys are full paths, so each is reduced to its file name and the names are
        ' sorted, which makes the comparison independent of the order shown.
        Dim names As Func(Of TreeNode, String()) = Function(folder) folder.Nodes.Cast(Of TreeNode).Select(Function(n) Path.GetFileName(n.Name)).OrderBy(Function(t) t).ToArray()
        ' The burn page's tree: the folder collapsed, left and selected again.
        SelectFolder(main.treeburn, files)
        Dim node As TreeNode = main.treeburn.SelectedNode
        ' Collapsing the folder, selecting its parent and then the folder again must not add its
        ' files a second time.
        node.Collapse()
        main.treeburn.SelectedNode = node.Parent
        main.treeburn.SelectedNode = node
        Assert.Equal({"a.wav", "b.wav", "more"}, names(node))
        ' A subfolder expanded, collapsed and expanded again without being selected.
        Dim subfolder As TreeNode = node.Nodes(Path.Combine(files, "more"))
        subfolder.Expand()
        subfolder.Collapse()
        subfolder.Expand()
        Assert.Equal({"c.wav", "deeper"}, names(subfolder))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub BurnCopiesListOntoBlankDiscThenEjectAndErase()
        NewDisc(0)
        Dim disc As String = Path.Combine(root, "disc")
        Dim files As String = Path.Combine(root, "files")
        Directory.CreateDirectory(files)
        For Each name As String In {"a.txt", "b.txt", "c.txt"}
            ' Each file is 600,000 copies of its first letter, for 1,800,000 bytes in all.
            File.WriteAllText(Path.Combine(files, name), New String(name(0), 600000))
        Next
        Dim main As MainForm = OpenPage(Function(m) m.tabburn)
        main.ToolStripcmdburncd.SelectedItem = "E:\"
        ' An empty disc folder counts as a blank disc with 737,280,000 bytes free.
        Assert.Equal("Blank Disc inserted :  True", main.lbsizeblank.Text)
        Assert.Equal("Disc Free Space (bytes): 737280000", main.lbfreespace.Text)
        ' The file list is cleared first so files left from an earlier test do not count toward
        ' the total.
        main.ToolStripBtnclearfilelist.PerformClick()
        SelectFolder(main.treeburn, files)
        main.MoveToBurnViewToolStripMenuItem.PerformClick()
        Assert.Equal({"a.txt", "b.txt", "c.txt"}, ListNames(main.lstvwburn).OrderBy(Function(n) n).ToArray())
        ' \D? accepts any single thousands separator, or none, around the digits of 1,800,000.
        Assert.Matches("^Total Size : 1\D?800\D?000 B", main.lbfilesizes.Text)
        ' 1,800,000 / 737,280,000 is about 0.24 %, which is shown as 0 %.
        Assert.Equal("Disc space suffcient to burn files approx. 0 % used.", main.lbdiscspacewarning.Text)
        main.txtcdvolume.Text = "CHEM"
        main.ToolStripbtnburnselectedburn.PerformClick()
        Dim shown As New List(Of String)
        Assert.True(Until(Function()
                              ' Records each distinct status text once, in the order it appears.
                              If Not shown.Contains(main.lbstatusburn.Text) Then shown.Add(main.lbstatusburn.Text)
                              Return main.lbstatusburn.Text.StartsWith("Operation is now completed")
                          End Function), main.lbstatusburn.Text & main.toolerror.Text)
        ' The burn timer shows the progress rising in steps to 100 %.
        Dim steps() As Integer = shown.Where(Function(t) t.StartsWith("Burning Disc")).Select(Function(t) CInt(t.Split(" "c)(3))).ToArray()
        ' The percentages never go down, there are at least three distinct steps, and the last one
        ' is 100.
        Assert.Equal(steps.OrderBy(Function(n) n), steps)
        Assert.InRange(steps.Length, 3, 100)
        Assert.Equal(100, steps.Last())
        Assert.Equal("bbbbb", File.ReadAllText(Path.Combine(disc, "b.txt")).Substring(0, 5))
        Assert.Equal(3, Directory.GetFiles(disc).Length)
        ' The disc is ejected after burning, and the page shows it afresh: no longer blank.
        Assert.Equal("Blank Disc inserted :  False", main.lbsizeblank.Text)
        ' Each 600,000-byte file takes 600000 / 2048 = 292.97, rounded up to 293 sectors of 2048
        ' bytes. Three files use 1,800,192 bytes, leaving 735,479,808 free.
        Assert.Equal("Disc Free Space (bytes): " & (737280000 - 3 * 293 * 2048), main.lbfreespace.Text)
        Program.Messages.Clear()
        Program.MessageAnswer = DialogResult.Yes
        main.btnerasecd.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        ' Erasing asks once, and Yes empties the disc folder.
        Assert.Equal({"Are you sure you want to ERASE the CDRom disc ?"}, Program.Messages.ToArray())
        Assert.Empty(Directory.GetFileSystemEntries(disc))
        Assert.Equal("Erase Operation is now completed ..  ", main.lbstatusburn.Text)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub BurnLargerThanFreeSpaceWarnsAndFails()
        NewDisc(0)
        Dim files As String = Path.Combine(root, "big")
        Directory.CreateDirectory(files)
        ' 800 MB, as a sparse file, on a 703 MB disc.
        Using big As FileStream = File.Create(Path.Combine(files, "big.iso"))
            ' 800,000,000 bytes is more than the 737,280,000 bytes free on a blank disc.
            big.SetLength(800000000)
        End Using
        Dim main As MainForm = OpenPage(Function(m) m.tabburn)
        main.ToolStripcmdburncd.SelectedItem = "E:\"
        main.ToolStripBtnclearfilelist.PerformClick()
        SelectFolder(main.treeburn, files)
        main.MoveToBurnViewToolStripMenuItem.PerformClick()
        Assert.Equal("Disc space NOT suffcient to burn files.", main.lbdiscspacewarning.Text)
        main.ToolStripbtnburnselectedburn.PerformClick()
        Assert.StartsWith("Burn Failed due to", main.lbstatusburn.Text)
        ' The refused burn writes nothing to the disc.
        Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(root, "disc")))
        ' The list is cleared so the oversized file does not carry over into later burns.
        main.ToolStripBtnclearfilelist.PerformClick()
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
