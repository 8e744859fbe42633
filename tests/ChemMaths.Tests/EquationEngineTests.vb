''' <summary>
''' The engines of the Equations-tab leaves that had none: each row chooses a leaf, types values
''' worked out by hand (box 1 is the left side, then the terms in the order the leaf names them)
''' and reads the result row of one box, which that box's case solves from the others.
''' </summary>
Public Class EquationEngineTests
    Private Shared Function Solve(ByVal category As Integer, ByVal leaf As Integer, ByVal values As String, ByVal row As Integer) As String
        Dim main As MainForm = Program.Start()
        ' Sets the shared result format to four decimals, which every expected string below
        ' carries, as in "=  50.0000".
        strunit_set = "0.0000"
        main.tabmain.SelectedTab = main.Tabequations
        ' Both numbers are zero-based positions in the tree: category picks a top-level node and
        ' leaf a child of it, so (21, 6) is the seventh leaf of the twenty-second category.
        main.treeView1.SelectedNode = main.treeView1.Nodes(category).Nodes(leaf)
        Dim boxes() As TextBox = {main.TextBox_equ1, main.TextBox_equ2, main.TextBox_equ3, main.TextBox_equ4, main.TextBox_equ5, main.TextBox_equ6, main.TextBox_equ7}
        ' A leading comma gives an empty first entry: ",3,2,4" splits into four strings, so box 1
        ' stays hidden, boxes 2 to 4 are shown and box 5 is hidden. At most six entries fit,
        ' because the box after the last one must exist for the visibility check.
        Dim typed() As String = values.Split(","c)
        ' Every typed box is shown and the next one is not; a first value left empty is a row 1
        ' that has no box.
        Assert.Equal(typed(0) <> "", boxes(0).Visible)
        Assert.True(boxes(typed.Length - 1).Visible)
        Assert.False(boxes(typed.Length).Visible)
        ' Boxes are filled in order from box 1 and the row is read only after the last one, so the
        ' answer reflects every typed value; an empty first entry is still written into the hidden
        ' box 1.
        For i As Integer = 0 To typed.Length - 1
            boxes(i).Text = typed(i)
        Next
        ' Row k reads lab_ans_k1, so row 5 reads lab_ans_51. Each row holds the box's label, two
        ' spaces and the value, or a message when that box is not solved for.
        Dim result As String = New Label() {main.lab_ans_11, main.lab_ans_21, main.lab_ans_31, main.lab_ans_41, main.lab_ans_51, main.lab_ans_61, main.lab_ans_71}(row - 1).Text
        ' Leaves the window on the Units tab, as each test in these files does once it has its
        ' answer.
        main.tabmain.SelectedTab = main.Tabunits
        Return result
    End Function

    ''' <summary>
    ''' Each row gives the category, the leaf, the typed values, the result row and the expected
    ''' text. For (21, 5, "0,5,2"), P = 5!/(5-2)! = 20. For (21, 6, "10,5,2"), C = 20/2! = 10, while
    ''' row 2 of that leaf shows that only C is solved for.
    ''' </summary>
    <Theory>
    <InlineData(1, 11, "50,2,100,4", 1, "S2 (circumferential stress at the centre line, N/mm^2) =  50.0000")>
    <InlineData(4, 5, "5.1,1000000,100000000,1000,10", 5, "e (wall thickness, mm) =  10.0000")>
    <InlineData(6, 2, "7,4180,0.001,0.6", 1, "Pr (Prandtl number) =  6.9667")>
    <InlineData(6, 4, "4221.4665,20,1,16", 1, "hi (inside coefficient for water, W/m^2 C) =  4221.4665")>
    <InlineData(16, 14, "2,3,9,0.5", 1, "Fr (Froude number) =  2.0000")>
    <InlineData(16, 14, "2,3,9,0.5", 2, "V (velocity, m/s) =  3.0000")>
    <InlineData(16, 0, "20000000000,10,0.1,3000,1000,0.001", 1, "Ar (Archimedes number) =  20000000000.0000")>
    <InlineData(16, 0, "20000000000,10,0.1,3000,1000,0.001", 5, "d (density of the fluid, kg/m^3) =  d is not solved for in this equation")>
    <InlineData(16, 22, "4,1000,1000,2,0.5", 5, "L (impeller diameter, m) =  0.5000")>
    <InlineData(17, 0, "100,5,10,4,6", 1, "MLT (manufacturing lead time, min) =  100.0000")>
    <InlineData(17, 0, "100,5,10,4,6", 3, "Tsu (setup time, min) =  10.0000")>
    <InlineData(17, 12, "0.576190476190476,0.1,2", 1, "CRF (capital recovery factor) =  0.5762")>
    <InlineData(17, 12, "0.576190476190476,0.1,2", 3, "n (number of periods) =  2.0000")>
    <InlineData(17, 12, "0.576190476190476,0.1,2", 2, "i (interest rate per period, e.g. 0.1) =  i is not solved for in this equation")>
    <InlineData(18, 27, "119620,100000,9.81,1000,2", 1, "P1 (pressure at depth h1, Pa) =  119620.0000")>
    <InlineData(18, 27, "119620,100000,9.81,1000,2", 5, "h1 (depth, m) =  2.0000")>
    <InlineData(18, 31, "2000,1000,5,1,10", 3, "F (weight of the body in the fluid, N) =  5.0000")>
    <InlineData(21, 0, "14,2,5,3", 3, "n (number of the term) =  5.0000")>
    <InlineData(21, 1, "55,10,1,1", 2, "n (number of terms) =  10.0000")>
    <InlineData(21, 5, "0,5,2", 1, "P (permutations of r from n) =  20.0000")>
    <InlineData(21, 6, "10,5,2", 1, "C (combinations of r from n) =  10.0000")>
    <InlineData(21, 6, "10,5,2", 2, "n (number of items) =  Only C is solved for in this equation")>
    <InlineData(23, 0, "1210,1000,0.1,2", 3, "i (interest rate per period, e.g. 0.05) =  0.1000")>
    <InlineData(23, 2, "86.9,100,0.1,10,2", 1, "F (amount left) =  86.9000")>
    <InlineData(23, 3, "133.1,100,0.1,10,2", 1, "F (amount saved) =  133.1000")>
    <InlineData(23, 3, "133.1,100,0.1,10,2", 5, "n (number of periods) =  2.0000")>
    <InlineData(25, 4, "5,1,2,4,6", 1, "d (distance between the points) =  5.0000")>
    <InlineData(25, 8, "0,1,0", 1, "@ (angle between the lines, radians) =  0.7854")>
    <InlineData(25, 10, "5,3,4,0", 4, "c =  0.0000")>
    <InlineData(25, 19, "0.8,5,3", 1, "e (eccentricity) =  0.8000")>
    Public Sub EachBoxIsSolvedFromTheOthers(ByVal category As Integer, ByVal leaf As Integer, ByVal values As String, ByVal row As Integer, ByVal expected As String)
        ' The whole row text is compared, label included, so a changed label or unit fails as well
        ' as a changed value.
        Assert.Equal(expected, Solve(category, leaf, values, row))
    End Sub

    ''' <summary>
    ''' Derivatives and transforms give one result, dy/dx or f(t), in row 1, which has no box: the
    ''' inputs start in box 2.
    ''' </summary>
    <Theory>
    <InlineData(20, 1, ",3,2,4", "dy/dx (derivative at x) =  24.0000")>
    <InlineData(20, 4, ",2,3,0", "dy/dx (derivative at x) =  6.0000")>
    <InlineData(20, 16, ",0", "dy/dx (derivative at x) =  1.0000")>
    <InlineData(20, 27, ",1", "dy/dx (derivative at x) =  0.5000")>
    <InlineData(22, 2, ",3,2", "f(t) (inverse transform at time t) =  2.0000")>
    <InlineData(22, 9, ",1,1.5707963267949", "f(t) (inverse transform at time t) =  1.0000")>
    <InlineData(22, 15, ",1,0,1", "f(t) (inverse transform at time t) =  1.7183")>
    Public Sub DerivativeAndTransformGiveRowOne(ByVal category As Integer, ByVal leaf As Integer, ByVal values As String, ByVal expected As String)
        ' These leaves have a single result, so the row is fixed at 1; each value string starts
        ' with a comma because that row has no box.
        Assert.Equal(expected, Solve(category, leaf, values, 1))
    End Sub
End Class
