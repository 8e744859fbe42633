' Drives the main form's per-equation and per-force calculations, and builds OleDb commands and
' adapters on the two shared connections, objconn and objconnnitri. calc_values and calc_forces
' share module-level Boolean flags with MainForm. Each pass sets exactly one flag true and then
' calls calc_value or cal_forces_stuff, so the flags are the only thing that differs from one call
' to the next. set_intergroupnum uses CreateCommand and the shared command and reader fields to
' copy a unit group's intgroup into intgroupnum. Exceptions are shown through errordisplay rather
' than passed to the caller.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb


Partial Module mod_common

    Public Sub calc_values(ByVal i_val As Integer)
        Dim i As Integer = 0
        Dim T As TextBox
        T = New TextBox
        Try
            With MainForm.DefInstance
                ' Nodes 20, 22, 27, 28, 29 and 31 to 36 call calc_value once and leave the b_ans flags
                ' as they were, while every other node runs the per-equation loop below.
                Select Case i_parent_node
                    Case 20, 22, 27, 28, 29, 31, 32, 33, 34, 35, 36
                        MainForm.DefInstance.calc_value()
                    Case Else
                        For i = 1 To 11 '10 equ in 2 trapezoidal,9 in 1 trapezoidal
                            ' Find with True also searches nested containers, so a TextBox_equN
                            ' inside a panel or tab is still found; an index with no such box is
                            ' skipped.
                            Dim controlArray() As Control = (.Controls.Find("TextBox_equ" & i.ToString, True)) 'why ob.findcontrol doesnt work?
                            If controlArray.Length > 0 Then
                                ' Only visible equation boxes are calculated. For example, if
                                ' boxes 1 to 9 are shown and box 10 is hidden, calc_value runs
                                ' nine times.
                                If controlArray(0).Visible Then
                                    ' All flags are cleared before one is raised, so calc_value
                                    ' never sees a flag left over from the previous pass.
                                    b_ans_1 = False
                                    b_ans_2 = False
                                    b_ans_3 = False
                                    b_ans_4 = False
                                    b_ans_5 = False
                                    b_ans_6 = False
                                    b_ans_7 = False
                                    b_ans_8 = False
                                    b_ans_9 = False
                                    b_ans_10 = False
                                    ' There is no flag for index 11. If TextBox_equ11 is visible,
                                    ' calc_value runs with every b_ans flag false.
                                    Select Case i
                                        Case 1
                                            b_ans_1 = True
                                        Case 2
                                            b_ans_2 = True
                                        Case 3
                                            b_ans_3 = True
                                        Case 4
                                            b_ans_4 = True
                                        Case 5
                                            b_ans_5 = True
                                        Case 6
                                            b_ans_6 = True
                                        Case 7
                                            b_ans_7 = True
                                        Case 8
                                            b_ans_8 = True
                                        Case 9
                                            b_ans_9 = True
                                        Case 10
                                            b_ans_10 = True
                                    End Select
                                    ' An exception here stops the whole loop, so equations with
                                    ' higher indices are not calculated on that call.
                                    MainForm.DefInstance.calc_value()
                                End If
                            End If
                        Next
                End Select
            End With
        Catch ex As Exception
            ' The message goes to the user and the Sub returns normally, so callers cannot tell
            ' that a calculation failed.
            errordisplay("Error! Unable to calculate values. Error details : " & ex.Message)
        End Try
    End Sub

    Public Sub calc_forces(ByVal i_val As Integer)
        Dim i As Integer = 0
        Dim T As TextBox
        T = New TextBox
        Try
            With MainForm.DefInstance
                ' Unlike calc_values, this loop checks no control and no node, so cal_forces_stuff
                ' always runs for all 18 forces, unless an exception stops it first.
                For i = 1 To 18 '10 equ in 2 trapezoidal,9 in 1 trapezoidal
                    ' Clearing all eighteen flags each pass leaves exactly one raised when
                    ' cal_forces_stuff runs, for example only b_f7 on the seventh pass.
                    b_f1 = False
                    b_f2 = False
                    b_f3 = False
                    b_f4 = False
                    b_f5 = False
                    b_f6 = False
                    b_f7 = False
                    b_f8 = False
                    b_f9 = False
                    b_f10 = False
                    b_f11 = False
                    b_f12 = False
                    b_f13 = False
                    b_f14 = False
                    b_f15 = False
                    b_f16 = False
                    b_f17 = False
                    b_f18 = False

                    Select Case i
                        Case 1
                            b_f1 = True
                        Case 2
                            b_f2 = True
                        Case 3
                            b_f3 = True
                        Case 4
                            b_f4 = True
                        Case 5
                            b_f5 = True
                        Case 6
                            b_f6 = True
                        Case 7
                            b_f7 = True
                        Case 8
                            b_f8 = True
                        Case 9
                            b_f9 = True
                        Case 10
                            b_f10 = True
                        Case 11
                            b_f11 = True
                        Case 12
                            b_f12 = True
                        Case 13
                            b_f13 = True
                        Case 14
                            b_f14 = True
                        Case 15
                            b_f15 = True
                        Case 16
                            b_f16 = True
                        Case 17
                            b_f17 = True
                        Case 18
                            b_f18 = True
                    End Select
                    MainForm.DefInstance.cal_forces_stuff()

                Next
            End With
        Catch ex As Exception
            ' A failure in one force skips every force after it in the loop.
            errordisplay("Error! Unable to calculate forces. Error details : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The command is bound to the shared objconn, which must be open before ExecuteReader or
    ''' ExecuteNonQuery is called on it.
    ''' </summary>
    Public Function CreateCommand(query As String) As System.Data.IDbCommand                                          ''Create a command''
        Return New System.Data.OleDb.OleDbCommand(query, objconn)


    End Function
    ''' <summary>
    ''' The adapter uses the same objconn. A DbDataAdapter opens a closed connection for Fill and
    ''' closes it again afterwards.
    ''' </summary>
    Public Function Createdataconn(query As String) As System.Data.OleDb.OleDbDataAdapter                                          ''Create a Dat
        Return New System.Data.OleDb.OleDbDataAdapter(query, objconn)
    End Function

    ''' <summary>
    ''' Same as CreateCommand but on objconnnitri, so queries against the second database go through
    ''' this function and the next.
    ''' </summary>
    Public Function CreateCommandnutri(query As String) As System.Data.IDbCommand                                          ''Create a command''
        Return New System.Data.OleDb.OleDbCommand(query, objconnnitri)


    End Function
    Public Function Createdataconnnutri(query As String) As System.Data.OleDb.OleDbDataAdapter                                          ''Create a Dat
        Return New System.Data.OleDb.OleDbDataAdapter(query, objconnnitri)
    End Function
    Public Sub set_intergroupnum(ByVal unitsgrp As String)
        Dim dbunits As String = unitsgrp
        Try


            Dim strsql As String = "SELECT intgroup FROM tbl_unitgroups where fld_groupname = ? and intdisplay <> 0"

            command = CreateCommand(strsql)
            ' OleDb binds "?" placeholders by position, not by name. A Nothing group name is sent
            ' as an empty string, which matches no row unless some group has an empty name.
            command.Parameters.AddWithValue("?", If(dbunits, ""))
            reader = command.ExecuteReader
            ' If several rows match, the last one that is not null wins. If none match,
            ' intgroupnum keeps its previous value.
            While reader.Read                  'Reading values in the table row by row
                If reader.IsDBNull(0) Then
                Else
                    ' CInt rounds a fractional value to the nearest integer and throws if the
                    ' value cannot be converted, which sends control to the Catch block.
                    intgroupnum = CInt(reader.Item(0))
                End If

            End While
            ' The reader is shared at module level, so it is closed here before another query can
            ' reuse it.
            reader.Close()
        Catch ex As Exception
            errordisplay("Error! Reselect Unit Group and try again. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        End Try
    End Sub
End Module
