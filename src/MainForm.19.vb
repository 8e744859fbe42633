' Advances a flow simulation one step for a single row of the grddata grid, with separate routines
' for pump, vessel and control rows. Each routine reads the row's input selections from avalues(2)
' and avalues(3), finds the source rows by matching colitemname and colitemnumber, and sums their
' outflows into this row's colflowin and colflowin1. It then applies the row's rules (tank level,
' manual opening, control valve, timer) to set colflowout or a vessel's coltotvolume, and finally
' calls drawlines. All state lives in the grid cells and in elasped_time, so a row's result
' depends on whether its source rows were already updated earlier in the same pass.
Imports System.Drawing
Imports System.Drawing.Printing
Imports WMPLib
Imports System.IO.Ports
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' The routines below read cells by column name strings such as "colhlevel" rather than through
    ''' these fields, so each column's Name must keep matching those strings.
    ''' </summary>
    Friend WithEvents colItemInput1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colvesselvolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colvesselperoverfill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltxtmanualvalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmanual As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colopenpercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltime As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents coltimetxt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltxttimeopenper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltanknumber As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colvessflowoutpercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcrtlvalve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colcrtlvalveno As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colproport As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colhlevel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents collowlevel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colhighpercentage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colouthighpercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Collowpercentage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coloutlowpercent As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Computes a pump row's inflow from up to two upstream items and lets the row's rules
    ''' overwrite its colflowout and, for a level rule, the linked vessel's coltotvolume. There is
    ''' no Try block, so a failed cell conversion propagates to the caller.
    ''' </summary>
    Public Sub pump_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim ae As System.Windows.Forms.PaintEventArgs
        Dim values() As String
        Dim colflowin As Double = 0
        Dim colflowin1 As Double = 0
        Dim total As Double = 0
        Dim coloutflow As Double = 0
        Dim coloutflow1 As Double = 0
        Dim outflow As Double = 0
        Dim vesselvolume As Double = 0
        Dim totalvolume As Double = 0
        Dim pvessflowoutpercent As Double = 0
        Dim pertotvolume As Double = 0
        Dim pinflow As Double = 0
        Dim poutflow As Double = 0
        Dim ae1 As Object = Nothing
        Dim controlname As String
        Dim itemnameinput As String() = Nothing
        Dim m As Integer = 0
        controlname = ""
        With grddata
            ' Only the text after the first "|" is used. For example, "x|pump_1" gives "pump_1",
            ' which is split on "_" into the name "pump" and the number "1".
            itemnameinput = avalues(2).split("|")
            ' A "<select>" choice or a read-only input column leaves colflowin at 0. The ToLower
            ' calls make the comparison case-insensitive.
            If Not (itemnameinput(1).ToString.ToLower = "<select>") And Not grddata.Rows(irow).Cells("colItemInput").ReadOnly Then
                If itemnameinput(1).ToString.ToLower = "manual" Then
                    ' A manual first input skips the lookup, so colflowin stays 0 and only the
                    ' second input contributes.
                    GoTo out
                Else
                    values = itemnameinput(1).ToString.Split("_")
                End If
                ' The loop does not stop at the first match, so if several rows share the name and
                ' number, the last one wins. If none match, the inflow stays 0.
                For m = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) Then
                        If .Rows(m).Cells("colitemname").Value.ToString.ToLower = values(0).ToLower And .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = values(1).ToLower Then
                            If IsNumeric(.Rows(m).Cells("colflowout").Value) Then
                                colflowin = .Rows(m).Cells("colflowout").Value
                            Else
                                colflowin = 0
                            End If
                        End If
                    End If
                Next
            End If
out:
            ' The second input reads the source row's colflowout1 rather than colflowout, so it
            ' takes the source's second outlet.
            itemnameinput = avalues(3).split("|")
            If Not (itemnameinput(1).ToString.ToLower = "<select>") And Not grddata.Rows(irow).Cells("colItemInput1").ReadOnly Then
                If itemnameinput(1).ToString.ToLower = "manual" Then
                    GoTo out1
                Else
                    values = itemnameinput(1).ToString.Split("_")
                End If
                For m = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) Then
                        If .Rows(m).Cells("colitemname").Value.ToString.ToLower = values(0).ToLower And .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = values(1).ToLower Then
                            If IsNumeric(.Rows(m).Cells("colflowout1").Value) Then
                                colflowin1 = .Rows(m).Cells("colflowout1").Value
                            Else
                                colflowin1 = 0
                            End If
                        End If
                    End If
                Next
            End If
out1:
            ' For example, 30 from the first input and 20 from the second give a total of 50. This
            ' sum is the basis for every outflow rule below.
            total = colflowin1 + colflowin
            .Rows(irow).Cells("colflowin").Value = colflowin
            .Rows(irow).Cells("colflowin1").Value = colflowin1
            ' The vessel lookup runs only when a level flag is checked and a writable tank other
            ' than "<select>" is chosen.
            If (.Rows(irow).Cells("colhlevel").Value = True Or .Rows(irow).Cells("collowlevel").Value = True) AndAlso (Not .Rows(irow).Cells("coltanknumber").Value.ToString.ToLower = "<select>" And Not .Rows(irow).Cells("coltanknumber").ReadOnly) Then
                For m = 0 To .Rows.Count - 1
                    ' A vessel row matches when "vessel_" plus its number equals the tank choice,
                    ' ignoring case. Item number 2 matches "Vessel_2".
                    If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) AndAlso (.Rows(m).Cells("colitemname").Value.ToString.ToLower = "vessel" And "vessel_" & .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = .Rows(irow).Cells("coltanknumber").Value.ToString.ToLower) Then
                        If IsNumeric(.Rows(m).Cells("colvesselvolume").Value) Then
                            vesselvolume = CDbl(.Rows(m).Cells("colvesselvolume").Value)
                        Else
                            vesselvolume = 0
                        End If
                        If IsNumeric(.Rows(m).Cells("coltotvolume").Value) Then
                            totalvolume = CDbl(.Rows(m).Cells("coltotvolume").Value)
                        Else
                            totalvolume = 0
                        End If
                        ' 30 units held in a 120-unit vessel gives 25. A vessel volume of 0 yields
                        ' infinity or NaN from the Double division instead of an exception.
                        pertotvolume = 100 * (totalvolume / vesselvolume)
                        If IsNumeric(.Rows(m).Cells("colvessflowoutpercent").Value) Then
                            pvessflowoutpercent = CDbl(.Rows(m).Cells("colvessflowoutpercent").Value)
                        Else
                            pvessflowoutpercent = 0
                        End If
                        If .Rows(irow).Cells("colhlevel").Value = True And IsNumeric(.Rows(irow).Cells("colhighpercentage").Value) Then
                            ' The rule fires when the vessel's fill percentage is at least this
                            ' row's colhighpercentage. For example, 30% full against 25 fires.
                            If pertotvolume >= CDbl(.Rows(irow).Cells("colhighpercentage").Value) Then
                                ' This replaces the vessel row's volume rather than adding to it.
                                ' With total 50 and colouthighpercent 40, the vessel's
                                ' coltotvolume becomes 20.
                                .Rows(m).Cells("coltotvolume").Value = total * (.Rows(irow).Cells("colouthighpercent").Value / 100)
                            End If
                        End If


                        ' The low rule is checked after the high rule, so when both fire the low
                        ' rule's value is the one kept.
                        If .Rows(irow).Cells("collowlevel").Value = True And IsNumeric(.Rows(irow).Cells("Collowpercentage").Value) Then
                            If pertotvolume <= CDbl(.Rows(irow).Cells("Collowpercentage").Value) Then
                                .Rows(m).Cells("coltotvolume").Value = total * (.Rows(irow).Cells("Coloutlowpercent").Value / 100)
                            End If
                        End If
                    End If
                Next
            End If

            ' colflowout is written in this order: manual, then valve, then timer. The last rule
            ' that fires decides the value, and if none fires, colflowout keeps its previous
            ' value.
            If .Rows(irow).Cells("colmanual").Value = True Then
                .Rows(irow).Cells("colflowout").Value = total * (.Rows(irow).Cells("colopenpercent").Value / 100)
            End If
            ' The valve lookup picks up the matching "two way valve" row's colflowin and
            ' colflowout, after the manual rule above. If no row matches, the outflow is left
            ' as it is.
            If .Rows(irow).Cells("colcrtlvalve").Value = True Then
                Dim valvefound As Boolean = False
                For m = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) Then
                        If .Rows(m).Cells("colitemname").Value.ToString.ToLower = "two way valve" And .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = .Rows(irow).Cells("colcrtlvalveno").Value.ToString.ToLower Then
                            pinflow = .Rows(m).Cells("colflowin").Value
                            poutflow = .Rows(m).Cells("colflowout").Value
                            valvefound = True
                        End If
                    End If
                Next
                ' With total 10, valve inflow 4 and valve outflow 2, the proportional case gives
                ' 10 × 4 / 2 = 20 and the other case gives 10 × 2 / 4 = 5.
                If valvefound AndAlso .Rows(irow).Cells("colproport").Value = True Then
                    .Rows(irow).Cells("colflowout").Value = total * (pinflow / poutflow)
                ElseIf valvefound Then
                    .Rows(irow).Cells("colflowout").Value = total * (poutflow / pinflow)
                End If
            End If
            ' The timer value is multiplied by 60 before it is compared. A coltimetxt of 2 gives
            ' 120, so the rule applies while elasped_time is at most 120.
            If .Rows(irow).Cells("coltime").Value = True And IsNumeric(.Rows(irow).Cells("coltimetxt").Value) Then
                If .Rows(irow).Cells("coltimetxt").Value * 60 >= elasped_time Then
                    .Rows(irow).Cells("colflowout").Value = total * (.Rows(irow).Cells("coltxttimeopenper").Value / 100)
                End If
            End If
        End With
        ' Both arguments are Nothing here, so drawlines is called without a real paint event.
        drawlines(ae1, ae)
    End Sub
    ''' <summary>
    ''' Updates a vessel row: it flags overfill on the stored volume, then adds this step's inflow,
    ''' subtracts its outflow and recomputes the fill percentage. Any exception is caught and
    ''' reported through programissue.
    ''' </summary>
    Public Sub vessel_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim ae As System.Windows.Forms.PaintEventArgs
        Dim values() As String
        Dim colflowin As Double = 0
        Dim colflowin1 As Double = 0
        Dim total As Double = 0
        Dim coloutflow As Double = 0
        Dim coloutflow1 As Double = 0
        Dim outflow As Double = 0
        Dim vesselvolume As Double = 0
        Dim totalvolume As Double = 0
        Dim pvessflowoutpercent As Double = 0
        Dim pertotvolume As Double = 0
        Dim pervessoverfill As Double = 0
        Dim pinflow As Double = 0
        Dim poutflow As Double = 0
        Dim ae1 As Object = Nothing
        Dim itemnameinput As String() = Nothing
        Dim m As Integer = 0
        Try
            With grddata
                If IsNumeric(.Rows(irow).Cells("coltotvolume").Value) Then
                    totalvolume = .Rows(irow).Cells("coltotvolume").Value
                Else
                    totalvolume = 0
                End If
                If IsNumeric(.Rows(irow).Cells("colvesselvolume").Value) Then
                    vesselvolume = .Rows(irow).Cells("colvesselvolume").Value
                Else
                    vesselvolume = 0
                End If
                If IsNumeric(.Rows(irow).Cells("colvesselperoverfill").Value) Then
                    pervessoverfill = .Rows(irow).Cells("colvesselperoverfill").Value
                Else
                    pervessoverfill = 0
                End If
                ' The overfill test uses the volume stored before this step's update and fires
                ' only above the limit. At 25% full with a limit of 25, nothing is flagged.
                pertotvolume = (totalvolume / vesselvolume) * 100
                If pertotvolume > pervessoverfill Then
                    Dim m1 As String
                    Dim cntr() As Control
                    m1 = ""
                    ' Builds the control name from the item name and number, so "A" with number
                    ' "3" gives "A_3". Only the first control that rtncontrols returns from
                    ' "tabprosim" is coloured, and nothing here resets the colour.
                    m1 = .Rows(irow).Cells("colitemname").Value.ToString + "_" + .Rows(irow).Cells("colitemnumber").Value.ToString
                    .Rows(irow).Selected = True
                    cntr = rtncontrols(m1, "tabprosim")
                    cntr(0).BackColor = Color.Red
                End If
                ' Only the first input is looked up from another row. The second inflow always
                ' comes from this row's manual value below.
                itemnameinput = avalues(2).split("|")
                If Not (itemnameinput(1).ToString.ToLower = "<select>") And Not .Rows(irow).Cells("colItemInput").ReadOnly Then
                    If itemnameinput(1).ToString.ToLower = "manual" Then
                        GoTo out
                    Else
                        values = itemnameinput(1).ToString.Split("_")
                    End If
                    For m = 0 To .Rows.Count - 1
                        If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) Then
                            If .Rows(m).Cells("colitemname").Value.ToString.ToLower = values(0).ToLower And .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = values(1).ToLower Then
                                If IsNumeric(.Rows(m).Cells("colflowout").Value) Then
                                    colflowin = .Rows(m).Cells("colflowout").Value
                                Else
                                    colflowin = 0
                                End If
                            End If
                        End If
                    Next
                End If
