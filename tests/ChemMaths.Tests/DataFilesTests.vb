''' <summary>
''' Main Functions > Data Files: the reference tables (D1), the user's own grid (D2) and the rules of
''' the CSV loader they share.
''' </summary>
Public Class DataFilesTests
    ''' <summary>Picks child i of a root of the Main Functions side tree (2 Data Files, 3 Information Charts, 4 Spreadsheets).</summary>
    Friend Shared Function Pick(ByVal main As MainForm, ByVal root As Integer, ByVal i As Integer) As TreeNode
        main.tabmain.SelectedTab = main.Tabunits
        main.treeView1.SelectedNode = Nothing
        main.treeView1.SelectedNode = main.treeView1.Nodes(root).Nodes(i)
        Application.DoEvents()
        Return main.treeView1.SelectedNode
    End Function

    Private Shared Function Cell(ByVal main As MainForm, ByVal col As Integer, ByVal row As Integer) As String
        Return CStr(main.DataGridViewData(col, row).Value)
    End Function

    ''' <summary>Types the values into row r of the grid, cell by cell, as a user edits them.</summary>
    Private Shared Sub TypeRow(ByVal main As MainForm, ByVal r As Integer, ByVal ParamArray values() As String)
        For c As Integer = 0 To values.Length - 1
            main.DataGridViewData.CurrentCell = main.DataGridViewData(c, r)
            main.DataGridViewData.BeginEdit(True)
            main.DataGridViewData.EditingControl.Text = values(c)
            main.DataGridViewData.EndEdit()
        Next
    End Sub

    <Fact>
    Public Sub TwoReferenceTablesOpenInTheGrid()
        Dim main As MainForm = Program.Start()
        Assert.Equal("Acid and Base Dissociation Constants in Water - Base Constants", Pick(main, 2, 5).Text)
        Assert.True(main.pan_datafiles.Visible)
        Assert.Equal("Acid and Base Dissociation Constants in Water at 298 K - Base Constants", main.lbFileDescription.Text)
        Assert.Equal("Base", main.DataGridViewData.Columns(0).HeaderText)
        Assert.Equal("pKb", main.DataGridViewData.Columns(3).HeaderText)
        Assert.Equal("Ammonia", Cell(main, 0, 0))
        Assert.Equal("4.75", Cell(main, 3, 0))

        ' The one file name with spaces in it.
        Assert.Equal("Standard Electrode Potentials - Acidic", Pick(main, 2, 12).Text)
        Assert.Equal("Standard Electrode Potentials - Acidic @ 298K", main.lbFileDescription.Text)
        Assert.Equal(2, main.DataGridViewData.ColumnCount)
        Assert.Equal("F2 + 2e- -> 2F-", Cell(main, 0, 0))
        Assert.Equal("Li+ + e- -> Li", Cell(main, 0, 12))
        Assert.Equal("-3.04", Cell(main, 1, 12))
    End Sub

    <Fact>
    Public Sub NewGridSavedAndOpenedAgainShowsTheSameCells()
        Dim main As MainForm = Program.Start()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "chemmaths_grid_" & Guid.NewGuid().ToString("N") & ".csv")
        Try
            Pick(main, 2, 0) ' New Grid Entry
            Assert.True(main.grpdatagrid.Visible)
            main.numColumns.Value = 3
            main.btnDataGrid.PerformClick()
            Assert.Equal(3, main.DataGridViewData.ColumnCount)
            Assert.False(main.DataGridViewData.ColumnHeadersVisible)
            TypeRow(main, 0, "T (C)", "P (kPa)", "hg")
            TypeRow(main, 1, "100", "101.42", "2675.6") ' typed into the grid's new row

            Program.AnswerFile(path)
            Pick(main, 2, 2) ' Save File
            Assert.StartsWith("T (C),P (kPa),hg" & vbLf & "100,101.42,2675.6", IO.File.ReadAllText(path).Replace(vbCr, ""))

            Pick(main, 2, 3) ' Clear Grid
            Assert.Equal(0, main.DataGridViewData.ColumnCount)

            Program.AnswerFile(path)
            Pick(main, 2, 1) ' Open File: the saved grid has no header line, so its first row heads the columns
            Assert.Equal({"T (C)", "P (kPa)", "hg"}, main.DataGridViewData.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray())
            Assert.Equal({"100", "101.42", "2675.6"}, {Cell(main, 0, 0), Cell(main, 1, 0), Cell(main, 2, 0)})

            ' Read Only flips on each pick.
            Dim was As Boolean = main.DataGridViewData.ReadOnly
            Pick(main, 2, 4)
            Assert.NotEqual(was, main.DataGridViewData.ReadOnly)
            Pick(main, 2, 4)
            Assert.Equal(was, main.DataGridViewData.ReadOnly)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub LoaderTakesLineOneAsHeaderAndStopsAtARowLongerThanIt()
        Dim main As MainForm = Program.Start()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "chemmaths_rules_" & Guid.NewGuid().ToString("N") & ".csv")
        IO.File.WriteAllText(path, "pH,pKa,Name" & vbLf & "a,b" & vbLf & "1,2,3,4" & vbLf & "x,y,z" & vbLf)
        Dim table As String = IO.Path.Combine(Application.StartupPath, "DataGridFiles", "Acid_and_Base_Dissociation_Constants_in_Water.csv")
        Try
            main.toolerror.Text = ""
            Program.AnswerFile(path)
            Pick(main, 2, 1) ' Open File
            Assert.Equal({"pH", "pKa", "Name"}, main.DataGridViewData.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray())
            ' A short row leaves the rest blank.
            Assert.Equal("b", Cell(main, 1, 0))
            Assert.Null(main.DataGridViewData(2, 0).Value)
            ' The four-field row fills three cells, then the load stops with the loader's message.
            Assert.Equal("3", Cell(main, 2, 1))
            Assert.StartsWith("An error has occured opening the file.", main.toolerror.Text)
            Assert.Null(main.DataGridViewData(0, 2).Value)
            ' A table whose file is missing gives the same message.
            main.toolerror.Text = ""
            IO.File.Move(table, table & ".away")
            Pick(main, 2, 5)
            Assert.StartsWith("An error has occured opening the file.", main.toolerror.Text)
        Finally
            If IO.File.Exists(table & ".away") Then IO.File.Move(table & ".away", table)
            IO.File.Delete(path)
        End Try
    End Sub
End Class
