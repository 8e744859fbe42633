' Runs a step-by-step flow simulation over the grddata grid, where each row is a plant item such
' as a flowmeter, pump, vessel or valve, and flows pass between rows through named cells. On each
' timer tick the rows are visited in grid order. Each row is flattened by getsaveitemdata into
' "Column|Value" strings and handed to the handler for its item type. That handler finds its
' source rows by name and number, sums their outflows and writes this row's flow-in and flow-out
' cells. The shared elasped_time counter drives both the timed valve openings and the stop
' condition, and the remaining handlers set drawing modes, open settings and print a preview.
Imports WMPLib
Imports AxWMPLib
Imports System.Management

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes a flowmeter row for one tick. It reads up to two upstream outflows named in
    ''' avalues(2) and avalues(3), adds the row's manual value, and writes the inputs to colflowin
    ''' and colflowin1. It may overwrite a linked vessel's coltotvolume, then sets colflowout from
    ''' the open or timed percentage. avalues must be in the "ColumnName|Value" form built by
    ''' getsaveitemdata, and irow is this row's index in grddata.
    ''' </summary>
    Public Sub flowmeter_start(ByVal avalues As ArrayList, ByVal irow As Integer)

        Dim e As PaintEventArgs = Nothing
        Dim manualvalue1 As Double = 0

        Dim flowmeterflowin As Double = 0
        Dim drainflowin As Double = 0

        Dim flowmeterflowout As Double = 0
        Dim drainflowout As Double = 0

        Dim maxvolume As Double = 0

        Dim vesselpercentflowout As Double = 0
        Dim vessercheckvolume As Double = 0

        Dim sv As Double = 0
        Dim totflowin As Double = 0

        Dim peletptr As Object = Nothing
        Dim aelem() As String = Nothing
        Dim rownumber As Integer = 0

        ' dgridtanks refers to grddata itself, so every write below lands directly in the form's
        ' grid.
        Dim dgridtanks As DataGridView = Me.grddata

        '-----flow input-----
        aelem = avalues(2).split("|")
        ' avalues(2) is the third grid column's "Name|Value" pair, and aelem(1) is its value.
        ' "<select>" marks an empty cell and a read-only colItemInput disables this input; in both
        ' cases flowmeterflowin stays 0.
        If aelem(1).ToString.ToLower <> "<select>" And dgridtanks.Rows(irow).Cells("colItemInput").ReadOnly = False Then
            ' "manual" means there is no upstream item; the jump only skips this lookup and leaves
            ' flowmeterflowin at 0.
            If aelem(1).ToString.ToLower = "manual" Then
                GoTo NextSingleLine
            End If
            ' The value names the source as "Item_Number", so "Pump_2" gives stemp(0) "Pump" and
            ' stemp(1) "2". A value without an underscore leaves stemp(1) out of range, and the
            ' exception reaches Tprosim_Tick's handler.
            Dim stemp() As String = aelem(1).ToString.Split("_")
            ' Every row is scanned with no early exit, so if several rows match, the last match's
            ' colflowout is the one kept.
            For rownumber = 0 To dgridtanks.Rows.Count - 1
                ' Both cells must be non-null before the nested comparison calls ToString on them.
                If Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemname").Value) And Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemnumber").Value) Then

                    If dgridtanks.Rows(rownumber).Cells("colitemname").Value.ToString.ToLower = stemp(0).ToLower And dgridtanks.Rows(rownumber).Cells("colitemnumber").Value.ToString.ToLower = stemp(1).ToLower Then
                        ' A non-numeric or empty upstream colflowout counts as zero flow.
                        If IsNumeric(dgridtanks.Rows(rownumber).Cells("colflowout").Value) Then
                            flowmeterflowin = CType(dgridtanks.Rows(rownumber).Cells("colflowout").Value, Double)
                        Else
                            flowmeterflowin = 0
                        End If
                    End If
                End If
            Next
        End If

NextSingleLine:
        ' The second input reads the source's colflowout1, its second outlet, instead of
        ' colflowout.
        aelem = avalues(3).split("|")
        If aelem(1).ToString.ToLower <> "<select>" And dgridtanks.Rows(irow).Cells("colItemInput1").ReadOnly = False Then
            If aelem(1).ToString.ToLower = "manual" Then
                GoTo NextSingleLine1
            End If
            Dim stemp() As String = aelem(1).ToString.Split("_")
            For rownumber = 0 To dgridtanks.Rows.Count - 1
                If Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemname").Value) And Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemnumber").Value) Then
                    If dgridtanks.Rows(rownumber).Cells("colitemname").Value.ToString.ToLower = stemp(0).ToLower And dgridtanks.Rows(rownumber).Cells("colitemnumber").Value.ToString.ToLower = stemp(1).ToLower Then
                        If IsNumeric(dgridtanks.Rows(rownumber).Cells("colflowout1").Value) Then
                            drainflowin = CType(dgridtanks.Rows(rownumber).Cells("colflowout1").Value, Double)
                        Else
                            drainflowin = 0
                        End If
                    End If
                End If
            Next
        End If
NextSingleLine1:
        ' An empty or non-numeric cell counts as 0.
        If IsNumeric(dgridtanks.Rows(irow).Cells("coltxtmanualvalue").Value) Then
            manualvalue1 = dgridtanks.Rows(irow).Cells("coltxtmanualvalue").Value
        End If

        ' Example: 10 from the first source, 5 from the second and a manual value of 2 give
        ' totflowin 17.
        totflowin = drainflowin + flowmeterflowin + manualvalue1

        ' Only the two looked-up inputs are shown in the flow-in cells; the manual value reaches
        ' the output only through totflowin.
        dgridtanks.Rows(irow).Cells("colflowin").Value = flowmeterflowin
        dgridtanks.Rows(irow).Cells("colflowin1").Value = drainflowin

        ' The vessel adjustment runs only when colhlevel is checked and a tank is chosen in an
        ' editable coltanknumber cell.
        If dgridtanks.Rows(irow).Cells("colhlevel").Value = True Then
            If dgridtanks.Rows(irow).Cells("coltanknumber").Value.ToString.ToLower <> "<select>" And dgridtanks.Rows(irow).Cells("coltanknumber").ReadOnly = False Then

                ' The vessel row is found by its name and number, joined as "Vessel_1", equal to this
                ' row's coltanknumber; it is that vessel's coltotvolume that gets overwritten.
                For rownumber = 0 To dgridtanks.Rows.Count - 1         '---finds the vessel position
                    If Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemname").Value) And Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemnumber").Value) Then
                        If dgridtanks.Rows(rownumber).Cells("colitemname").Value.ToString.ToLower = "vessel" And "vessel_" & dgridtanks.Rows(rownumber).Cells("colitemnumber").Value.ToString.ToLower = dgridtanks.Rows(irow).Cells("coltanknumber").Value.ToString.ToLower Then
                            If IsNumeric(dgridtanks.Rows(rownumber).Cells("colvesselvolume").Value) Then
                                maxvolume = CType(dgridtanks.Rows(rownumber).Cells("colvesselvolume").Value, Double)
                            Else
                                maxvolume = 0
                            End If

                            If IsNumeric(dgridtanks.Rows(rownumber).Cells("coltotvolume").Value) Then
                                vessercheckvolume = CType(dgridtanks.Rows(rownumber).Cells("coltotvolume").Value, Double)
                            Else
                                vessercheckvolume = 0
                            End If

                            ' sv is the vessel's fill percentage, so 50 of 200 gives 25. The
                            ' division is done in Double, so a zero or missing colvesselvolume
                            ' yields Infinity or NaN instead of an error, and the comparison below
                            ' then fails for any finite threshold.
                            sv = 100 * (vessercheckvolume / maxvolume)
                            If IsNumeric(dgridtanks.Rows(rownumber).Cells("colvessflowoutpercent").Value) Then
                                vesselpercentflowout = CType(dgridtanks.Rows(rownumber).Cells("colvessflowoutpercent").Value, Double)
                            Else
                                vesselpercentflowout = 0
                            End If

                            ' When the vessel's fill is at or below its colvessflowoutpercent
                            ' threshold, its coltotvolume is replaced, not added to, by the flow
                            ' this row passes. With totflowin 40 and colopenpercent 50 it becomes
                            ' 20.
                            If vesselpercentflowout >= sv Then
                                dgridtanks.Rows(rownumber).Cells("coltotvolume").Value = (totflowin * (dgridtanks.Rows(irow).Cells("colopenpercent").Value / 100))
                            End If
                        End If
                    End If
                Next
            End If
        End If

        ' A checked colmanual throttles the outflow by colopenpercent; otherwise the whole inflow
        ' passes through unchanged.
        If dgridtanks.Rows(irow).Cells("colmanual").Value = True Then
            dgridtanks.Rows(irow).Cells("colflowout").Value = (totflowin * (dgridtanks.Rows(irow).Cells("colopenpercent").Value / 100))
        Else
            dgridtanks.Rows(irow).Cells("colflowout").Value = totflowin
        End If

        ' The timed setting overrides whatever was written above, but only while coltimetxt*60 is
        ' at least elasped_time. For example, coltimetxt 2 keeps coltxttimeopenper in force for
        ' ticks 0 to 120, after which the earlier value stands.
        If dgridtanks.Rows(irow).Cells("coltime").Value = True Then

            If IsNumeric(dgridtanks.Rows(irow).Cells("coltimetxt").Value) Then
                If (dgridtanks.Rows(irow).Cells("coltimetxt").Value * 60 >= elasped_time) Then
                    dgridtanks.Rows(irow).Cells("colflowout").Value = (totflowin * (dgridtanks.Rows(irow).Cells("coltxttimeopenper").Value / 100))
                End If
            End If
        End If

        ' Only the local reference is dropped; the grid and its values are untouched.
        dgridtanks = Nothing
        ' drawlines is called with both arguments Nothing, after all of this row's cells have been
        ' updated.
        Call drawlines(peletptr, e)

    End Sub

    ''' <summary>
    ''' Computes a three-way valve row for one tick. It sums two upstream outflows, with no manual
    ''' value added, and splits that total between colflowout and colflowout1 when colmanual or the
    ''' timed setting applies. The input lookup and the vessel overwrite follow the same rules as
    ''' flowmeter_start.
    ''' </summary>
    Public Sub valve_start(ByVal avalues As ArrayList, ByVal irow As Integer)

        Dim e As PaintEventArgs = Nothing
        Dim manualvalue1 As Double = 0

        Dim drainflowin As Double = 0
        Dim drainflowin1 As Double = 0

        Dim flowmeterflowout As Double = 0
        Dim drainflowout As Double = 0

        Dim maxvolume As Double = 0

        Dim vesselpercentflowout As Double = 0
        Dim vessercheckvolume As Double = 0
        Dim totflowin As Double = 0

        Dim peletptr As Object = Nothing
        Dim aelem() As String = Nothing
        Dim rownumber As Integer = 0

        Dim sv As Double = 0

        Dim dgridtanks As DataGridView = Me.grddata

        '-----flow input-----
        aelem = avalues(2).split("|")
        If aelem(1).ToString.ToLower <> "<select>" And dgridtanks.Rows(irow).Cells("colItemInput").ReadOnly = False Then
            If aelem(1).ToString.ToLower = "manual" Then
                GoTo NextSingleLine
            End If
            ' Same lookup as in flowmeter_start, except that the first source's colflowout is
            ' stored in drainflowin here.
            Dim stemp() As String = aelem(1).ToString.Split("_")
            For rownumber = 0 To dgridtanks.Rows.Count - 1
                If Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemname").Value) And Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemnumber").Value) Then

                    If dgridtanks.Rows(rownumber).Cells("colitemname").Value.ToString.ToLower = stemp(0).ToLower And dgridtanks.Rows(rownumber).Cells("colitemnumber").Value.ToString.ToLower = stemp(1).ToLower Then
                        If IsNumeric(dgridtanks.Rows(rownumber).Cells("colflowout").Value) Then
                            drainflowin = CType(dgridtanks.Rows(rownumber).Cells("colflowout").Value, Double)
                        Else
                            drainflowin = 0
                        End If
                    End If
                End If
            Next
        End If

NextSingleLine:
        aelem = avalues(3).split("|")
        If aelem(1).ToString.ToLower <> "<select>" And dgridtanks.Rows(irow).Cells("colItemInput1").ReadOnly = False Then
            If aelem(1).ToString.ToLower = "manual" Then
                GoTo NextSingleLine1
            End If
            Dim stemp() As String = aelem(1).ToString.Split("_")
            For rownumber = 0 To dgridtanks.Rows.Count - 1
                If Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemname").Value) And Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemnumber").Value) Then
                    If dgridtanks.Rows(rownumber).Cells("colitemname").Value.ToString.ToLower = stemp(0).ToLower And dgridtanks.Rows(rownumber).Cells("colitemnumber").Value.ToString.ToLower = stemp(1).ToLower Then
                        ' The second source's colflowout1 goes into drainflowin1.
                        If IsNumeric(dgridtanks.Rows(rownumber).Cells("colflowout1").Value) Then
                            drainflowin1 = CType(dgridtanks.Rows(rownumber).Cells("colflowout1").Value, Double)
                        Else
                            drainflowin1 = 0
                        End If
                    End If
                End If
            Next
        End If

NextSingleLine1:
        ' With both inputs set to "<select>" or "manual" the total is 0, since no manual term is
        ' added for valves.
        totflowin = drainflowin1 + drainflowin
        dgridtanks.Rows(irow).Cells("colflowin").Value = drainflowin
        dgridtanks.Rows(irow).Cells("colflowin1").Value = drainflowin1

        ' This vessel overwrite matches flowmeter_start but uses this valve's total and its
        ' colopenpercent.
        If dgridtanks.Rows(irow).Cells("colhlevel").Value = True Then
            If dgridtanks.Rows(irow).Cells("coltanknumber").Value.ToString.ToLower <> "<select>" And dgridtanks.Rows(irow).Cells("coltanknumber").ReadOnly = False Then

                For rownumber = 0 To dgridtanks.Rows.Count - 1         '---finds the vessel position
                    If Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemname").Value) And Not IsNothing(dgridtanks.Rows(rownumber).Cells("colitemnumber").Value) Then
                        If dgridtanks.Rows(rownumber).Cells("colitemname").Value.ToString.ToLower = "vessel" And "vessel_" & dgridtanks.Rows(rownumber).Cells("colitemnumber").Value.ToString.ToLower = dgridtanks.Rows(irow).Cells("coltanknumber").Value.ToString.ToLower Then
                            If IsNumeric(dgridtanks.Rows(rownumber).Cells("colvesselvolume").Value) Then
                                maxvolume = CType(dgridtanks.Rows(rownumber).Cells("colvesselvolume").Value, Double)
                            Else
                                maxvolume = 0
                            End If

                            If IsNumeric(dgridtanks.Rows(rownumber).Cells("coltotvolume").Value) Then
                                vessercheckvolume = CType(dgridtanks.Rows(rownumber).Cells("coltotvolume").Value, Double)
                            Else
                                vessercheckvolume = 0
                            End If

                            sv = 100 * (vessercheckvolume / maxvolume)
                            If IsNumeric(dgridtanks.Rows(rownumber).Cells("colvessflowoutpercent").Value) Then
                                vesselpercentflowout = CType(dgridtanks.Rows(rownumber).Cells("colvessflowoutpercent").Value, Double)
                            Else
                                vesselpercentflowout = 0
                            End If

                            If vesselpercentflowout >= sv Then
                                dgridtanks.Rows(rownumber).Cells("coltotvolume").Value = (totflowin * (dgridtanks.Rows(irow).Cells("colopenpercent").Value / 100))
                            End If
                        End If
                    End If
                Next
            End If
        End If

        ' The split preserves the total: with totflowin 80 and colopenpercent 25, colflowout is 20
        ' and colflowout1 gets the remaining 60. If colmanual is unchecked and the timed window
        ' does not apply, neither outlet is written here, so both keep their previous values.
        If dgridtanks.Rows(irow).Cells("colmanual").Value = True Then

            dgridtanks.Rows(irow).Cells("colflowout").Value = (totflowin * (dgridtanks.Rows(irow).Cells("colopenpercent").Value / 100))
            ' Reading back the value just written makes the second outlet exactly the remainder of
            ' the total.
            dgridtanks.Rows(irow).Cells("colflowout1").Value = (totflowin - CDbl(dgridtanks.Rows(irow).Cells("colflowout").Value))
        End If


        ' Inside the timed window the split uses coltxttimeopenper instead and overrides the
        ' manual split above.
        If dgridtanks.Rows(irow).Cells("coltime").Value = True Then
            If IsNumeric(dgridtanks.Rows(irow).Cells("coltimetxt").Value) Then
                If (dgridtanks.Rows(irow).Cells("coltimetxt").Value * 60 >= elasped_time) Then

                    dgridtanks.Rows(irow).Cells("colflowout").Value = (totflowin * (dgridtanks.Rows(irow).Cells("coltxttimeopenper").Value / 100))
                    dgridtanks.Rows(irow).Cells("colflowout1").Value = (totflowin - CDbl(dgridtanks.Rows(irow).Cells("colflowout").Value))
                End If
            End If
        End If

        dgridtanks = Nothing
        Call drawlines(peletptr, e)

    End Sub
    ''' <summary>
    ''' Has two modes. With bsave True, it copies arrval into this row's named cells and returns an
    ''' empty list. With bsave False, it leaves the grid alone and returns one "ColumnName|Value"
    ''' string per grid column, which is the form the start methods index into.
    ''' </summary>
    Public Function getsaveitemdata(ByVal irow As Integer, ByVal bsave As Boolean, ByVal arrval As ArrayList) As ArrayList
        Dim j As Integer
        Dim rownum As Integer
        Dim sdata As New ArrayList

        j = 0
        rownum = 0
        Dim dgrid As DataGridView

        dgrid = Me.grddata
        If bsave = True Then
            ' arrval is positional: index 0 is the item name, 1 its number, 2 and 3 the two
            ' inputs, and so on up to index 29.
            dgrid.Rows(irow).Cells("colitemname").Value = arrval(0)
            dgrid.Rows(irow).Cells("colitemnumber").Value = arrval(1)

            dgrid.Rows(irow).Cells("coliteminput").Value = arrval(2)
            dgrid.Rows(irow).Cells("colItemInput1").Value = arrval(3)

            dgrid.Rows(irow).Cells("colitemoutput1").Value = arrval(4)
            dgrid.Rows(irow).Cells("colitemoutput2").Value = arrval(5)

            dgrid.Rows(irow).Cells("coltxtmanualvalue").Value = arrval(6)
            dgrid.Rows(irow).Cells("colmanual").Value = arrval(7)

            dgrid.Rows(irow).Cells("collevel").Value = arrval(8)
            dgrid.Rows(irow).Cells("coltime").Value = arrval(9)

            dgrid.Rows(irow).Cells("colcrtlvalve").Value = arrval(10) '-valve
            dgrid.Rows(irow).Cells("coltimetxt").Value = arrval(11)

            dgrid.Rows(irow).Cells("colcrtlvalveno").Value = arrval(12)
            dgrid.Rows(irow).Cells("coltanknumber").Value = arrval(13)

            dgrid.Rows(irow).Cells("colvesselvolume").Value = arrval(14)
            dgrid.Rows(irow).Cells("colvesselperoverfill").Value = arrval(15)

            dgrid.Rows(irow).Cells("colvessflowoutpercent").Value = arrval(16)
            dgrid.Rows(irow).Cells("colopenpercent").Value = arrval(17)

            dgrid.Rows(irow).Cells("colproport").Value = arrval(18)
            dgrid.Rows(irow).Cells("colhlevel").Value = arrval(19)

            dgrid.Rows(irow).Cells("collowlevel").Value = arrval(20)
            dgrid.Rows(irow).Cells("colhighpercentage").Value = arrval(21)

            dgrid.Rows(irow).Cells("colouthighpercent").Value = arrval(22)
            dgrid.Rows(irow).Cells("Collowpercentage").Value = arrval(23)

            dgrid.Rows(irow).Cells("Coloutlowpercent").Value = arrval(24)
            dgrid.Rows(irow).Cells("colflowin").Value = arrval(25)

            dgrid.Rows(irow).Cells("colflowin1").Value = arrval(26)
            dgrid.Rows(irow).Cells("colflowout").Value = arrval(27)

            dgrid.Rows(irow).Cells("colflowout1").Value = arrval(27)
            dgrid.Rows(irow).Cells("coltotvolume").Value = arrval(28)

            dgrid.Rows(irow).Cells("colpervolume").Value = arrval(29)
        Else
            ' Columns are walked by index, so each entry's position in sdata follows the grid's
            ' column order, not the order of the save branch.
            For j = 0 To dgrid.Columns.Count - 1
                If Not IsNothing(dgrid.Rows(irow).Cells(j).Value) Then
                    sdata.Add(dgrid.Columns(j).Name.ToString() + "|" + dgrid.Rows(irow).Cells(j).Value.ToString())
                Else
                    ' Empty cells are written as "<select>", the same marker the start methods and
                    ' Tprosim_Tick test for.
                    sdata.Add(dgrid.Columns(j).Name.ToString() + "|<select>")
                End If
            Next
        End If

        dgrid = Nothing

        ' sdata is still empty when bsave is True.
        getsaveitemdata = sdata
    End Function

    ''' <summary>
    ''' Advances the simulation one step per timer tick until elasped_time reaches iprocesstime,
    ''' then stops the timer.
    ''' </summary>
    Private Sub Tprosim_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tprosim.Tick
        Dim i As Integer
        Try

            i = 0
            If elasped_time < iprocesstime Then

                ' Stops at the set clock time only when hour and minute match exactly and the
                ' second is past setsecond. The pass below still runs on this tick, because Stop
                ' does not leave the method.
                If Minute(TimeOfDay) = setminute And Second(TimeOfDay) >= setsecond + 1 And Hour(TimeOfDay) = sethour Then
                    Tprosim.Stop()
                End If

                With Me.grddata
                    ' Rows are updated one at a time in grid order. A row placed above its source
                    ' therefore reads that source's flows from the previous tick, while one below
                    ' reads this tick's values.
                    For i = 0 To .Rows.Count - 1
                        If Not IsNothing(.Rows(i).Cells("colitemname").Value) Then
                            If .Rows(i).Cells("colitemname").Value.ToString.ToLower <> "<select>" Then
                                ' The match is exact and case-sensitive, unlike the lowercased
                                ' "<select>" check above, so a name with other casing is skipped.
                                ' "Two Way Valve" goes to control_start and "Three Way Valve" to
                                ' valve_start.
                                Select Case .Rows(i).Cells("colitemname").Value.ToString
                                    Case "Flowmeter"
                                        ' arrsavevalues is ignored on this read path. Each
                                        ' snapshot is taken just before its handler runs, so it
                                        ' includes writes made by earlier rows in this pass.
                                        arrvalues = Me.getsaveitemdata(i, False, arrsavevalues)
                                        Call flowmeter_start(arrvalues, i)
                                    Case "Pump"
                                        arrvalues = Me.getsaveitemdata(i, False, arrsavevalues)
                                        Call pump_start(arrvalues, i)
                                    Case "Vessel"
                                        arrvalues = Me.getsaveitemdata(i, False, arrsavevalues)
                                        Call vessel_start(arrvalues, i)
                                    Case "Two Way Valve"
                                        arrvalues = Me.getsaveitemdata(i, False, arrsavevalues)
                                        Call control_start(arrvalues, i)
                                    Case "Three Way Valve"
                                        arrvalues = Me.getsaveitemdata(i, False, arrsavevalues)
                                        Call valve_start(arrvalues, i)

                                End Select

                            End If

                        End If

                    Next

                End With

                ' When enabled, the state of each tick is saved under the current tick number,
                ' before the counter advances.
                If My.Settings.saveprosimfile = True Then
                    Call saveprosimfile(My.Settings.prosimdatfilename.ToString, elasped_time)
                End If

                ' The count only advances when the whole pass finishes; an exception caught below
                ' skips this and shows on the status bar, so the same tick is simulated again next time.
                elasped_time += 1
                ' FormatNumber with 0 decimals rounds the shown value, so 100 ticks displays as 2.
                lbendtime.Text = FormatNumber(elasped_time / 60, 0)

            Else
                ' Once elasped_time reaches iprocesstime the timer stops and no further passes
                ' run.
                Tprosim.Stop()
            End If


        Catch ex As Exception
            ' Any exception in the pass is reported through programissue with this routine's name,
            ' and the timer keeps running.
            programissue(ex.Message.ToString, "Tprosim_Tick")
        End Try
    End Sub

    Public Sub btnsettingsgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettingsgo.Click
        ' Opens the process settings form modally, blocking the main form until it closes.
        processsettings.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each drawing menu item only switches to a cross cursor and raises its own flag; none of the
    ''' three clears the other two.
    ''' </summary>
    Private Sub LineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineToolStripMenuItem.Click
        Me.Cursor = Cursors.Cross
        proddline = True
    End Sub
    Private Sub SquareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquareToolStripMenuItem.Click
        Me.Cursor = Cursors.Cross
        proddsquare = True
    End Sub
    Private Sub CircleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CircleToolStripMenuItem.Click
        Me.Cursor = Cursors.Cross
        proddcircle = True

    End Sub
    Public Sub ToolStripButton1printpreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1printpreview.Click
        ' Prints the whole window, frame included, in landscape to a print preview rather than
        ' straight to a printer.
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToPreview
        PrintForm1.Form = Me

        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub


End Class