out:
                ' A manual first input jumps here with colflowin at 0, so the manual value becomes
                ' the only inflow.
                If IsNumeric(.Rows(irow).Cells("coltxtmanualvalue").Value) Then
                    colflowin1 = .Rows(irow).Cells("coltxtmanualvalue").Value
                Else
                    colflowin1 = 0
                End If
                total = colflowin1 + colflowin
                .Rows(irow).Cells("colflowin").Value = colflowin
                .Rows(irow).Cells("colflowin1").Value = colflowin1
                ' The outflow is a share of this step's inflow, not of the stored volume. With
                ' colvessflowoutpercent 25 and total 20, colflowout is 5.
                .Rows(irow).Cells("colflowout").Value = (.Rows(irow).Cells("colvessflowoutpercent").Value * total) / 100
                ' The new volume is the old volume plus the inflow minus the outflow, so 100 + 20
                ' − 5 = 115. CDbl throws on a non-numeric stored volume, and the Catch below
                ' reports it.
                .Rows(irow).Cells("coltotvolume").Value = total + CDbl(.Rows(irow).Cells("coltotvolume").Value) - CDbl(.Rows(irow).Cells("colflowout").Value)
                ' 115 held in a 230 vessel gives a colpervolume of 50.
                .Rows(irow).Cells("colpervolume").Value = (CDbl(.Rows(irow).Cells("coltotvolume").Value) / vesselvolume) * 100
            End With
            drawlines(ae1, ae)
        Catch ex As Exception
            ' The message is reported with the routine name, and the rest of the step, including
            ' drawlines, is skipped.
            programissue(ex.Message.ToString, "vessel_start")
        End Try
    End Sub
    ''' <summary>
    ''' Computes a control row's inflow and applies the tank, manual and timer rules. Unlike
    ''' pump_start, it has no valve rule and no low-level rule.
    ''' </summary>
    Public Sub control_start(ByVal avalues As ArrayList, ByVal irow As Integer)
        Dim ae As System.Windows.Forms.PaintEventArgs
        Dim values() As String
        Dim colflowin As Double = 0
        Dim colflowin1 As Double = 0
        Dim total As Double = 0
        Dim coloutflow As Double = 0
        Dim coloutflow1 As Double = 0
        Dim outflow As Double = 0
        Dim vesselvolume As Double = 0
        Dim totalvolume As Double = 0
        Dim pvessflowoutpercent As Double = 0
        Dim pertotvolume As Double = 0
        Dim ae1 As Object = Nothing
        Dim itemnameinput As String() = Nothing
        Dim m As Integer = 0
        With grddata
            itemnameinput = avalues(2).split("|")
            If Not (itemnameinput(1).ToString.ToLower = "<select>") And Not .Rows(irow).Cells("colItemInput").ReadOnly Then
                ' A manual first input here takes this row's coltxtmanualvalue as its inflow. A
                ' non-numeric value leaves it at 0.
                If itemnameinput(1).ToString.ToLower = "manual" Then
                    If IsNumeric(.Rows(irow).Cells("coltxtmanualvalue").Value) Then
                        colflowin = .Rows(irow).Cells("coltxtmanualvalue").Value
                    End If
                Else
                    values = itemnameinput(1).ToString.Split("_")
                    For m = 0 To .Rows.Count - 1
                        If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) Then
                            If .Rows(m).Cells("colitemname").Value.ToString.ToLower = values(0).ToLower And .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = values(1).ToLower Then
                                If IsNumeric(.Rows(m).Cells("colflowout").Value) Then
                                    colflowin = .Rows(m).Cells("colflowout").Value
                                Else
                                    colflowin = 0
                                End If
                            End If
                        End If
                    Next

                End If
            End If


            ' A manual second input jumps past the lookup and leaves colflowin1 at 0.
            itemnameinput = avalues(3).split("|")
            If Not (itemnameinput(1).ToString.ToLower = "<select>") And Not .Rows(irow).Cells("colItemInput1").ReadOnly Then
                If itemnameinput(1).ToString.ToLower = "manual" Then
                    GoTo out1
                Else
                    values = itemnameinput(1).ToString.Split("_")
                End If
                For m = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) Then
                        If .Rows(m).Cells("colitemname").Value.ToString.ToLower = values(0).ToLower And .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = values(1).ToLower Then
                            If IsNumeric(.Rows(m).Cells("colflowout1").Value) Then
                                colflowin1 = .Rows(m).Cells("colflowout1").Value
                            Else
                                colflowin1 = 0
                            End If
                        End If
                    End If
                Next
            End If
