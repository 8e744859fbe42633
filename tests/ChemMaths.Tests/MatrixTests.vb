Imports Xunit

Public Class MatrixTests
    <Fact>
    Public Sub AddsTwoTwoByTwoMatrices()
        Dim frm As matform = matform.DefInstance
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
End Class
