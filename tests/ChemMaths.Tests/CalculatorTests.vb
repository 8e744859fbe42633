''' <summary>
''' Drives the calculator tab of the main window by clicking its keys, menu items and tree nodes, or
''' by setting the display text directly, then checks the display and the error strip after the
''' equals key. OpenCalc re-enters the tab so that its handler resets the calculator. Press clicks
''' keys in order and reads the display back. Dispose returns the window to the units tab. A test
''' that turns on Inv or Hype, or changes the angle mode, switches them back and clears the display
''' before it ends.
''' </summary>
Public Class CalculatorTests
    Implements IDisposable

    ''' <summary>Each test ends back on the start tab, as the program starts.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim main As MainForm = Program.Start()
        ' Selecting the units tab and then pumping pending messages lets the tab-change handlers
        ' finish before the next test opens a tab.
        main.tabmain.SelectedTab = main.Tabunits
        Application.DoEvents()
    End Sub

    ''' <summary>Opens the Calculator tab afresh (its tab handler runs) and returns the main window.</summary>
    Private Shared Function OpenCalc() As MainForm
        Dim main As MainForm = Program.Start()
        ' Units is selected first so that the switch to the calculator tab is always a real
        ' change. Selecting a tab that is already selected raises no change event, so the reset
        ' would not run.
        main.tabmain.SelectedTab = main.Tabunits
        main.tabmain.SelectedTab = main.tabcalc
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Clicks each key in the given order through PerformClick, so each key's own handler builds
    ''' the display, then returns the display text after the last key. With no keys it only reads
    ''' the display.
    ''' </summary>
    Private Shared Function Press(ByVal main As MainForm, ParamArray keys() As Button) As String
        For Each k As Button In keys
            k.PerformClick()
        Next
        Return main.richcalcdisplay.Text
    End Function

    <Fact>
    Public Sub KeypadEvaluatesWithEveryKey()
        Dim m As MainForm = OpenCalc()
        ' Button26 starts each run by emptying the display, as the later paste check relies on.
        ' Then 12, Button29, 3 and = give 36, so Button29 multiplies, which matches the copied
        ' text 12*3 further down.
        Assert.Equal("36", Press(m, m.Button26, m._Number_1, m._Number_2, m.Button29, m._Number_3, m.calc_Operator_4))
        ' (2+3) y^x 2
        Assert.Equal("25", Press(m, m.Button26, m.Button19, m._Number_2, m.Button27, m._Number_3, m.Button18, m.Button16, m._Number_2, m.calc_Operator_4))
        ' 9 Sqrt - 8 / 4 + 7 Sqr = 3 - 2 + 49
        Assert.Equal("50", Press(m, m.Button26, m._Number_9, m.Button14, m.Button28, m._Number_8, m.Button30, m._Number_4, m.Button27, m._Number_7, m.Button15, m.calc_Operator_4))
        ' 5.6 10^x 0 + 5 = 10.6
        Assert.Equal("10.6", Press(m, m.Button26, m._Number_5, m.Decimal_Renamed, m._Number_6, m.Button13, m._Number_0, m.Button27, m._Number_5, m.calc_Operator_4))
        ' The pi key enters pi rounded to eleven decimals.
        Assert.Equal("3.14159265359", Press(m, m.Button26, m.ccpi))
        Assert.Equal("", Press(m, m.CancelEntry))
    End Sub

    ''' <summary>
    ''' Each case types an expression into the display and presses =. A bad expression stays on the
    ''' display unchanged and its message goes to the error strip; a good one leaves the strip
    ''' empty. 2(3) shows that a bracket right after a number multiplies. -3^2 = -9 shows that the
    ''' power is taken before the leading minus.
    ''' </summary>
    <Theory>
    <InlineData("1+2*3", "7", "")>
    <InlineData("2*(3+4)", "14", "")>
    <InlineData("2(3)", "6", "")>
    <InlineData("-3^2", "-9", "")>
    <InlineData("1.5E3", "1500", "")>
    <InlineData("(2+3", "(2+3", "Missing parenthesis ')' .")>
    <InlineData("2+3)", "2+3)", "Missing parenthesis '(' .")>
    <InlineData("1.5.2", "1.5.2", "Invalid decimal point existing.")>
    <InlineData("1+", "1+", "A number must exist after the operation( + ).")>
    <InlineData("2#3", "2#3", "Invalid input has been entered( # ).")>
    Public Sub EvaluatesTypedExpressionsByItsRules(ByVal typed As String, ByVal shown As String, ByVal errorText As String)
        Dim m As MainForm = OpenCalc()
        ' Emptied first so that a message left by an earlier case cannot pass for this one's. The
        ' Trim below ignores spaces around the message.
        m.toolerror.Text = ""
        m.richcalcdisplay.Text = typed
        Assert.Equal(shown, Press(m, m.calc_Operator_4))
        Assert.Equal(errorText, m.toolerror.Text.Trim())
    End Sub

    <Fact>
    Public Sub FunctionsFollowModeInvAndHype()
        ' Opening the tab resets the calculator: Hype left on is off again. Degrees: sin 30 = 0.5.
        OpenCalc().Button22.PerformClick()
        Dim m As MainForm = OpenCalc()
        m.richcalcdisplay.Text = ""
        ' The sine key opens the function, and 3, 0 and the closing-bracket key Button18 complete
        ' Sin(30). In degrees that is 0.5, compared to 9 decimal places.
        Assert.Equal(0.5, CDbl(Press(m, m.btnsinx, m._Number_3, m._Number_0, m.Button18, m.calc_Operator_4)), 9)
        ' A minus before the function negates it: -sin 30, 2*-sin 30.
        m.richcalcdisplay.Text = "-Sin(30)"
        Assert.Equal(-0.5, CDbl(Press(m, m.calc_Operator_4)), 9)
        m.richcalcdisplay.Text = "2*-Sin(30)"
        Assert.Equal(-1.0, CDbl(Press(m, m.calc_Operator_4)), 9)
        ' Inv gives asin 0.5 = 30.
        m.richcalcdisplay.Text = "Sin(0.5)"
        ' Pressing Inv turns sine into its inverse for the next =, so asin 0.5 gives 30 degrees.
        Assert.Equal(30.0, CDbl(Press(m, m.btninv, m.calc_Operator_4)), 6)
        ' Still Inv: acos 1 = 0.
        m.richcalcdisplay.Text = "Cos(1)"
        Assert.Equal(0.0, CDbl(Press(m, m.calc_Operator_4)), 9)
        ' Pressing Inv again switches it off, so tan 45 in degrees gives 1.
        Assert.Equal(1.0, CDbl(Press(m, m.btninv, m.Button26, m.btntanx, m._Number_4, m._Number_5, m.Button18, m.calc_Operator_4)), 9)
        ' Mode switches to radians: cos 0 = 1, 2*cos 3 = 2 cos(3 rad).
        m.Button23.PerformClick()
        Assert.Equal(2 * Math.Cos(3), CDbl(Press(m, m.Button26, m._Number_2, m.Button29, m.btncosx, m._Number_3, m.Button18, m.calc_Operator_4)), 9)
        ' Hype: sinh 1.
        m.Button22.PerformClick()
        ' Replace turns a display written as mantissa*10^exponent into the E form that CDbl can
        ' parse.
        Assert.Equal(Math.Sinh(1), CDbl(Press(m, m.btnsinx, m._Number_1, m.Button18, m.calc_Operator_4).Replace("*10^", "E")), 9)
        ' Hype and the angle mode are switched back and the display is cleared, so later tests
        ' start in degrees without Hype.
        m.Button22.PerformClick()
        m.Button23.PerformClick()
        Press(m, m.Button26)
    End Sub

    <Fact>
    Public Sub ConstantsAndMenusInsertTheirValues()
        Dim m As MainForm = OpenCalc()
        ' The Rydberg key writes its value in spaced a * 10 ^ b form and names the constant in
        ' Label108. Pressing = then evaluates it to 10973731.534.
        Assert.Equal("1.0973731534 * 10 ^ 7", Press(m, m.Button26, m.rybergcon))
        Assert.Equal("Rydberg constant (m^-1)", m.Label108.Text)
        Assert.Equal("10973731.534", Press(m, m.calc_Operator_4))
        ' Menus: 2 x Rydberg = ; then 9 - 4 from the Numbers and Operations menus.
        Press(m, m.Button26, m._Number_2)
        m.XToolStripMenuItem.PerformClick()
        m.RydbergConstantToolStripMenuItem.PerformClick()
        ' 2 × 10973731.534 = 21947463.068, so the menu's times item and constant item together
        ' build 2 times the constant.
        Assert.Equal("21947463.068", Press(m, m.calc_Operator_4))
        Press(m, m.Button26)
        For Each item As ToolStripMenuItem In {m.ToolStripMenuItem37, m.ToolStripMenuItem40, m.ToolStripMenuItem30, m.ToolStripMenuItem42}
            item.PerformClick()
        Next
        ' The four items leave 5 on the display without the = key being pressed.
        Assert.Equal("5", m.richcalcdisplay.Text)
        m.FaradayConstantToolStripMenuItem.PerformClick()
        Assert.Equal("Faraday constant (C/mol)", m.Label108.Text)
        Press(m, m.Button26)
    End Sub

    <Fact>
    Public Sub CopiesAndPastesTheDisplay()
        Dim m As MainForm = OpenCalc()
        Press(m, m.Button26, m._Number_1, m._Number_2, m.Button29, m._Number_3)
        m.ToolStripBtncopycalc.PerformClick()
        ' Copying puts the display text on the clipboard unchanged and reports it in the error
        ' strip.
        Assert.Equal("Data copied to clipboard", m.toolerror.Text)
        Assert.Equal("12*3", Clipboard.GetText())
        ' Paste from the side tree's Calculator options appends at the end.
        Press(m, m.Button26, m._Number_2, m.Button27)
        m.treeView1.SelectedNode = m.treeView1.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Paste from Clipboard")
        ' The pasted 12*3 lands after 2+, giving 2 + 36 = 38.
        Assert.Equal("38", Press(m, m.calc_Operator_4))
        m.ToolStripBtnpastecalc.PerformClick()
        ' The toolbar paste appends the clipboard text after the result 38.
        Assert.Equal("3812*3", m.richcalcdisplay.Text)
        Press(m, m.Button26)
    End Sub
End Class
