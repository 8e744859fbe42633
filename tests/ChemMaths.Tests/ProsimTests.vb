Public Class ProsimTests
    ''' <summary>Picks or types a value in a grid cell as a user does, ending the edit.</summary>
    Private Shared Sub Choose(ByVal main As MainForm, ByVal row As Integer, ByVal column As String, ByVal value As String)
        With main.grddata
            .CurrentCell = .Rows(row).Cells(column)
            .BeginEdit(True)
            If TypeOf .EditingControl Is ComboBox Then
                CType(.EditingControl, ComboBox).SelectedItem = value
            Else
                .EditingControl.Text = value
            End If
            .EndEdit()
        End With
    End Sub

    ''' <summary>New Item, then the item's kind chosen in the new row; returns the row.</summary>
    Private Shared Function AddItem(ByVal main As MainForm, ByVal kind As String) As Integer
        main.ToolStripButton1NewDesign.PerformClick()
        Dim row As Integer = main.grddata.Rows.Count - 2
        Choose(main, row, "colitemname", kind)
        Return row
    End Function

    Private Shared Function Cell(ByVal main As MainForm, ByVal row As Integer, ByVal column As String) As Double
        Return CDbl(main.grddata.Rows(row).Cells(column).Value)
    End Function

    Private Shared Sub Press(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Lets the run's timer tick while waiting holds, for at most the given seconds.</summary>
    Private Shared Sub TickWhile(ByVal waiting As Func(Of Boolean), ByVal seconds As Integer)
        Dim until As Date = Now.AddSeconds(seconds)
        Do While waiting() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Function OpenProsim() As MainForm
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabprosim
        main.ToolStripButton2cleareverything.PerformClick()
        Return main
    End Function

    Private Shared Sub Leave(ByVal main As MainForm)
        main.ToolStripButton2cleareverything.PerformClick()
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    ''' <summary>
    ''' The grid's item rows, the canvas controls with their places, and the graphics. An empty cell
    ''' reads as "<select>", the mark the design file keeps for it.
    ''' </summary>
    Private Shared Function Design(ByVal main As MainForm) As String()
        Dim parts As New List(Of String)
        For Each r As DataGridViewRow In main.grddata.Rows
            If Not r.IsNewRow Then parts.Add(String.Join(";", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.OwningColumn.Name & "=" & CStr(If(c.Value, "<select>")))))
        Next
        For Each c As Control In main.Splitprosim.Panel2.Controls
            If arritems.Contains(c.Name) OrElse arrlabelitems.Contains(c.Name) Then parts.Add(c.Name & ":" & c.Text & "@" & c.Bounds.ToString())
        Next
        parts.AddRange(arrgraphics.Cast(Of String))
        parts.Sort()
        Return parts.ToArray()
    End Function

    <Fact>
    Public Sub DesignRunsAndLogsToTheFileChosenInSettings()
        Dim main As MainForm = OpenProsim()
        Dim log As String = IO.Path.Combine(IO.Path.GetTempPath(), "prosim" & Guid.NewGuid().ToString("N") & ".dat")
        Program.Answer("processsettings", Sub(f)
                                              Dim settings As processsettings = CType(f, processsettings)
                                              Program.AnswerFile(log)
                                              settings.btnprosimdataselect.PerformClick()
                                              settings.chksaveprosimdata.Checked = True
                                              settings.btnapplysetpro.PerformClick()
                                              settings.btnclosesetpro.PerformClick()
                                          End Sub, True)
        main.btnsettingsgo.PerformClick()
        Assert.Equal(log, WindowsApplication4.My.MySettings.Default.prosimdatfilename)
        ' Made anew, as in the next session, the form shows saving on, so Apply keeps it on.
        WindowsApplication4.My.MyProject.Forms.processsettings = Nothing
        Program.Answer("processsettings", Sub(f)
                                              CType(f, processsettings).btnapplysetpro.PerformClick()
                                              CType(f, processsettings).btnclosesetpro.PerformClick()
                                          End Sub, True)
        main.btnsettingsgo.PerformClick()
        Assert.True(WindowsApplication4.My.MySettings.Default.saveprosimfile)

        Dim vessel As Integer = AddItem(main, "Vessel"), pump As Integer = AddItem(main, "Pump"), valve As Integer = AddItem(main, "Two Way Valve")
        Choose(main, pump, "coliteminput", "Vessel_1")
        Choose(main, valve, "coliteminput", "Pump_1")
        Assert.Equal({"Vessel_1", "Pump_1", "Two Way Valve_1"}, arritems.Cast(Of String).ToArray())
        Assert.Equal("Pump_1", main.grddata.Rows(vessel).Cells("colitemoutput1").Value)
        ' The end time shown is 45 minutes on (carried into the next hour).
        Dim ends As Func(Of Date, String) = Function(t) Format(((t.Hour * 60 + t.Minute + 45) \ 60) Mod 24, "00") & ":" & Format((t.Minute + 45) Mod 60, "00")
        Dim before As Date = Now
        main.ToolStripTextBox1processtime.Text = "45"
        main.btnstartgo.PerformClick()
        Assert.Contains(main.ldstarttime.Text.Substring(0, 5), {ends(before), ends(Now)})
        TickWhile(Function() elasped_time < 3, 10)
        main.ToolStripButton1stop.PerformClick()
        WindowsApplication4.My.MySettings.Default.saveprosimfile = False
        Dim ticks As Integer = elasped_time
        Assert.True(ticks >= 3)
        ' Each second the vessel takes in its manual 100 and lets 1 % of that out; the pump and the
        ' valve pass it on.
        Assert.Equal(99.0 * ticks, Cell(main, vessel, "coltotvolume"), 6)
        Assert.Equal(0.99 * ticks, Cell(main, vessel, "colpervolume"), 6)
        Assert.Equal(1.0, Cell(main, pump, "colflowout"), 6)
        Assert.Equal(1.0, Cell(main, valve, "colflowin"), 6)
        Assert.Equal(1.0, Cell(main, valve, "colflowout"), 6)
        ' The log has the column titles once, then every grid row each second.
        Dim lines() As String = IO.File.ReadAllLines(log)
        Assert.StartsWith("Item Name", lines(0))
        Assert.Equal(1 + ticks * main.grddata.Rows.Count, lines.Length)
        Assert.Contains((99.0 * ticks).ToString("f4"), lines(1 + (ticks - 1) * main.grddata.Rows.Count))
        Leave(main)
    End Sub

    <Fact>
    Public Sub EndTimeCarriesMinutesIntoTheHourAndWrapsAtMidnight()
        Dim main As MainForm = OpenProsim()
        ' 105 minutes is 1 hour 45: from 10:20 the run ends at 12:05, from 23:30 at 01:15.
        Dim before As Date = Now
        main.ToolStripTextBox1processtime.Text = "105"
        main.btnstartgo.PerformClick()
        main.ToolStripButton1stop.PerformClick()
        Assert.Contains(main.ldstarttime.Text.Substring(0, 5), {before.AddMinutes(105).ToString("HH:mm"), Now.AddMinutes(105).ToString("HH:mm")})
        Leave(main)
    End Sub

    <Fact>
    Public Sub EmptyManualFlowCountsAsNoFlow()
        Dim main As MainForm = OpenProsim()
        Dim meter As Integer = AddItem(main, "Flowmeter"), vessel As Integer = AddItem(main, "Vessel")
        Choose(main, vessel, "coliteminput", "Flowmeter_1")
        Choose(main, meter, "coltxtmanualvalue", "40")
        Choose(main, vessel, "coltxtmanualvalue", "")
        Dim tick As Action = Sub()
                                 main.ToolStripTextBox1processtime.Text = "5"
                                 main.btnstartgo.PerformClick()
                                 TickWhile(Function() elasped_time < 1, 10)
                                 main.ToolStripButton1stop.PerformClick()
                             End Sub
        tick()
        ' The vessel takes the flowmeter's 40, and nothing from its empty manual cell.
        Assert.Equal(40.0, Cell(main, vessel, "colflowin"), 6)
        Assert.Equal(0.0, Cell(main, vessel, "colflowin1"), 6)
        Assert.DoesNotContain("vessel_start", main.toolerror.Text)
        ' An empty manual cell on the flowmeter gives no flow, and the run goes on.
        Choose(main, meter, "coltxtmanualvalue", "")
        tick()
        Assert.True(elasped_time >= 1)
        Assert.Equal(0.0, Cell(main, meter, "colflowout"), 6)
        Leave(main)
    End Sub

    <Fact>
    Public Sub DesignIsSavedClearedOpenedAgainAndPreviewed()
        Dim main As MainForm = OpenProsim()
        Dim vessel As Integer = AddItem(main, "Vessel"), pump As Integer = AddItem(main, "Pump"), valve As Integer = AddItem(main, "Three Way Valve")
        Choose(main, pump, "coliteminput", "Vessel_1")
        Choose(main, valve, "coliteminput", "Pump_1")
        main.Splitprosim.Panel2.Controls("Pump_1").Location = New Point(300, 150)
        main.AddTextToolStripMenuItem.PerformClick()
        main.LineToolStripMenuItem.PerformClick()
        Press(main.Splitprosim.Panel2, 20, 30)
        Press(main.Splitprosim.Panel2, 220, 130)
        Dim drawn() As String = Design(main)
        ' Three rows, their three pictures, the text and the line.
        Assert.Equal(8, drawn.Length)

        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "prosim" & Guid.NewGuid().ToString("N") & ".pro")
        Program.AnswerFile(file)
        main.ToolStripButton1savedesign.PerformClick()
        main.ToolStripButton2cleareverything.PerformClick()
        Assert.Empty(Design(main))
        Program.AnswerFile(file)
        main.ToolStripButton2OpenDesign.PerformClick()
        Assert.Equal(drawn, Design(main))

        ' Mono lays out no preview page while no printer is installed, so the page of the previewed
        ' document is drawn here: it holds the window's image.
        Dim inked As Integer = -1
        Program.Answer("PrintPreviewDialog", Sub(f)
                                                 Dim page As New Bitmap(1100, 850)
                                                 Using g As Graphics = Graphics.FromImage(page)
                                                     g.Clear(Color.White)
                                                     GetType(Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(CType(f, PrintPreviewDialog).Document,
                                                         {New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 900, 650), New Rectangle(0, 0, 1100, 850), Nothing)})
                                                 End Using
                                                 inked = Enumerable.Range(0, 900 * 650).Count(Function(i) page.GetPixel(100 + i Mod 900, 100 + i \ 900).ToArgb() <> Color.White.ToArgb())
                                                 f.Close()
                                             End Sub, True)
        main.ToolStripButton1printpreview.PerformClick()
        Assert.True(inked > 1000)
        Leave(main)
    End Sub

    <Fact>
    Public Sub EachItemTakesItsInputsAndSetsItsFlowsByItsRule()
        Dim main As MainForm = OpenProsim()
        Dim meter As Integer = AddItem(main, "Flowmeter"), three As Integer = AddItem(main, "Three Way Valve"), pump As Integer = AddItem(main, "Pump")
        Dim two As Integer = AddItem(main, "Two Way Valve"), vessel As Integer = AddItem(main, "Vessel")
        Choose(main, three, "coliteminput", "Flowmeter_1")
        Choose(main, pump, "coliteminput", "Three Way Valve_1")
        Choose(main, two, "coliteminput", "Pump_1")
        Choose(main, vessel, "coliteminput", "Two Way Valve_1")
        With main.grddata
            .Rows(meter).Cells("coltxtmanualvalue").Value = "40"
            .Rows(meter).Cells("colopenpercent").Value = "25"
            .Rows(three).Cells("colopenpercent").Value = "30"
            .Rows(pump).Cells("colopenpercent").Value = "50"
            .Rows(two).Cells("coltime").Value = True
            .Rows(two).Cells("coltimetxt").Value = "1"
            .Rows(two).Cells("coltxttimeopenper").Value = "20"
            .Rows(vessel).Cells("coltxtmanualvalue").Value = "2"
            .Rows(vessel).Cells("colvessflowoutpercent").Value = "30"
            .Rows(vessel).Cells("coltotvolume").Value = "50"
            .Rows(vessel).Cells("colvesselvolume").Value = "100"
        End With
        ' One step, in row order, as a tick of the run takes it.
        Dim run As Action = Sub()
                                main.flowmeter_start(main.getsaveitemdata(meter, False, Nothing), meter)
                                main.valve_start(main.getsaveitemdata(three, False, Nothing), three)
                                main.pump_start(main.getsaveitemdata(pump, False, Nothing), pump)
                                main.control_start(main.getsaveitemdata(two, False, Nothing), two)
                                main.vessel_start(main.getsaveitemdata(vessel, False, Nothing), vessel)
                            End Sub
        elasped_time = 0
        run()
        ' Flowmeter: its manual 40 at 25 % open.
        Assert.Equal(10.0, Cell(main, meter, "colflowout"), 6)
        ' Three way valve: 30 % of its 10 to the first output, the rest to the second.
        Assert.Equal(3.0, Cell(main, three, "colflowout"), 6)
        Assert.Equal(7.0, Cell(main, three, "colflowout1"), 6)
        ' Pump: its input's first output, at 50 % open.
        Assert.Equal(3.0, Cell(main, pump, "colflowin"), 6)
        Assert.Equal(1.5, Cell(main, pump, "colflowout"), 6)
        ' Two way valve: within its first minute the timed 20 % stands in for the manual 100 %.
        Assert.Equal(0.3, Cell(main, two, "colflowout"), 6)
        ' Vessel: 0.3 in and 2 manual, 30 % of that out, the rest added to its 50 of 100.
        Assert.Equal(2.0, Cell(main, vessel, "colflowin1"), 6)
        Assert.Equal(0.69, Cell(main, vessel, "colflowout"), 6)
        Assert.Equal(51.61, Cell(main, vessel, "coltotvolume"), 6)
        Assert.Equal(51.61, Cell(main, vessel, "colpervolume"), 6)
        Assert.NotEqual(Color.Red, main.Splitprosim.Panel2.Controls("Vessel_1").BackColor)

        ' After the minute the valve is back at 100 %; a vessel past its overfill is shown red.
        elasped_time = 61
        main.grddata.Rows(vessel).Cells("coltotvolume").Value = "150"
        run()
        Assert.Equal(1.5, Cell(main, two, "colflowout"), 6)
        Assert.Equal(Color.Red, main.Splitprosim.Panel2.Controls("Vessel_1").BackColor)

        ' A pump's high level: past 25 % full, its vessel is set to the pump's 40 % (of 3).
        Choose(main, pump, "coltanknumber", "Vessel_1")
        main.grddata.Rows(pump).Cells("colhlevel").Value = True
        main.grddata.Rows(pump).Cells("colhighpercentage").Value = "25"
        main.grddata.Rows(pump).Cells("colouthighpercent").Value = "40"
        main.pump_start(main.getsaveitemdata(pump, False, Nothing), pump)
        Assert.Equal(1.2, Cell(main, vessel, "coltotvolume"), 6)
        Leave(main)
    End Sub

    <Fact>
    Public Sub AnErrorDuringARunIsShownOnTheStatusBar()
        Dim main As MainForm = OpenProsim()
        Dim meter As Integer = AddItem(main, "Flowmeter")
        Choose(main, meter, "colopenpercent", "abc")
        main.toolerror.Text = ""
        main.ToolStripTextBox1processtime.Text = "45"
        main.btnstartgo.PerformClick()
        TickWhile(Function() main.toolerror.Text = "", 3)
        main.ToolStripButton1stop.PerformClick()
        Assert.StartsWith("Tprosim_Tick", main.toolerror.Text)
        Leave(main)
    End Sub

    <Fact>
    Public Sub OpenReadsItemsGraphicsAndTextAndNumbersNewItemsAfterThem()
        Dim main As MainForm = OpenProsim()
        Dim fields As Func(Of String, String, String) =
            Function(kind, number) String.Join("|^|", main.grddata.Columns.Cast(Of DataGridViewColumn).Select(
                Function(c) c.Name & "|" & If(c.Name = "colitemname", kind, If(c.Name = "colitemnumber", number,
                    If(TypeOf c Is DataGridViewComboBoxColumn, "<select>", If(TypeOf c Is DataGridViewCheckBoxColumn, "False", "5"))))))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "prosim" & Guid.NewGuid().ToString("N") & ".pro")
        IO.File.WriteAllLines(file, {
            "Item:|^|Pump_3|^|" & fields("Pump", "3") & "|^|40|^|300|^|60|^|70",
            "",
            "abc",
            "Item:|^|Vessel_1|^|" & fields("Vessel", "1") & "|^|200|^|20",
            "Graphics:|^|line|^|Black|^|0|^|1|^|1|^|2|^|3|^|4|^|0|^|0|^|0|^|1",
            "Text:|^|label_7|^|Feed|^|Arial, 9pt|^|70|^|80|^|-16777216|^|20|^|60",
            "Text:|^|label_8|^||^|Arial, 9pt|^|90|^|10|^|-16777216|^|20|^|60"})
        Program.AnswerFile(file)
        main.ToolStripButton2OpenDesign.PerformClick()
        With main.grddata
            Assert.Equal({"Pump", "3", "Vessel", "1"}, {.Rows(0).Cells(0).Value, .Rows(0).Cells(1).Value, .Rows(1).Cells(0).Value, .Rows(1).Cells(1).Value})
            Assert.Equal("5", .Rows(1).Cells("coltotvolume").Value)
        End With
        ' Top and left follow the grid fields, then height and width when the line has them.
        Assert.Equal(New Rectangle(300, 40, 70, 60), main.Splitprosim.Panel2.Controls("Pump_3").Bounds)
        Assert.Equal(New Rectangle(20, 200, 100, 50), main.Splitprosim.Panel2.Controls("Vessel_1").Bounds)
        Assert.Equal({"line|^|Black|^|0|^|1|^|1|^|2|^|3|^|4|^|0|^|0|^|0|^|1"}, arrgraphics.Cast(Of String).ToArray())
        Dim text As Control = main.Splitprosim.Panel2.Controls("label_7")
        Assert.Equal("Feed", text.Text)
        Assert.Equal(New Rectangle(80, 70, 60, 20), text.Bounds)
        ' A label saved with blank text (as while it is being edited) keeps its place.
        Assert.Equal(New Rectangle(10, 90, 60, 20), main.Splitprosim.Panel2.Controls("label_8").Bounds)
        ' New items take the numbers after the loaded ones of their kind.
        Dim pump As Integer = AddItem(main, "Pump"), vessel As Integer = AddItem(main, "Vessel")
        Assert.Equal("4", main.grddata.Rows(pump).Cells("colitemnumber").Value)
        Assert.Equal("2", main.grddata.Rows(vessel).Cells("colitemnumber").Value)
        Assert.Equal({"Pump_3", "Vessel_1", "Pump_4", "Vessel_2"}, arritems.Cast(Of String).ToArray())
        Leave(main)
    End Sub
End Class
