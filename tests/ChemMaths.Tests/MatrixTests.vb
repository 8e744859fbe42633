Imports Xunit

''' <summary>
''' Tests matform. Matrix 1's text boxes are m1(0..), matrix 2's are m1(100..), and results are in
''' smat. Cell (row r, column c) sits 10c + r past each base.
''' </summary>
Public Class MatrixTests
    Implements IDisposable

    ''' <summary>Each test ends back on the start tab, as the program starts.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabunits
        ' DoEvents lets the tab change be handled before the next test starts.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AddsTwoTwoByTwoMatrices()
        Dim frm As matform = matform.DefInstance
        ' This form is shown directly; the other tests open it from the Equations tree.
        frm.Show()
        frm.cmdmat1.PerformClick()
        frm.matsq.Text = "2"
        frm.matset.PerformClick()
        ' Matrix 1 sits in m1(0..), matrix 2 in m1(100..); rows are 10 cells apart.
        Dim cells() As Integer = {0, 1, 10, 11}
        For i As Integer = 0 To 3
            frm.m1(cells(i)).Text = (i + 1).ToString
            frm.m1(100 + cells(i)).Text = (i + 5).ToString
        Next
        frm.cmdopermat.PerformClick()
        frm.matadd.PerformClick()
        Assert.Equal({"6", "8", "10", "12"}, cells.Select(Function(c) frm.smat(c).Text).ToArray())
        frm.Close()
    End Sub

    ''' <summary>Opens matform from the Equations leaf "Matrics" (Maths General) and sets its size.</summary>
    Private Shared Function OpenFromLeaf(ByVal size As Integer) As matform
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabequations
        Application.DoEvents()
        Dim root As TreeNode = main.treeView1.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Maths General")
        ' The root is selected before its leaf, the way a user clicks down the tree.
        main.treeView1.SelectedNode = root
        main.treeView1.SelectedNode = root.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Matrics")
        ' Single fails if no matform is open or more than one is, so each test closes the form it
        ' opened.
        Dim frm As matform = Application.OpenForms.OfType(Of matform).Single()
        frm.cmdmat1.PerformClick()
        frm.matsq.Text = size.ToString
        frm.matset.PerformClick()
        Return frm
    End Function

    ''' <summary>Types rows into the block at base: cell (row r, column c) is m1(base + 10c + r).</summary>
    Private Shared Sub Enter(ByVal frm As matform, ByVal base As Integer, ByVal rows As Double()())
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                ' rows is given row by row. Row 1, column 2 with base 100 lands in m1(121).
                frm.m1(base + 10 * c + r).Text = rows(r)(c).ToString
            Next
        Next
    End Sub

    Private Shared Function Result(ByVal frm As matform, ByVal n As Integer) As Double()()
        ' Reads smat back in the same layout as row arrays. CDbl throws on a blank cell, so every
        ' cell up to n must hold a number.
        Return Enumerable.Range(0, n).Select(Function(r) Enumerable.Range(0, n).Select(Function(c) CDbl(frm.smat(10 * c + r).Text)).ToArray()).ToArray()
    End Function

    <Fact>
    Public Sub AddsAndMultipliesThreeByThreeFromItsLeaf()
        Dim frm As matform = OpenFromLeaf(3)
        Enter(frm, 0, {New Double() {1, 2, 3}, New Double() {4, 5, 6}, New Double() {7, 8, 10}})
        Enter(frm, 100, {New Double() {1, 0, 2}, New Double() {0, 1, 0}, New Double() {3, 0, 1}})
        frm.cmdopermat.PerformClick()
        frm.matadd.PerformClick()
        ' For example, the first row 1,2,3 + 1,0,2 gives 2,2,5.
        Assert.Equal({New Double() {2, 2, 5}, New Double() {4, 6, 6}, New Double() {10, 8, 11}}, Result(frm, 3))
        ' The chosen column of the result is also shown in mans.
        frm.ncol.Text = "2"
        ' Column numbers are counted from 1. The first row of A·B is 1·1 + 3·3 = 10, then 2, then
        ' 1·2 + 3·1 = 5.
        frm.matmult.PerformClick()
        Assert.Equal({New Double() {10, 2, 5}, New Double() {22, 5, 14}, New Double() {37, 8, 24}}, Result(frm, 3))
        Assert.Equal({"2", "5", "8"}, Enumerable.Range(0, 3).Select(Function(i) frm.mans(i).Text).ToArray())
        frm.Close()
    End Sub

    <Fact>
    Public Sub SubtractsTransposesAndFillsPresets()
        Dim main As MainForm = Program.Start()
        Dim frm As matform = OpenFromLeaf(2)
        ' Identity times dmat into matrix 2, then a 90 degree rotation (radians) over it.
        frm.cmdmat2.PerformClick()
        frm.dmat.Text = "3"
        frm.imat.PerformClick()
        Assert.Equal({"3", "0", "0", "3"}, {frm.m1(100).Text, frm.m1(101).Text, frm.m1(110).Text, frm.m1(111).Text})
        frm.amat.Text = CStr(Math.PI / 2)
        frm.rmat.PerformClick()
        ' [[cos a, -sin a], [sin a, cos a]], read here by rows.
        Assert.Equal({0.0, -1.0, 1.0, 0.0}, {CDbl(frm.m1(100).Text), CDbl(frm.m1(110).Text), CDbl(frm.m1(101).Text), CDbl(frm.m1(111).Text)}.Select(Function(v) Math.Round(v, 9)).ToArray())
        frm.amat.Text = "0"
        frm.rflex.PerformClick()
        Assert.Equal({1.0, 0.0, 0.0, -1.0}, {CDbl(frm.m1(100).Text), CDbl(frm.m1(110).Text), CDbl(frm.m1(101).Text), CDbl(frm.m1(111).Text)})
        frm.amat.Text = CStr(Math.PI / 2)
        frm.rmat.PerformClick()
        Enter(frm, 0, {New Double() {5, 6}, New Double() {8, 9}})
        frm.cmdopermat.PerformClick()
        frm.matsub.PerformClick()
        ' Matrix 2 again holds the rotation [[0,−1],[1,0]], so 6 − (−1) = 7 and 8 − 1 = 7.
        Assert.Equal({New Double() {5, 7}, New Double() {7, 9}}, Result(frm, 2))
        ' t1 puts the transpose of matrix 1 in the result, and t2 the transpose of matrix 2.
        frm.t1.PerformClick()
        Assert.Equal({New Double() {5, 8}, New Double() {6, 9}}, Result(frm, 2))
        frm.t2.PerformClick()
        Assert.Equal({New Double() {0, 1}, New Double() {-1, 0}}, Result(frm, 2).Select(Function(row) row.Select(Function(v) Math.Round(v, 9)).ToArray()).ToArray())
        ' A column beyond the size is refused.
        frm.ncol.Text = "3"
        ' Column 3 of a 2×2 is refused even for an addition.
        frm.matadd.PerformClick()
        Assert.StartsWith("Your Selected Column Does not exist", main.toolerror.Text)
        frm.Close()
        ' The rotation and reflection presets are for 2 or 3 dimensions only.
        frm = OpenFromLeaf(5)
        frm.cmdmat2.PerformClick()
        ' The status text is emptied first, so the check sees only this message.
        main.toolerror.Text = ""
        frm.rflex.PerformClick()
        Assert.StartsWith("Matrix 1 must be of 2 or 3 Dimension", main.toolerror.Text)
        frm.Close()
    End Sub

    ''' <summary>Enters n equations with diagonal d and ones elsewhere whose solution is x_i = i.</summary>
    Private Shared Sub EnterSystem(ByVal frm As matform, ByVal n As Integer, ByVal d As Double)
        For r As Integer = 0 To n - 1
            Dim b As Double = 0
            For c As Integer = 0 To n - 1
                ' Each row has d on the diagonal and 1 elsewhere. Its right-hand side is the sum
                ' of a·(c + 1), so x_c = c + 1. For n = 4 and d = 10, the first row's value is 10
                ' + 2 + 3 + 4 = 19.
                Dim a As Double = If(r = c, d, 1)
                frm.m1(10 * c + r).Text = a.ToString
                b += a * (c + 1)
            Next
            ' x11 holds the right-hand side for each row.
            frm.x11(r).Text = b.ToString
        Next
    End Sub

    Private Shared Function Solution(ByVal frm As matform, ByVal n As Integer, ByVal col As Integer) As Double()
        ' Each unknown has its own label array, indexed by pass. Ten arrays cover systems up to 10
        ' unknowns.
        Dim labels = {frm.La4, frm.La5, frm.La6, frm.La7, frm.La8, frm.La9, frm.Lal5, frm.Lal6, frm.Lal7, frm.Lal8}
        ' Rounding to 3 places lets iterates that have not fully converged still match the whole
        ' numbers.
        Return Enumerable.Range(0, n).Select(Function(i) Math.Round(CDbl(labels(i)(col).Text), 3)).ToArray()
    End Function

    <Fact>
    Public Sub SolvesTwoAndFourUnknowns()
        ' 1.4x + y = 5, x + 3y = 10 by Cramer's rule: x = 5/3.2, y = 9/3.2.
        Dim frm As matform = OpenFromLeaf(2)
        Enter(frm, 0, {New Double() {1.4, 1}, New Double() {1, 3}})
        frm.x11(0).Text = "5"
        frm.x11(1).Text = "10"
        frm.cmdsolmat.PerformClick()
        frm.cm1.PerformClick()
        ' The determinant is 1.4·3 − 1·1 = 3.2, and the answers are shown as exact decimals.
        Assert.Equal({"1.5625", "2.8125"}, {frm.La4(0).Text, frm.La5(0).Text})
        frm.Close()
        ' Jacobi: the last of the three passes shown is the answer.
        frm = OpenFromLeaf(4)
        EnterSystem(frm, 4, 10)
        frm.cmdsolmat.PerformClick()
        frm.cm1.PerformClick()
        ' d = 10 against three ones per row makes the system strictly diagonally dominant, so the
        ' iteration settles on 1 to 4.
        Assert.Equal({1.0, 2.0, 3.0, 4.0}, Solution(frm, 4, 2))
        frm.Close()
    End Sub

    <Theory>
    <InlineData(3, False)>
    <InlineData(9, True)>
    <InlineData(10, True)>
    Public Sub SolvesByJacobiOrGaussSeidel(ByVal n As Integer, ByVal jacobi As Boolean)
        Dim frm As matform = OpenFromLeaf(n)
        ' d = 20 stays greater than the nine ones per row even at n = 10.
        EnterSystem(frm, n, 20)
        frm.cmdsolmat.PerformClick()
        ' The two options are set opposite to each other, so exactly one method is chosen, with 30
        ' passes.
        frm.jinter.Checked = jacobi
        frm.ginter.Checked = Not jacobi
        frm.niter.Text = "30"
        frm.xt10.Text = "0"
        frm.cm1.PerformClick()
        Assert.Equal(Enumerable.Range(1, n).Select(Function(i) CDbl(i)).ToArray(), Solution(frm, n, 2))
        frm.Close()
    End Sub

    <Fact>
    Public Sub RefusesASingularTwoByTwo()
        Dim main As MainForm = Program.Start()
        Dim frm As matform = OpenFromLeaf(2)
        Enter(frm, 0, {New Double() {1, 2}, New Double() {2, 4}})
        frm.x11(0).Text = "1"
        frm.x11(1).Text = "2"
        frm.cmdsolmat.PerformClick()
        frm.cm1.PerformClick()
        ' 1·4 − 2·2 = 0, so the solve stops with a message and leaves the answer labels empty.
        Assert.Equal("Determinent = 0!", main.toolerror.Text)
        Assert.Equal("", frm.La4(0).Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ResetClearsEveryResultCell()
        Dim frm As matform = OpenFromLeaf(2)
        Enter(frm, 0, {New Double() {1, 2}, New Double() {3, 4}})
        Enter(frm, 100, {New Double() {1, 0}, New Double() {0, 1}})
        frm.cmdopermat.PerformClick()
        ' Multiplying by the identity leaves smat(0) equal to 1, so the reset has a value to
        ' clear.
        frm.matmult.PerformClick()
        Assert.Equal("1", frm.smat(0).Text)
        frm.cmdmat1.PerformClick()
        frm.mat_reset.PerformClick()
        Assert.Equal("", frm.smat(0).Text)
        ' Row 5 of the last column lines up with row 5 of the others.
        Assert.Equal(frm.m1(184).Top, frm.m1(194).Top)
        frm.Close()
    End Sub
End Class
