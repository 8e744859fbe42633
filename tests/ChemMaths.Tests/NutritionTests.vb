''' <summary>
''' Drives the Nutrition and E-number tabs of the shared main window through their controls, as a
''' user would, and checks the lists, status text and clipboard. OpenDataSet, PickGroup and the
''' E-number test first move a selection away when it already holds the wanted index, so setting
''' that index is a real change and its handler refills the lists. Shown reads the texts a list box
''' displays, for comparison with expected arrays. Dispose runs after each test and returns the
''' window to the units tab, so no test depends on where another left it.
''' </summary>
Public Class NutritionTests
    Implements IDisposable

    ''' <summary>Each test ends back on the start tab, as the program starts.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabunits
        ' DoEvents lets the messages queued by the tab change run before the next test begins.
        Application.DoEvents()
    End Sub

    ''' <summary>Opens the Nutrition tab and picks a data set, switching away first if it is already picked.</summary>
    Private Shared Function OpenDataSet(ByVal index As Integer) As MainForm
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabnutrition
        ' 1 - index maps 0 to 1 and 1 to 0, so this only works for the two data sets at indexes 0
        ' and 1.
        If main.cmddatafile.SelectedIndex = index Then main.cmddatafile.SelectedIndex = 1 - index
        ' Clearing the status text before loading means any error text seen afterwards came from
        ' this load.
        main.toolerror.Text = ""
        main.cmddatafile.SelectedIndex = index
        Return main
    End Function

    Private Shared Sub PickGroup(ByVal main As MainForm, ByVal group As String)
        Dim i As Integer = main.cmdfilterby.FindStringExact(group)
        ' Moves to the first entry, or to the second when the group is itself the first, so the
        ' assignment below changes the selection.
        If main.cmdfilterby.SelectedIndex = i Then main.cmdfilterby.SelectedIndex = If(i = 0, 1, 0)
        main.cmdfilterby.SelectedIndex = i
    End Sub

    Private Shared Function Shown(ByVal list As ListBox) As String()
        ' GetItemText returns the text the list box displays for an item, which may differ from
        ' its ToString, so the comparisons match what the user sees.
        Return list.Items.Cast(Of Object).Select(Function(o) list.GetItemText(o)).ToArray()
    End Function

    <Theory>
    <InlineData(0, 4, "Dairy and Egg Products", 4, "cheddar", "CHEESE,CHEDDAR", "Calcium(mg/100g) : 721")>
    <InlineData(1, 4, "Fruit products and dishes", 3, "ORANGE", "Oranges, raw, all commercial varieties", "Energy(kJ) : 197")>
    Public Sub DataSetListsGroupsFindsFoodAndShowsNutrients(ByVal dataSet As Integer, ByVal groups As Integer, ByVal group As String,
                                                            ByVal foods As Integer, ByVal search As String, ByVal food As String, ByVal nutrient As String)
        Dim main As MainForm = OpenDataSet(dataSet)
        Assert.Equal(groups, main.cmdfilterby.Items.Count)
        ' Binding the groups hands the group's own code on, not a row: no database error, and the
        ' first group's foods are listed.
        Assert.Equal("", main.toolerror.Text)
        Assert.NotEmpty(main.lstitems.Items)

        PickGroup(main, group)
        Assert.Equal(foods, main.lstitems.Items.Count)
        main.txtsearch.Text = search
        main.btnsearch.PerformClick()
        Assert.Equal({food}, Shown(main.lstitems))
        Assert.Contains(nutrient, Shown(main.Listdata))

        main.btn_copy_clipb.PerformClick()
        Assert.Equal("Data copied to clipboard", main.toolerror.Text)
        ' Every shown line is followed by a line break, the last one included: the lines "a" and
        ' "b" copy as a, newline, b, newline.
        Assert.Equal(String.Join(Environment.NewLine, Shown(main.Listdata)) & Environment.NewLine, Clipboard.GetText())

        main.btn_clear.PerformClick()
        Assert.Equal("", main.txtsearch.Text)
        ' Clearing shows the whole group again, e.g. all 4 cheddar-group foods rather than the one
        ' search hit.
        Assert.Equal(foods, main.lstitems.Items.Count)
    End Sub

    <Fact>
    Public Sub SearchWithoutMatchKeepsTheList()
        Dim main As MainForm = OpenDataSet(0)
        PickGroup(main, "Fruits and Fruit Juices")
        ' The list is saved before the search so the test can show that a failed search leaves it
        ' unchanged.
        Dim before As String() = Shown(main.lstitems)
        ' A quote is doubled in the SQL, so it is searched for like any letter.
        main.txtsearch.Text = "o'brien"
        main.btnsearch.PerformClick()
        Assert.Equal("No Data to display!", main.toolerror.Text)
        Assert.Equal(before, Shown(main.lstitems))
        main.btn_clear.PerformClick()
    End Sub

    <Fact>
    Public Sub EnumberGroupListsAdditivesAndShowsDetails()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabenumbers
        ' The same trick as PickGroup: with group 1 already selected, step to 0 first so the
        ' selection handler runs.
        If main.cmb_enumbers_grps.SelectedIndex = 1 Then main.cmb_enumbers_grps.SelectedIndex = 0
        main.cmb_enumbers_grps.SelectedIndex = 1
        ' Sorted by E-number; the first one's details show at once.
        Assert.Equal({"Curcumin", "Tartrazine", "Cochineal, carminic acid, carmines", "Allura red AC", "Carotenes"}, Shown(main.lstenums))
        Assert.Equal("Identification : E100", main.lstenums_data.Items(0))

        ' Index 4 is Carotenes, the last of the five in E-number order.
        main.lstenums.SelectedIndex = 4
        Assert.Equal("Name : Carotenes", main.lstenums_data.Items(1))
        Assert.Equal("Section : 1", main.lstenums_data.Items(2))
        Assert.Equal("Intake : No Data", main.lstenums_data.Items(7))

        main.txtsearch_enums.Text = "RED"
        main.btn_search_enums.PerformClick()
        Assert.Equal({"Allura red AC"}, Shown(main.lstenums))
        main.lstenums.SelectedIndex = 0
        Assert.Equal("Name : Allura red AC", main.lstenums_data.Items(1))

        main.Button2.PerformClick()
        Assert.Equal("Data copied to clipboard", main.toolerror.Text)
        Assert.StartsWith("Identification : E129" & Environment.NewLine & "Name : Allura red AC" & Environment.NewLine, Clipboard.GetText())

        main.btn_clear_enums.PerformClick()
        Assert.Equal("", main.txtsearch_enums.Text)
        ' Clearing the search lists all five additives of the group again.
        Assert.Equal(5, main.lstenums.Items.Count)
    End Sub
End Class
