''' <summary>
''' Checks the program's start-up screen, its registration refusal, its layout under resizing and
''' its quit command, all through the main window that Program.Start returns. Each test works the
''' form by setting properties or calling PerformClick. It then checks form state, the strings in
''' Program.FirstScreen, or the message texts gathered in Program.Messages.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsMainWindowWithUnitConversions()
        Program.Start()
        Dim first() As String = Program.FirstScreen
        Assert.Equal({"ChemMaths V11.0 - Unregistered", "Tabunits", "Unit Conversions", "Convert Unit"}, first.Take(4).ToArray())
        Assert.True(CInt(first(4)) >= 2)
        Assert.StartsWith("METHOD of USE", first(5))
    End Sub

    <Fact>
    Public Sub UnlockRefusesAnyNumber()
        Dim main As MainForm = Program.Start()
        Program.Messages.Clear()
        ' The handler types a number and presses the button, then closes the form itself if it is
        ' still showing after the attempt, so no password form is left open.
        Program.Answer("frmpass", Sub(f)
                                      Dim pass As frmpass = CType(f, frmpass)
                                      pass.txtpass.Text = "1234-5678-9012"
                                      pass.btnpass.PerformClick()
                                      If pass.Visible Then pass.Close()
                                  End Sub)
        ' The click comes after Messages is cleared and the handler is registered, so any failure
        ' text found below can only come from this one attempt.
        main.ToolStripMenuItem20.PerformClick()
        Assert.Contains(Program.Messages, Function(m) m.Contains("Registration Number failed"))
        Assert.EndsWith("- Unregistered", main.Text)
    End Sub

    <Fact>
    Public Sub ContentFillsTheWindowBelowTheMenuAfterStartAndResize()
        Dim main As MainForm = Program.Start()
        Dim started As Size = main.Size
        Dim fills = Sub()
                        Dim split As Rectangle = main.SplitContainermain.Bounds
                        Assert.InRange(split.Top, main.MenuStrip1.Bottom, main.MenuStrip1.Bottom + 5)
                        ' The split container must start at the left edge, span the full client
                        ' width and reach the client bottom. For example, if the menu ended at 24
                        ' and the client area were 900 high, Top would lie in 24..29 and Height
                        ' would be 900 minus Top.
                        Assert.Equal(New Rectangle(0, split.Top, main.ClientSize.Width, main.ClientSize.Height - split.Top), split)
                    End Sub
        fills()
        ' The sizes widen, shorten, narrow and enlarge the window in turn. DoEvents lets pending
        ' layout messages run before each check, and the starting size is put back at the end for
        ' later tests.
        For Each size As Size In {New Size(1200, 900), New Size(1200, 450), New Size(900, 600), New Size(1500, 1000)}
            main.Size = size
            Application.DoEvents()
            fills()
        Next
        main.Size = started
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub QuitProgramClosesTheWindow()
        Dim main As MainForm = Program.Start()
        Dim closing As Boolean = False
        ' Once the program lets it close, the window is kept for the other tests.
        Dim keep As FormClosingEventHandler = Sub(s, e)
                                                  ' Handlers run in the order they were added, so the
                                                  ' program's own closing handlers have already run by
                                                  ' now. If e.Cancel is still False, they let the
                                                  ' close go ahead, and only then does this handler
                                                  ' cancel it.
                                                  closing = Not e.Cancel
                                                  e.Cancel = True
                                              End Sub
        AddHandler main.FormClosing, keep
        main.QuitProgramToolStripMenuItem.PerformClick()
        RemoveHandler main.FormClosing, keep
        Assert.True(closing)
    End Sub
End Class
