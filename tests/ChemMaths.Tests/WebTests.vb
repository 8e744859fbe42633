Imports System.IO

Public Class WebTests
    ''' <summary>
    ''' The On... event methods are protected instance members, so they are reached by reflection
    ''' with these flags.
    ''' </summary>
    Private Const flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>Runs the message loop a while, as a page load completes on it.</summary>
    Private Shared Sub Settle()
        ' Twenty passes of DoEvents with a 5 ms sleep give about 100 ms plus message time. A
        ' navigation that takes longer leaves Url unchanged and fails the following check.
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    ''' <summary>A local page with this text, as a file path.</summary>
    Private Shared Function Page(ByVal html As String) As String
        ' A GUID in the name keeps each page distinct from pages of other tests and earlier runs.
        ' The files are left in the temp folder.
        Dim file As String = Path.Combine(Path.GetTempPath(), "chemweb_" & Guid.NewGuid().ToString("N") & ".html")
        IO.File.WriteAllText(file, html)
        Return file
    End Function

    ''' <summary>Types the address into the address box and presses Enter.</summary>
    Private Shared Sub Enter(ByVal main As MainForm, ByVal address As String)
        main.menuwebsearch.Text = address
        ' The parameter type is given so that the KeyEventArgs overload is chosen. Invoking it
        ' raises KeyDown as a real Enter key would.
        GetType(ToolStripControlHost).GetMethod("OnKeyDown", flags, Nothing, {GetType(KeyEventArgs)}, Nothing).Invoke(main.menuwebsearch, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub AddressBoxAndButtonsDriveTheBrowser()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabWebPage
        ' Two distinct pages give Back and Forward a two-entry history to move between.
        Dim one As String = Page("<p>one</p>"), two As String = Page("<p>two</p>")
        Enter(main, one)
        Settle()
        Assert.Equal(New Uri(one), main.WebBrowser1.Url)
        main.menuwebsearch.Text = two
        main.menuwebgo.PerformClick()
        Settle()
        Assert.Equal(New Uri(two), main.WebBrowser1.Url)
        ' This item acts as Back: afterwards the browser shows the first page again.
        main.ToolStripMenuItem10.PerformClick()
        Settle()
        Assert.Equal(New Uri(one), main.WebBrowser1.Url)
        main.webmenugoforward.PerformClick()
        Settle()
        Assert.Equal(New Uri(two), main.WebBrowser1.Url)
        Assert.Equal("Done", main.mnuencrptstatus.Text)
        ' Refresh reads the page again.
        File.WriteAllText(two, "<p>two again</p>")
        main.menuwebrefresh.PerformClick()
        ' No Settle runs before this check, so the new text must already be in DocumentText when
        ' the click returns.
        Assert.Equal("<p>two again</p>", main.WebBrowser1.DocumentText)
        ' Stop before the load completes keeps the page shown.
        Enter(main, one)
        ' Stop is clicked before any message loop runs, so the load of the first page never
        ' completes and Url stays on the second.
        main.menuwebstop.PerformClick()
        Settle()
        Assert.Equal(New Uri(two), main.WebBrowser1.Url)
        main.ToolStripMenuhome.PerformClick()
        Settle()
        Assert.Equal(New Uri(strhome), main.WebBrowser1.Url)
        ' A new tab holds its own browser; a click on its " x" closes it.
        Dim count As Integer = main.tabmain.TabCount
        main.WebPageToolStripMenuItem.PerformClick()
        Settle()
        Dim tab As TabPage = main.tabmain.SelectedTab
        Assert.EndsWith(" x", tab.Text)
        ' The tab's browser is found by the name "WebBrowser1" plus the tab's TabIndex. It is held
        ' as Object, so Url and IsDisposed are resolved at run time.
        Dim browser As Object = tab.Controls("WebBrowser1" & tab.TabIndex)
        Assert.Equal(New Uri(strhome), browser.Url)
        main.menuwebsearch.Text = one
        ' Go sends the address only to the selected tab's browser, and the first browser keeps the
        ' home page.
        main.menuwebgo.PerformClick()
        Settle()
        Assert.Equal(New Uri(one), browser.Url)
        Assert.Equal(New Uri(strhome), main.WebBrowser1.Url)
        Dim r As Rectangle = main.tabmain.GetTabRect(main.tabmain.SelectedIndex)
        ' The mouse-up lands 3 pixels inside the tab's right edge at mid-height, where the " x"
        ' ends. For a tab spanning x 300 to 380, the click is at 377.
        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(main.tabmain, {New MouseEventArgs(MouseButtons.Left, 1, r.Right - 3, r.Top + r.Height \ 2, 0)})
        Assert.Equal(count, main.tabmain.TabCount)
        Assert.True(browser.IsDisposed)
        Assert.True(tab.IsDisposed)
        ' Each test ends on the units tab, so the next one starts from the same tab.
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
    <Fact>
    Public Sub PageMenuShowsSourceCopiesSavesAndOpensInNewTab()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabWebPage
        Dim one As String = Page("<html><body>Benzene</body></html>")
        Enter(main, one)
        Settle()
        main.ViewSourceToolStripMenuItem.PerformClick()
        ' Single fails if no viewer or more than one is open, which is why every test closes the
        ' viewer it opened.
        Dim source As frmviewsource = Application.OpenForms.OfType(Of frmviewsource)().Single()
        Assert.Equal("<html><body>Benzene</body></html>", source.txtrichbox.Text)
        source.Close()
        main.mnucopyweb.PerformClick()
        Assert.Equal("<html><body>Benzene</body></html>", Clipboard.GetText())
        Dim saved As String = Path.Combine(Path.GetTempPath(), "chemweb_saved.txt")
        File.Delete(saved)
        ' The save is expected to write to the path given to AnswerFile, which was deleted just
        ' above.
        Program.AnswerFile(saved)
        main.SaveAsToolStripMenuItem.PerformClick()
        Assert.Equal("<html><body>Benzene</body></html>", File.ReadAllText(saved))
        ' Getting the page again reads it anew.
        File.WriteAllText(one, "<p>Toluene</p>")
        main.mnuRegainPageAgain.PerformClick()
        Assert.Equal("<p>Toluene</p>", main.WebBrowser1.DocumentText)
        main.OpenInNewTabToolStripMenuItem.PerformClick()
        Settle()
        Dim tab As TabPage = main.tabmain.SelectedTab
        Dim browser As Object = tab.Controls("WebBrowser1" & tab.TabIndex)
        Assert.Equal(New Uri(one), browser.Url)
        ' The extra tab is removed directly rather than through its close mark, so disposal is not
        ' checked here.
        main.tabmain.TabPages.Remove(tab)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub ViewSourceFindMarksEachMatch()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.TabWebPage
        Enter(main, Page("<p>Benzene, toluene</p>"))
        Settle()
        main.ViewSourceToolStripMenuItem.PerformClick()
        Dim source As frmviewsource = Application.OpenForms.OfType(Of frmviewsource)().Single()
        source.ToolStripTxtfind.Text = "ene"
        ' The key goes to the TextBox inside the ToolStripTextBox, whose KeyDown starts the
        ' search.
        GetType(Control).GetMethod("OnKeyDown", flags).Invoke(source.ToolStripTxtfind.TextBox, {New KeyEventArgs(Keys.Enter)})
        Dim red As New List(Of Integer)
        ' Each character is selected in turn and its colour read. In "<p>Benzene, toluene</p>",
        ' "ene" starts at 7 (after "<p>Benz") and at 16 (after "<p>Benzene, tolu"), so indices 7-9
        ' and 16-18 are red.
        For i As Integer = 0 To source.txtrichbox.TextLength - 1
            source.txtrichbox.Select(i, 1)
            If source.txtrichbox.SelectionColor = Color.Red Then red.Add(i)
        Next
        Assert.Equal({7, 8, 9, 16, 17, 18}, red)
        source.Close()
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub FavouriteIsAddedRenamedSavedReadAgainAndExported()
        Dim main As MainForm = Program.Start()
        Dim treefile As String = Path.Combine(Application.StartupPath, "avfiles", "webtreeuser.txt")
        ' The favourites file is read first and written back in Finally, so nothing the test adds
        ' or renames outlives it.
        Dim kept As String = File.ReadAllText(treefile)
        Try
            main.tabmain.SelectedTab = main.TabWebPage
            Dim one As String = Page("<p>one</p>")
            Enter(main, one)
            Settle()
            Dim tree As TreeView = main.Treewebview
            tree.SelectedNode = tree.Nodes(0)
            ' With the root selected, the current page's address is added as the root's last
            ' child.
            main.AddCurrentWebPageToolStripMenuItem.PerformClick()
            Dim url As String = New Uri(one).ToString()
            Assert.Equal(url, tree.Nodes(0).LastNode.Text)
            ' Renamed by editing its label.
            tree.Focus()
            tree.Nodes(0).BeginEdit()
            ' BeginEdit places an editing TextBox inside the tree. EndEdit(False) commits what is
            ' typed there, which must both rename the node and rewrite the file.
            tree.Controls.OfType(Of TextBox)().Single().Text = "Pages"
            tree.Nodes(0).EndEdit(False)
            Assert.Equal("Pages", tree.Nodes(0).Text)
            ' Carriage returns are dropped so the header line matches whether the file ends its
            ' lines with CR LF or with LF alone.
            Assert.Contains("Header:Pages" & vbLf, File.ReadAllText(treefile).Replace(vbCr, ""))
            Assert.Contains("Cname:" & url & "ctextnode:" & url, File.ReadAllText(treefile))
            ' Read again when the program starts anew.
            tree.Nodes.Clear()
            main.tabmain.SelectedTab = main.Tabunits
            main.tabmain.SelectedTab = main.TabWebPage
            Assert.Equal("Pages", tree.Nodes(0).Text)
            Assert.Equal(url, tree.Nodes(0).LastNode.Text)
            ' Exported as an Internet shortcut.
            Dim folder As String = Path.Combine(Path.GetTempPath(), "chemweb_favs")
            Directory.CreateDirectory(folder)
            ' one.url is deleted first, so the lines read below can only come from this export.
            File.Delete(Path.Combine(folder, "one.url"))
            Program.Answer("frmiedialogfavs", Sub(f)
                                                  Dim dialog As frmiedialogfavs = CType(f, frmiedialogfavs)
                                                  dialog.txtfavname.Text = "one"
                                                  dialog.txtfavfolder.Text = folder
                                                  dialog.btnsave.PerformClick()
                                              End Sub, True)
            tree.SelectedNode = tree.Nodes(0).LastNode
            main.ToolStripMenuItemWritetoiefavs.PerformClick()
            ' The shortcut must hold exactly the section header and the URL line.
            Assert.Equal({"[InternetShortcut]", "URL=" & url}, File.ReadAllLines(Path.Combine(folder, "one.url")))
        Finally
            File.WriteAllText(treefile, kept)
            main.Treewebview.Nodes.Clear()
            main.tabmain.SelectedTab = main.Tabunits
        End Try
    End Sub

    <Fact>
    Public Sub FavouritesTreeAddsSubNodesOpensAndDeletes()
        Dim main As MainForm = Program.Start()
        Dim treefile As String = Path.Combine(Application.StartupPath, "avfiles", "webtreeuser.txt")
        Dim kept As String = File.ReadAllText(treefile)
        ' iwebdbclk is saved here and restored in Finally, because the test sets it to 0 and then
        ' 1.
        Dim webclick As Integer = iwebdbclk
        Try
            main.tabmain.SelectedTab = main.TabWebPage
            Dim tree As TreeView = main.Treewebview
            Dim root As TreeNode = tree.Nodes(0)
            tree.SelectedNode = root
            main.AddSubNodeToolStripMenuItem.PerformClick()
            Dim child As TreeNode = root.LastNode
            Assert.Equal("New Sub Node", child.Text)
            Assert.Contains("ctextnode:New Sub Node", File.ReadAllText(treefile))
            ' Only one level of sub nodes.
            tree.SelectedNode = child
            main.AddSubNodeToolStripMenuItem.PerformClick()
            ' A second level is refused: the child gets no nodes and the error text appears in
            ' toolerror.
            Assert.Equal(0, child.Nodes.Count)
            Assert.Equal("Only 1 Sub level can exist !", main.toolerror.Text)
            ' A double-click opens the favourite only when the option is set.
            Dim one As String = Page("<p>one</p>")
            ' The double-click is sent to the whole tree and acts on its selected node, which is
            ' still the child now holding the page path.
            child.Text = one
            iwebdbclk = 0
            GetType(Control).GetMethod("OnDoubleClick", flags).Invoke(tree, {EventArgs.Empty})
            Settle()
            Assert.NotEqual(New Uri(one), main.WebBrowser1.Url)
            iwebdbclk = 1
            GetType(Control).GetMethod("OnDoubleClick", flags).Invoke(tree, {EventArgs.Empty})
            Settle()
            Assert.Equal(New Uri(one), main.WebBrowser1.Url)
            ' Delete asks first: No keeps the node, Yes removes it from the tree and the file.
            Program.MessageAnswer = DialogResult.No
            main.DeleteToolStripMenuItem.PerformClick()
            ' With the answer No the node stays attached to the root. With Yes, below, its Parent
            ' becomes Nothing.
            Assert.Same(root, child.Parent)
            Program.MessageAnswer = DialogResult.Yes
            main.DeleteToolStripMenuItem.PerformClick()
            Assert.Null(child.Parent)
            Assert.DoesNotContain("ctextnode:New Sub Node", File.ReadAllText(treefile))
        Finally
            Program.MessageAnswer = DialogResult.OK
            iwebdbclk = webclick
            File.WriteAllText(treefile, kept)
            main.Treewebview.Nodes.Clear()
            main.tabmain.SelectedTab = main.Tabunits
        End Try
    End Sub

    <Fact>
    Public Sub HelpAndVendorItemsOpenPagesAndSymbols()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabunits
        ' Both items switch to the web tab and load fixed remote addresses, so the checks after
        ' Settle depend on those navigations having started.
        main.ToolStripMenuItem12.PerformClick()
        Settle()
        Assert.Same(main.TabWebPage, main.tabmain.SelectedTab)
        Assert.Equal(New Uri("https://www.engsoft.example/helponline.aspx"), main.WebBrowser1.Url)
        main.ToolStripMenuItem19.PerformClick()
        Settle()
        Assert.Equal(New Uri("https://www.engsoft.example/purpage.aspx"), main.WebBrowser1.Url)
        ' The symbols help opens as its own form, found through OpenForms and closed so later
        ' Single lookups still find exactly one.
        main.SymbolsUsedToolStripMenuItem.PerformClick()
        Dim help As frmDisplayhelp = Application.OpenForms.OfType(Of frmDisplayhelp)().Single()
        Assert.Contains("gas constant", help.rchSymboltxt.Text)
        help.Close()
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
