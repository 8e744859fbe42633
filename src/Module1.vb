Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Holds program-wide state in public fields and the helpers that keep the component record lists,
''' the data grid on MainForm and the drawing surfaces in step. Every field here is shared by all
''' callers, so a routine that changes one list affects every other routine that reads it.
''' </summary>
Module Module1
    Public cltrpumpcounter As Integer = 0
    ''' <summary>
    ''' One "^"-separated record per pump control. Field 0 is the full control name, and
    ''' setgetctrlvalues matches on it, ignoring case, for every read and replace.
    ''' </summary>
    Public arrpump As New ArrayList
    Public pro_path As String = "" 'Declare the path to save and load
    ''' <summary>
    ''' Control names offered as choices by setcomboboxes. Entries are plain strings compared
    ''' ignoring case, and the words "vessel" and "valve" inside a name decide which filtered
    ''' columns list it.
    ''' </summary>
    Public arritems As New ArrayList
    Public cltrvesselcounter As Integer = 0
    Public arrdata As New ArrayList
    Public crlnameloadup As String = ""
    Public cltrflowmetercounter As Integer = 0
    Public clt2waycounter As Integer = 0
    Public cltr3waycounter As Integer = 0
    ''' <summary>
    ''' arrvessels, arrflowmeter, arrvalves2way and arrvalves3way hold records with the same
    ''' 23-field layout as arrpump. setgetctrlvalues picks one list per component kind from the text
    ''' before the first underscore in a control name.
    ''' </summary>
    Public arrvessels As New ArrayList
    Public arrflowmeter As New ArrayList
    Public arrvalves2way As New ArrayList
    Public arrvalves3way As New ArrayList
    Public bloading As Boolean = False
    Public bredraw As Boolean = False
    Public timesystem As New ArrayList
    Public iprocesstime As Double = 0.0
    Public bstart As Boolean = False
    Public err_string_1 As String = ""
    Public elasped_time As Integer
    Public setdivide As Double
    Public start_time_minute As Integer
    Public setminute As Double
    Public sethour As Double
    Public setsecond As Integer
    Public arrvalues As New ArrayList
    Public arrsavevalues As New ArrayList
    ''' <summary>
    ''' Each entry is one shape stored as fields joined by stringSeparators: kind at 0, colour name
    ''' at 1, pen width at 3, four coordinates at 4 to 7, dash code at 8, and start and end cap
    ''' codes at 9 and 10, as read by drawgrapics.
    ''' </summary>
    Public arrgraphics As New ArrayList
    Public proddline As Boolean
    Public ifirstpointx As Single
    Public ifirstpointy As Single
    Public isecondpointx As Single
    Public isecondpointy As Single
    Public proddsquare As Boolean
    Public proddcircle As Boolean
    Public proddlines As Boolean
    Public seditctlrname As String
    Public profirstpoint As Integer = 0
    Public proSelectfirstpoint As Integer = 0
    Public ilabelcounter As Integer = 0
    ''' <summary>
    ''' Multi-character separator for graphic records, so "|^|" splits them rather than a single
    ''' "^". Component records use a single "^" and never pass through this array.
    ''' </summary>
    Public stringSeparators() As String = {"|^|"}
    Public arrlabelitems As New ArrayList
    ''' <summary>
    ''' Holds the currently selected shape record, in the same layout as arrgraphics. drawgrapics
    ''' draws its outline only while this list has exactly one entry.
    ''' </summary>
    Public arrselectgraphics As New ArrayList
    Public currentfont As Font
    Public currentcolour As Color
    Public mMousePointDown As Point
    Public mMousePointDownScrCo As Point
    Public mMousePointMove As Point
    Public mMousePointUp As Point
    Public mPicBoxMouseDownFlag As Boolean
    ''' <summary>
    ''' Flipped on every call to showdatacrlt.
    ''' </summary>
    Public mDrawRect As Boolean = False
    Public mPicBoxTopWhenMouseDown As Integer = 0
    Public mPicBoxLeftWhenMouseDown As Integer = 0
    Public mPicBoxTopWhenMouseDownSC As Integer = 0
    Public mPicBoxLeftWhenMouseDownSC As Integer = 0
    Public mPicBoxOldHeight As Integer
    Public mPicBoxOldWidth As Integer
    Public mMousePointDeltaX As Single
    Public mPicBoxMouseMovedFlag As Boolean = False
    Public mMouseIsOnRectTopLeftFlag As Boolean = False
    Public mMouseIsOnRectTopFlag As Boolean = False
    Public mMouseIsOnRectTopRightFlag As Boolean = False
    Public mMouseIsOnRectRightFlag As Boolean = False
    Public mMouseIsOnRectBottomRightFlag As Boolean = False
    Public mMouseIsOnRectBottomFlag As Boolean = False
    Public mMouseIsOnRectBottomLeftFlag As Boolean = False
    Public mMouseIsOnRectLeftFlag As Boolean = False
    Public mblnResizingPicBoxFlag As Boolean = False
    Public mblnCheckDragFlag As Boolean = False
    Public mblnDragOKFlag As Boolean = False
    Public bselect As Boolean
    Public mnucolouropts As New ArrayList

    ''' <summary>
    ''' Reads, adds or replaces a component's record in the list for its kind. The kind is the
    ''' upper-cased text before the first underscore of ctlrtype.name, read late-bound, so "Pump_2"
    ''' selects arrpump and "Two Way Valve_1" selects arrvalves2way. The result is a list holding
    ''' "Success" after a replace, the whole record for "ALL", or one field for an index string. It
    ''' is empty after an add, when no record matches, or when the kind is none of the five handled.
    ''' </summary>
    Public Function setgetctrlvalues(ByVal ctlrtype As Object, ByVal bnew As Boolean, ByVal setstring As String) As ArrayList
        Dim Sctrl_name As String = ctlrtype.name
        Dim strarr() As String
        Dim s_name() As String
        Dim sctrl_ret As New ArrayList
        Dim icount As Integer = 0
        ' The name needs an underscore, because the add branch reads strarr(1) as the component
        ' number. For example, "Pump_2" gives a record starting "Pump_2^2^".
        strarr = Sctrl_name.Split("_")
        Select Case strarr(0).ToUpper
            Case "PUMP"
                ' Adding builds a default record of 23 fields, indices 0 to 22: name, number, then
                ' "0", several "<Select>" placeholders and zeros, with "50" at indices 17 and 18.
                ' No duplicate check is made, so adding a name twice leaves two records, and every
                ' lookup below stops at the first.
                If bnew Then ' New Pump Controller Added To the System
                    arrpump.Add(Sctrl_name & "^" & strarr(1) & "^" & "0^<Select>^<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "50" & "^" & "50" & "^" & "<Select>" & "^" & "0" & "^" & "<Select>" & "^" & "0")
                ElseIf setstring.Contains("^") And setstring.Length > 10 Then
                    'Set values
                    For icount = 0 To arrpump.Count - 1
                        ' A replace is chosen when setstring contains "^" and is longer than 10
                        ' characters. The stored record is swapped whole for setstring as given,
                        ' so the caller must supply every field in order, with the control name
                        ' first so later lookups still find it.
                        Dim svalues() As String = arrpump.Item(icount).split("^")
                        Dim sctrlvalues() As String = svalues(0).Split("_")
                        ' Matching is on the full control name in field 0, ignoring case, so
                        ' "PUMP_2" and "pump_2" address the same record.
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            arrpump.Item(icount) = setstring
                            sctrl_ret.Add("Success")
                            Return sctrl_ret
                        End If
                    Next
                ElseIf setstring.ToUpper = "ALL" Then
                    'Get Values
                    For icount = 0 To arrpump.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrpump.Item(icount).split("^")
                        ' "ALL", in any case, returns the stored record string unchanged as the
                        ' single list item.
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            sctrl_ret.Add(arrpump.Item(icount))
                            Return sctrl_ret
                        End If
                    Next
                Else
                    For icount = 0 To arrpump.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrpump.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            Dim sctrlvalues() As String = arrpump.Item(icount).split("^")
                            ' Any other setstring is used as a field index and converted to
                            ' Integer when it indexes sctrlvalues. On a freshly added record, "3"
                            ' returns "<Select>" and "17" returns "50".
                            sctrl_ret.Add(sctrlvalues(setstring))
                            Return sctrl_ret
                        End If
                    Next
                End If
            ' Same four branches as the pump case, working on arrvessels.
            Case "VESSEL"
                If bnew Then ' New Vessel Added To the System
                    arrvessels.Add(Sctrl_name & "^" & strarr(1) & "^" & "0^<Select>^<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "50" & "^" & "50" & "^" & "<Select>" & "^" & "0" & "^" & "<Select>" & "^" & "0")
                ElseIf setstring.Contains("^") And setstring.Length > 10 Then
                    'Set values
                    For icount = 0 To arrvessels.Count - 1
                        Dim svalues() As String = arrvessels.Item(icount).split("^")
                        Dim sctrlvalues() As String = svalues(0).Split("_")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            arrvessels.Item(icount) = setstring
                            sctrl_ret.Add("Success")
                            Return sctrl_ret
                        End If
                    Next
                ElseIf setstring.ToUpper = "ALL" Then
                    'Get Values
                    For icount = 0 To arrvessels.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrvessels.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            sctrl_ret.Add(arrvessels.Item(icount))
                            Return sctrl_ret
                        End If
                    Next
                Else
                    For icount = 0 To arrvessels.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrvessels.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            Dim sctrlvalues() As String = arrvessels.Item(icount).split("^")
                            sctrl_ret.Add(sctrlvalues(setstring))
                            Return sctrl_ret
                        End If
                    Next
                End If
            ' Same four branches as the pump case, working on arrflowmeter.
            Case "FLOWMETER"
                If bnew Then ' New Flowmeter Added To the System
                    arrflowmeter.Add(Sctrl_name & "^" & strarr(1) & "^" & "0^<Select>^<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "50" & "^" & "50" & "^" & "<Select>" & "^" & "0" & "^" & "<Select>" & "^" & "0")
                ElseIf setstring.Contains("^") And setstring.Length > 10 Then
                    'Set values
                    For icount = 0 To arrflowmeter.Count - 1
                        Dim svalues() As String = arrflowmeter.Item(icount).split("^")
                        Dim sctrlvalues() As String = svalues(0).Split("_")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            arrflowmeter.Item(icount) = setstring
                            sctrl_ret.Add("Success")
                            Return sctrl_ret
                        End If
                    Next
                ElseIf setstring.ToUpper = "ALL" Then
                    'Get Values
                    For icount = 0 To arrflowmeter.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrflowmeter.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            sctrl_ret.Add(arrflowmeter.Item(icount))
                            Return sctrl_ret
                        End If
                    Next
                Else
                    For icount = 0 To arrflowmeter.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrflowmeter.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            Dim sctrlvalues() As String = arrflowmeter.Item(icount).split("^")
                            sctrl_ret.Add(sctrlvalues(setstring))
                            Return sctrl_ret
                        End If
                    Next
                End If
            ' The kind text contains spaces, so the control name must look like "Two Way Valve_1"
            ' for this case to match. The branches work on arrvalves2way exactly as for pumps.
            Case "TWO WAY VALVE"
                If bnew Then ' New Two Way Valve Added To the System
                    arrvalves2way.Add(Sctrl_name & "^" & strarr(1) & "^" & "0^<Select>^<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "50" & "^" & "50" & "^" & "<Select>" & "^" & "0" & "^" & "<Select>" & "^" & "0")
                ElseIf setstring.Contains("^") And setstring.Length > 10 Then
                    'Set values
                    For icount = 0 To arrvalves2way.Count - 1
                        Dim svalues() As String = arrvalves2way.Item(icount).split("^")
                        Dim sctrlvalues() As String = svalues(0).Split("_")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            arrvalves2way.Item(icount) = setstring
                            sctrl_ret.Add("Success")
                            Return sctrl_ret
                        End If
                    Next
                ElseIf setstring.ToUpper = "ALL" Then
                    'Get Values
                    For icount = 0 To arrvalves2way.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrvalves2way.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            sctrl_ret.Add(arrvalves2way.Item(icount))
                            Return sctrl_ret
                        End If
                    Next
                Else
                    For icount = 0 To arrvalves2way.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrvalves2way.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            Dim sctrlvalues() As String = arrvalves2way.Item(icount).split("^")
                            sctrl_ret.Add(sctrlvalues(setstring))
                            Return sctrl_ret
                        End If
                    Next
                End If
            ' Same four branches again for names like "Three Way Valve_1", working on
            ' arrvalves3way.
            Case "THREE WAY VALVE"
                If bnew Then ' New Three Way Valve Added To the System
                    arrvalves3way.Add(Sctrl_name & "^" & strarr(1) & "^" & "0^<Select>^<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "<Select>" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "0" & "^" & "50" & "^" & "50" & "^" & "<Select>" & "^" & "0" & "^" & "<Select>" & "^" & "0")
                ElseIf setstring.Contains("^") And setstring.Length > 10 Then
                    'Set values
                    For icount = 0 To arrvalves3way.Count - 1
                        Dim svalues() As String = arrvalves3way.Item(icount).split("^")
                        Dim sctrlvalues() As String = svalues(0).Split("_")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            arrvalves3way.Item(icount) = setstring
                            sctrl_ret.Add("Success")
                            Return sctrl_ret
                        End If
                    Next
                ElseIf setstring.ToUpper = "ALL" Then
                    'Get Values
                    For icount = 0 To arrvalves3way.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrvalves3way.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            sctrl_ret.Add(arrvalves3way.Item(icount))
                            Return sctrl_ret
                        End If
                    Next
                Else
                    For icount = 0 To arrvalves3way.Count - 1
                        '1A_1^1^Flow^23.765^45.678^10
                        Dim svalues() As String = arrvalves3way.Item(icount).split("^")
                        If Sctrl_name.ToUpper = svalues(0).ToUpper Then
                            Dim sctrlvalues() As String = arrvalves3way.Item(icount).split("^")
                            sctrl_ret.Add(sctrlvalues(setstring))
                            Return sctrl_ret
                        End If
                    Next
                End If
        End Select
        ' Reached after an add, a lookup with no match, or an unhandled kind, returning the empty
        ' list. A caller can test Count = 0 to tell these apart from a hit.
        Return sctrl_ret
    End Function
    ''' <summary>
    ''' Toggles mDrawRect and calls Invalidate on the sender, late-bound, so its paint runs again
    ''' with the new flag. Two calls in a row restore the original state.
    ''' </summary>
    Public Sub showdatacrlt(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mDrawRect = False Then
            mDrawRect = True
            sender.Invalidate()
        Else
            mDrawRect = False
            sender.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Joins the array with "^" by appending a separator after each value and then cutting the last
    ''' one. {"Pump_1","1","0"} builds "Pump_1^1^0^" and returns "Pump_1^1^0", the form
    ''' setgetctrlvalues stores.
    ''' </summary>
    Public Function setstringrecord(ByVal svalues() As String) As String
        Dim s_result As String = ""
        Dim svalue As String = ""
        For Each svalue In svalues
            s_result = s_result + svalue + "^"
        Next
        ' The array must hold at least one value. With none, s_result is empty and Substring is
        ' asked for length -1, which throws.
        s_result = s_result.Substring(0, s_result.Length - 1)
        Return s_result
    End Function
    ''' <summary>
    ''' Paints the connection lines between components on Panel2 of Splitprosim, driven entirely by
    ''' the grid rows, then overlays the stored shapes through drawgrapics. Drawing goes to a
    ''' Graphics from CreateGraphics, so the panel keeps nothing, and the lines last only until the
    ''' next repaint calls this routine again.
    ''' </summary>
    Public Sub drawlines(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim arrctrl As New ArrayList
        Dim arrctrls() As Control
        Dim irow As Integer = 0
        Dim sctrlname As String
        Dim snumber As String
        Dim sline() As String = Nothing
        Dim sline1() As String = Nothing
        Dim sline11() As String = Nothing
        Dim iX1 As Integer
        Dim iY1 As Integer
        Dim iX2 As Integer
        Dim iY2 As Integer
        Dim g As Graphics = Nothing
        sctrlname = ""
        snumber = ""
        irow = 0
        Try
            ' The Graphics comes from Panel2 itself, the same surface that rtncontrols searches.
            ' The Left and Top of the found controls are therefore already in its coordinates.
            g = MainForm.DefInstance.Splitprosim.Panel2.CreateGraphics()
            With MainForm.DefInstance.grddata
                'system items
                For irow = 0 To .Rows.Count - 1
                    ' A row without both a name and a number is skipped. Otherwise the source
                    ' control is found under the name "name_number", so "Pump" and "2" give
                    ' "Pump_2".
                    If Not IsNothing(.Rows(irow).Cells("colitemname").Value) And Not IsNothing(.Rows(irow).Cells("colitemnumber").Value) Then
                        sctrlname = .Rows(irow).Cells("colitemname").Value.ToString
                        snumber = .Rows(irow).Cells("colitemnumber").Value.ToString
                        sctrlname = sctrlname & "_" & snumber
                        arrctrls = rtncontrols(sctrlname, "tabprosim")
                        If arrctrls.Length > 0 Then
                            iX1 = arrctrls(0).Left
                            iY1 = arrctrls(0).Top
                            ' The centre uses floating division for Width / 2, and the sum is
                            ' rounded back to Integer, half to even. Left 100 with Width 49 gives
                            ' 124.5 and then 124, while Width 51 gives 125.5 and then 126.
                            iX1 = iX1 + (arrctrls(0).Width / 2)
                            iY1 = iY1 + (arrctrls(0).Height / 2)
                        End If
                    Else
                        Continue For
                    End If
                    ' Each connection column holds a target control name, and a line runs from the
                    ' source centre to the target centre. It is green when the paired flow column
                    ' (colflowin here) is numeric and above zero, and black otherwise.
                    If Not IsNothing(.Rows(irow).Cells("coliteminput").Value) Then
                        sctrlname = .Rows(irow).Cells("coliteminput").Value
                        arrctrls = rtncontrols(sctrlname, "tabprosim")
                        If arrctrls.Length > 0 Then
                            iX2 = arrctrls(0).Left
                            iY2 = arrctrls(0).Top
                            iX2 = iX2 + (arrctrls(0).Width / 2)
                            iY2 = iY2 + (arrctrls(0).Height / 2)
                            If IsNumeric(.Rows(irow).Cells("colflowin").Value) Then
                                If CDbl(.Rows(irow).Cells("colflowin").Value) > 0 Then
                                    g.DrawLine(Pens.Green, iX1, iY1, iX2, iY2)
                                Else
                                    g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                                End If
                            Else
                                g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                            End If
                        End If
                    End If
                    ' The second input and the second output are drawn only while their cells are
                    ' editable. turnonoffitems locks colItemInput1 and colitemoutput2 for pumps,
                    ' flowmeters, two-way valves and vessels, so of those five kinds only
                    ' three-way valves get lines from all four columns.
                    If Not IsNothing(.Rows(irow).Cells("coliteminput1").Value) And Not .Rows(irow).Cells("coliteminput1").ReadOnly Then
                        sctrlname = .Rows(irow).Cells("colItemInput1").Value
                        arrctrls = rtncontrols(sctrlname, "tabprosim")
                        If arrctrls.Length > 0 Then
                            iX2 = arrctrls(0).Left
                            iY2 = arrctrls(0).Top
                            iX2 = iX2 + (arrctrls(0).Width / 2)
                            iY2 = iY2 + (arrctrls(0).Height / 2)
                            If IsNumeric(.Rows(irow).Cells("colflowin1").Value) Then
                                If CDbl(.Rows(irow).Cells("colflowin1").Value) > 0 Then
                                    g.DrawLine(Pens.Green, iX1, iY1, iX2, iY2)
                                Else
                                    g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                                End If
                            Else
                                g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                            End If
                        End If
                    End If
                    ' colitemoutput1 is never locked by turnonoffitems. It pairs with colflowout
                    ' for the colour test, and colitemoutput2 below pairs with colflowout1.
                    If Not IsNothing(.Rows(irow).Cells("colitemoutput1").Value) And Not .Rows(irow).Cells("colitemoutput1").ReadOnly Then
                        sctrlname = .Rows(irow).Cells("colitemoutput1").Value
                        arrctrls = rtncontrols(sctrlname, "tabprosim")
                        If arrctrls.Length > 0 Then
                            iX2 = arrctrls(0).Left
                            iY2 = arrctrls(0).Top
                            iX2 = iX2 + (arrctrls(0).Width / 2)
                            iY2 = iY2 + (arrctrls(0).Height / 2)
                            If IsNumeric(.Rows(irow).Cells("colflowout").Value) Then
                                If CDbl(.Rows(irow).Cells("colflowout").Value) > 0 Then
                                    g.DrawLine(Pens.Green, iX1, iY1, iX2, iY2)
                                Else
                                    g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                                End If
                            Else
                                g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                            End If
                        End If
                    End If
                    If Not IsNothing(.Rows(irow).Cells("colitemoutput2").Value) And Not .Rows(irow).Cells("colitemoutput2").ReadOnly Then
                        sctrlname = .Rows(irow).Cells("colitemoutput2").Value
                        arrctrls = rtncontrols(sctrlname, "tabprosim")
                        If arrctrls.Length > 0 Then
                            iX2 = arrctrls(0).Left
                            iY2 = arrctrls(0).Top
                            iX2 = iX2 + (arrctrls(0).Width / 2)
                            iY2 = iY2 + (arrctrls(0).Height / 2)
                            If IsNumeric(.Rows(irow).Cells("colflowout1").Value) Then
                                If CDbl(.Rows(irow).Cells("colflowout1").Value) > 0 Then
                                    g.DrawLine(Pens.Green, iX1, iY1, iX2, iY2)
                                Else
                                    g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                                End If
                            Else
                                g.DrawLine(Pens.Black, iX1, iY1, iX2, iY2)
                            End If
                        End If
                    End If
                Next
            End With
            ' Shapes are drawn after the lines so they appear on top of them.
            drawgrapics("tabprosim")
        Catch ex As Exception

        Finally
            ' The Graphics is released whether or not drawing failed. Any exception inside the
            ' loop ends the routine silently, leaving the lines drawn so far in place.
            If g IsNot Nothing Then g.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Looks up a control by name among the direct children (searchAllChildren False) of a tab's
    ''' surface. For "tabprosim" that surface is Panel2 of Splitprosim; for the other two it is the
    ''' tab page with that name. Controls.Find returns an empty array when nothing matches, which is
    ''' what the Length checks in drawlines test. An unrecognised tab name returns Nothing instead.
    ''' </summary>
    Public Function rtncontrols(ByVal scrltname As String, ByVal stabname As String) As Control()
        Dim arrctrl() As Control = Nothing
        Select Case stabname.ToLower
            Case "tabprosim"
                arrctrl = MainForm.DefInstance.Splitprosim.Panel2.Controls.Find(scrltname, False)
            Case "tabchemdesigner", "tabperiodic"
                ' TabPages.Item with a string looks the page up by its Name key, so stabname must
                ' be the page's name, not its caption.
                arrctrl = MainForm.DefInstance.tabmain.TabPages.Item(stabname).Controls.Find(scrltname, False)
        End Select
        Return arrctrl
    End Function
    Public Sub DataUpdate()

    End Sub
    ''' <summary>
    ''' Serialises grid cells into one "^"-joined string. With ball set, every cell is visited row
    ''' by row, left to right, with no row marker. A grid of 2 rows and 3 columns yields 6 values
    ''' and 5 separators, so a reader must split rows by ColumnCount. Otherwise only the cell at
    ''' icolumn, irowindex is returned, with no separator.
    ''' </summary>
    Public Function getstringrecord(ByVal irowindex As Integer, ByVal icolumn As Integer, ByVal ball As Boolean) As String
        Dim srtnstring As String = ""
        Dim stext As String = ""
        Dim irowstart As Integer = 0
        Dim irowend As Integer = 0
        Dim icolstart As Integer = 0
        Dim icolend As Integer = 0
        Dim irow As Integer = 0
        With MainForm.DefInstance.grddata
            If ball Then
                irowstart = 0
                irowend = .RowCount - 1
                icolstart = 0
                icolend = .ColumnCount - 1
            Else
                irowstart = irowindex
                irowend = irowindex
                icolstart = icolumn
                icolend = icolumn
            End If
            For irow = irowstart To irowend
                For k = icolstart To icolend
                    ' Item takes the column first, then the row. Convert.ToString turns a null
                    ' cell value into an empty string, so empty cells keep their place between
                    ' separators.
                    srtnstring = srtnstring & Convert.ToString(.Item(k, irow).Value) & "^"
                Next
            Next
            ' With ball set on a grid with no rows or columns, nothing is appended and Substring
            ' with length -1 throws. At least one cell is needed.
            srtnstring = srtnstring.Substring(0, srtnstring.Length - 1)
        End With
        Return srtnstring
    End Function
    ''' <summary>
    ''' Rebuilds the drop-down list of column scolname on every grid row from arritems, starting
    ''' each list with "&lt;select&gt;". scrltname and irowindex name one control to leave out of
    ''' one row's list. Returns False if anything throws, for example when that column's cells are
    ''' not combo cells, and True otherwise, including for a column name not handled here.
    ''' </summary>
    Public Function setcomboboxes(ByVal irowindex As Integer, ByVal icolumn As Integer, ByVal scolname As String, ByVal scrltname As String) As Boolean
        Dim s_error As String = ""
        Dim icolstart As Integer = 0
        Dim icolend As Integer = 0
        Dim irowstart As Integer = 0
        Dim irowend As Integer = 0
        Dim dgv_Cbo_Cell As New DataGridViewComboBoxCell
        Dim scontorowname As String = ""
        Dim scbocellvalue As String = ""
        Dim ioccurence As Integer = 0
        Dim irow As Integer = 0
        Dim s_combo_name As String = ""
        Try
            With MainForm.DefInstance.grddata
                Select Case scolname
                    ' Connection columns list every known name except the row's own control and,
                    ' on row irowindex only, scrltname. This way no component is offered as its
                    ' own connection.
                    Case "coliteminput", "colitemoutput1", "colitemoutput2", "colItemInput1"
                        For irow = 0 To .Rows.Count - 1
                            dgv_Cbo_Cell = .Item(scolname, irow)
                            dgv_Cbo_Cell.Items.Clear()
                            dgv_Cbo_Cell.Items.Add("<select>".ToString)
                            'Get the original value of the cell
                            For Each s_combo_name In arritems
                                ' Clearing Items does not change the cell's Value, so the current
                                ' choice is still readable here and can be put back after the list
                                ' is rebuilt.
                                If Not IsNothing(dgv_Cbo_Cell.Value) Then ' Is There A Value 
                                    scbocellvalue = dgv_Cbo_Cell.Value.ToString 'yes 
                                Else
                                    scbocellvalue = "<select>" ' No 
                                End If
                                If Not IsNothing(.Rows(irow).Cells("colitemname").Value) And Not IsNothing(.Rows(irow).Cells("colitemnumber").Value) Then
                                    scontorowname = .Rows(irow).Cells("colitemname").Value.ToString & "_" & .Rows(irow).Cells("colitemnumber").Value.ToString
                                Else
                                    scontorowname = "<select>"
                                End If
                                ' VB's And binds tighter than Or, so this reads as (name is
                                ' scrltname And row is irowindex) Or name is the row's own. With
                                ' scrltname "Pump_1" and irowindex 2, row 2 named "Vessel_1" drops
                                ' both Pump_1 and Vessel_1, while row 0 named "Pump_1" drops
                                ' Pump_1 only.
                                If s_combo_name.ToUpper = scrltname.ToUpper And irow = irowindex Or scontorowname.ToUpper = s_combo_name.ToUpper Then
                                    'Do nothing here not added
                                Else
                                    dgv_Cbo_Cell.Items.Add(s_combo_name.ToString)
                                End If
                            Next
                            'Now set the original value of the cell
                            For ioccurence = 0 To dgv_Cbo_Cell.Items.Count - 1
                                If dgv_Cbo_Cell.Items(ioccurence).ToString.ToUpper = scbocellvalue.ToString.ToUpper Then
                                    dgv_Cbo_Cell.Value = scbocellvalue.ToString
                                End If
                            Next
                        Next
                    ' Tank numbers list only names containing "vessel", with the same
                    ' self-exclusion rule. This branch rebuilds the items without the restore loop
                    ' used for the connection columns.
                    Case "coltanknumber"
                        For irow = 0 To .Rows.Count - 1
                            dgv_Cbo_Cell = .Item(scolname, irow)
                            dgv_Cbo_Cell.Items.Clear()
                            dgv_Cbo_Cell.Items.Add("<select>".ToString)
                            'Get the original value of the cell
                            For Each s_combo_name In arritems
                                If s_combo_name.ToString.ToLower.Contains("vessel") Then
                                    If Not IsNothing(dgv_Cbo_Cell.Value) Then ' Is There A Value 
                                        scbocellvalue = dgv_Cbo_Cell.Value.ToString 'yes 
                                    Else
                                        scbocellvalue = "<select>" ' No 
                                    End If
                                    If Not IsNothing(.Rows(irow).Cells("colitemname").Value) And Not IsNothing(.Rows(irow).Cells("colitemnumber").Value) Then
                                        scontorowname = .Rows(irow).Cells("colitemname").Value.ToString & "_" & .Rows(irow).Cells("colitemnumber").Value.ToString
                                    Else
                                        scontorowname = "<select>"
                                    End If
                                    If s_combo_name.ToUpper = scrltname.ToUpper And irow = irowindex Or scontorowname.ToUpper = s_combo_name.ToUpper Then
                                        'Do nothing here not added
                                    Else
                                        dgv_Cbo_Cell.Items.Add(s_combo_name.ToString)
                                    End If
                                End If

                            Next
                        Next
                    ' Control valve numbers list only names containing "valve". Here the
                    ' self-exclusion compares each name with the row's bare number, such as "1",
                    ' not with name_number.
                    Case "colcrtlvalveno"
                        For irow = 0 To .Rows.Count - 1
                            dgv_Cbo_Cell = .Item(scolname, irow)
                            dgv_Cbo_Cell.Items.Clear()
                            dgv_Cbo_Cell.Items.Add("<select>".ToString)
                            'Get the original value of the cell
                            For Each s_combo_name In arritems
                                If s_combo_name.ToString.ToLower.Contains("valve") Then
                                    If Not IsNothing(dgv_Cbo_Cell.Value) Then ' Is There A Value 
                                        scbocellvalue = dgv_Cbo_Cell.Value.ToString 'yes 
                                    Else
                                        scbocellvalue = "<select>" ' No 
                                    End If
                                    If Not IsNothing(.Rows(irow).Cells("colitemname").Value) And Not IsNothing(.Rows(irow).Cells("colitemnumber").Value) Then
                                        scontorowname = .Rows(irow).Cells("colitemnumber").Value.ToString
                                    Else
                                        scontorowname = "<select>"
                                    End If
                                    If s_combo_name.ToUpper = scrltname.ToUpper And irow = irowindex Or scontorowname.ToUpper = s_combo_name.ToUpper Then
                                        'Do nothing here not added
                                    Else
                                        dgv_Cbo_Cell.Items.Add(s_combo_name.ToString)
                                    End If
                                End If
                            Next
                        Next
                End Select
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sets which grid cells of row irow the user may edit for the component kind in crtlname,
    ''' matched in lower case so "Pump" and "pump" both work. Every listed cell is first painted
    ''' light green. The kind's case then locks and greys the cells that do not apply, and an
    ''' unknown kind gets only the common step. ReadOnly is only ever set to True in this routine,
    ''' so cells locked by an earlier call stay locked even when repainted green.
    ''' </summary>
    Public Sub turnonoffitems(ByVal crtlname As String, ByVal irow As Integer)
        With MainForm.DefInstance.grddata
            .Rows(irow).Cells("colitemname").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("coliteminput").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colitemnumber").Style.BackColor = Color.LightGray
            ' colitemnumber is locked for every kind. The number is part of the name_number key
            ' that drawlines and setcomboboxes rebuild from each row.
            .Rows(irow).Cells("colitemnumber").ReadOnly = True
            .Rows(irow).Cells("colItemInput1").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colitemoutput1").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colitemoutput2").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("coltxtmanualvalue").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colmanual").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("collevel").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("coltime").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colcrtlvalve").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("coltimetxt").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colcrtlvalveno").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("coltanknumber").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colvesselvolume").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colvesselperoverfill").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colvessflowoutpercent").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colopenpercent").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colproport").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colhlevel").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("collowlevel").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colhighpercentage").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("colouthighpercent").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("Collowpercentage").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("Coloutlowpercent").Style.BackColor = Color.LightGreen
            .Rows(irow).Cells("coltxttimeopenper").Style.BackColor = Color.LightGreen
            Select Case crtlname.ToLower
                ' Pumps keep one input and one output but no vessel settings, and start with
                ' colmanual ticked.
                Case "pump"
                    .Rows(irow).Cells("colItemInput1").ReadOnly = True
                    .Rows(irow).Cells("colItemInput1").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colitemoutput2").ReadOnly = True
                    .Rows(irow).Cells("colitemoutput2").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvesselvolume").ReadOnly = True
                    .Rows(irow).Cells("colvesselvolume").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvesselperoverfill").ReadOnly = True
                    .Rows(irow).Cells("colvesselperoverfill").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvessflowoutpercent").ReadOnly = True
                    .Rows(irow).Cells("colvessflowoutpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colmanual").Value = True
                ' Flowmeters and two-way valves also lose the control-valve, tank, proportional
                ' and low-percentage settings, and start in manual.
                Case "flowmeter", "two way valve"
                    .Rows(irow).Cells("colItemInput1").ReadOnly = True
                    .Rows(irow).Cells("colItemInput1").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colitemoutput2").ReadOnly = True
                    .Rows(irow).Cells("colitemoutput2").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colcrtlvalve").ReadOnly = True
                    .Rows(irow).Cells("colcrtlvalve").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colcrtlvalveno").ReadOnly = True
                    .Rows(irow).Cells("colcrtlvalveno").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("coltanknumber").ReadOnly = True
                    .Rows(irow).Cells("coltanknumber").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvesselvolume").ReadOnly = True
                    .Rows(irow).Cells("colvesselvolume").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvesselperoverfill").ReadOnly = True
                    .Rows(irow).Cells("colvesselperoverfill").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvessflowoutpercent").ReadOnly = True
                    .Rows(irow).Cells("colvessflowoutpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colproport").ReadOnly = True
                    .Rows(irow).Cells("colproport").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("Collowpercentage").ReadOnly = True
                    .Rows(irow).Cells("Collowpercentage").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("Coloutlowpercent").ReadOnly = True
                    .Rows(irow).Cells("Coloutlowpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colmanual").Value = True
                ' Vessels keep one input and one output plus their volume, overfill and outflow
                ' settings. Manual, level, time, valve and percentage columns are locked, and the
                ' volume starts at 10000.
                Case "vessel"
                    .Rows(irow).Cells("colItemInput1").ReadOnly = True
                    .Rows(irow).Cells("colItemInput1").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colitemoutput2").ReadOnly = True
                    .Rows(irow).Cells("colitemoutput2").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colmanual").ReadOnly = True
                    .Rows(irow).Cells("colmanual").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("collevel").ReadOnly = True
                    .Rows(irow).Cells("collevel").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("coltime").ReadOnly = True
                    .Rows(irow).Cells("coltime").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colcrtlvalve").ReadOnly = True
                    .Rows(irow).Cells("colcrtlvalve").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("coltimetxt").ReadOnly = True
                    .Rows(irow).Cells("coltimetxt").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colcrtlvalveno").ReadOnly = True
                    .Rows(irow).Cells("colcrtlvalveno").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("coltanknumber").ReadOnly = True
                    .Rows(irow).Cells("coltanknumber").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colopenpercent").ReadOnly = True
                    .Rows(irow).Cells("colopenpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colproport").ReadOnly = True
                    .Rows(irow).Cells("colproport").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colhlevel").ReadOnly = True
                    .Rows(irow).Cells("colhlevel").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("collowlevel").ReadOnly = True
                    .Rows(irow).Cells("collowlevel").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colhighpercentage").ReadOnly = True
                    .Rows(irow).Cells("colhighpercentage").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colouthighpercent").ReadOnly = True
                    .Rows(irow).Cells("colouthighpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("Collowpercentage").ReadOnly = True
                    .Rows(irow).Cells("Collowpercentage").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("Coloutlowpercent").ReadOnly = True
                    .Rows(irow).Cells("Coloutlowpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvesselvolume").Value = 10000
                    .Rows(irow).Cells("coltxttimeopenper").ReadOnly = True
                    .Rows(irow).Cells("coltxttimeopenper").Style.BackColor = Color.LightGray
                ' Three-way valves are the only kind here that leave colItemInput1 and
                ' colitemoutput2 editable, giving them two inputs and two outputs. They start in
                ' manual.
                Case "three way valve"
                    .Rows(irow).Cells("colcrtlvalve").ReadOnly = True
                    .Rows(irow).Cells("colcrtlvalve").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colcrtlvalveno").ReadOnly = True
                    .Rows(irow).Cells("colcrtlvalveno").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("coltanknumber").ReadOnly = True
                    .Rows(irow).Cells("coltanknumber").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvesselvolume").ReadOnly = True
                    .Rows(irow).Cells("colvesselvolume").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvesselperoverfill").ReadOnly = True
                    .Rows(irow).Cells("colvesselperoverfill").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colvessflowoutpercent").ReadOnly = True
                    .Rows(irow).Cells("colvessflowoutpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colproport").ReadOnly = True
                    .Rows(irow).Cells("colproport").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("Collowpercentage").ReadOnly = True
                    .Rows(irow).Cells("Collowpercentage").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("Coloutlowpercent").ReadOnly = True
                    .Rows(irow).Cells("Coloutlowpercent").Style.BackColor = Color.LightGray
                    .Rows(irow).Cells("colmanual").Value = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Redraws stored shapes onto a tab's surface. For "tabprosim" it draws arrgraphics on Panel2
    ''' of Splitprosim; for "tabchemdesigner" it draws modulechemdesigner.arrchemdesgcitem on that
    ''' tab page. It then outlines the single selected shape. Each shape gets its own Graphics from
    ''' CreateGraphics, so nothing persists past the next repaint.
    ''' </summary>
    Public Sub drawgrapics(ByVal stabname As String)
        Dim svalues() As String
        Dim scolour As Color
        Dim spropname As String = ""
        Dim u As Pen
        Select Case stabname.ToLower
            Case "tabprosim"
                For Each spropname In arrgraphics
                    ' RemoveEmptyEntries drops empty fields, so an empty field would shift every
                    ' later field down one place. Stored records therefore need a value in every
                    ' field.
                    svalues = spropname.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                    If svalues.Length > 6 Then
                        scolour = Color.FromName(svalues(1))
                        u = New Pen(Color.FromName(svalues(1)), CSng(svalues(3)))
                        ' Dash codes 0 to 4 select Solid, Dot, DashDot, DashDotDot and Dash. Any
                        ' other code leaves the pen's default solid style.
                        Select Case CInt(svalues(8))
                            Case 0
                                u.DashStyle = Drawing2D.DashStyle.Solid
                            Case 1
                                u.DashStyle = Drawing2D.DashStyle.Dot
                            Case 2
                                u.DashStyle = Drawing2D.DashStyle.DashDot
                            Case 3
                                u.DashStyle = Drawing2D.DashStyle.DashDotDot
                            Case 4
                                u.DashStyle = Drawing2D.DashStyle.Dash
                        End Select
                        ' Cap codes 1 and 2 both give an arrow head and 0 gives none. Other codes
                        ' keep the pen's default flat cap.
                        Select Case CInt(svalues(9))
                            Case 0
                                u.StartCap = Drawing2D.LineCap.NoAnchor
                            Case 1
                                u.StartCap = Drawing2D.LineCap.ArrowAnchor
                            Case 2
                                u.StartCap = Drawing2D.LineCap.ArrowAnchor
                        End Select
                        Select Case CInt(svalues(10))
                            Case 0
                                u.EndCap = Drawing2D.LineCap.NoAnchor
                            Case 1
                                u.EndCap = Drawing2D.LineCap.ArrowAnchor
                            Case 2
                                u.EndCap = Drawing2D.LineCap.ArrowAnchor
                        End Select
                        ' This overwrites the width taken from field 3, so every stored shape is
                        ' drawn at the linewidthprosim setting. Only the selection outline below
                        ' uses the record's own width.
                        u.Width = My.Settings.linewidthprosim
                        Using g As Graphics = MainForm.DefInstance.Splitprosim.Panel2.CreateGraphics()
                            ' Fields 4 to 7 mean two end points for a line, but a top-left corner
                            ' plus width and height for a square or circle. The values 10, 20, 50,
                            ' 30 draw a line from (10,20) to (50,30), or a 50 by 30 box at
                            ' (10,20).
                            Select Case svalues(0).ToLower
                                Case "line"
                                    g.DrawLine(u, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                                Case "square"
                                    g.DrawRectangle(u, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                                Case "circle"
                                    g.DrawEllipse(u, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                            End Select
                        End Using
                        u.Dispose()
                    End If
                Next
                'Selected graphic
                If arrselectgraphics.Count = 1 Then
                    For Each spropname In arrselectgraphics
                        svalues = spropname.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                        If svalues.Length > 6 Then
                            scolour = Color.FromName(svalues(1))
                            Using d As New Pen(Color.FromName(svalues(1)), CSng(svalues(3))), g As Graphics = MainForm.DefInstance.Splitprosim.Panel2.CreateGraphics()
                                g.DrawRectangle(d, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                            End Using
                        End If
                    Next
                End If
            ' Same steps as the tabprosim case, drawn on the tabchemdesigner page from
            ' modulechemdesigner's shape and selection lists. The line width here also comes from
            ' the linewidthprosim setting.
            Case "tabchemdesigner"
                For Each spropname In modulechemdesigner.arrchemdesgcitem
                    svalues = spropname.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                    If svalues.Length > 6 Then
                        scolour = Color.FromName(svalues(1))
                        Dim u1 As New Pen(Color.FromName(svalues(1)), CSng(svalues(3)))
                        Select Case CInt(svalues(8))
                            Case 0
                                u1.DashStyle = Drawing2D.DashStyle.Solid
                            Case 1
                                u1.DashStyle = Drawing2D.DashStyle.Dot
                            Case 2
                                u1.DashStyle = Drawing2D.DashStyle.DashDot
                            Case 3
                                u1.DashStyle = Drawing2D.DashStyle.DashDotDot
                            Case 4
                                u1.DashStyle = Drawing2D.DashStyle.Dash
                        End Select
                        Select Case CInt(svalues(9))
                            Case 0
                                u1.StartCap = Drawing2D.LineCap.NoAnchor
                            Case 1
                                u1.StartCap = Drawing2D.LineCap.ArrowAnchor
                            Case 2
                                u1.StartCap = Drawing2D.LineCap.ArrowAnchor
                        End Select
                        Select Case CInt(svalues(10))
                            Case 0
                                u1.EndCap = Drawing2D.LineCap.NoAnchor
                            Case 1
                                u1.EndCap = Drawing2D.LineCap.ArrowAnchor
                            Case 2
                                u1.EndCap = Drawing2D.LineCap.ArrowAnchor
                        End Select
                        u1.Width = My.Settings.linewidthprosim
                        Using g As Graphics = MainForm.DefInstance.tabchemdesigner.CreateGraphics()
                            Select Case svalues(0).ToLower
                                Case "line"
                                    g.DrawLine(u1, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                                Case "square"
                                    g.DrawRectangle(u1, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                                Case "circle"
                                    g.DrawEllipse(u1, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                            End Select
                        End Using
                        u1.Dispose()
                    End If
                Next
                'Selected graphic
                If modulechemdesigner.arrchemdesselectgraphics.Count = 1 Then
                    For Each spropname In modulechemdesigner.arrchemdesselectgraphics
                        svalues = spropname.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                        If svalues.Length > 6 Then
                            scolour = Color.FromName(svalues(1))
                            Using d As New Pen(Color.FromName(svalues(1)), CSng(svalues(3))), g As Graphics = MainForm.DefInstance.tabchemdesigner.CreateGraphics()
                                g.DrawRectangle(d, CSng(svalues(4)), CSng(svalues(5)), CSng(svalues(6)), CSng(svalues(7)))
                            End Using
                        End If
                    Next
                End If
        End Select
    End Sub
End Module
