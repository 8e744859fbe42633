Partial Module mod_common

        ''' <summary>
        ''' Shows the first nu_mber label and text box pairs, 1 to 10. It only ever sets Visible to
        ''' True, so boxes above nu_mber keep whatever state they had, and hiding them must happen
        ''' before this call. 0 or any value above 10 changes nothing.
        ''' </summary>
        Private Sub equations_text_true(ByVal nu_mber As Byte)
            ' Each case below refers to the controls by name, and all twenty belong to the form
            ' that MainForm.DefInstance returns.
            With MainForm.DefInstance
                Select Case nu_mber
                    ' Case n sets exactly the pairs 1 through n, where pair k is Lab_equsk with
                    ' TextBox_equk. For example, Case 3 makes Lab_equs1 to Lab_equs3 and
                    ' TextBox_equ1 to TextBox_equ3 visible. Each case lists the lower pairs again
                    ' in full, so a change to how one pair is shown has to be repeated in every
                    ' case that lists it.
                    Case 1
                        .Lab_equs1.Visible = True
                        .TextBox_equ1.Visible = True
                    Case 2
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                    Case 3
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                    Case 4
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .Lab_equs4.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                        .TextBox_equ4.Visible = True
                    Case 5
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .Lab_equs4.Visible = True
                        .Lab_equs5.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                        .TextBox_equ4.Visible = True
                        .TextBox_equ5.Visible = True
                    Case 6
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .Lab_equs4.Visible = True
                        .Lab_equs5.Visible = True
                        .Lab_equs6.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                        .TextBox_equ4.Visible = True
                        .TextBox_equ5.Visible = True
                        .TextBox_equ6.Visible = True
                    Case 7
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .Lab_equs4.Visible = True
                        .Lab_equs5.Visible = True
                        .Lab_equs6.Visible = True
                        .Lab_equs7.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                        .TextBox_equ4.Visible = True
                        .TextBox_equ5.Visible = True
                        .TextBox_equ6.Visible = True
                        .TextBox_equ7.Visible = True
                    Case 8
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .Lab_equs4.Visible = True
                        .Lab_equs5.Visible = True
                        .Lab_equs6.Visible = True
                        .Lab_equs7.Visible = True
                        .Lab_equs8.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                        .TextBox_equ4.Visible = True
                        .TextBox_equ5.Visible = True
                        .TextBox_equ6.Visible = True
                        .TextBox_equ7.Visible = True
                        .TextBox_equ8.Visible = True
                    Case 9
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .Lab_equs4.Visible = True
                        .Lab_equs5.Visible = True
                        .Lab_equs6.Visible = True
                        .Lab_equs7.Visible = True
                        .Lab_equs8.Visible = True
                        .Lab_equs9.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                        .TextBox_equ4.Visible = True
                        .TextBox_equ5.Visible = True
                        .TextBox_equ6.Visible = True
                        .TextBox_equ7.Visible = True
                        .TextBox_equ8.Visible = True
                        .TextBox_equ9.Visible = True
                    ' 10 is the largest count handled, and Lab_equs10 and TextBox_equ10 appear
                    ' only in this case.
                    Case 10
                        .Lab_equs1.Visible = True
                        .Lab_equs2.Visible = True
                        .Lab_equs3.Visible = True
                        .Lab_equs4.Visible = True
                        .Lab_equs5.Visible = True
                        .Lab_equs6.Visible = True
                        .Lab_equs7.Visible = True
                        .Lab_equs8.Visible = True
                        .Lab_equs9.Visible = True
                        .Lab_equs10.Visible = True
                        .TextBox_equ1.Visible = True
                        .TextBox_equ2.Visible = True
                        .TextBox_equ3.Visible = True
                        .TextBox_equ4.Visible = True
                        .TextBox_equ5.Visible = True
                        .TextBox_equ6.Visible = True
                        .TextBox_equ7.Visible = True
                        .TextBox_equ8.Visible = True
                        .TextBox_equ9.Visible = True
                        .TextBox_equ10.Visible = True
                End Select
            End With
        End Sub    
''' <summary>
''' Lays out the inputs for equation receq: how many boxes are shown, what each label reads and
''' which picture goes with it. Value 7 and any other unlisted value keep the blank picture and
''' leave the boxes and labels as they were.
''' </summary>
Public Sub reactorcstr(ByVal receq As Byte)
            ' This reset comes first so that a receq with no case ends with the blank picture, not
            ' the one left from the previous call.
            filename = "\picclear.wmf"
            ' Cases 1 to 6 choose vbreactb.wmf and cases 8 to 14 choose vbreactcstr.wmf. In every
            ' case, the count passed to equations_text_true equals the number of label texts that
            ' the case then sets.
            With MainForm.DefInstance
                ' receq is a Byte, so 0 and 15 to 255 fall through the same way 7 does. Labels
                ' above the count for the chosen case keep the text a previous call gave them, as
                ' well as their visibility.
                Select Case receq
                    Case 1
                        ' Three pairs are shown here. If the previous call was case 5, pairs 4 and
                        ' 5 stay visible with their old Ca-style labels, because
                        ' equations_text_true only turns boxes on.
                        equations_text_true(3)
                        .Lab_equs1.Text = "Fao (molar flow of A into the reactor, kmol/s) ="
                        .Lab_equs2.Text = "Vo (volumetric feed rate to the reactor, m^3/s) ="
                        .Lab_equs3.Text = "Cao (feed concentration flowrate of A, kmol/m^3) ="
                        filename = "\vbreactb.wmf"
                    Case 2
                        equations_text_true(3)
                        .Lab_equs1.Text = "t (Moles of a present in the element at time t, s) ="
                        .Lab_equs2.Text = "Nao (Nao refers to moles present inlet, mol) ="
                        .Lab_equs3.Text = "Xa (conversion of A) ="
                        filename = "\vbreactb.wmf"
                    Case 3
                        equations_text_true(4)
                        .Lab_equs1.Text = "V (volume of fluid in the reactor, m^3) ="
                        .Lab_equs2.Text = "Vo (volumetric feed rate to the reactor, m^3/s) ="
                        .Lab_equs3.Text = "Ea (fractional change in volume on complete reaction) ="
                        .Lab_equs4.Text = "Xa (conversion of A) ="
                        filename = "\vbreactb.wmf"
                    Case 4
                        equations_text_true(3)
                        .Lab_equs1.Text = "Ca (outlet concentration flowrate of A, kmol/m^3) ="
                        .Lab_equs2.Text = "Na (moles of material A present in the element at time t, s) ="
                        .Lab_equs3.Text = "V (volume of fluid in the reactor, m^3) ="
                        filename = "\vbreactb.wmf"
                    Case 5
                        ' Five pairs is the largest count this method asks for, used only by cases
                        ' 5, 13 and 14, so pairs 6 to 10 are never shown from here.
                        equations_text_true(5)
                        .Lab_equs1.Text = "Ca (outlet concentration flowrate of A, kmol/m^3) ="
                        .Lab_equs2.Text = "Nao (Nao refers to moles of material A present inlet, kmol) ="
                        .Lab_equs3.Text = "Xa (conversion of A) ="
                        .Lab_equs4.Text = "Vo (volumetric feed rate to the reactor, m^3/s) ="
                        .Lab_equs5.Text = "Ea (fractional change in volume on complete reaction) ="
                        filename = "\vbreactb.wmf"
                    Case 6
                        equations_text_true(4)
                        .Lab_equs1.Text = "Ca (outlet concentration flowrate of A, kmol/m^3) ="
                        .Lab_equs2.Text = "Cao (inlet concentration flowrate of A, kmol/m^3) ="
                        .Lab_equs3.Text = "Xa (conversion of A) ="
                        .Lab_equs4.Text = "Ea (fractional change in volume on complete reaction) ="
                        filename = "\vbreactb.wmf"
                    ' The numbering skips 7 between the last vbreactb.wmf case and this first
                    ' vbreactcstr.wmf case.
                    Case 8
                        equations_text_true(3)
                        .Lab_equs1.Text = "Fa (outlet molar flow of material A from the reactor, mol/s) ="
                        .Lab_equs2.Text = "Fao (inlet molar flow of material A into the reactor, mol/s) ="
                        .Lab_equs3.Text = "Xa (conversion of A) ="
                        filename = "\vbreactcstr.wmf"
                    Case 9
                        equations_text_true(4)
                        .Lab_equs1.Text = "Vcstr (Volume of reactor, m^3) ="
                        .Lab_equs2.Text = "Fao (inlet molar flow of material A into the reactor, mol/s) ="
                        .Lab_equs3.Text = "Xa (conversion of A) ="
                        .Lab_equs4.Text = "-ra (rate of disappearance of a by reaction, (moles reacted)/(volume)(time)) ="
                        filename = "\vbreactcstr.wmf"
                    Case 10
                        equations_text_true(4)
                        ' Cases 9 and 10 share the Xa and -ra labels in slots 3 and 4 but differ
                        ' in slots 1 and 2, so the same boxes hold different inputs under the two
                        ' cases.
                        .Lab_equs1.Text = "Ts (space-time to fill reactor, s) ="
                        .Lab_equs2.Text = "Cao (inlet concentration flowrate of A into reactor, kmol/m^3) ="
                        .Lab_equs3.Text = "Xa (conversion of A) ="
                        .Lab_equs4.Text = "-ra (rate of disappearance of a by reaction, (moles reacted)/(volume)(time)) ="
                        filename = "\vbreactcstr.wmf"
                    Case 11
                        equations_text_true(3)
                        .Lab_equs1.Text = "Ts (space-time to fill reactor,s) ="
                        .Lab_equs2.Text = "Vcstr (Volume of reactor, m^3) ="
                        .Lab_equs3.Text = "Vo (volumetric feed rate to the reactor, m^3/s) ="
                        filename = "\vbreactcstr.wmf"
                    ' Cases 11 and 12 differ only in the third label, Vo against Qf, and both show
                    ' three pairs.
                    Case 12
                        equations_text_true(3)
                        .Lab_equs1.Text = "Ts (space-time to fill reactor, s) ="
                        .Lab_equs2.Text = "Vcstr (Volume of reactor, m^3) ="
                        .Lab_equs3.Text = "Qf (volumetric flow rate, m^3/s) ="
                        filename = "\vbreactcstr.wmf"
                    Case 13
                        equations_text_true(5)
                        .Lab_equs1.Text = "Tm (theoretical mean residence time, s) ="
                        .Lab_equs2.Text = "Vcstr (Volume of reactor, m^3) ="
                        .Lab_equs3.Text = "Vo (volumetric feed rate to the reactor, m^3/s) ="
                        .Lab_equs4.Text = "Ea (fractional change in volume on complete reaction) ="
                        .Lab_equs5.Text = "Xa (conversion of A) ="
                        filename = "\vbreactcstr.wmf"
                    ' Slot 3 takes Xa2 and slot 4 takes Xa1, so the input order runs against the
                    ' numbering.
                    Case 14
                        equations_text_true(5)
                        .Lab_equs1.Text = "Vcstr (Volume of reactor, m^3) ="
                        .Lab_equs2.Text = "Fao (inlet molar flow of material A into the reactor, mol/s) ="
                        .Lab_equs3.Text = "Xa2 (conversion of B) ="
                        .Lab_equs4.Text = "Xa1 (conversion of A) ="
                        .Lab_equs5.Text = "-ra (rate of disappearance of a by reaction, (moles reacted)/(volume)(time)) ="
                        filename = "\vbreactcstr.wmf"
                End Select
            End With
        End Sub
        ''' <summary>
        ''' Solves equation ft for one unknown. ft 160 to 172 select a formula, and ft is a Byte, so
        ''' callers cannot pass more than 255. The default 1, like any other unlisted value,
        ''' computes nothing. Within a case, flag b_ans_n works out the value that belongs in
        ''' val(n-1) from the others, and that argument is not read. Omitted values count as 1. The
        ''' answer goes to sum1. str_msg is written only where the chosen unknown is not solved and
        ''' is otherwise left as passed in.
        ''' </summary>
        Public Sub reactans(ByRef str_msg As String, Optional ByVal ft As Byte = 1, Optional ByVal val0 As Double = 1, Optional ByVal val1 As Double = 1, Optional ByVal val2 As Double = 1, Optional ByVal val3 As Double = 1, Optional ByVal val4 As Double = 1)
        ' Any run-time error jumps to the handler at the end. Dividing one Double by another
        ' raises no error by itself, even with a zero divisor.
        On Error GoTo ErrorHandler
            ' Every branch reads only the val arguments and the b_ans flags, and it writes either
            ' sum1 or str_msg.
            With MainForm.DefInstance
                ' Within each case the b_ans tests form an ElseIf chain, so if several flags are
                ' set only the lowest-numbered one is used. If none is set, sum1 keeps its earlier
                ' value. Each result is turned into a string and parsed back to a Double before it
                ' reaches sum1, and a run-time error in that step reaches the handler before sum1
                ' is assigned.
                Select Case ft
                    Case 160
                        ' With val1 = 0.5 and val2 = 2, b_ans_1 gives 1. With val0 = 1 and val2 =
                        ' 2, b_ans_2 gives 0.5.
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * val2)))
                        ElseIf b_ans_2 Then
                            sum1 = _
                                CDbl(CStr((val0 / val2)))
                        ElseIf b_ans_3 Then
                            ' All three branches rearrange val0 = val1 * val2, so b_ans_3 with
                            ' val0 = 1 and val1 = 0.5 returns 2, the val2 of the examples above.
                            sum1 = _
                                CDbl(CStr((val0 / val1)))
                        End If
                    ' Case 166 repeats these three formulas, so a change here is not shared with
                    ' it.
                    Case 161
                        ' The relation is val0 = val1 * (1 - val2). b_ans_2 on val0 = 0.8 and val2
                        ' = 0.6 gives back val1 = 2, and val2 = 1 makes its divisor zero.
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * (1 - val2))))
                        ElseIf b_ans_2 Then
                            sum1 = _
                                CDbl(CStr((val0 / (1 - val2))))
                        ElseIf b_ans_3 Then
                            ' This is 1 - val0 / val1. For example, val0 = 0.8 and val1 = 2 give
                            ' 0.6, and b_ans_1 on val1 = 2 and val2 = 0.6 gives back 0.8.
                            sum1 = _
                                CDbl(CStr(-((val0 / val1) - 1)))
                        End If
                    Case 162
                        ' 1 - (-val2 * val3) is 1 + val2 * val3. With val1 = 1, val2 = 0.5 and
                        ' val3 = 0.4 the result is 1.2.
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * (1 - (-val2 * val3)))))
                        ElseIf b_ans_2 Then
                            ' b_ans_2 on val0 = 1.2, val2 = 0.5 and val3 = 0.4 returns val1 = 1,
                            ' undoing the example above.
                            sum1 = _
                                CDbl(CStr((val0 / (1 - (-val2 * val3)))))
                        ElseIf b_ans_3 Then
                            ' b_ans_3 and b_ans_4 solve for val2 and val3, which enter only as
                            ' their product, so each branch divides by the other factor. With val0
                            ' = 1.2, val1 = 1 and val3 = 0.4, b_ans_3 gives 0.2 / 0.4 = 0.5. A
                            ' zero in the other factor makes the divisor zero.
                            sum1 = _
                                CDbl(CStr(((val0 / val1 - 1) / val3)))
                        ElseIf b_ans_4 Then
                            sum1 = _
                                CDbl(CStr(((val0 / val1 - 1) / val2)))
                        End If
                    ' Cases 169 and 170 repeat these formulas, so each copy has to be changed on
                    ' its own.
                    Case 163
                        ' The relation is val0 = val1 / val2. With val1 = 6 and val2 = 2, b_ans_1
                        ' gives 3. b_ans_2 on val0 = 3 and val2 = 2 gives 6, and b_ans_3 on val0 =
                        ' 3 and val1 = 6 gives 2.
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 / val2)))
                        ElseIf b_ans_2 Then
                            sum1 = _
                                CDbl(CStr((val0 * val2)))
                        ElseIf b_ans_3 Then
                            sum1 = _
                                CDbl(CStr((val1 / val0)))
                        End If
                    ' The relation is val0 = val1 * (1 - val2) / (val3 * (1 + val4 * val2)). val2
                    ' appears in both the numerator and the divisor, and b_ans_3, the branch for
                    ' it, computes nothing.
                    Case 164
                        ' With val1 = 2, val2 = 0.5, val3 = 1 and val4 = 0, b_ans_1 gives 2 * 0.5
                        ' / 1 = 1.
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * (1 - val2) / (val3 * (1 - (-val4 * val2))))))
                        ElseIf b_ans_2 Then
                            ' b_ans_2 on val0 = 1, val2 = 0.5, val3 = 1 and val4 = 0 gives 1 / 0.5
                            ' = 2, the val1 of the b_ans_1 example.
                            sum1 = _
                                CDbl(CStr((val0 * val3 * (1 - (-val4 * val2)) / (1 - val2))))
                        ElseIf b_ans_3 Then
                            ' Only the message is set here; sum1 keeps its earlier value.
                            str_msg = "Xa is not solved for in this equation."
                        ElseIf b_ans_4 Then
                            ' b_ans_4 on val0 = 1, val1 = 2, val2 = 0.5 and val4 = 0 gives back
                            ' val3 = 1.
                            sum1 = _
                                CDbl(CStr((val1 * (1 - val2) / (val0 * (1 - (-val4 * val2))))))
                        ElseIf b_ans_5 Then
                            ' b_ans_5 solves for val4 and divides by val2, so val2 = 0 makes that
                            ' divisor zero. With val0 = 0.5, val1 = 2, val2 = 0.5 and val3 = 1 it
                            ' gives (2 - 1) / 0.5 = 2, and b_ans_1 with val4 = 2 returns 0.5.
                            sum1 = _
                                CDbl(CStr(((val1 * (1 - val2) / (val0 * val3) - 1) / val2)))
                        End If
                    ' This case has the shape of case 164 with no val3 factor in the divisor: val0
                    ' = val1 * (1 - val2) / (1 + val3 * val2). Its last flag is therefore b_ans_4,
                    ' which solves for val3.
                    Case 165
                        ' With val1 = 3, val2 = 0.5 and val3 = 2, b_ans_1 gives 1.5 / 2 = 0.75.
                        ' b_ans_4 on val0 = 0.75 with the same val1 and val2 gives (2 - 1) / 0.5 =
                        ' 2.
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * (1 - val2) / (1 - (-val3 * val2)))))
                        ElseIf b_ans_2 Then
                            sum1 = _
                            CDbl(CStr((val0 * (1 - (-val3 * val2)) / (1 - val2))))
                        ElseIf b_ans_3 Then
                            ' Only the message is set here; sum1 keeps its earlier value.
                            str_msg = "Xa is not solved for in this equation"
                        ElseIf b_ans_4 Then
                            sum1 = _
                                CDbl(CStr(((val1 * (1 - val2) / val0 - 1) / val2)))
                        End If
                    ' The expressions match case 161 apart from parentheses, so val1 = 2 and val2
                    ' = 0.6 again give 0.8 under b_ans_1.
                    Case 166
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr(val1 * (1 - val2)))
                        ElseIf b_ans_2 Then
                            ' b_ans_2 on val0 = 0.8 and val2 = 0.6 returns 2 here as well.
                            sum1 = _
                                CDbl(CStr(val0 / (1 - val2)))
                        ElseIf b_ans_3 Then
                            sum1 = _
                                CDbl(CStr(-((val0 / val1) - 1)))
                        End If
                    ' Case 168 repeats these formulas, so each copy has to be changed on its own.
                    ' With val1 = 2, val2 = 3 and val3 = 4, b_ans_1 gives 1.5.
                    Case 167
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * (val2 / val3))))
                        ElseIf b_ans_2 Then
                            ' b_ans_2, b_ans_3 and b_ans_4 rearrange val0 = val1 * val2 / val3. On
                            ' val0 = 1.5 with the example's other values they return 2, 3 and 4.
                            sum1 = _
                                CDbl(CStr((val0 * (val3 / val2))))
                        ElseIf b_ans_3 Then
                            sum1 = _
                                CDbl(CStr((val0 * (val3 / val1))))
                        ElseIf b_ans_4 Then
                            sum1 = _
                                CDbl(CStr((val1 * (val2 / val0))))
                        End If
                    ' This case is the same as case 167, so val1 = 2, val2 = 3 and val3 = 4 again
                    ' give 1.5 under b_ans_1.
                    Case 168
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * (val2 / val3))))
                        ElseIf b_ans_2 Then
                            sum1 = _
                                CDbl(CStr((val0 * (val3 / val2))))
                        ElseIf b_ans_3 Then
                            sum1 = _
                                CDbl(CStr((val0 * (val3 / val1))))
                        ElseIf b_ans_4 Then
                            sum1 = _
                                CDbl(CStr((val1 * (val2 / val0))))
                        End If
                    ' This case is the same as case 163: val1 = 6 and val2 = 2 give 3 under
                    ' b_ans_1. val2 = 0 makes the b_ans_1 divisor zero, and val0 = 0 does the same
                    ' for b_ans_3.
                    Case 169
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 / val2)))
                        ElseIf b_ans_2 Then
                            sum1 = _
                                CDbl(CStr((val0 * val2)))
                        ElseIf b_ans_3 Then
                            sum1 = _
                                CDbl(CStr((val1 / val0)))
                        End If
                    ' This case is also the same as case 163, with the same three branches and no
                    ' b_ans_4.
                    Case 170
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 / val2)))
                        ElseIf b_ans_2 Then
                            sum1 = _
                                CDbl(CStr((val0 * val2)))
                        ElseIf b_ans_3 Then
                            sum1 = _
                                CDbl(CStr((val1 / val0)))
                        End If
                    ' 1 - (-val3 * val4) is 1 + val3 * val4. With val1 = 6, val2 = 2, val3 = 0.5
                    ' and val4 = 1 the divisor is 2 * 1.5 = 3, giving 2.
                    Case 171
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 / (val2 * (1 - (-val3 * val4))))))
                        ElseIf b_ans_2 Then
                            ' b_ans_2 multiplies back: val0 = 2, val2 = 2, val3 = 0.5 and val4 = 1
                            ' give 2 * 3 = 6.
                            sum1 = _
                                CDbl(CStr((val0 * (val2 * (1 - (-val3 * val4))))))
                        ElseIf b_ans_3 Then
                            ' b_ans_3 on val0 = 2, val1 = 6, val3 = 0.5 and val4 = 1 gives 6 / 3 =
                            ' 2, which is val2.
                            sum1 = _
                                CDbl(CStr((val1 / (val0 * (1 - (-val3 * val4))))))
                        ElseIf b_ans_4 Then
                            ' b_ans_4 and b_ans_5 split the product val3 * val4 the same way case
                            ' 162 does. With val0 = 2, val1 = 6, val2 = 2 and val4 = 1, b_ans_4
                            ' gives (1.5 - 1) / 1 = 0.5 for val3.
                            sum1 = _
                                CDbl(CStr(((val1 / (val0 * val2) - 1) / val4)))
                        ElseIf b_ans_5 Then
                            sum1 = _
                                CDbl(CStr(((val1 / (val0 * val2) - 1) / val3)))
                        End If
                    ' The relation is val0 = val1 * (val2 - val3 / val4). With val1 = 2, val2 = 5,
                    ' val3 = 6 and val4 = 3, b_ans_1 gives 2 * (5 - 2) = 6.
                    Case 172
                        If b_ans_1 Then
                            sum1 = _
                                CDbl(CStr((val1 * (val2 - (val3 / val4)))))
                        ElseIf b_ans_2 Then
                            ' b_ans_2 on val0 = 6 with the same others gives 6 / 3 = 2. If val2
                            ' equals val3 / val4, this divisor is zero.
                            sum1 = _
                                CDbl(CStr((val0 / (val2 - (val3 / val4)))))
                        ElseIf b_ans_3 Then
                            ' The remaining branches undo the example on val0 = 6: b_ans_3 gives 6
                            ' / 2 + 2 = 5, b_ans_4 gives 3 * (5 - 3) = 6, and b_ans_5 gives 6 / (5
                            ' - 3) = 3.
                            sum1 = _
                                CDbl(CStr(((val0 / val1) + (val3 / val4))))
                        ElseIf b_ans_4 Then
                            sum1 = _
                                CDbl(CStr((val4 * (val2 - (val0 / val1)))))
                        ElseIf b_ans_5 Then
                            ' b_ans_5 divides by val2 - val0 / val1, which is zero when val2
                            ' equals val0 / val1.
                            sum1 = _
                                CDbl(CStr((val3 / (val2 - (val0 / val1)))))
                        End If
                End Select
            End With
' The handler is reached on normal completion as well as by a jump, so the Err.Number test keeps
' error_pro from running when nothing failed.
ErrorHandler:
        ' Err.Number is zero after a clean run. When a step fails, sum1 keeps the value it had
        ' before that step, and the error path leaves str_msg as it was.
        If Err.Number > 0 Then Call error_pro(0)
    End Sub
End Module
