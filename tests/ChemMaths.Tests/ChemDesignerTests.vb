''' <summary>
''' Builds drawings on the chemical designer tab by menu clicks and mouse presses sent by
''' reflection, then checks both the controls on the tab and the shared lists arrchemdesitem,
''' arrlabelchemdesitems and arrchemdesgcitem. Save, New and Open are driven with the file name
''' queued through Program.AnswerFile and the message answer set through Program.MessageAnswer
''' before the click that needs them. Drawing turns the items and labels on the tab into a sorted
''' snapshot, so a drawing can be compared before saving and after reopening. The lists outlive each
''' test, so clearchemdesign is called to empty them and the tab is left for the units tab.
''' </summary>
Public Class ChemDesignerTests
    Private Shared Sub Press(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        ' OnMouseDown is protected, so it is called through reflection. This raises one
        ' left-button press at (x, y) without a real mouse.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Private Shared Function Drawing(ByVal main As MainForm) As String()
        ' Lists each control on the tab whose name is in the item or label list as
        ' Type:Name@Left,Top. The result is sorted, so two drawings match whatever order their
        ' controls were created in.
        Return main.tabchemdesigner.Controls.Cast(Of Control).Where(Function(c) arrchemdesitem.Contains(c.Name) OrElse arrlabelchemdesitems.Contains(c.Name)) _
            .Select(Function(c) c.GetType().Name & ":" & c.Name & "@" & c.Left & "," & c.Top).OrderBy(Function(t) t).ToArray()
    End Function

    <Fact>
    Public Sub DrawingIsMadeSavedNewedAndOpenedAgain()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabchemdesigner
        main.StructuresToolStripMenuItem.PerformClick()
        main.StructuresToolStripMenuItem.DropDownItems(0).PerformClick()
        main.StructuresToolStripMenuItem.DropDownItems(2).PerformClick()
        main.TextToolStripMenuItem1.PerformClick()
        main.LineToolStripMenuItem1.PerformClick()
        Press(main.tabchemdesigner, 20, 30)
        Press(main.tabchemdesigner, 220, 130)
        ' Items, labels and line entries are kept in separate lists, and each list is counted on
        ' its own.
        Assert.Equal(2, arrchemdesitem.Count)
        Assert.Equal(1, arrlabelchemdesitems.Count)
        Assert.Equal(1, arrchemdesgcitem.Count)
        Dim drawn() As String = Drawing(main)
        ' The line entries are copied now, because New empties the list that holds them.
        Dim lines As New List(Of String)(arrchemdesgcitem.Cast(Of String))

        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "chemdes" & Guid.NewGuid().ToString("N") & ".des")
        Program.AnswerFile(file)
        main.SaveToolStripMenuItem.PerformClick()
        Assert.True(IO.File.Exists(file))

        ' New asks whether to save first; No clears the drawing.
        Program.Messages.Clear()
        ' No declines saving before New, and the answer is then set back to OK.
        Program.MessageAnswer = DialogResult.No
        main.ToolStripButton2chemnew.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        Assert.Contains("Save current file ? ", Program.Messages)
        Assert.Empty(Drawing(main))
        Assert.Empty(arrchemdesgcitem)

        Program.AnswerFile(file)
        main.ToolStripButton3chemopen.PerformClick()
        ' Reopening restores the same controls at the same positions, and the same line entries in
        ' the same order.
        Assert.Equal(drawn, Drawing(main))
        Assert.Equal(lines, arrchemdesgcitem.Cast(Of String).ToList())
        ' Empties the shared lists and the tab so the next test starts with a blank drawing.
        clearchemdesign()
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
    <Fact>
    Public Sub ClearScreenEmptiesTheDrawing()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabchemdesigner
        Dim controls As Integer = main.tabchemdesigner.Controls.Count
        main.StructuresToolStripMenuItem.PerformClick()
        main.StructuresToolStripMenuItem.DropDownItems(0).PerformClick()
        main.LineToolStripMenuItem1.PerformClick()
        Press(main.tabchemdesigner, 20, 30)
        Press(main.tabchemdesigner, 220, 130)
        ' Only the structure adds a control to the tab; the line adds an entry to arrchemdesgcitem
        ' instead.
        Assert.Equal(controls + 1, main.tabchemdesigner.Controls.Count)
        Assert.Equal(1, arrchemdesgcitem.Count)
        main.ClearScreenToolStripMenuItems1.PerformClick()
        Assert.Equal(controls, main.tabchemdesigner.Controls.Count)
        Assert.Empty(arrchemdesitem)
        Assert.Empty(arrchemdesgcitem)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub AddImagePlacesThePickedPictureAndListsIt()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabchemdesigner
        clearchemdesign()
        Dim list As String = IO.Path.Combine(Application.StartupPath, "menu", "chemdeuserimage.txt")
        ' Adding an image changes this list file, so its text is kept and written back in Finally.
        Dim kept As String = IO.File.ReadAllText(list)
        Dim pic As String = IO.Path.Combine(Application.StartupPath, "image", "benzene.gif")
        Try
            ' Insert Item > Image > Add Image
            GraphTests.Hover(main.ImageToolStripMenuItem)
            Program.AnswerFile(pic)
            main.ImageToolStripMenuItem.DropDownItems(0).PerformClick()
            ' The picture is placed as a PictureBox named after the file plus _1, and it loads the
            ' picked path.
            Assert.Equal(pic, CType(main.tabchemdesigner.Controls("benzene.gif_1"), PictureBox).ImageLocation)
            ' After adding, the picture's name appears as a menu item after Add Image.
            Assert.Equal({"Add Image", "benzene.gif"}, main.ImageToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray())
        Finally
            IO.File.WriteAllText(list, kept)
            clearchemdesign()
            main.tabmain.SelectedTab = main.Tabunits
        End Try
    End Sub

    <Fact>
    Public Sub OpenReadsItemsGraphicsAndTextAndSkipsTheRest()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabchemdesigner
        clearchemdesign()
        Dim pic As String = IO.Path.Combine(Application.StartupPath, "image", "benzene.gif")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "chemdes" & Guid.NewGuid().ToString("N") & ".des")
        ' Fields are separated by |^|. Lines that start with none of Item:, Graphics: or Text: are
        ' skipped. For an item, the four numbers are top, left, height and width: 10, 20, 30, 40
        ' give Rectangle(20, 10, 40, 30).
        IO.File.WriteAllLines(file, {
            "Item:|^|a_1^" & pic & "|^|a_1|^|" & pic & "|^|10|^|20|^|30|^|40",
            "abc",
            "Item:|^|b_2^" & pic & "|^|b_2|^|" & pic & "|^|50|^|60",
            "Graphics:|^|line|^|Black|^|0|^|1|^|1|^|2|^|3|^|4",
            "Other:|^|ignored",
            "Text:|^|label_0|^|hello|^|Arial, 9pt|^|70|^|80|^|-16777216|^|20|^|60"})
        Program.AnswerFile(file)
        main.ToolStripButton3chemopen.PerformClick()
        Dim first As Control = main.tabchemdesigner.Controls("a_1"), second As Control = main.tabchemdesigner.Controls("b_2")
        Assert.Equal(New Rectangle(20, 10, 40, 30), first.Bounds)
        ' A line without size fields keeps the size read before it.
        Assert.Equal(New Rectangle(60, 50, 40, 30), second.Bounds)
        ' A Graphics line is stored as the text after its prefix, unchanged.
        Assert.Equal({"line|^|Black|^|0|^|1|^|1|^|2|^|3|^|4"}, arrchemdesgcitem.Cast(Of String).ToArray())
        Dim text As Control = main.tabchemdesigner.Controls("label_0")
        Assert.Equal("hello", text.Text)
        ' For text the first number is the top and the second the left, so 70 and 80 give
        ' Point(80, 70).
        Assert.Equal(New Point(80, 70), text.Location)
        clearchemdesign()
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
