Partial Module mod_common

    ''' <summary>
    ''' Solves the formula chosen by heat_ans for the one quantity whose b_ans_N flag is set, and
    ''' stores the result as text in sum1. Position 1 is the left-hand side and positions 2 onward
    ''' are the right-hand terms, so b_ans_1 evaluates the formula and higher flags invert it.
    ''' Depending on the case, inputs come from the h_ arguments, from q0 to q5, or from
    ''' TextBox_equ1 to TextBox_equ7 on the main form. For an unlisted heat_ans, or when no matching
    ''' flag is set, sum1 is not assigned and str_msg is changed only by branches that assign it.
    ''' </summary>
    Public Sub elect_equs_solutions(ByRef str_msg As String, ByVal heat_ans As Integer, Optional ByVal h_1 As Double = 1, Optional ByVal h_2 As Double = 1, Optional ByVal h_3 As Double = 1, Optional ByVal h_4 As Double = 1, Optional ByVal h_5 As Double = 1, Optional ByVal h_6 As Double = 1)
        ' CDbl on an empty or non-numeric text box raises an error that jumps to L0 before sum1 is
        ' assigned. Double arithmetic raises nothing here: dividing by zero gives Infinity, and
        ' Math.Sqrt or a fractional power of a negative number gives NaN. CStr turns these into
        ' text, so error_pro never sees them.
        On Error GoTo L0

        ' Text boxes are read through MainForm.DefInstance when the call runs, so the form's
        ' current entries feed the TextBox cases.
        With MainForm.DefInstance
            ' Within each case the flags are tested in If/ElseIf order, so when several are set
            ' only the lowest-numbered one takes effect.
            Select Case heat_ans

                ' The two branches are reciprocals of each other. For example, h_2 = 4 gives 0.25,
                ' and an omitted argument defaults to 1 and gives 1.
                Case 258
                    ' Only h_2 is read for the forward result and only h_1 for the inverse, so any
                    ' other h_ arguments the caller passes have no effect in this case.
                    If b_ans_1 = True Then
                        sum1 = CStr(1 / h_2)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(1 / h_1)
                    End If

                ' q0 = 2π·q1·q2·q3/ln(q4/q5). Equal q4 and q5 make the logarithm 0 and the b_ans_1
                ' result Infinity. For example, q1 = q2 = q3 = 1 with q4/q5 = e gives 2π, about
                ' 6.283.
                Case 274
                    ' The term q3/Math.Log(q4/q5) is computed again inside each of the first three
                    ' branches rather than held in a variable, so q4 and q5 must be in place even
                    ' when solving for q1 or q2. A ratio q4/q5 between 0 and 1 makes the logarithm
                    ' negative and so the result negative, and a negative ratio makes Math.Log
                    ' return NaN.
                    If b_ans_1 = True Then
                        ' q0 through q5 are not parameters of this Sub, so their values come from
                        ' outside it and must be set before the call. Only the inverse branches
                        ' read q0.
                        sum1 = CStr(2 * pi * q1 * q2 * (q3 / Math.Log(q4 / q5)))
                    ElseIf b_ans_2 = True Then
                        ' Dividing q0 by the forward expression with q1 left out yields q1, and
                        ' the next branch does the same with q2 left out. For example, q0 = 2π
                        ' with q2 = q3 = 1 and q4/q5 = e gives q1 = 1.
                        sum1 = CStr(q0 / (2 * pi * q2 * (q3 / Math.Log(q4 / q5))))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q0 / (2 * pi * q1 * (q3 / Math.Log(q4 / q5))))
                    ElseIf b_ans_4 = True Then
                        ' sum1 is forced to "0" here, so only str_msg tells this apart from a
                        ' computed zero.
                        str_msg = "The Variable R2 is not solved for"
                        sum1 = CStr(0)
                    ElseIf b_ans_5 = True Then
                        ' Only the first three flags produce a computed value in this case. The
                        ' fourth and fifth flags return only a notice and a zero.
                        str_msg = "The Variable R1 is not solved for"
                        sum1 = CStr(0)
                    End If

                ' h_1 = h_2·h_3/h_4. For example, h_2 = 6, h_3 = 4, h_4 = 3 gives 8, and solving
                ' for h_2 gives 8·3/4 = 6.
                Case 53
                    ' Each inverse is the forward relation rearranged so that the unknown stands
                    ' alone. Both b_ans_2 and b_ans_3 multiply h_1 by the divisor h_4 and divide
                    ' by the other numerator factor.
                    If b_ans_1 = True Then
                        sum1 = CStr(h_2 * h_3 / h_4)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(h_1 * h_4 / h_3)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(h_1 * h_4 / h_2)
                    ElseIf b_ans_4 = True Then
                        ' b_ans_4 solves for the divisor h_4 as h_2·h_3/h_1. With the example
                        ' values this is 6·4/8 = 3, and h_1 = 0 gives Infinity.
                        sum1 = CStr(h_2 * h_3 / h_1)
                    End If

                ' equ1 = equ2·equ3·equ4/equ5, the same relation as case 25. For example, 2, 3, 4
                ' and 6 give 4.
                Case 273
                    If b_ans_1 = True Then
                        ' The factors are multiplied in the order equ3, equ2, equ4, which differs
                        ' from case 25. Double multiplication is not exactly associative, so the
                        ' two cases can disagree in the last digit.
                        sum1 = CStr(CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ5.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ5.Text) / (CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ5.Text) / (CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ4.Text)))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ5.Text) / (CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ2.Text)))
                    ElseIf b_ans_5 = True Then
                        ' The fifth position is the divisor equ5, found as equ2·equ3·equ4/equ1. In
                        ' the example this is 24/4 = 6.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ1.Text))
                    End If

                ' 1.7320508075688772 is the square root of 3 at double precision. Math.Cos takes
                ' radians, so q3 must be entered in radians. For example, q1 = 400, q2 = 10, q3 =
                ' 0 gives about 6928.2.
                Case 272
                    If b_ans_1 = True Then
                        ' The constant is written out rather than computed with Math.Sqrt(3), so
                        ' every branch uses the same literal. q3 = π/2 radians makes the cosine
                        ' almost 0, and the inverse branches then return a very large value
                        ' instead of Infinity.
                        sum1 = CStr(1.7320508075688772 * q1 * q2 * Math.Cos(q3))
                    ElseIf b_ans_2 = True Then
                        ' The inverses divide q0 by √3 times the other known factor and the
                        ' cosine. For example, q0 = 6928.2 with q2 = 10 and q3 = 0 gives back
                        ' about 400.
                        sum1 = CStr(q0 / (1.7320508075688772 * q2 * Math.Cos(q3)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q0 / (1.7320508075688772 * q1 * Math.Cos(q3)))
                    ElseIf b_ans_4 = True Then
                        ' This returns q0/(√3·q1·q2), which is the value of the cosine term, not
                        ' the angle q3.
                        sum1 = CStr(q0 / (1.7320508075688772 * q1 * q2))
                    End If

                ' Same form as case 272 but with Math.Sin. q3 = 0 makes the sine 0, so the b_ans_2
                ' and b_ans_3 inverses give Infinity.
                Case 271
                    ' With q3 in radians, q3 = π/2 makes the sine 1. So q1 = 400 and q2 = 10 give
                    ' about 6928.2, the same as the cosine form gives at an angle of 0.
                    If b_ans_1 = True Then
                        sum1 = CStr(1.7320508075688772 * q1 * q2 * Math.Sin(q3))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0 / (1.7320508075688772 * q2 * Math.Sin(q3)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q0 / (1.7320508075688772 * q1 * Math.Sin(q3)))
                    ElseIf b_ans_4 = True Then
                        ' As in case 272, the last branch returns the value of the sine term,
                        ' q0/(√3·q1·q2), rather than the angle q3. For consistent inputs that
                        ' value lies between −1 and 1.
                        sum1 = CStr(q0 / (1.7320508075688772 * q1 * q2))
                    End If

                ' Only scales by √3. For example, q1 = 230 gives about 398.37.
                Case 270
                    If b_ans_1 = True Then
                        sum1 = CStr(q1 * 1.7320508075688772)
                    ElseIf b_ans_2 = True Then
                        ' Dividing by the same constant undoes the forward step, so 398.37/√3
                        ' gives back about 230.
                        sum1 = CStr(q0 / 1.7320508075688772)
                    End If

                ' q0 = 0.5·q1²·q2/q3. For example, 2, 3 and 1 give 6, and b_ans_2 gives √(6·1/1.5)
                ' = 2, always the non-negative root.
                Case 251
                    If b_ans_1 = True Then
                        ' In VB, ^ binds tighter than * and /, so this is 0.5·(q1²)·q2/q3. q3 = 0
                        ' gives Infinity.
                        sum1 = CStr(0.5 * q1 ^ 2 * q2 / q3)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(Math.Sqrt(q0 * q3 / (0.5 * q2)))
                    ElseIf b_ans_3 = True Then
                        ' b_ans_3 solves for q2 as q0·q3/(0.5·q1²), which is 6·1/(0.5·4) = 3 in
                        ' the example. b_ans_4 solves for q3 as 0.5·q1²·q2/q0, which is 0.5·4·3/6
                        ' = 1.
                        sum1 = CStr(q0 * q3 / (0.5 * q1 ^ 2))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(0.5 * q1 ^ 2 * q2 / q0)
                    End If

                ' Identical to case 270.
                Case 267
                    ' Case 267 repeats case 270 line for line, so a change to one does not reach
                    ' the other.
                    If b_ans_1 = True Then
                        sum1 = CStr(q1 * 1.7320508075688772)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0 / 1.7320508075688772)
                    End If

                ' Cases 268 and 269 copy the value through unscaled in either direction.
                Case 268
                    If b_ans_1 = True Then
                        sum1 = CStr(q1)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0)
                    End If

                ' Case 269 repeats case 268 exactly. Editing one leaves the other as it was.
                Case 269
                    If b_ans_1 = True Then
                        sum1 = CStr(q1)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0)
                    End If

                ' equ1 = equ2·equ3². For example, 10 and 2 give 40, and b_ans_3 gives √(40/10) =
                ' 2, the positive root only.
                Case 41, 264, 266
                    ' The labels 41, 264 and 266 share this block, so any of those heat_ans values
                    ' reads equ1 to equ3 from the form. Select Case runs only the first Case that
                    ' matches, and none of these values appears earlier.
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 2)
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 solves for equ2 as equ1/equ3², so 40/4 = 10 in the example. A
                        ' zero equ3 gives Infinity, or NaN when equ1 is also 0.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ3.Text) ^ 2)
                    ElseIf b_ans_3 = True Then
                        ' A negative quotient, for example from one negative input, makes
                        ' Math.Sqrt return NaN, which CStr passes on as text.
                        sum1 = CStr(Math.Sqrt(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text)))
                    End If

                ' equ1 = equ2²/equ3. For example, 10 and 4 give 25, and b_ans_2 gives √(25·4) =
                ' 10.
                Case 42, 245
                    If b_ans_1 = True Then
                        ' Because ^ binds before /, this is (equ2²)/equ3 and not equ2 raised to
                        ' 2/equ3.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) ^ 2 / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(Math.Sqrt(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_3 = True Then
                        ' b_ans_3 solves for equ3 as equ2²/equ1, so 100/25 = 4 in the example.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) ^ 2 / CDbl(.TextBox_equ1.Text))
                    End If

                ' equ1 = 0.5·equ2·equ3², the same relation as cases 48 and 250. For example, 2 and
                ' 3 give 9, and b_ans_3 gives √(9·2/2) = 3.
                Case 43
                    If b_ans_1 = True Then
                        ' Case 43 has the same three branches as the block for 48 and 250 further
                        ' down, but they are separate blocks, so each must be edited on its own.
                        sum1 = CStr(0.5 * CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 2)
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 solves for equ2 as 2·equ1/equ3², so 18/9 = 2 in the example.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 2 / CDbl(.TextBox_equ3.Text) ^ 2)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(Math.Sqrt(CDbl(.TextBox_equ1.Text) * 2 / CDbl(.TextBox_equ2.Text)))
                    End If

                ' Cases 44, 45, 46 and 50 all use equ1 = equ2·equ3, the same relation as the case
                ' 40 group below.
                Case 44
                    If b_ans_1 = True Then
                        ' For example, 5 and 4 give 20. b_ans_2 then gives 20/4 = 5 and b_ans_3
                        ' gives 20/5 = 4, and a zero divisor gives Infinity.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text))
                    End If

                Case 45
                    ' Case 45 is identical to case 44.
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text))
                    End If

                Case 46
                    ' Case 46 is identical to case 44.
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text))
                    End If

                ' Each position equals 1/(2π times the other two), so one expression shape serves
                ' all three unknowns. For example, 50 and 0.000001 give about 3183.1.
                Case 47
                    If b_ans_1 = True Then
                        ' The inverse branches treat equ1 as known and use the same reciprocal
                        ' shape, so one formula solves for whichever of the three is unknown.
                        ' Solving for equ2 from 3183.1 and 0.000001 returns about 50.
                        sum1 = CStr(1 / (2 * pi * CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(1 / (2 * pi * CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(1 / (2 * pi * CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ2.Text)))
                    End If

                Case 48, 250
                    ' This is the same relation as case 43. b_ans_2 gives equ2 = 2·equ1/equ3², and
                    ' b_ans_3 gives the non-negative root √(2·equ1/equ2).
                    If b_ans_1 = True Then
                        sum1 = CStr(0.5 * CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 2)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 2 / CDbl(.TextBox_equ3.Text) ^ 2)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(Math.Sqrt(CDbl(.TextBox_equ1.Text) * 2 / CDbl(.TextBox_equ2.Text)))
                    End If

                ' equ1 = equ2/equ3. For example, 12 and 4 give 3, and b_ans_3 gives 12/3 = 4.
                Case 49
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 multiplies back to equ2 = equ1·equ3, so 3·4 = 12 in the example.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) / CDbl(.TextBox_equ1.Text))
                    End If

                Case 50
                    ' Case 50 is identical to case 44.
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text))
                    End If

                ' equ1 = 2π·equ2·equ3. For example, 50 and 0.1 give about 31.42.
                Case 51
                    If b_ans_1 = True Then
                        ' The inverses divide equ1 by 2π times the other known value, so
                        ' 31.42/(2π·0.1) returns about 50.
                        sum1 = CStr(2 * pi * CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (2 * pi * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (2 * pi * CDbl(.TextBox_equ2.Text)))
                    End If

                ' equ1 = 1/(2π·√(equ2·equ3)). For example, 0.001 and 0.000001 give about 5033. The
                ' inverses square 1/(2π·equ1) and divide by the other term.
                Case 52
                    If b_ans_1 = True Then
                        ' If the product under the root is negative, Math.Sqrt gives NaN. If the
                        ' product is 0, the division gives Infinity.
                        sum1 = CStr(1 / (2 * pi * Math.Sqrt(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))))
                    ElseIf b_ans_2 = True Then
                        ' Squaring 1/(2π·equ1) recovers the product equ2·equ3. With equ1 = 5033
                        ' this is about 1e-9, and dividing by 0.000001 gives about 0.001.
                        sum1 = CStr((1 / (2 * pi * CDbl(.TextBox_equ1.Text))) ^ 2 / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((1 / (2 * pi * CDbl(.TextBox_equ1.Text))) ^ 2 / CDbl(.TextBox_equ2.Text))
                    End If

                Case 40, 247, 253, 254, 259, 261, 262
                    ' Seven heat_ans values share equ1 = equ2·equ3 here. Only the first matching
                    ' Case runs, and none of these seven values appears in an earlier Case.
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text))
                    End If

                ' q0 = q1²·q3·q2. For example, q1 = 2, q2 = 3, q3 = 5 gives 60, and b_ans_2 gives
                ' √(60/15) = 2.
                Case 34
                    If b_ans_1 = True Then
                        ' The ^ applies only to q1, so this is (q1²)·q3·q2. In the example,
                        ' b_ans_3 gives 60/(4·5) = 3 and b_ans_4 gives 60/(3·4) = 5.
                        sum1 = CStr(q1 ^ 2 * q3 * q2)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(Math.Sqrt(q0 / (q2 * q3)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q0 / (q1 ^ 2 * q3))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(q0 / (q2 * q1 ^ 2))
                    End If

                ' q0 = q1²·q3/q2. For example, q1 = 4, q2 = 2, q3 = 3 gives 24, and b_ans_4 gives
                ' 24·2/16 = 3.
                Case 35
                    If b_ans_1 = True Then
                        sum1 = CStr(q1 ^ 2 * q3 / q2)
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 is the non-negative root √(q0·q2/q3), so √(24·2/3) = 4. b_ans_3
                        ' gives q2 = q1²·q3/q0 = 48/24 = 2.
                        sum1 = CStr(Math.Sqrt(q0 * q2 / q3))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q1 ^ 2 * q3 / q0)
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(q0 * q2 / q1 ^ 2)
                    End If

                ' Product of three values. For example, 2·3·4 = 24, and b_ans_3 gives 24/(2·4) =
                ' 3.
                Case 36, 252, 255, 256, 257
                    If b_ans_1 = True Then
                        ' Five heat_ans values share this block. The inverses divide q0 by the
                        ' other two factors, so in the example b_ans_2 gives 24/(3·4) = 2 and
                        ' b_ans_4 gives 24/(2·3) = 4.
                        sum1 = CStr(q1 * q2 * q3)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0 / (q2 * q3))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q0 / (q1 * q3))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(q0 / (q1 * q2))
                    End If

                ' a - (-b) is a + b, so equ1 = equ2·equ3/(equ2 + equ3). For example, 6 and 3 give
                ' 2, and b_ans_2 gives 3·2/(3 − 2) = 6. The inverses divide by zero when their two
                ' known values are equal.
                Case 37
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) / (CDbl(.TextBox_equ2.Text) - (-CDbl(.TextBox_equ3.Text))))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ3.Text) - CDbl(.TextBox_equ1.Text)))
                    ElseIf b_ans_3 = True Then
                        ' b_ans_3 solves for equ3 with the roles swapped, so 6·2/(6 − 2) = 3.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ1.Text)))
                    End If

                ' equ1 = equ2·equ4/(equ4 + equ3). For example, equ2 = 12, equ3 = 2, equ4 = 4 gives
                ' 8, and b_ans_4 gives 8·2/(12 − 8) = 4.
                Case 38
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ4.Text) / (CDbl(.TextBox_equ4.Text) - (-CDbl(.TextBox_equ3.Text))))
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 recovers equ2 = equ1·(equ4 + equ3)/equ4, so 8·6/4 = 12 in the
                        ' example.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * (CDbl(.TextBox_equ4.Text) - (-CDbl(.TextBox_equ3.Text))) / CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_3 = True Then
                        ' b_ans_3 solves for equ3 as (equ2·equ4 − equ1·equ4)/equ1, so (48 − 32)/8
                        ' = 2. A zero equ1 gives Infinity.
                        sum1 = CStr((CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ4.Text) - CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ4.Text)) / CDbl(.TextBox_equ1.Text))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ3.Text) / (CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ1.Text)))
                    End If

                ' equ1 = equ2·equ3/(equ4 + equ3). For example, 12, 2 and 4 give 4, and b_ans_3
                ' gives 4·4/(12 − 4) = 2.
                Case 39
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) / (CDbl(.TextBox_equ4.Text) - (-CDbl(.TextBox_equ3.Text))))
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 recovers equ2 = equ1·(equ4 + equ3)/equ3, so 4·6/2 = 12 in the
                        ' example.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * (CDbl(.TextBox_equ4.Text) - (-CDbl(.TextBox_equ3.Text))) / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ4.Text) / (CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ1.Text)))
                    ElseIf b_ans_4 = True Then
                        ' b_ans_4 solves for equ4 as (equ2·equ3 − equ1·equ3)/equ1, so (24 − 8)/4 =
                        ' 4.
                        sum1 = CStr((CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) - CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ3.Text)) / CDbl(.TextBox_equ1.Text))
                    End If

                ' q0 = q1/q2, the same relation as case 32. For example, 12 and 4 give 3, and
                ' b_ans_3 gives 12/3 = 4.
                Case 33, 242, 248, 260
                    If b_ans_1 = True Then
                        ' q2 = 0 gives Infinity here. b_ans_3 gives Infinity when q0 is 0.
                        sum1 = CStr(q1 / q2)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0 * q2)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q1 / q0)
                    End If

                ' Cases 1, 2, 3 and 5 pass the inputs on to bu and bv, which assign sum1.
                Case 1
                    ' Only h_1 to h_5 are passed to bu and bv, so h_6 goes unused in these cases.
                    ' An error raised inside bu or bv that they do not handle returns here and
                    ' jumps to L0.
                    bu(h_1, h_2, h_3, h_4, h_5)

                Case 2
                    bv(h_1, h_2, h_3, h_4, h_5)

                Case 3
                    bu(h_1, h_2, h_3, h_4, h_5)

                ' equ1 = 2·√(equ2·equ3). For example, 3 and 12 give 12, and b_ans_2 gives
                ' 144/(4·12) = 3.
                Case 4
                    If b_ans_1 = True Then
                        sum1 = CStr(2 * Math.Sqrt(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_2 = True Then
                        ' b_ans_3 solves for equ3 the same way, so 144/(4·3) = 12.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) ^ 2 / (4 * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) ^ 2 / (4 * CDbl(.TextBox_equ2.Text)))
                    End If

                Case 5
                    bv(h_1, h_2, h_3, h_4, h_5)

                Case 6
                    If b_ans_1 = True Then
                        ' equ1 = equ2·equ3·equ4. For example, 2, 3 and 4 give 24, and b_ans_4
                        ' gives 24/(2·3) = 4.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ4.Text)))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text)))
                    End If

                ' 0.6666666666666666 is 2/3, and the inverses multiply by 3/2 to undo it. A
                ' negative equ5 or equ6 raised to 1.5 gives NaN. Equal values make the bracket 0
                ' and the inverses Infinity.
                Case 7
                    If b_ans_1 = True Then
                        ' For example, equ2 = 1, equ3 = 1.5, equ4 = 0.5, equ5 = 0 and equ6 = 1
                        ' give 2/3·1·1.5·1·1 = 1. Only the first three positions are solved here,
                        ' and no flag yields equ4, equ5 or equ6.
                        sum1 = CStr(0.6666666666666666 * CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) * Math.Sqrt(2 * CDbl(.TextBox_equ4.Text)) * (CDbl(.TextBox_equ6.Text) ^ 1.5 - CDbl(.TextBox_equ5.Text) ^ 1.5))
                    ElseIf b_ans_2 = True Then
                        ' The inverse multiplies by 3/2 and divides by the remaining factors, so
                        ' the example gives 1·1.5/(1.5·1·1) = 1 for equ2.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 3 / 2 / (CDbl(.TextBox_equ3.Text) * Math.Sqrt(2 * CDbl(.TextBox_equ4.Text)) * (CDbl(.TextBox_equ6.Text) ^ 1.5 - CDbl(.TextBox_equ5.Text) ^ 1.5)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 3 / 2 / (CDbl(.TextBox_equ2.Text) * Math.Sqrt(2 * CDbl(.TextBox_equ4.Text)) * (CDbl(.TextBox_equ6.Text) ^ 1.5 - CDbl(.TextBox_equ5.Text) ^ 1.5)))
                    End If

                ' Unary minus and / bind before binary -, so the bracket is equ3·equ4 + equ5/equ6.
                ' For example, equ2 = 1, equ3 = 2, equ4 = 3, equ5 = 4, equ6 = 2 gives √16 = 4, and
                ' b_ans_3 gives (16/2 − 2)/3 = 2.
                Case 8
                    If b_ans_1 = True Then
                        ' If the bracket is below 0, Math.Sqrt gives NaN. In the example, b_ans_2
                        ' gives 4/√16 = 1.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text) - (-CDbl(.TextBox_equ5.Text)) / CDbl(.TextBox_equ6.Text))))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / Math.Sqrt(2 * (CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text) - (-CDbl(.TextBox_equ5.Text)) / CDbl(.TextBox_equ6.Text))))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) ^ 2 / CDbl(.TextBox_equ2.Text) ^ 2 / 2 - CDbl(.TextBox_equ5.Text) / CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_4 = True Then
                        ' b_ans_4 solves for equ4 with the same numerator and divides by equ3
                        ' instead, so the example gives (8 − 2)/2 = 3.
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) ^ 2 / CDbl(.TextBox_equ2.Text) ^ 2 / 2 - CDbl(.TextBox_equ5.Text) / CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ3.Text))
                    End If

                ' This is case 8 with an extra leading factor equ3, so the bracket moves one box
                ' along to equ4·equ5 + equ6/equ7.
                Case 9
                    If b_ans_1 = True Then
                        ' For example, equ2 = equ3 = 1, equ4 = 2, equ5 = 3, equ6 = 4 and equ7 = 2
                        ' give a bracket of 2·3 + 4/2 = 8 and a result of √16 = 4.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ5.Text) - (-CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ7.Text))))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ3.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ5.Text) - (-CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ7.Text)))))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ5.Text) - (-CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ7.Text)))))
                    ElseIf b_ans_4 = True Then
                        ' b_ans_4 solves for equ4. It squares equ1/(equ2·equ3), halves it, removes
                        ' equ6/equ7 and divides by equ5, so the example gives (8 − 2)/3 = 2.
                        ' b_ans_5 divides by equ4 instead and gives 3.
                        sum1 = CStr(((CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))) ^ 2 / 2 - CDbl(.TextBox_equ6.Text) / CDbl(.TextBox_equ7.Text)) / CDbl(.TextBox_equ5.Text))
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr(((CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))) ^ 2 / 2 - CDbl(.TextBox_equ6.Text) / CDbl(.TextBox_equ7.Text)) / CDbl(.TextBox_equ4.Text))
                    End If

                ' equ1 = equ2·√(2·equ3/equ4). For example, 1, 8 and 1 give 4, and b_ans_3 gives
                ' 16·1/2 = 8.
                Case 10
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ3.Text) / CDbl(.TextBox_equ4.Text))))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / Math.Sqrt(2 * (CDbl(.TextBox_equ3.Text) / CDbl(.TextBox_equ4.Text))))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text)) ^ 2 * CDbl(.TextBox_equ4.Text) / 2)
                    ElseIf b_ans_4 = True Then
                        ' b_ans_4 solves for equ4 as 2·equ3/(equ1/equ2)², so the example gives
                        ' 16/16 = 1.
                        sum1 = CStr(2 * CDbl(.TextBox_equ3.Text) / (CDbl(.TextBox_equ1.Text) / CDbl(.TextBox_equ2.Text)) ^ 2)
                    End If

                Case 11
                    If b_ans_1 = True Then
                        ' This is case 10 with an extra factor equ3. For example, 1, 2, 8 and 1
                        ' give 8. b_ans_4 then gives (8/2)²·1/2 = 8, and b_ans_5 gives 8·2/16 = 1.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ5.Text))))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ3.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ5.Text)))))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ5.Text)))))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))) ^ 2 * CDbl(.TextBox_equ5.Text) / 2)
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ4.Text) * 2 / (CDbl(.TextBox_equ1.Text) / (CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text))) ^ 2)
                    End If

                ' Cases 12 and 13 share one relation and solve only for equ1 or equ2. A finite
                ' non-zero result needs |equ3| < |equ4| and (equ5 − equ6)/equ7 > 0; otherwise it
                ' is NaN, 0 or Infinity.
                Case 12
                    If b_ans_1 = True Then
                        ' For example, equ2 = 1, equ3 = 0, equ4 = 1, equ5 = 8, equ6 = 0 and equ7 =
                        ' 1 give 1·√16 = 4. b_ans_2 then gives 4·1/4 = 1.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) / Math.Sqrt(1 - (CDbl(.TextBox_equ3.Text) / CDbl(.TextBox_equ4.Text)) ^ 4) * Math.Sqrt(2 * (CDbl(.TextBox_equ5.Text) - CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ7.Text)))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * Math.Sqrt(1 - (CDbl(.TextBox_equ3.Text) / CDbl(.TextBox_equ4.Text)) ^ 4) / Math.Sqrt(2 * (CDbl(.TextBox_equ5.Text) - CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ7.Text)))
                    Else
                        ' This is a bare Else, so str_msg is set whenever neither of the first two
                        ' flags is true, even when no flag at all is set. sum1 is not written.
                        str_msg = "Only Vb & Cv can be solved for !"
                    End If

                Case 13
                    If b_ans_1 = True Then
                        ' Case 13 repeats the formulas of case 12. Only the message text differs.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) / Math.Sqrt(1 - (CDbl(.TextBox_equ3.Text) / CDbl(.TextBox_equ4.Text)) ^ 4) * Math.Sqrt(2 * (CDbl(.TextBox_equ5.Text) - CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ7.Text)))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * Math.Sqrt(1 - (CDbl(.TextBox_equ3.Text) / CDbl(.TextBox_equ4.Text)) ^ 4) / Math.Sqrt(2 * (CDbl(.TextBox_equ5.Text) - CDbl(.TextBox_equ6.Text)) / CDbl(.TextBox_equ7.Text)))
                    Else
                        str_msg = "Only Uo & Cv can be solved for !"
                    End If

                ' equ1 = π/4·equ2²·equ3, the same relation as case 15. For example, 2 and 3 give
                ' 3π, about 9.42, and b_ans_2 returns only the positive root.
                Case 14
                    If b_ans_1 = True Then
                        sum1 = CStr(pi / 4 * (CDbl(.TextBox_equ2.Text) ^ 2 * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(Math.Sqrt(CDbl(.TextBox_equ1.Text) * 4 / (pi * CDbl(.TextBox_equ3.Text))))
                    ElseIf b_ans_3 = True Then
                        ' b_ans_3 divides by π/4·equ2², so 3π·4/(π·4) = 3 in the example.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 4 / (pi * CDbl(.TextBox_equ2.Text) ^ 2))
                    End If

                Case 15
                    If b_ans_1 = True Then
                        ' Case 15 is identical to case 14.
                        sum1 = CStr(pi / 4 * (CDbl(.TextBox_equ2.Text) ^ 2 * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(Math.Sqrt(CDbl(.TextBox_equ1.Text) * 4 / (pi * CDbl(.TextBox_equ3.Text))))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 4 / (pi * CDbl(.TextBox_equ2.Text) ^ 2))
                    End If

                Case 16
                    If b_ans_1 = True Then
                        ' equ1 = equ2 − equ3. For example, 10 and 4 give 6. b_ans_2 gives 6 + 4 =
                        ' 10 and b_ans_3 gives 10 − 6 = 4.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - (-CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ1.Text))
                    End If

                ' Cases 17 and 18 are equ1 = equ2 + equ3 + equ4, written with a - (-b).
                Case 17
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) - (-CDbl(.TextBox_equ3.Text)) - (-CDbl(.TextBox_equ4.Text)))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ3.Text) - CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_3 = True Then
                        ' Each inverse subtracts the two other right-hand terms from equ1. For 2,
                        ' 3 and 4, which give 9, b_ans_3 returns 9 − 2 − 4 = 3.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ3.Text))
                    End If

                Case 18
                    If b_ans_1 = True Then
                        ' Case 18 repeats case 17 exactly.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) - (-CDbl(.TextBox_equ3.Text)) - (-CDbl(.TextBox_equ4.Text)))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ3.Text) - CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ3.Text))
                    End If

                ' equ1 = equ2²/(2·equ3), where ^ 0.5 is a square root. For example, 6 and 3 give
                ' 6, and b_ans_2 gives √(6·2·3) = 6.
                Case 19
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) ^ 2 / (2 * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_2 = True Then
                        ' If the product is negative, ^ 0.5 gives NaN. b_ans_3 gives equ3 =
                        ' 36/(2·6) = 3 in the example.
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) * 2 * CDbl(.TextBox_equ3.Text)) ^ 0.5)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) ^ 2 / (2 * CDbl(.TextBox_equ1.Text)))
                    End If

                ' equ1 = equ2·equ3/(3.599·1000000). For example, 3.599 and 1000000 give 1.
                Case 20
                    If b_ans_1 = True Then
                        ' The divisor 3.599·1000000 is 3599000. In the example, b_ans_2 gives
                        ' 1·3599000/1000000 = 3.599.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) / (3.599 * 1000000))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 3.599 * 1000000 / CDbl(.TextBox_equ3.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * 3.599 * 1000000 / CDbl(.TextBox_equ2.Text))
                    End If

                ' equ1 = equ2 − equ3 − equ4. For example, 10 − 3 − 2 = 5, and b_ans_3 gives −5 +
                ' 10 − 2 = 3.
                Case 21
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ3.Text) - CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 adds the subtracted terms back, so 5 + 3 + 2 = 10.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - (-CDbl(.TextBox_equ3.Text)) - (-CDbl(.TextBox_equ4.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((-CDbl(.TextBox_equ1.Text)) - (-CDbl(.TextBox_equ2.Text)) - CDbl(.TextBox_equ4.Text))
                    ElseIf b_ans_4 = True Then
                        ' b_ans_4 works the same way as b_ans_3, so −5 + 10 − 3 = 2 in the
                        ' example.
                        sum1 = CStr((-CDbl(.TextBox_equ1.Text)) - (-CDbl(.TextBox_equ2.Text)) - CDbl(.TextBox_equ3.Text))
                    End If

                ' equ1 = equ2 + equ3 − equ4 + equ5. For example, 5 + 4 − 3 + 2 = 8, and b_ans_4
                ' gives −8 + 5 + 4 + 2 = 3.
                Case 22
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) - (-CDbl(.TextBox_equ3.Text)) - CDbl(.TextBox_equ4.Text) - (-CDbl(.TextBox_equ5.Text)))
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 gives 8 − 4 + 3 − 2 = 5, and b_ans_3 follows the same pattern
                        ' for equ3.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ3.Text) - (-CDbl(.TextBox_equ4.Text)) - CDbl(.TextBox_equ5.Text))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ2.Text) - (-CDbl(.TextBox_equ4.Text)) - CDbl(.TextBox_equ5.Text))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr((-CDbl(.TextBox_equ1.Text)) - (-CDbl(.TextBox_equ2.Text)) - (-CDbl(.TextBox_equ3.Text)) - (-CDbl(.TextBox_equ5.Text)))
                    ElseIf b_ans_5 = True Then
                        ' b_ans_5 gives 8 − 5 − 4 + 3 = 2.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) - CDbl(.TextBox_equ2.Text) - CDbl(.TextBox_equ3.Text) - (-CDbl(.TextBox_equ4.Text)))
                    End If

                ' equ1 = equ2·√equ3/(equ4·equ5)^0.75. For example, 1, 16, 1 and 16 give 4/8 = 0.5,
                ' and b_ans_3 gives (0.5·8/1)² = 16.
                Case 23
                    If b_ans_1 = True Then
                        ' ^ binds before * and /, so ^ 0.5 applies to equ3 alone, and the
                        ' parentheses make ^ 0.75 apply to the product equ4·equ5.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 0.5 / (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ5.Text)) ^ 0.75)
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 gives 0.5·8/4 = 1 in the example.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ5.Text)) ^ 0.75 / CDbl(.TextBox_equ3.Text) ^ 0.5)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) * (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ5.Text)) ^ 0.75 / CDbl(.TextBox_equ2.Text)) ^ 2)
                    ElseIf b_ans_4 = True Then
                        ' b_ans_4 gives (4/(16^0.75·0.5))^(4/3) = 1 for equ4, and b_ans_5 gives
                        ' (4/(1·0.5))^(4/3) = 16 for equ5.
                        sum1 = CStr((CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 0.5 / (CDbl(.TextBox_equ5.Text) ^ 0.75 * CDbl(.TextBox_equ1.Text))) ^ (4 / 3))
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 0.5 / (CDbl(.TextBox_equ4.Text) ^ 0.75 * CDbl(.TextBox_equ1.Text))) ^ (4 / 3))
                    End If

                Case 25
                    If b_ans_1 = True Then
                        ' This has the same shape as case 273. b_ans_5 solves for the divisor, so
                        ' the example gives 24/4 = 6, and a zero equ1 gives Infinity.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ5.Text))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ5.Text) / (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ3.Text)))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ5.Text) / (CDbl(.TextBox_equ4.Text) * CDbl(.TextBox_equ2.Text)))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ5.Text) / (CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ2.Text)))
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) * CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ1.Text))
                    End If

                ' equ1 = equ2·√equ3/equ4^0.75. For example, 2, 9 and 16 give 6/8 = 0.75, and
                ' b_ans_3 gives (0.75·8/2)² = 9.
                Case 26
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 0.5 / CDbl(.TextBox_equ4.Text) ^ 0.75)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ4.Text) ^ 0.75 / CDbl(.TextBox_equ3.Text) ^ 0.5)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ4.Text) ^ 0.75 / CDbl(.TextBox_equ2.Text)) ^ 2)
                    ElseIf b_ans_4 = True Then
                        ' 1 / 0.75 is 4/3, the exponent case 23 writes as 4 / 3. In the example,
                        ' (2·3/0.75)^(4/3) = 8^(4/3) = 16.
                        sum1 = CStr((CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 0.5 / CDbl(.TextBox_equ1.Text)) ^ (1 / 0.75))
                    End If

                ' equ1 = equ2·equ3^0.25/√equ4. For example, 3, 16 and 4 give 3, and b_ans_4 gives
                ' (3·2/3)² = 4.
                Case 27
                    If b_ans_1 = True Then
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 0.25 / CDbl(.TextBox_equ4.Text) ^ 0.5)
                    ElseIf b_ans_2 = True Then
                        ' b_ans_2 gives 3·2/2 = 3, and b_ans_3 gives (3·2/3)^4 = 16.
                        sum1 = CStr(CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ4.Text) ^ 0.5 / CDbl(.TextBox_equ3.Text) ^ 0.25)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ1.Text) * CDbl(.TextBox_equ4.Text) ^ 0.5 / CDbl(.TextBox_equ2.Text)) ^ 4)
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr((CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ3.Text) ^ 0.25 / CDbl(.TextBox_equ1.Text)) ^ 2)
                    End If

                ' Only equ1 is solved. Equal magnitudes of equ2 and equ3, or equ5 = 0, make the
                ' divisor zero. Other flags set only str_msg.
                Case 30
                    If b_ans_1 = True Then
                        ' The operators * and / run left to right, so this is (1/equ2) times the
                        ' root. For example, equ2 = 2, equ3 = 1, equ4 = 4 and equ5 = equ6 = equ7 =
                        ' 1 give 0.5·√(6/3), about 0.707.
                        sum1 = CStr(1 / CDbl(.TextBox_equ2.Text) * Math.Sqrt(2 * (CDbl(.TextBox_equ4.Text) - CDbl(.TextBox_equ5.Text)) * CDbl(.TextBox_equ6.Text) * CDbl(.TextBox_equ7.Text) / (CDbl(.TextBox_equ5.Text) * ((CDbl(.TextBox_equ2.Text) / CDbl(.TextBox_equ3.Text)) ^ 2 - 1))))
                    Else
                        str_msg = "Only Qm can be solved for !"
                    End If

                ' Only equ1 is solved. A finite real result needs |equ4| < |equ3| and (equ6 −
                ' equ5)/equ7 ≥ 0.
                Case 31
                    If b_ans_1 = True Then
                        ' The operators * and / run left to right, so this is (equ2·equ4/√(1 −
                        ' (equ4/equ3)²))·√(…). For example, equ2 = 1, equ3 = 2, equ4 = 1, equ5 =
                        ' 0, equ6 = 2 and equ7 = 1 give 1.1547·2, about 2.309.
                        sum1 = CStr(CDbl(.TextBox_equ2.Text) * CDbl(.TextBox_equ4.Text) / Math.Sqrt(1 - (CDbl(.TextBox_equ4.Text) / CDbl(.TextBox_equ3.Text)) ^ 2) * Math.Sqrt(2 * (CDbl(.TextBox_equ6.Text) - CDbl(.TextBox_equ5.Text)) / CDbl(.TextBox_equ7.Text)))
                    Else
                        str_msg = "Only Qa can be solved for !"
                    End If

                Case 32
                    If b_ans_1 = True Then
                        ' Case 32 is its own Case, apart from the block for 33, 242, 248 and 260.
                        ' A change to one block does not reach the other.
                        sum1 = CStr(q1 / q2)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0 * q2)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q1 / q0)
                    End If

                ' h_1 = h_2·h_3·h_4. An omitted h_ argument counts as 1, so leaving h_4 out gives
                ' a two-term product.
                Case 263, 265
                    If b_ans_1 = True Then
                        sum1 = CStr(h_2 * h_3 * h_4)
                    ElseIf b_ans_2 = True Then
                        ' The inverses divide h_1 by the two other factors, so h_1 = 24 with h_3 =
                        ' 3 and h_4 = 4 gives 2. Any factor left at its default of 1 drops out.
                        sum1 = CStr(h_1 / (h_4 * h_3))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(h_1 / (h_4 * h_2))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(h_1 / (h_2 * h_3))
                    End If

                ' q0 = 0.5·q1·q2·q3. For example, 2, 3 and 4 give 12, and b_ans_3 gives
                ' 12/(0.5·4·2) = 3.
                Case 249
                    If b_ans_1 = True Then
                        sum1 = CStr(0.5 * q1 * q2 * q3)
                    ElseIf b_ans_2 = True Then
                        ' Each inverse divides q0 by 0.5 times the two known factors. In the
                        ' example, b_ans_2 gives 12/(0.5·3·4) = 2.
                        sum1 = CStr(q0 / (0.5 * q2 * q3))
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q0 / (0.5 * q3 * q1))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(q0 / (0.5 * q2 * q1))
                    End If

                ' q0 = q1·q2/q3. For example, 6, 4 and 3 give 8, and b_ans_4 gives 24/8 = 3.
                Case 243, 244
                    If b_ans_1 = True Then
                        ' Two heat_ans values share this block. In the example, b_ans_2 gives
                        ' 8·3/4 = 6 and b_ans_3 gives 8·3/6 = 4.
                        sum1 = CStr(q1 * q2 / q3)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(q0 * q3 / q2)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(q0 * q3 / q1)
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(q1 * q2 / q0)
                    End If

                ' h_1 = h_2/(h_3·h_4). For example, 12/(2·3) = 2, and b_ans_2 multiplies back to
                ' 12.
                Case 246
                    If b_ans_1 = True Then
                        sum1 = CStr(h_2 / (h_3 * h_4))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(h_1 * h_3 * h_4)
                    ElseIf b_ans_3 = True Then
                        ' b_ans_3 solves for h_3 as h_2/(h_4·h_1), which is 12/(3·2) = 2. b_ans_4
                        ' gives h_4 = 12/(2·2) = 3.
                        sum1 = CStr(h_2 / (h_4 * h_1))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(h_2 / (h_3 * h_1))
                    End If

            End Select
        End With
