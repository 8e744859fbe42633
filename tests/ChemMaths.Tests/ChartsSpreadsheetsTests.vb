''' <summary>
''' Main Functions > Information Charts (I1) and Spreadsheets (X1).
''' </summary>
Public Class ChartsSpreadsheetsTests
    Private Shared Function Pick(ByVal main As MainForm, ByVal root As Integer, ByVal i As Integer) As TreeNode
        Return DataFilesTests.Pick(main, root, i)
    End Function

    <Fact>
    Public Sub TwoChartsOpenZoomRotateAndMove()
        Dim main As MainForm = Program.Start()
        Dim painted As Integer = 0
        Dim onPaint As PaintEventHandler = Sub() painted += 1
        AddHandler main.pb1.Paint, onPaint
        Assert.Equal("Astronomical Data", Pick(main, 3, 7).Text)
        Assert.True(main.impan.Visible)
        Dim first As Image = main.pb1.Image
        Assert.NotNull(first)
        ' The chart takes the size of its pane.
        Assert.Equal(main.impan.Size, main.pb1.Size)
        Assert.Equal("General Maths", Pick(main, 3, 8).Text)
        Assert.NotNull(main.pb1.Image)
        Assert.NotSame(first, main.pb1.Image)

        Dim w As Integer = main.pb1.Width, h As Integer = main.pb1.Height
        Pick(main, 3, 1) ' Zoom in
        Assert.True(main.pb1.Width > w AndAlso main.pb1.Height > h)
        Pick(main, 3, 2) ' Zoom out
        Pick(main, 3, 2)
        Assert.True(main.pb1.Width < w AndAlso main.pb1.Height < h)

        Dim iw As Integer = main.pb1.Image.Width, ih As Integer = main.pb1.Image.Height
        Assert.NotEqual(iw, ih)
        ' The BMP has been drawn on the shown window: libgdiplus failed to turn a drawn BMP.
        RemoveHandler main.pb1.Paint, onPaint
        Assert.True(painted > 0)
        Pick(main, 3, 3) ' Rotate Clockwise
        Assert.Equal(New Size(ih, iw), main.pb1.Image.Size)
        Pick(main, 3, 4) ' Rotate FlipX
        Assert.Equal(New Size(iw, ih), main.pb1.Image.Size)

        ' Held left button moved 30 right and 20 down moves the chart with it.
        Dim left As Integer = main.pb1.Left, top As Integer = main.pb1.Top
        Dim raise = Sub(name As String, x As Integer, y As Integer)
                        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.pb1, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                    End Sub
        raise("OnMouseDown", 10, 10)
        raise("OnMouseMove", 40, 30)
        Assert.Equal(New Point(left + 30, top + 20), main.pb1.Location)
    End Sub

    <Fact>
    Public Sub SpreadsheetNodeHandsItsWorkbookToTheOpener()
        Dim main As MainForm = Program.Start()
        Assert.Equal("xHeat Transfer", Pick(main, 4, 0).Text)
        Dim file As String = main.Processhelp.StartInfo.FileName
        Assert.Equal(Application.StartupPath & "\spreadsheets\HeatTransfer.xls", file)
        ' A real workbook (an OLE2 compound file) is there under that name.
        Dim head() As Byte = IO.File.ReadAllBytes(file.Replace("\"c, IO.Path.DirectorySeparatorChar)).Take(4).ToArray()
        Assert.Equal(New Byte() {&HD0, &HCF, &H11, &HE0}, head)
    End Sub

    <Fact>
    Public Sub MissingWorkbookGivesTheProgramsOwnMessage()
        Dim main As MainForm = Program.Start()
        Dim book As String = IO.Path.Combine(Application.StartupPath, "spreadsheets", "Costing.xls")
        IO.File.Move(book, book & ".away")
        Try
            main.toolerror.Text = ""
            Assert.Equal("xCosting", Pick(main, 4, 2).Text)
            Assert.StartsWith("The following error occured while attempting to start the process", main.toolerror.Text)
        Finally
            IO.File.Move(book & ".away", book)
        End Try
    End Sub
End Class
