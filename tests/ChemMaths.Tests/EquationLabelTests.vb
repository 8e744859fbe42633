''' <summary>
''' The design, distillation, vessel/pump and maths categories: each leaf labels its boxes and solves
''' by its engine's case. The answers are worked out by hand.
''' </summary>
Public Class EquationLabelTests
    ''' <summary>
    ''' There are eight boxes, one more than the longest row types (seven values), so the box after
    ''' the last typed one can always be checked. A new array is built on every call.
    ''' </summary>
    Private Shared Function Boxes(ByVal main As MainForm) As TextBox()
        Return {main.TextBox_equ1, main.TextBox_equ2, main.TextBox_equ3, main.TextBox_equ4, main.TextBox_equ5, main.TextBox_equ6, main.TextBox_equ7, main.TextBox_equ8}
    End Function

    ''' <summary>
    ''' Row k of the results after typing the values into the shown boxes of leaf (category, leaf).
    ''' Each box is emptied first, so that every value typed is a change.
    ''' </summary>
    <Theory>
    <InlineData(0, 0, 1, "0,100,40", "Tmax (maximum shear stress, N/mm^2) =  30.0000")>
    <InlineData(0, 0, 2, "30,100,40", "S1 (largest principal stress, N/mm^2) =  100.0000")>
    <InlineData(1, 4, 1, "100,2,500,10,1.0471975512", "S1 (meridional stress, N/mm^2) =  100.0000")>
    <InlineData(1, 4, 5, "100,2,500,10,1.0471975512", "@ (half angle of the cone apex, radians) =  1.0472")>
    <InlineData(1, 8, 1, "0,1,1000,10,500", "S2 (circumferential stress at the equator, N/mm^2) =  -100.0000")>
    <InlineData(1, 12, 1, "0,1,100,10,400", "S2 (circumferential stress, N/mm^2) =  9.0000")>
    <InlineData(2, 0, 1, "0,1,2000,100.5", "e (minimum thickness, mm) =  10.0000")>
    <InlineData(2, 0, 3, "10,1,0,100.5", "Di (internal diameter, mm) =  2000.0000")>
    <InlineData(3, 3, 1, "0,200000,10,1000,0", "Pc (critical buckling pressure, N/mm^2) =  23.0940")>
    <InlineData(4, 3, 1, "0,1000000,100000000,1000,10", "Sb (bending stress, N/mm^2) =  5.1000")>
    <InlineData(4, 9, 1, "0,1,1,1000,10,9.2,1", "Wv (total weight of the vessel, N) =  314.1593")>
    <InlineData(5, 2, 1, "0,100,60,50,30", "dTlm (log mean temperature difference, C) =  28.8539")>
    <InlineData(5, 5, 1, "0,60,20,100", "S (S value) =  0.5000")>
    <InlineData(5, 6, 1, "0,2,0.3", "Ft (temperature correction factor) =  0.8829")>
    <InlineData(6, 6, 1, "0,2.718281828459045", "E (E value) =  0.0220")>
    <InlineData(7, 1, 1, "0,1,8,2,1", "jh (heat-transfer factor) =  3.6553")>
    <InlineData(8, 0, 1, "0,0.5,1000,0,9.81,0.000981,0.01", "(hc)v (mean condensate film coefficient, vertical tubes, W/m^2 C) =  4630.0000")>
    <InlineData(8, 7, 1, "0,1000,100,1000,100", "hcg (condensing coefficient corrected for the gas, W/m^2 C) =  500.0000")>
    <InlineData(9, 0, 1, "0,1.8,0.8,800,1000", "z2 (height of the heavy liquid overflow, m) =  1.6000")>
    <InlineData(10, 0, 1, "0,10,100,49.5", "t (pipe wall thickness, mm) =  1.0000")>
    <InlineData(11, 1, 1, "0,100,60,0.5,40,0.95", "yn+1 (mol fraction in the vapour from plate n+1) =  0.6800")>
    <InlineData(11, 2, 1, "0,10,6,100,4,50,1000", "Hn+1 (enthalpy of the vapour from plate n+1, kJ/kmol) =  180.0000")>
    <InlineData(18, 0, 4, "5,0.5,10,0", "H (head of liquid above the opening, m) =  5.0000")>
    <InlineData(18, 23, 1, "0,3.599,1000000", "P (power output, kW) =  1.0000")>
    <InlineData(18, 25, 4, "25,100,4,0", "Had (adiabatic head, m) =  16.0000")>
    <InlineData(19, 0, 2, "1,0,3,4,1.25", "b (denominator of the first fraction) =  2.0000")>
    <InlineData(19, 0, 4, "1,2,3,0,1.25", "d (denominator of the second fraction) =  4.0000")>
    <InlineData(19, 2, 3, "3,4,0,4,0.5", "c (numerator of the second fraction) =  1.0000")>
    <InlineData(19, 3, 4, "1,2,1,0,2", "d (denominator of the second fraction) =  4.0000")>
    <InlineData(24, 4, 1, "0,8.660254037844386", "a (side of the equilateral triangle) =  10.0000")>
    <InlineData(26, 0, 1, "0,0.9272952180016122,1.5707963267948966,3,4,5", "A (angle A, radians) =  0.6435")>
    <InlineData(26, 0, 6, "0.6435011087932844,0.9272952180016122,1.5707963267948966,3,4,0", "c (side c, facing angle C) =  5.0000")>
    <InlineData(26, 1, 1, "6,4", "Area =  12.0000")>
    <InlineData(27, 2, 1, "3", "y (centre of gravity from the diameter, m) =  1.2732")>
    <InlineData(27, 9, 2, "12,1,2", "Ix (about a diameter through the centre of gravity, kg m^2) =  7.0000")>
    <InlineData(28, 8, 1, "1,2,4", "Volume, m^3 =  9.4248")>
    <InlineData(28, 8, 2, "1,2,4", "Surface Area, m^2 =  26.4340")>
    <InlineData(28, 0, 1, "1,2", "The radius, r can not be greater then radius, r1  ")>
    Public Sub LeafSolvesByItsEngineCase(ByVal category As Integer, ByVal leaf As Integer, ByVal row As Integer, ByVal values As String, ByVal expected As String)
        ' Worked example: for (0, 0, "0,100,40"), Tmax = (100 - 40)/2 = 30. With "30,100,40", row
        ' 2 gives S1 back as 2 * 30 + 40 = 100.
        Dim main As MainForm = Program.Start()
        strunit_set = "0.0000"
        main.tabmain.SelectedTab = main.Tabequations
        main.treeView1.SelectedNode = main.treeView1.Nodes(category).Nodes(leaf)
        ' The box of the row being read holds 0 in most rows, and that row is solved from the
        ' others. In "10,1,0,100.5" the 0 is in box 3, and Di comes back as 2000.
        Dim typed() As String = values.Split(","c)
        ' A leaf that shows more or fewer boxes than its row types fails here, before any value is
        ' typed.
        Assert.True(Boxes(main)(typed.Length - 1).Visible)
        Assert.False(Boxes(main)(typed.Length).Visible)
        For i As Integer = 0 To typed.Length - 1
            Boxes(main)(i).Text = ""
            Boxes(main)(i).Text = typed(i)
        Next
        ' There are only six labels, so row may run from 1 to 6. The last theory row expects a
        ' message in row 1 rather than a label and a value.
        Assert.Equal(expected, New Label() {main.lab_ans_11, main.lab_ans_21, main.lab_ans_31, main.lab_ans_41, main.lab_ans_51, main.lab_ans_61}(row - 1).Text)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    ''' <summary>
    ''' Every leaf of these categories shows its diagram and labelled boxes; one with no case would
    ''' give the "not available" message and show no box.
    ''' </summary>
    <Fact>
    Public Sub EveryLeafWithACaseLabelsItsBoxes()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabequations
        Dim labels() As Label = {main.Lab_equs1, main.Lab_equs2, main.Lab_equs3, main.Lab_equs4, main.Lab_equs5, main.Lab_equs6, main.Lab_equs7, main.Lab_equs8}
        Dim available As Integer = 0
        ' Categories 12 to 15 are not in this list, so their leaves are neither checked nor
        ' counted.
        For Each category As Integer In New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28}
            For Each leaf As TreeNode In main.treeView1.Nodes(category).Nodes
                ' The leaf titled "Matrics" is skipped and not counted.
                If leaf.Text = "Matrics" Then Continue For
                ' Clearing the message and the image before each leaf keeps values left by the
                ' previous leaf from passing the checks below.
                main.toolerror.Text = ""
                main.picbox_equations.Image = Nothing
                ' Selecting the parent first makes each leaf a new selection, even when it was
                ' already the selected node, so the tree reports a change of selection for it
                ' every time.
                main.treeView1.SelectedNode = leaf.Parent
                main.treeView1.SelectedNode = leaf
                ' Every leaf must show a diagram, whether or not it has a case.
                Assert.NotNull(main.picbox_equations.Image)
                ' A leaf whose message starts with this text has no case, so box 1 must be hidden;
                ' the leaf text serves as the assertion's message.
                If main.toolerror.Text.StartsWith("This function is not available") Then
                    Assert.False(main.TextBox_equ1.Visible, leaf.Text)
                Else
                    available += 1
                    ' Row 1 of a derivative or a transform is a result with no box.
                    Assert.True(main.TextBox_equ1.Visible OrElse main.TextBox_equ2.Visible, leaf.Text)
                    ' Each shown box among the eight must have a label ending in "=", as in "t
                    ' (time, s) ="; labels of hidden boxes are not checked.
                    For i As Integer = 0 To 7
                        If Boxes(main)(i).Visible Then Assert.EndsWith("=", labels(i).Text)
                    Next
                End If
            Next
        Next
        ' 331 is the count of leaves with a case in the listed categories. Adding or removing a
        ' leaf or a case in them changes this number.
        Assert.Equal(331, available)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
