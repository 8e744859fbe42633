''' <summary>
''' The worked calculators under Equations > Chemical Equations and the force diagrams.
''' </summary>
Public Class ChemicalEquationTests
    ''' <summary>Opens the Equations tab and chooses the leaf at (category, position).</summary>
    Private Shared Function Choose(ByVal category As Integer, ByVal leaf As Integer) As MainForm
        Dim main As MainForm = Program.Start()
        strunit_set = "0.0000"
        main.tabmain.SelectedTab = main.Tabequations
        main.treeView1.SelectedNode = main.treeView1.Nodes(category).Nodes(leaf)
        Return main
    End Function

    ''' <summary>Types the keys at the end of the box on the display, as a user does.</summary>
    Private Shared Sub TypeKeys(ByVal main As MainForm, ByVal box As TextBox, ByVal keys As String, Optional ByVal command As String = "type")
        Diagnostics.Process.Start("xdotool", "windowfocus " & main.Handle.ToInt64()).WaitForExit()
        box.Focus()
        Application.DoEvents()
        box.Select(box.TextLength, 0)
        Diagnostics.Process.Start("xdotool", command & " " & keys).WaitForExit()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    <Fact>
    Public Sub HeatBalanceTotalsItsStreamsAndPhaseChange()
        Dim main As MainForm = Choose(30, 0)
        Assert.True(main.Frame1.Visible)
        Assert.False(main.Frame9.Visible)
        main.fstreams.Text = "1"
        main.pstreams.Text = "1"
        main.pchange.Text = "1"
        main.en_okay.PerformClick()
        ' Heat of a component = flowrate * heat capacity * temperature change (10).
        main.Temp_change.Text = "10"
        main.ncomp.Text = "2"
        For Each c As String() In {New String() {"water", "5", "4"}, New String() {"salt", "2", "3.025"}}
            main.com_name.Text = c(0)
            main._Text5_1.Text = c(1)
            main._Text5_2.Text = c(2)
            main.next_comp.PerformClick()
        Next
        main.next_comp.PerformClick()
        main.ncomp.Text = "1"
        main.com_name.Text = "mix"
        main._Text5_1.Text = "7"
        main._Text5_2.Text = "4.05"
        main.prod_comp.PerformClick()
        main.prod_comp.PerformClick()
        ' Phase change: 5 evolved at a flowrate of 2.
        main._Text5_1.Text = "5"
        main._Text5_2.Text = "2"
        main.h_change.PerformClick()
        Dim rows As New Dictionary(Of String, Object)
        For r As Integer = 0 To 20
            rows(CStr(main.DataGridHeat.Item(0, r).Value) & "") = main.DataGridHeat.Item(1, r).Value
        Next
        Assert.Equal("Feed stream 1", main.DataGridHeat.Item(1, 0).Value)
        Assert.Equal(200.0, rows("water"))
        ' Totals keep their fractions.
        Assert.Equal("260.5000", rows("Total Feed"))
        Assert.Equal("283.5000", rows("TotalProd."))
        Assert.Equal("10.0000", rows("Phase Change"))
        ' 283.5 - 260.5 - 10.
        Assert.Equal("13.0000", rows("Total Heat"))
        ' Save writes the grid, a quoted line a row.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "heatbalance.dat")
        IO.File.Delete(file)
        Program.AnswerFile(file)
        main.Command2.PerformClick()
        Assert.Contains("Total Heat", IO.File.ReadAllText(file))
        Assert.Contains("water                | 200                  |", IO.File.ReadAllText(file))
        ' Cancelling a later save leaves the file as it is.
        IO.File.WriteAllText(file, "kept")
        Program.Answer("DialogForm", Sub(f) f.Close(), True)
        main.Command2.PerformClick()
        Assert.Equal("kept", IO.File.ReadAllText(file))
        ' A blank heat-change box counts as no heat change.
        Choose(30, 1)
        main = Choose(30, 0)
        main.pchange.Text = ""
        main.en_okay.PerformClick()
        Assert.True(main.next_comp.Enabled)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub MoleCompositionFromWeightPercentages()
        Dim main As MainForm = Choose(30, 1)
        main.compn.Text = "2"
        main.weights.Checked = True
        ' 200 of compound: A 30 % of weight 20 (3 mol), B 70 % of weight 35 (4 mol).
        main._data_1_0.Text = "200"
        For Each c As String() In {New String() {"A", "20", "30"}, New String() {"B", "35", "70"}}
            main.comp_name.Text = c(0)
            main._data_1_1.Text = c(1)
            main._data_1_2.Text = c(2)
            main.Command4.PerformClick()
        Next
        Assert.Equal(60.0, CDbl(main.molgrid.Item(1, 1).Value))
        Assert.Equal(4.0, CDbl(main.molgrid.Item(4, 2).Value))
        Assert.Equal(300 / 7, CDbl(main.molgrid.Item(5, 1).Value), 6)
        Assert.Equal("Totals", main.molgrid.Item(0, 4).Value)
        Assert.Equal(7.0, CDbl(main.molgrid.Item(4, 4).Value))
        ' Save pads each cell, number or text, to 20 characters.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "molgrid.dat")
        IO.File.Delete(file)
        Program.AnswerFile(file)
        main.mol_save.PerformClick()
        Assert.All(IO.File.ReadAllLines(file)(1).Split({" | "}, StringSplitOptions.None).Reverse().Skip(1), Sub(cell) Assert.Equal(20, cell.TrimStart(""""c).Length))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub DilutionSolvesTheMixedStream()
        Dim main As MainForm = Choose(30, 2)
        ' 100 at 30 % mixed with 50 at 60 % gives 150 at 40 %.
        main._stream_info_0.Text = "100"
        main._stream_info_1.Text = "30"
        main._stream_info_2.Text = "50"
        main._stream_info_3.Text = "60"
        main._stream_info_4.Text = "?"
        main._stream_info_5.Text = "?"
        main.dresults.PerformClick()
        Assert.Equal("Stream 3", main.DataGridView2.Item(0, 11).Value)
        Assert.Equal("60", main.DataGridView2.Item(1, 12).Value)
        Assert.Equal("150", main.DataGridView2.Item(1, 14).Value)
        Assert.Equal("0.4", main.DataGridView2.Item(2, 12).Value)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    ''' <summary>
    ''' Two unknowns: m0 + m2 = m4 and m0*p1 + m2*p3 = m4*p5, with the product at 30 %. Each
    ''' stream's component rows split that stream's own mass.
    ''' </summary>
    <Theory>
    <InlineData("?", "?", "40", "20", "100", 60, 40, 100)>
    <InlineData("?", "50", "?", "20", "100", 100 / 3, 200 / 3, 100)>
    <InlineData("?", "30", "?", "60", "100", 100, 0, 100)>
    <InlineData("100", "20", "?", "50", "?", 100, 50, 150)>
    Public Sub DilutionSolvesTwoUnknownsByTheBalance(ByVal m0 As String, ByVal p1 As String, ByVal m2 As String, ByVal p3 As String, ByVal m4 As String, ByVal feed1 As Double, ByVal feed2 As Double, ByVal product As Double)
        Dim main As MainForm = Choose(30, 2)
        main._stream_info_0.Text = m0
        main._stream_info_1.Text = p1
        main._stream_info_2.Text = m2
        main._stream_info_3.Text = p3
        main._stream_info_4.Text = m4
        main._stream_info_5.Text = "30"
        main.dresults.PerformClick()
        Assert.Equal(feed1, CDbl(main.DataGridView2.Item(1, 4).Value), 6)
        Assert.Equal(feed2, CDbl(main.DataGridView2.Item(1, 9).Value), 6)
        Assert.Equal(product * 0.3, CDbl(main.DataGridView2.Item(1, 2).Value) + CDbl(main.DataGridView2.Item(1, 7).Value), 6)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    ''' <summary>
    ''' Each section solves its own operating line against its own relative volatility; a section
    ''' with no root in (0, 1) says which one it is.
    ''' </summary>
    <Theory>
    <InlineData("0.95", "0.05", "4.1265", "7.1220", "")>
    <InlineData("1.5", "0.05", Nothing, Nothing, "Rectifying section")>
    <InlineData("0.95", "0.5", "4.1265", Nothing, "Stripping section")>
    Public Sub SmokerCountsTheStagesOfEachSection(ByVal tops As String, ByVal bottoms As String, ByVal rect As String, ByVal strip As String, ByVal failed As String)
        Dim main As MainForm = Choose(30, 3)
        Assert.True(main.Frame8.Visible)
        main.R_flux.Text = "3"
        main.Rel_vol.Text = "2.5"
        main.rel_strip.Text = "2"
        main.f_text.Text = "0.5"
        main.tops_text.Text = tops
        main.bots_text.Text = bottoms
        main.toolerror.Text = ""
        main.Command5.PerformClick()
        If rect IsNot Nothing Then Assert.Equal(rect, main.Rect_num.Text)
        If strip IsNot Nothing Then Assert.Equal(strip, main.strip_num.Text)
        Assert.EndsWith(failed, main.toolerror.Text)
        If failed = "" Then Assert.Equal("", main.toolerror.Text)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    ''' <summary>
    ''' 2 H2 + O2 = 2 H2O: the product from the reactants (in moles, then in mass), and the
    ''' reactants needed for a known product.
    ''' </summary>
    <Fact>
    Public Sub ReactionBalanceModes()
        Dim main As MainForm = Choose(30, 4)
        main.amol.Text = "2"
        main.ch1.Text = "H2"
        main.bmol.Text = "1"
        main.ch2.Text = "O2"
        main.cmol.Text = "2"
        main.ch3.Text = "H2O"
        main.ch1m.Text = "4"
        main.ch1mw.Text = "2"
        main.ch2m.Text = "64"
        main.ch2mw.Text = "32"
        main.ch3m.Text = "?"
        main.ch3mw.Text = "18"
        main.acon.Text = "100"
        main.bcon.Text = "100"
        main.ccon.Text = "100"
        ' 2 mol H2 with 2 mol O2: H2 limits, 1 mol O2 is left and 2 mol H2O made.
        main.calch.PerformClick()
        Assert.Equal("4.0000", main._Label7_2.Text)
        Assert.Equal("1.0000", main._Label8_5.Text)
        Assert.Equal("1.0000", main._Label8_3.Text)
        Assert.Equal("2.0000", main._Label9_3.Text)
        ' The same in grams.
        Assert.True(main.mmswap.Visible)
        main.mmswap.Checked = True
        main.calch.PerformClick()
        Assert.Equal({"Mass Given", "Mass Required", "Mass remaining/Produced"}, {main.Label71.Text, main.Label72.Text, main.Label73.Text})
        Assert.Equal("8", main._Label7_2.Text)
        Assert.Equal("32", main._Label8_3.Text)
        Assert.Equal("36", main._Label9_3.Text)
        Assert.False(main.mmswap.Checked)
        ' 36 g of H2O needs 2 mol H2 and 1 mol O2.
        main.ch3m.Text = "36"
        main.ch1m.Text = "?"
        main.calch.PerformClick()
        Assert.Equal("2.0000", main._Label9_3.Text)
        Assert.Equal("2.0000", main._Label7_2.Text)
        Assert.Equal("1.0000", main._Label8_5.Text)
        Assert.Equal({"Mole Given", "Mole Required", "Mole remaining/Produced"}, {main.Label71.Text, main.Label72.Text, main.Label73.Text})
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    ''' <summary>2 H2 + O2 = 2 H2O with O2 limiting: none of it is left, in moles or in mass.</summary>
    <Fact>
    Public Sub LimitingReactantBLeavesNothing()
        Dim main As MainForm = Choose(30, 4)
        For Each box As KeyValuePair(Of TextBox, String) In New Dictionary(Of TextBox, String) From {
                {main.amol, "2"}, {main.bmol, "1"}, {main.cmol, "2"}, {main.ch1, "H2"}, {main.ch2, "O2"}, {main.ch3, "H2O"}, {main.ch1m, "10"}, {main.ch1mw, "2"},
                {main.ch2m, "64"}, {main.ch2mw, "32"}, {main.ch3m, "?"}, {main.ch3mw, "18"}, {main.acon, "100"}, {main.bcon, "100"}, {main.ccon, "100"}}
            box.Key.Text = box.Value
        Next
        main.calch.PerformClick()
        Assert.Equal({"1.0000", "0", "4.0000"}, {main._Label7_3.Text, main._Label8_3.Text, main._Label9_3.Text})
        main.mmswap.Checked = True
        main.calch.PerformClick()
        Assert.Equal({"2", "0", "72"}, {main._Label7_3.Text, main._Label8_3.Text, main._Label9_3.Text})
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub ForceDiagramSolvesEachForceAndAngle()
        Dim main As MainForm = Choose(30, 0)
        main.treeView1.SelectedNode = main.treeView1.Nodes(29).Nodes(6)
        Assert.False(main.pan_heat.Visible)
        Assert.True(main.Frame2_truss.Visible)
        Assert.Equal("F 1 =", main._L7_0_.Text)
        Assert.Equal("A 2 =", main._Lab_an_1_.Text)
        Assert.Equal("x 3 =", main._dis_x_2_.Text)
        Assert.False(main.txt_x4.Visible)
        ' F3 = F1 sin A2 + F2 sin A1: F1 = 1, F2 = 2, A1 = 30, A2 = 90 give F3 = 2.
        main.txt_f2.Text = "2"
        main.txt_f3.Text = "2"
        main.txt_a1.Text = "30"
        main.txt_a2.Text = "90"
        Assert.Equal("Structual 3 forces joint", main.lab_solution1.Text)
        Assert.Equal("F1 =  1.0000", main.lab_ans_11.Text)
        Assert.Equal("F2 =  2.0000", main.lab_ans_21.Text)
        Assert.Equal("F3 =  2.0000", main.lab_ans_31.Text)
        Assert.Equal("Angle 1 =  30.0000", main.lab_ans_41.Text)
        Assert.Equal("Angle 2 =  90.0000", main.lab_ans_51.Text)
        Assert.False(main.lab_ans_61.Visible)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub NumericBoxesRefuseALetter()
        Dim main As MainForm = Choose(30, 3)
        main.R_flux.Text = "2"
        TypeKeys(main, main.R_flux, "a")
        Assert.Equal("2", main.R_flux.Text)
        TypeKeys(main, main.R_flux, "5")
        Assert.Equal("25", main.R_flux.Text)
        ' Enter and Ctrl+A type nothing, so nothing is taken away.
        TypeKeys(main, main.R_flux, "Return ctrl+a", "key")
        Assert.Equal("25", main.R_flux.Text)
        ' A box that takes "?" for an unknown.
        main.treeView1.SelectedNode = main.treeView1.Nodes(30).Nodes(4)
        main.ch1m.Text = ""
        TypeKeys(main, main.ch1m, "?x")
        Assert.Equal("?", main.ch1m.Text)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