' Normal completion also falls through to here. Err.Number is 0 then, so error_pro runs only after
' a raised error.
L0:
        ' The literal 0 is passed to error_pro, not the error number. sum1 keeps its earlier value
        ' when an error leads here.
        If Err.Number > 0 Then
            Call error_pro(0)
        End If
    End Sub

    ''' <summary>
    ''' Labels the boxes of the vessel, tank, pump and compressor equation veq, numbered as
    ''' elect_equs_solutions numbers it: box 1 is the left side, boxes 2 on the right-hand terms.
    ''' </summary>
    Public Sub vessel_eqs(ByVal veq As Integer)
        ' The picture name is chosen from veq alone, before any label is set. Every veq not
        ' listed, including 1 to 11 and 23, takes the Case Else file.
        Select Case veq
            ' 12, 14 and 30 share one picture and 13, 15 and 31 share the other, matching the
            ' throat and orifice wording of their labels below.
            Case 12, 14, 30
                filename = "\venturi.wmf"
            Case 13, 15, 31
                filename = "\orifice.wmf"
            ' A To range is inclusive, so 16 To 22 also takes 17 to 21.
            Case 16 To 22
                filename = "\pump.wmf"
            Case 25 To 27
                filename = "\compressor.gif"
            Case Else
                filename = "\vopening.wmf"
        End Select
        ' Labels go to the same form instance, through MainForm.DefInstance, that
        ' elect_equs_solutions reads its text boxes from.
        With MainForm.DefInstance
            ' A veq with no branch here, such as 23, changes the picture name but no label and no
            ' box count.
            Select Case veq
                Case 1, 3, 8, 10
                    ' The number passed to equations_text_true equals how many text boxes the
                    ' matching case of elect_equs_solutions reads: six for case 8 and four for
                    ' case 10. Lab_equs5 and Lab_equs6 are written for all four values, even when
                    ' the count is 4.
                    equations_text_true(If(veq = 8, 6, 4))
                    .Lab_equs1.Text = "u (outlet velocity, m/s) ="
                    .Lab_equs2.Text = "Cv (coefficient of velocity) ="
                    ' Case 10 has no head term, so boxes 3 and 4 hold the excess pressure and the
                    ' density, matching equ3/equ4 in its formula.
                    .Lab_equs3.Text = If(veq = 10, "Pex (excess pressure, Pa) =", "g (gravitational acceleration, m/s^2) =")
                    .Lab_equs4.Text = If(veq = 10, "d (density of the liquid, kg/m^3) =", "H (head of liquid above the opening, m) =")
                    .Lab_equs5.Text = "Pex (excess pressure on the surface, Pa) ="
                    .Lab_equs6.Text = "d (density of the liquid, kg/m^3) ="
                Case 2, 5, 9, 11
                    ' The counts are seven for case 9 and five for case 11, the number of boxes
                    ' those formulas read. Labels 6 and 7 are written for all four values.
                    equations_text_true(If(veq = 9, 7, 5))
                    .Lab_equs1.Text = "V (outlet volume flow, m^3/s) ="
                    .Lab_equs2.Text = "Cd (coefficient of discharge) ="
                    .Lab_equs3.Text = "A (area of the opening, m^2) ="
                    ' Case 11 shifts the pressure and density into boxes 4 and 5, matching
                    ' equ4/equ5 in its formula.
                    .Lab_equs4.Text = If(veq = 11, "Pex (excess pressure, Pa) =", "g (gravitational acceleration, m/s^2) =")
                    .Lab_equs5.Text = If(veq = 11, "d (density of the liquid, kg/m^3) =", "H (head of liquid above the opening, m) =")
                    .Lab_equs6.Text = "Pex (excess pressure on the surface, Pa) ="
                    .Lab_equs7.Text = "d (density of the liquid, kg/m^3) ="
                Case 4
                    ' Three boxes serve s = 2·√(H·h), the formula of case 4.
                    equations_text_true(3)
                    .Lab_equs1.Text = "s (shoot distance, m) ="
                    .Lab_equs2.Text = "H (head of liquid above the opening, m) ="
                    .Lab_equs3.Text = "h (height of the opening above the ground, m) ="
                Case 6
                    ' The box order follows case 6, which multiplies boxes 2, 3 and 4.
                    equations_text_true(4)
                    .Lab_equs1.Text = "F (reaction force, N) ="
                    .Lab_equs2.Text = "d (density of the liquid, kg/m^3) ="
                    .Lab_equs3.Text = "V (outlet volume flow, m^3/s) ="
                    .Lab_equs4.Text = "u (outlet velocity, m/s) ="
                Case 7
                    ' Boxes 5 and 6 feed the bracket of case 7, which raises each to 1.5 and
                    ' subtracts box 5 from box 6.
                    equations_text_true(6)
                    .Lab_equs1.Text = "V (outlet volume flow, m^3/s) ="
                    .Lab_equs2.Text = "Cd (coefficient of discharge) ="
                    .Lab_equs3.Text = "b (width of the opening, m) ="
                    .Lab_equs4.Text = "g (gravitational acceleration, m/s^2) ="
                    .Lab_equs5.Text = "H1 (head at the top of the opening, m) ="
                    .Lab_equs6.Text = "H2 (head at the bottom of the opening, m) ="
                Case 12, 13
                    ' Box 5 holds the upstream pressure and box 6 the downstream one, so equ5 −
                    ' equ6 in the formulas of cases 12 and 13 is upstream minus downstream.
                    equations_text_true(7)
                    .Lab_equs1.Text = If(veq = 12, "Vb (velocity at the throat, m/s) =", "Uo (velocity at the orifice, m/s) =")
                    .Lab_equs2.Text = "Cv (coefficient of velocity) ="
                    .Lab_equs3.Text = If(veq = 12, "Db (throat diameter, m) =", "Db (orifice diameter, m) =")
                    .Lab_equs4.Text = "Da (pipe diameter, m) ="
                    .Lab_equs5.Text = "P2 (upstream pressure, Pa) ="
                    .Lab_equs6.Text = If(veq = 12, "P1 (pressure at the throat, Pa) =", "P1 (pressure at the orifice, Pa) =")
                    .Lab_equs7.Text = "d (density of the liquid, kg/m^3) ="
                Case 14, 15
                    ' The three boxes match π/4·equ2²·equ3 in cases 14 and 15.
                    equations_text_true(3)
                    .Lab_equs1.Text = "Q (volume flow, m^3/s) ="
                    .Lab_equs2.Text = If(veq = 14, "Do (throat diameter, m) =", "Do (orifice diameter, m) =")
                    .Lab_equs3.Text = If(veq = 14, "Vb (velocity at the throat, m/s) =", "Uo (velocity at the orifice, m/s) =")
                Case 30
                    ' The box order matches case 30, where equ2/equ3 is the area ratio and equ4 −
                    ' equ5 the density difference.
                    equations_text_true(7)
                    .Lab_equs1.Text = "Qm (flow, from the manometer reading) ="
                    .Lab_equs2.Text = "A (area at the inlet, m^2) ="
                    .Lab_equs3.Text = "a (area at the throat, m^2) ="
                    .Lab_equs4.Text = "dm (density of the manometer liquid, kg/m^3) ="
                    .Lab_equs5.Text = "d (density of the flowing liquid, kg/m^3) ="
                    .Lab_equs6.Text = "g (gravitational acceleration, m/s^2) ="
                    .Lab_equs7.Text = "z (manometer reading, m) ="
                Case 31
                    ' Here P1 sits in box 5 and the upstream P2 in box 6, the reverse of cases 12
                    ' and 13. The formula of case 31 subtracts equ5 from equ6 to match.
                    equations_text_true(7)
                    .Lab_equs1.Text = "Qa (volume flow, m^3/s) ="
                    .Lab_equs2.Text = "Cd (coefficient of discharge) ="
                    .Lab_equs3.Text = "A1 (area of the pipe, m^2) ="
                    .Lab_equs4.Text = "A2 (area of the orifice, m^2) ="
                    .Lab_equs5.Text = "P1 (pressure at the orifice, Pa) ="
                    .Lab_equs6.Text = "P2 (upstream pressure, Pa) ="
                    .Lab_equs7.Text = "d (density of the liquid, kg/m^3) ="
                Case 16
                    ' Case 16 computes box 1 as box 2 minus box 3.
                    equations_text_true(3)
                    .Lab_equs1.Text = "H (total dynamic head, m) ="
                    .Lab_equs2.Text = "hd (total discharge head, m) ="
                    .Lab_equs3.Text = "hs (total suction head, m) ="
                Case 17, 18
                    ' Cases 17 and 18 share one layout and differ only in the suction or discharge
                    ' wording. Both add boxes 2 to 4.
                    equations_text_true(4)
                    .Lab_equs1.Text = If(veq = 17, "hs (total suction head, m) =", "hd (total discharge head, m) =")
                    .Lab_equs2.Text = If(veq = 17, "hgs (static suction head, m) =", "hgd (static discharge head, m) =")
                    .Lab_equs3.Text = "atm (atmospheric pressure head, m) ="
                    .Lab_equs4.Text = If(veq = 17, "hvs (velocity head at the suction, m) =", "hvd (velocity head at the discharge, m) =")
                Case 19
                    ' The box order follows equ2²/(2·equ3) in case 19.
                    equations_text_true(3)
                    .Lab_equs1.Text = "hv (velocity head, m) ="
                    .Lab_equs2.Text = "v (velocity, m/s) ="
                    .Lab_equs3.Text = "g (gravitational acceleration, m/s^2) ="
                Case 20
                    ' Case 20 multiplies boxes 2 and 3 and divides by 3599000.
                    equations_text_true(3)
                    .Lab_equs1.Text = "P (power output, kW) ="
                    .Lab_equs2.Text = "H (total head, m) ="
                    .Lab_equs3.Text = "Q (weight flow, N/h) ="
                Case 21
                    ' Case 21 subtracts boxes 3 and 4 from box 2.
                    equations_text_true(4)
                    .Lab_equs1.Text = "NPSH (net positive suction head, new, m) ="
                    .Lab_equs2.Text = "hss (suction head at the pump, m) ="
                    .Lab_equs3.Text = "hfs (friction head in the suction line, m) ="
                    .Lab_equs4.Text = "Pv (vapour pressure head of the liquid, m) ="
                Case 22
                    ' Box 4 is the only term case 22 subtracts. The other three are added.
                    equations_text_true(5)
                    .Lab_equs1.Text = "NPSH (net positive suction head, existing, m) ="
                    .Lab_equs2.Text = "atm (atmospheric pressure head, m) ="
                    .Lab_equs3.Text = "hgs (static suction head, m) ="
                    .Lab_equs4.Text = "Pv (vapour pressure head of the liquid, m) ="
                    .Lab_equs5.Text = "hvs (velocity head at the suction, m) ="
                Case 25
                    ' Case 25 divides the product of boxes 2 to 4 by box 5, so the viscosity is
                    ' the divisor.
                    equations_text_true(5)
                    .Lab_equs1.Text = "Nre (Reynolds number) ="
                    .Lab_equs2.Text = "d (density of the gas, kg/m^3) ="
                    .Lab_equs3.Text = "V (velocity, m/s) ="
                    .Lab_equs4.Text = "D (impeller diameter, m) ="
                    .Lab_equs5.Text = "u (viscosity of the gas, Ns/m^2) ="
                Case 26
                    ' Case 26 takes the square root of box 3 and raises box 4 to 0.75.
                    equations_text_true(4)
                    .Lab_equs1.Text = "Ns (specific speed) ="
                    .Lab_equs2.Text = "N (rotational speed, rpm) ="
                    .Lab_equs3.Text = "Q (volume flow, m^3/s) ="
                    .Lab_equs4.Text = "Had (adiabatic head, m) ="
                Case 27
                    ' Case 27 puts the volume flow in box 4, where case 26 has it in box 3, and
                    ' takes its square root as the divisor.
                    equations_text_true(4)
                    .Lab_equs1.Text = "Ds (specific diameter) ="
                    .Lab_equs2.Text = "Dp (impeller diameter, m) ="
                    .Lab_equs3.Text = "H (adiabatic head, m) ="
                    .Lab_equs4.Text = "Q (volume flow, m^3/s) ="
            End Select
        End With
    End Sub
End Module
