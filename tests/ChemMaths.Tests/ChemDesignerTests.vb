Public Class ChemDesignerTests
    Private Shared Sub Press(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Private Shared Function Drawing(ByVal main As MainForm) As String()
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
        Assert.Equal(2, arrchemdesitem.Count)
        Assert.Equal(1, arrlabelchemdesitems.Count)
        Assert.Equal(1, arrchemdesgcitem.Count)
        Dim drawn() As String = Drawing(main)
        Dim lines As New List(Of String)(arrchemdesgcitem.Cast(Of String))

        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "chemdes" & Guid.NewGuid().ToString("N") & ".des")
        Program.AnswerFile(file)
        main.SaveToolStripMenuItem.PerformClick()
        Assert.True(IO.File.Exists(file))

        ' New asks whether to save first; No clears the drawing.
        Program.Messages.Clear()
        Program.MessageAnswer = DialogResult.No
        main.ToolStripButton2chemnew.PerformClick()
        Program.MessageAnswer = DialogResult.OK
        Assert.Contains("Save current file ? ", Program.Messages)
        Assert.Empty(Drawing(main))
        Assert.Empty(arrchemdesgcitem)

        Program.AnswerFile(file)
        main.ToolStripButton3chemopen.PerformClick()
        Assert.Equal(drawn, Drawing(main))
        Assert.Equal(lines, arrchemdesgcitem.Cast(Of String).ToList())
        clearchemdesign()
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