out1:
            total = colflowin1 + colflowin
            .Rows(irow).Cells("colflowin").Value = colflowin
            .Rows(irow).Cells("colflowin1").Value = colflowin1
            ' Only the high-level flag opens the vessel lookup here. colhighpercentage and the
            ' low-level columns are not read.
            If .Rows(irow).Cells("colhlevel").Value = True AndAlso (Not .Rows(irow).Cells("coltanknumber").Value.ToString.ToLower = "<select>" And Not .Rows(irow).Cells("coltanknumber").ReadOnly) Then
                For m = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(m).Cells("colitemname").Value) And Not IsNothing(.Rows(m).Cells("colitemnumber").Value) AndAlso (.Rows(m).Cells("colitemname").Value.ToString.ToLower = "vessel" And "vessel_" & .Rows(m).Cells("colitemnumber").Value.ToString.ToLower = .Rows(irow).Cells("coltanknumber").Value.ToString.ToLower) Then
                        If IsNumeric(.Rows(m).Cells("colvesselvolume").Value) Then
                            vesselvolume = CDbl(.Rows(m).Cells("colvesselvolume").Value)
                        Else
                            vesselvolume = 0
                        End If
                        If IsNumeric(.Rows(m).Cells("coltotvolume").Value) Then
                            totalvolume = CDbl(.Rows(m).Cells("coltotvolume").Value)
                        Else
                            totalvolume = 0
                        End If
                        pertotvolume = 100 * (totalvolume / vesselvolume)
                        If IsNumeric(.Rows(m).Cells("colvessflowoutpercent").Value) Then
                            pvessflowoutpercent = CDbl(.Rows(m).Cells("colvessflowoutpercent").Value)
                        Else
                            pvessflowoutpercent = 0
                        End If
                        ' The test compares the vessel's own outflow percentage with its fill. A
                        ' vessel at 20% full with colvessflowoutpercent 25 fires, and its volume
                        ' is replaced by the share of total.
                        If pvessflowoutpercent >= pertotvolume Then
                            ' The percentage applied comes from this row's colopenpercent.
                            .Rows(m).Cells("coltotvolume").Value = total * (.Rows(irow).Cells("colopenpercent").Value / 100)
                        End If
                    End If
                Next
            End If
            ' The timer rule below runs after the manual rule, so when both apply the timer's
            ' value is the one kept in colflowout.
            If .Rows(irow).Cells("colmanual").Value = True Then
                .Rows(irow).Cells("colflowout").Value = total * (.Rows(irow).Cells("colopenpercent").Value / 100)
            End If
            If .Rows(irow).Cells("coltime").Value = True And IsNumeric(.Rows(irow).Cells("coltimetxt").Value) Then
                If .Rows(irow).Cells("coltimetxt").Value * 60 >= elasped_time Then
                    .Rows(irow).Cells("colflowout").Value = total * (.Rows(irow).Cells("coltxttimeopenper").Value / 100)
                End If
            End If
        End With
        ' As in the other routines, drawlines gets Nothing for both arguments after the grid has
        ' been updated.
        drawlines(ae1, ae)
    End Sub
End Class
