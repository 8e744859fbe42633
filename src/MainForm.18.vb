' Keeps a process-simulation grid consistent and drives a timed run. When a grid cell edit ends,
' the row's item name and number are joined as a name_number key. An edited input or output link
' is then mirrored into the linked row's opposite link cell, so both ends of a connection agree.
' Hovering an item picture finds its row by the same key and shows that row's flows and volumes in
' a balloon tooltip. The start button turns the process time in minutes into a seconds count and a
' target clock time, stores them in form fields with bstart and elasped_time, and starts the
' Tprosim timer at one tick per second.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabprosim As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Grid cells are read by name strings such as "colitemname", "coliteminput1" and "colflowin".
    ''' Each column's Name must match those strings, or the lookup throws and the handler's Catch
    ''' reports it.
    ''' </summary>
    Friend WithEvents colitemname As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colitemnumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coliteminput As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colitemoutput1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colitemoutput2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colflowin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colflowin1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colflowout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colflowout1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotvolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpervolume As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Holds the process time in minutes; btnstartgo_Click accepts it only when IsNumeric passes.
    ''' </summary>
    Friend WithEvents ToolStripTextBox1processtime As System.Windows.Forms.ToolStripTextBox

    ''' <summary>
    ''' Runs after any grddata cell edit and branches on the column index; columns 1 and 6 to 11 do
    ''' nothing here. Any exception is caught and passed to programissue with the handler's name, so
    ''' an edit that fails midway leaves the grid as far as it got.
    ''' </summary>
    Private Sub grddata_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grddata.CellEndEdit
        Dim sDgv As String = sender.name
        Dim str_item_selected As String = ""
        Dim str_item_select As String = ""
        Dim control_name As String = ""
        Dim str_sel_con As String = ""
        Dim templi As New ArrayList
        Dim str_input_list As String = ""
        Dim str_temp As String = ""
        Dim itemtable As String = ""
        Dim str_newvalue As String = ""
        Dim str_add As String = ""
        Dim str_currentrowin As String = ""
        Dim str_oldvalue As String = ""
        Dim templist As New ArrayList
        Dim bfound As Boolean = False
        Dim str_replace_item As String = ""
        Dim str_check_item As String
        Dim str_item As String
        Dim str_str1 As String
        Dim i As New Integer
        i = 0
        Try
            With grddata
                Select Case e.ColumnIndex

                    Case 0
                        ' Column 0 picks the item type. With "Tank" in the cell and "2" in
                        ' colitemnumber, control_name becomes "Tank_2", the key shared by picture
                        ' controls and link cells. If the row has no number yet, selectadditem is
                        ' called with the row, the column and the selected item instead.
                        If Not IsNothing(.CurrentCell.Value) Then
                            str_item_selected = .CurrentCell.Value.ToString
                            If Not IsNothing(.Item("colitemnumber", e.RowIndex).Value) Then
                                str_item_select = .Item("colitemnumber", e.RowIndex).Value.ToString
                                control_name = str_item_selected + "_" + str_item_select
                                Dim PB() As Control = rtncontrols(control_name, "tabprosim")
                            Else
                                selectadditem(e.RowIndex, e.ColumnIndex, False, str_item_selected, str_replace_item)
                            End If
                        End If

                    Case 1
                        'process time text(edittable) 
                    Case 2
                        ' Column 2 edits the row's input link, which holds another row's
                        ' name_number key. The loop finds that row and records this row as one of
                        ' its outputs. It fills colitemoutput1 if that cell still reads
                        ' "<select>"; otherwise it fills colitemoutput2 when that cell is editable
                        ' and reads "<select>". If either output cell already holds this row's
                        ' key, nothing is written, so repeating the edit adds no duplicate link.
                        str_item_select = .Rows(e.RowIndex).Cells("colitemnumber").Value
                        control_name = .Rows(e.RowIndex).Cells("colitemname").Value
                        control_name = control_name + "_" + str_item_select
                        str_check_item = .Rows(e.RowIndex).Cells("coliteminput").Value
                        For i = 0 To .Rows.Count - 1
                            Dim oldcontrolname As String = .Rows(i).Cells("colitemname").Value
                            Dim oldcontrolnumber As String = .Rows(i).Cells("colitemnumber").Value
                            str_str1 = oldcontrolname + "_" + oldcontrolnumber
                            ' Only a row whose own name_number equals the link text is updated; if
                            ' no row matches, the grid is left unchanged.
                            If str_check_item = str_str1 Then

                                str_item = .Rows(i).Cells("colitemoutput1").Value
                                Select Case str_item
                                    Case "<select>"
                                        .Rows(i).Cells("colitemoutput1").Value = control_name
                                        bfound = True
                                    Case control_name
                                        bfound = True
                                End Select
                                If Not bfound And Not .Rows(i).Cells("colitemoutput2").ReadOnly Then
                                    str_item = .Rows(i).Cells("colitemoutput2").Value
                                    Select Case str_item
                                        Case "<select>"
                                            .Rows(i).Cells("colitemoutput2").Value = control_name
                                            bfound = True
                                        Case control_name
                                            bfound = True
                                    End Select
                                End If
                            End If

                        Next
                    Case 3
                        ' Column 3 follows the same steps as column 2 but reads the upstream key
                        ' from the coliteminput1 cell. This lets a second input also register this
                        ' row in the upstream row's first free output slot.
                        str_item_select = .Rows(e.RowIndex).Cells("colitemnumber").Value
                        control_name = .Rows(e.RowIndex).Cells("colitemname").Value
                        control_name = control_name + "_" + str_item_select
                        str_check_item = .Rows(e.RowIndex).Cells("coliteminput1").Value
                        For i = 0 To .Rows.Count - 1
                            Dim oldcontrolname As String = .Rows(i).Cells("colitemname").Value
                            Dim oldcontrolnumber As String = .Rows(i).Cells("colitemnumber").Value
                            str_str1 = oldcontrolname + "_" + oldcontrolnumber
                            If str_check_item = str_str1 Then

                                str_item = .Rows(i).Cells("colitemoutput1").Value
                                Select Case str_item
                                    Case "<select>"
                                        .Rows(i).Cells("colitemoutput1").Value = control_name
                                        bfound = True
                                    Case control_name
                                        bfound = True
                                End Select
                                If Not bfound And Not .Rows(i).Cells("colitemoutput2").ReadOnly Then
                                    str_item = .Rows(i).Cells("colitemoutput2").Value
                                    Select Case str_item
                                        Case "<select>"
                                            .Rows(i).Cells("colitemoutput2").Value = control_name
                                            bfound = True
                                        Case control_name
                                            bfound = True
                                    End Select
                                End If
                            End If

                        Next

                    Case 4
                        ' Column 4 handles the opposite direction. The row's colitemoutput1 names
                        ' a downstream row, which gets this row's key in coliteminput, or in
                        ' coliteminput1 when coliteminput is taken and coliteminput1 is editable.
                        ' For example, setting Tank_2's output to "Pump_1" makes Pump_1's
                        ' coliteminput read "Tank_2" if it was "<select>".
                        str_item_select = .Rows(e.RowIndex).Cells("colitemnumber").Value
                        control_name = .Rows(e.RowIndex).Cells("colitemname").Value
                        control_name = control_name + "_" + str_item_select
                        str_check_item = .Rows(e.RowIndex).Cells("colitemoutput1").Value
                        For i = 0 To .Rows.Count - 1
                            Dim oldcontrolname As String = .Rows(i).Cells("colitemname").Value
                            Dim oldcontrolnumber As String = .Rows(i).Cells("colitemnumber").Value
                            str_str1 = oldcontrolname + "_" + oldcontrolnumber
                            If str_check_item = str_str1 Then

                                str_item = .Rows(i).Cells("coliteminput").Value
                                Select Case str_item
                                    Case "<select>"
                                        .Rows(i).Cells("coliteminput").Value = control_name
                                        bfound = True
                                    Case control_name
                                        bfound = True
                                End Select
                                If Not bfound And Not .Rows(i).Cells("coliteminput1").ReadOnly Then
                                    str_item = .Rows(i).Cells("coliteminput1").Value
                                    Select Case str_item
                                        Case "<select>"
                                            .Rows(i).Cells("coliteminput1").Value = control_name
                                            bfound = True
                                        Case control_name
                                            bfound = True
                                    End Select
                                End If
                            End If

                        Next

                    Case 5
                        ' Column 5 repeats the column 4 steps for the link in colitemoutput2.
                        str_item_select = .Rows(e.RowIndex).Cells("colitemnumber").Value
                        control_name = .Rows(e.RowIndex).Cells("colitemname").Value
                        control_name = control_name + "_" + str_item_select
                        str_check_item = .Rows(e.RowIndex).Cells("colitemoutput2").Value
                        For i = 0 To .Rows.Count - 1
                            Dim oldcontrolname As String = .Rows(i).Cells("colitemname").Value
                            Dim oldcontrolnumber As String = .Rows(i).Cells("colitemnumber").Value
                            str_str1 = oldcontrolname + "_" + oldcontrolnumber
                            If str_check_item = str_str1 Then

                                str_item = .Rows(i).Cells("coliteminput").Value
                                Select Case str_item
                                    Case "<select>"
                                        .Rows(i).Cells("coliteminput").Value = control_name
                                        bfound = True
                                    Case control_name
                                        bfound = True
                                End Select
                                If Not bfound And Not .Rows(i).Cells("coliteminput1").ReadOnly Then
                                    str_item = .Rows(i).Cells("coliteminput1").Value
                                    Select Case str_item
                                        Case "<select>"
                                            .Rows(i).Cells("coliteminput1").Value = control_name
                                            bfound = True
                                        Case control_name
                                            bfound = True
                                    End Select
                                End If
                            End If

                        Next
                    Case 6
                        'flow in text box
                    Case 7
                        'flow in 1 text(edittable)
                    Case 8
                        'flow out text(edittable)
                    Case 9
                        'flow out1 text(edittable)
                    Case 10
                        'total  volume(edittable)
                    Case 11
                        'total  volume(edittable)
                End Select
            End With

        Catch ex As Exception
            programissue(ex.Message.ToString, "grddata_CellEndEdit")
        End Try
    End Sub
    Private Sub MainForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub
    ''' <summary>
    ''' Builds the tooltip for a hovered item picture. The sender's name is split at "_", so
    ''' "Tank_2" gives "Tank" and "2", which are compared case-insensitively with colitemname and
    ''' colitemnumber. A name without "_" makes resname(1) throw, and the Catch reports it through
    ''' programissue.
    ''' </summary>
    Private Sub PictureBox1_Showtext(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Static keeps one ToolTip across calls, so each hover replaces text on the same component
        ' instead of creating another.
        Static toolTip1 As New ToolTip
        Dim str_msg As String = ""
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim str_msg1 As String = ""
        Dim picbox() As Control
        Dim resname() As String
        Try
            picbox = rtncontrols(sender.name, "tabprosim")
            With grddata
                resname = (sender.name.ToString.Split("_"))
                For j = 0 To .Rows.Count - 1
                    If Not IsNothing(.Rows(j).Cells("colitemname").Value) And Not IsNothing(.Rows(j).Cells("colitemnumber").Value) Then
                        If .Rows(j).Cells("colitemname").Value.ToString.ToLower = resname(0).ToLower And .Rows(j).Cells("colitemnumber").Value.ToString.ToLower = resname(1).ToLower Then

                            ' Every flow and volume cell of the matched row must hold a value,
                            ' because ToString on an empty cell throws. Totals are summed as
                            ' Double, so flows "3.5" and "1.5" give "Total Flow In : 5". A later
                            ' matching row restarts str_msg, so the last match wins.
                            str_msg = "Input 0 Flow in : " + .Rows(j).Cells("colflowin").Value.ToString + vbNewLine
                            str_msg = str_msg + "Input 1 Flow in : " + .Rows(j).Cells("colflowin1").Value.ToString + vbNewLine
                            str_msg = str_msg + "Total Flow In : " + CStr(CDbl(.Rows(j).Cells("colflowin").Value) + CDbl(.Rows(j).Cells("colflowin1").Value)) + vbNewLine
                            str_msg = str_msg + "Output 0 Flow Out : " + .Rows(j).Cells("colflowout").Value.ToString + vbNewLine
                            str_msg = str_msg + "Output 1 Flow Out : " + .Rows(j).Cells("colflowout1").Value.ToString + vbNewLine
                            str_msg = str_msg + "Total Flow Out : " + CStr(CDbl(.Rows(j).Cells("colflowout").Value) + CDbl(.Rows(j).Cells("colflowout1").Value)) + vbNewLine
                            str_msg = str_msg + "Total Volume : " + .Rows(j).Cells("coltotvolume").Value.ToString + vbNewLine
                            str_msg = str_msg + "% Volume : " + .Rows(j).Cells("colpervolume").Value.ToString
                        End If

                    End If

                Next

            End With

            ' If no row matched, str_msg is still empty and the picture's tooltip text becomes
            ' empty. If rtncontrols returns no control, picbox(0) throws and the Catch reports it.
            With toolTip1
                .ShowAlways = True
                .ToolTipTitle = "Item Name : " & sender.name
                .IsBalloon = True
                .UseAnimation = True
                .UseFading = True
                .SetToolTip(picbox(0), str_msg)
            End With

        Catch ex As Exception
            programissue(ex.Message.ToString, "PictureBox1_Showtext")
        End Try
    End Sub

    ''' <summary>
    ''' Turns the process time in minutes into iprocesstime in seconds and a target clock time in
    ''' sethour:setminute. It then resets elasped_time and starts Tprosim ticking every 1000 ms. A
    ''' non-numeric entry shows an error and leaves the timer stopped.
    ''' </summary>
    Sub btnstartgo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstartgo.Click
        Dim i As Integer = 0
        Dim str_msg As String = ""
        Dim b As New Integer
        b = 0
        Try
            If IsNumeric(ToolStripTextBox1processtime.Text.ToString) Then

                ' Multiplying the text by 60 converts minutes to seconds, so "90" gives 5400;
                ' setdivide holds the same time in hours, 1.5.
                iprocesstime = ToolStripTextBox1processtime.Text.ToString * 60
                setdivide = (CDbl(ToolStripTextBox1processtime.Text.ToString) / 60)
                start_time_minute = Minute(TimeOfDay)
                ' Under one hour, only minutes are added. At 10:50 with 20 minutes, setminute is
                ' 70, which rolls over to 11:10. A sum of exactly 60 moves to the next hour with
                ' minute 0.
                If setdivide < 1 Then
                    setminute = Minute(TimeOfDay) + CDbl(ToolStripTextBox1processtime.Text.ToString)
                    sethour = Hour(TimeOfDay)
                    If setminute > 60 Then
                        sethour = Hour(TimeOfDay) + 1
                        setminute = setminute - 60
                    ElseIf setminute = 60 Then
                        sethour = Hour(TimeOfDay) + 1
                        setminute = 0
                    End If
                Else
                    ' For one hour or more, the whole hours are added first, then the fractional
                    ' hour as whole minutes, with Int dropping any part minute. At 10:45 with 90
                    ' minutes, sethour is 11 and setminute is 45+30=75, which rolls over to 12:15.
                    sethour = Hour(TimeOfDay) + Int(setdivide)

                    setminute = Minute(TimeOfDay) + (Int((setdivide - Int(setdivide)) * 60))
                    If setminute >= 60 Then
                        sethour = sethour + 1
                        setminute = setminute - 60
                    End If
                End If
                ' Wraps past midnight, so hour 23 plus 2 hours gives 1.
                sethour = sethour Mod 24

                ' The seconds part of the target is simply the current second.
                setsecond = Second(TimeOfDay)

                With grddata
                    ' bstart is set True only when some row's item name contains "Flow"; this loop
                    ' never sets it False. String.Contains is case-sensitive, so "flow" in lower
                    ' case does not count.
                    For b = 0 To .Rows.Count - 1
                        If Not IsNothing(.Rows(b).Cells("colitemname").Value) Then
                            If .Rows(b).Cells("colitemname").Value.ToString.Contains("Flow") Then
                                bstart = True
                                Exit For
                            End If
                        End If
                    Next
                End With
                ' Reset before the timer starts, so the run counts from zero.
                elasped_time = 0
                lbcurrenttime.Text = TimeOfDay()
                ' ldstarttime shows the computed target hour and minute with the current second,
                ' for example "12:15:07".
                ldstarttime.Text = Format(sethour, "00") & ":" & Format(setminute, "00") & ":" & Format(Second(TimeOfDay), "00")
                Tprosim.Interval = 1000
                Tprosim.Start()
            Else
                errordisplay("Invalid Process time enter! Enter a valid Processing Time and then retry!")

            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "btngopro")
        End Try
    End Sub
End Class
