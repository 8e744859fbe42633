''' <summary>
''' Main Functions > Unit Conversions: Convert Unit (U1) and Add/Edit (U2), driven through the side tree
''' and the units panel's own controls.
''' </summary>
Public Class UnitConversionTests

    ''' <summary>
    ''' Returns the shared main window on the units tab with the given child of the tree's first
    ''' root node selected. The tests use 0 for Convert Unit and 1 for Add/Edit.
    ''' </summary>
    Private Shared Function Open(ByVal node As Integer) As MainForm
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabunits
        ' Through the root (which does nothing), so that the chosen screen is set up afresh.
        main.treeView1.SelectedNode = main.treeView1.Nodes(0)
        ' Selecting the root first means this selection is always a change, even when the same
        ' child was selected before.
        main.treeView1.SelectedNode = main.treeView1.Nodes(0).Nodes(node)
        Return main
    End Function

    ''' <summary>
    ''' FindStringExact returns -1 when no item matches, and setting -1 clears the selection instead
    ''' of throwing. A missing item therefore shows up later as a wrong label rather than here.
    ''' </summary>
    Private Shared Sub Pick(ByVal box As ComboBox, ByVal text As String)
        box.SelectedIndex = box.FindStringExact(text)
    End Sub

    ''' <summary>
    ''' GetItemText gives the text the box shows for each item, so bound rows and plain strings
    ''' compare alike as strings.
    ''' </summary>
    Private Shared Function Items(ByVal box As ComboBox) As String()
        Return box.Items.Cast(Of Object).Select(Function(x) box.GetItemText(x)).ToArray()
    End Function

    ''' <summary>
    ''' The group is picked first so that the unit list holds that group's units when the unit is
    ''' chosen. The value is typed last, once both are set.
    ''' </summary>
    Private Shared Sub ConvertIn(ByVal main As MainForm, ByVal group As String, ByVal unit As String, ByVal value As String)
        Pick(main.cmd_unitsgroupadd, group)
        Pick(main.cmb_unitslist1, unit)
        main.txtconvert.Text = value
    End Sub

    ''' <summary>
    ''' Expected values are computed at full precision and then formatted with the same format
    ''' string as the labels, so rounding matches the display. The reverse result divides the input
    ''' by the factor instead of multiplying.
    ''' </summary>
    Private Shared Sub AssertResults(ByVal main As MainForm, ByVal result As Double, ByVal reverse As Double)
        Assert.Equal(Format(result, mod_common.strunit_set), main.lab_resultsln.Text)
        Assert.Equal(Format(reverse, mod_common.strunit_set), main.lb_rev_rslt.Text)
    End Sub

    <Fact>
    Public Sub ConvertUnitConvertsInTwoGroups()
        Dim main As MainForm = Open(0)
        ' The first screen lists the units of the group it shows: another of them converts at once.
        Dim first As String = main.cmd_unitsgroupadd.Text
        ' Index 1 is taken so that the selected unit actually changes from the one shown first.
        Pick(main.cmb_unitslist1, Items(main.cmb_unitslist1)(1))
        Assert.Equal(first, main.cmd_unitsgroupadd.Text)
        Assert.NotEqual("", main.lab_disuntconv.Text)

        ConvertIn(main, "Length", "METRE TO INCH", "10")
        ' The factor label shows the stored factor. Ten metres gives 10 * 39.3700787402 =
        ' 393.700787402 forward and 10 / 39.3700787402 ≈ 0.254 reverse.
        Assert.Equal("39.3700787402", main.lab_disuntconv.Text)
        AssertResults(main, 10 * 39.3700787402, 10 / 39.3700787402)
        ConvertIn(main, "Pressure", "ATMOSPHERE TO KILOPASCAL", "2")
        AssertResults(main, 2 * 101.325, 2 / 101.325)
    End Sub

    ''' <summary>
    ''' Each row gives the label text, the input X, the forward result and the reverse result, which
    ''' treats X as a value in the target unit and converts it back. For KELVIN TO FAHRENHEIT, 300 K
    ''' gives (9/5)*26.85 + 32 = 80.33, and 300 F gives (300 - 32)*5/9 + 273.15 ≈ 422.0389. KELVIN
    ''' TO RANKINE shows a plain factor: 100*1.8 = 180 and 100/1.8 ≈ 55.56.
    ''' </summary>
    <Theory>
    <InlineData("KELVIN TO FAHRENHEIT", "(9/5)*(X - 273.15) + 32", 300, 80.33, 422.038888888889)>
    <InlineData("KELVIN TO CELSIUS", "X - 273.15", 300, 26.85, 573.15)>
    <InlineData("CELSIUS TO RANKINE", "(9/5)*(X + 273.15)", 100, 671.67, -217.594444444444)>
    <InlineData("CELSIUS TO FAHRENHEIT", "(9/5)*X + 32", 100, 212, 37.7777777777778)>
    <InlineData("KELVIN TO RANKINE", "1.8", 100, 180, 55.5555555555556)>
    Public Sub TemperaturesGoByFormulaOtherUnitsByFactor(ByVal unit As String, ByVal shown As String, ByVal value As Double, ByVal result As Double, ByVal reverse As Double)
        Dim main As MainForm = Open(0)
        ConvertIn(main, "Temperature", unit, value.ToString())
        Assert.Equal(shown, main.lab_disuntconv.Text)
        AssertResults(main, result, reverse)
    End Sub

    <Fact>
    Public Sub UnitAddedInAddEditConvertsAndIsBackedUp()
        Dim backup As String = IO.Path.Combine(Application.StartupPath, "backup", "dbunitscurrent.mdb")
        ' Deleting any earlier backup means the file's existence afterwards can only come from
        ' this save.
        IO.File.Delete(backup)
        Dim main As MainForm = Open(1)
        main.cmd_unitsgroupadd.Text = "Length"
        main.cmb_unitslist1.Text = "METRE TO FURLONG"
        main.txt_unitvalue.Text = "0.00497096954"
        main.btn_calcresults.PerformClick()
        Assert.Equal("Unit Updated!", main.Lab_add_unit.Text)
        Assert.True(IO.File.Exists(backup))

        ' A new group by name (Add new Group), then a unit in it (aDd\Edit).
        main.cmd_unitsgroupadd.Text = "Viscosity"
        main.btnrefresh_unitg.PerformClick()
        main.cmd_unitsgroupadd.Text = "Viscosity"
        main.cmb_unitslist1.Text = "PASCAL SECOND TO POISE"
        main.txt_unitvalue.Text = "10"
        main.btnrefresh_unitc.PerformClick()

        ' Convert Unit reads them back from the database.
        main = Open(0)
        ConvertIn(main, "Length", "METRE TO FURLONG", "2500")
        AssertResults(main, 2500 * 0.00497096954, 2500 / 0.00497096954)
        ConvertIn(main, "Viscosity", "PASCAL SECOND TO POISE", "0.5")
        ' At a factor of 10, 0.5 gives 5 forward and 0.5/10 = 0.05 reverse.
        AssertResults(main, 5, 0.05)
    End Sub

    <Fact>
    Public Sub UnitNameInTwoGroupsKeepsEachGroupsFactor()
        Dim main As MainForm = Open(1)
        ' The same unit name is saved under Mass, then Length, then Mass again. The second Mass
        ' save must replace the first rather than add a row, so Mass ends with factor 6 while
        ' Length keeps 3.
        For Each entry As String() In {New String() {"Mass", "5"}, New String() {"Length", "3"}, New String() {"Mass", "6"}}
            main.cmd_unitsgroupadd.Text = entry(0)
            main.cmb_unitslist1.Text = "TEST UNIT"
            main.txt_unitvalue.Text = entry(1)
            main.btn_calcresults.PerformClick()
            Assert.Equal("Unit Updated!", main.Lab_add_unit.Text)
        Next
        main = Open(0)
        Pick(main.cmd_unitsgroupadd, "Mass")
        ' Assert.Single fails if the repeated Mass save left two entries with this name.
        Assert.Single(Items(main.cmb_unitslist1), "TEST UNIT")
        ConvertIn(main, "Mass", "TEST UNIT", "1")
        AssertResults(main, 6, 1 / 6)
        ConvertIn(main, "Length", "TEST UNIT", "1")
        AssertResults(main, 3, 1 / 3)
    End Sub

    <Fact>
    Public Sub DeleteHidesAndRestoreBringsBack()
        ' Yes answers the delete confirmations. Finally puts back OK so that later tests see the
        ' usual answer.
        Program.MessageAnswer = DialogResult.Yes
        Try
            Dim main As MainForm = Open(1)
            main.cmd_unitsgroupadd.Text = "Length"
            Pick(main.cmb_unitslist1, "METRE TO INCH")
            main.btndelete1.PerformClick()
            Assert.Equal("Unit Name Deleted!", main.Lab_add_unit.Text)
            main.cmd_unitsgroupadd.Text = "Time"
            ' With the group box set to Time, btndelete acts on the whole group, while btndelete1
            ' above removed a single unit.
            main.btndelete.PerformClick()

            main = Open(0)
            Assert.DoesNotContain("Time", Items(main.cmd_unitsgroupadd))
            Pick(main.cmd_unitsgroupadd, "Length")
            Assert.DoesNotContain("METRE TO INCH", Items(main.cmb_unitslist1))

            ' The rows were only hidden: Restore shows them again.
            main = Open(1)
            ' One Restore brings back both the deleted group and the deleted unit, as the checks
            ' below show.
            main.btnrestore.PerformClick()
            Assert.Equal("Operation Undone !", main.Lab_add_unit.Text)
            main = Open(0)
            Assert.Contains("Time", Items(main.cmd_unitsgroupadd))
            ConvertIn(main, "Length", "METRE TO INCH", "1")
            AssertResults(main, 39.3700787402, 1 / 39.3700787402)
        Finally
            Program.MessageAnswer = DialogResult.OK
        End Try
    End Sub

    <Fact>
    Public Sub BackupButtonCopiesTheUnitsDatabase()
        Dim backup As String = IO.Path.Combine(Application.StartupPath, "backup", "dbunitscurrent.mdb")
        IO.File.Delete(backup)
        Dim main As MainForm = Open(1)
        Assert.Equal("&Backup system", main.btnimportexport.Text)
        main.btnimportexport.PerformClick()
        ' The backup must match the live units database byte for byte.
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(Application.StartupPath, "database", "dbunitscurrent.mdb")), IO.File.ReadAllBytes(backup))
        ' Convert Unit hides the Add/Edit buttons again.
        main = Open(0)
        Assert.False(main.btnimportexport.Visible)
    End Sub
End Class
