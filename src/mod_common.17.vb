Partial Module mod_common
    ''' <summary>
    ''' Evaluates the design equation chosen by designft from the shared inputs q1..q6 and stores
    ''' the answer in sum1. b_ans_1 evaluates the left side. b_ans_k (k &gt;= 2) solves for q(k-1),
    ''' with q0 holding the known left-side value. For example, in Case 378, b_ans_2 returns q1 and
    ''' b_ans_3 returns q2. An id with no matching Case leaves sum1 and str_msg as they were.
    ''' </summary>
    Sub design_equ(ByVal designft As Integer, ByRef str_msg As String)
        ' Only raised exceptions reach err_. Double "/" by zero gives Infinity or NaN, and
        ' Math.Log and "^" give NaN or -Infinity on bad arguments. None of these raise, so such
        ' inputs put a non-finite value in sum1 instead of calling error_pro.
        On Error GoTo err_

        Dim tempvar1 As Double, tempvar2 As Double, tempvar3 As Double, tempvar4 As Double
        With MainForm.DefInstance


            Select Case designft
                'Equ A
                Case 1000   'Multiplicatoin Equation
                    'Y1=X1*X2
                    If b_ans_1 Then
                        sum1 = q1 * q2
                    Else
                        ' str_msg is written only on the unsolvable branch and is never cleared
                        ' here, so a caller that reuses it must reset it before each call.
                        str_msg = "Only A (Area) is only calculated for in this equation"
                        ' Zeroing sum1 keeps an earlier result from being shown for an equation
                        ' that cannot be solved for the chosen quantity.
                        sum1 = 0
                    End If

                Case 363
                    'd1=d2-2*e-0.2+(2*d2^2-d1*d3)/(d2^2*(2*d1/(PI*d4)^2-1))
                    'Y1=X1^2-1+(2*X1^2-X2*X3)/(X1^2*(2*X2/(PI*X4)^2-1))
                    'Y1-X1^2+1=(2*X1^2-X2*X3)/(X1^2*(2*X2/(PI*X4)^2-1))
                    tempvar1 = q1 ^ 2 - 1 + (2 * q1 ^ 2 - q2 * q3) / (q1 ^ 2 * (2 * q2 / (Math.PI * q4) ^ 2 - 1))
                    'e
                    If b_ans_1 Then
                        sum1 = q1 * q2 * q3 / (2 * q4 * q5 + q1 * (q3 - 0.2))
                    Else
                        str_msg = "Only e is only solved for in this equation"
                        sum1 = 0
                    End If

                Case 379           'Y1=X1/X2
                    'Sno=kg /(4*PI*D1^2+PI*B1*D1)
                    'Sno=m/1000
                    'kg=m/1000
                    'Proj Area=4*PI*D1^2+PI*B1*D1
                    'Y1=X1/X2
                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 500 gives 2 * 1000 / 500 = 4.
                        sum1 = q1 * 1000 / q2
                    Else
                        str_msg = "Only Sno is solved for in this equation"
                        sum1 = 0
                    End If

                Case 380
                    'Y1=X1/(20*X2+X3)
                    If b_ans_1 Then
                        sum1 = q1 / (20 * q2 + q3)
                    Else
                        str_msg = "Only t is solved for in this equation"
                        sum1 = 0
                    End If

                Case 381
                    'Y1=2*(2*X1*X2-X2^2)^0.5
                    If b_ans_1 Then
                        ' Example: q1 = 5, q2 = 2 gives 2 * sqrt(20 - 4) = 8. NaN when 2*q1*q2 <
                        ' q2^2.
                        sum1 = 2 * (2 * q1 * q2 - q2 ^ 2) ^ 0.5
                    Else
                        str_msg = "Only w is solved for in this equation"
                        sum1 = 0
                    End If

                Case 382
                    'Y1=X1^2*X2*(X3-X4)/(18*X5)
                    If b_ans_1 Then
                        sum1 = q1 ^ 2 * q2 * (q3 - q4) / (18 * q5)
                    Else
                        str_msg = "Only Ud is solved for in this equation"
                        sum1 = 0
                    End If

                Case 383
                    'Y1=(X1-X2)*X3/X4+X2
                    If b_ans_1 Then
                        ' Example: q1 = 10, q2 = 2, q3 = 1, q4 = 4 gives 8 * 1 / 4 + 2 = 4.
                        sum1 = (q1 - q2) * q3 / q4 + q2
                    Else
                        str_msg = "Only z2 is solved for in this equation"
                        sum1 = 0
                    End If


                Case 384
                    'Y1=1/X1+X2/(X3*X4)
                    If b_ans_1 Then
                        sum1 = 1 / q1 + q2 / (q3 * q4)
                    Else
                        str_msg = "Only hcg is solved for in this equation"
                        sum1 = 0
                    End If


                Case 385
                    'Y1=(X1-X2)/(Math.Log((X3-X2)/(X3-X1)))
                    If b_ans_1 Then
                        ' Example: q1 = 80, q2 = 40, q3 = 100 gives 40 / ln(60 / 20) = 40 / 1.0986
                        ' = 36.4. q3 = q1 makes the log argument infinite, and q1 = q2 gives 0/0 =
                        ' NaN.
                        sum1 = (q1 - q2) / (Math.Log((q3 - q2) / (q3 - q1)))
                    Else
                        str_msg = "Only dTlm is solved for in this equation"
                        sum1 = 0
                    End If


                Case 386
                    'Y1=0.76*X1*(X2*(X2-X3)*X4/(X5/X6))^(1/3)
                    If b_ans_1 Then
                        ' In VB "/" is always floating division, so (1 / 3) is 0.333 and this is a
                        ' true cube root. A negative base gives NaN, not an error.
                        sum1 = 0.76 * q1 * (q2 * (q2 - q3) * q4 / (q5 / q6)) ^ (1 / 3)
                    Else
                        str_msg = "Only (hc)s is solved for in this equation"
                        sum1 = 0
                    End If



                Case 387
                    'Y1=0.95*X1*(X2*(X2-X3)*X4/(X5/X6))^(1/3)
                    If b_ans_1 Then
                        sum1 = 0.95 * q1 * (q2 * (q2 - q3) * q4 / (q5 / q6)) ^ (1 / 3)
                    Else
                        str_msg = "Only (hc)l is solved for in this equation"
                        sum1 = 0
                    End If


                Case 388
                    'Y1=4*X1/X2
                    If b_ans_1 Then
                        sum1 = 4 * q1 / q2
                    Else
                        str_msg = "Only Rec is solved for in this equation"
                        sum1 = 0
                    End If


                Case 389
                    'Y1=X1/(X2*PI*X3)
                    If b_ans_1 Then
                        ' VB identifiers are case-insensitive, so PI here and pi in later cases
                        ' name the same member.
                        sum1 = q1 / (q2 * PI * q3)
                    Else
                        str_msg = "Only Zv is solved for in this equation"
                        sum1 = 0
                    End If

                Case 390
                    'Y1=0.0926*X1*(X2*(X2-X3)*X4/(X5/X6))^(1/3)
                    If b_ans_1 Then
                        sum1 = 0.0926 * q1 * (q2 * (q2 - q3) * q4 / (q5 / q6)) ^ (1 / 3)
                    Else
                        str_msg = "Only (hc)s is solved for in this equation"
                        sum1 = 0
                    End If




                Case 391
                    'Y1=X1*X2^0.67*(X3/X4)^-0.14
                    If b_ans_1 Then
                        ' A negative exponent, so q3 = 0 makes (q3 / q4) ^ -0.14 Infinity.
                        sum1 = q1 * q2 ^ 0.67 * (q3 / q4) ^ -0.14
                    Else
                        str_msg = "Only jh is solved for in this equation"
                        sum1 = 0
                    End If


                Case 392
                    'Y1=1.86*(X1*X2)^(1/3)*(X3/X4)^0.33*(X5/X6)^0.14
                    If b_ans_1 Then
                        sum1 = 1.86 * (q1 * q2) ^ (1 / 3) * (q3 / q4) ^ 0.33 * (q5 / q6) ^ 0.14
                    Else
                        str_msg = "Only Nu is solved for in this equation"
                        sum1 = 0
                    End If


                Case 400
                    'Y1=0.0225*EXP(-0.0225*LN(X1)^2)
                    If b_ans_1 Then
                        ' Example: q1 = 1 gives ln(1) = 0, so sum1 = 0.0225. q1 <= 0 gives NaN.
                        sum1 = 0.0225 * Math.Exp(-0.0225 * Math.Log(q1) ^ 2)
                    Else
                        str_msg = "Only E is solved for in this equation"
                        sum1 = 0
                    End If


                Case 393
                    'Y1=X1*X2^(-0.205)*X3^(-0.505)
                    If b_ans_1 Then
                        sum1 = q1 * q2 ^ (-0.205) * q3 ^ (-0.505)
                    Else
                        str_msg = "Only St is solved for in this equation"
                        sum1 = 0
                    End If

                Case 394
                    'Y1=X1*X2^(4/5)*X3^(1/3)*(X4/X5)^0.14
                    If b_ans_1 Then
                        sum1 = q1 * q2 ^ (4 / 5) * q3 ^ (1 / 3) * (q4 / q5) ^ 0.14
                    Else
                        str_msg = "Only Nu is solved for in this equation"
                        sum1 = 0
                    End If

                Case 395
                    'Y1=(X1^2+1)*Math.Log((1-X2)/(1-X1*X2))/((X1-1)*Math.Log(2-X2*(X1+1-SQRT(X1^2+1))/(2-X2*(X1+1+SQRT(X1^2+1))))
                    'Y1=(X1^2+1)*Math.Log((1-X2)/(1-X1*X2))/((X1-1)*Math.Log(2-X2*(X1+1-SQRT(X1^2+1))/(2-X2*(X1+1+SQRT(X1^2+1))))
                    If b_ans_1 Then
                        tempvar1 = (q1 ^ 2 + 1) * Math.Log((1 - q2) / (1 - q1 * q2))
                        tempvar2 = (q1 - 1) * Math.Log(2 - q2 * (q1 + 1 - Math.Sqrt(q1 ^ 2 + 1)))
                        tempvar3 = (q1 - 1) * Math.Log(2 - q2 * (q1 + 1 + Math.Sqrt(q1 ^ 2 + 1)))
                        sum1 = tempvar1 / (tempvar2 / tempvar3)
                    Else
                        str_msg = "Only Ft is solved for in this equation"
                        sum1 = 0
                    End If


                Case 396            'Y1=(X1-X2)/(X3-X4)
                    If b_ans_1 Then
                        sum1 = (q1 - q2) / (q3 - q4)
                    Else
                        str_msg = "Only R is solved for in this equation"
                        sum1 = 0
                    End If

                Case 401            'Y1=(X1-X2)/(X4-X3)
                    If b_ans_1 Then
                        sum1 = (q1 - q2) / (q4 - q3)
                    Else
                        str_msg = "Only S is solved for in this equation"
                        sum1 = 0
                    End If

                Case 397
                    'Y1=(X1-X2-(X3-X4))/Math.Log(X1-X2-(X3-X4))
                    If b_ans_1 Then
                        sum1 = (q1 - q2 - (q3 - q4)) / (Math.Log(q1 - q2 - (q3 - q4)))
                    Else
                        str_msg = "Only dTlm is solved for in this equation"
                        sum1 = 0
                    End If




                Case 398
                    'Y1=X1*(X2/X3)^(1/X4)
                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 8, q3 = 1, q4 = 3 gives 2 * 8^(1/3) = 4. q4 = 0
                        ' makes the exponent Infinity.
                        sum1 = q1 * (q2 / q3) ^ (1 / q4)
                    Else
                        str_msg = "Only Db is solved for in this equation"
                        sum1 = 0
                    End If


                Case 399
                    'Y1=X1*(X2/X3)^(X4)
                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 8, q3 = 2, q4 = 0.5 gives 2 * 4^0.5 = 4.
                        sum1 = q1 * (q2 / q3) ^ (q4)
                    Else
                        str_msg = "Only Nt is solved for in this equation"
                        sum1 = 0
                    End If


                Case 350

                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 3, q3 = 4 gives 0.5 * 2 * 3 * 16 = 48.
                        sum1 = 0.5 * q1 * q2 * q3 ^ 2
                    Else
                        str_msg = "Only Pw is solved for in this equation"
                        sum1 = 0
                    End If
                Case 351
                    If b_ans_1 Then
                        sum1 = 240 * q1 * q2 * (q3 + 0.8 * q2) * q4
                    Else
                        str_msg = "Only Wv is solved for in this equation"
                        sum1 = 0
                    End If

                Case 352
                    If b_ans_1 Then
                        sum1 = pi * q1 * q2 * q3 * q4 * (q5 + 0.8 * q2) * q6 * 0.001
                    Else
                        str_msg = "Only Wv is solved for in this equation"
                        sum1 = 0
                    End If

                Case 353
                    If b_ans_1 Then
                        ' Any flag other than b_ans_1 reaches the Else branch below and solves for
                        ' q1 from q0. There is no "not solved" message here.
                        sum1 = 0.5 * q1
                    Else
                        sum1 = q0 / 0.5
                    End If




                Case 354
                    If b_ans_1 Then
                        ' Example: q1 = 100, q2 = 20, q3 = 1, q4 = 30 gives root sqrt(6400 + 3600)
                        ' = 100, so S2 = 0.5 * (120 - 100) = 10. Case 355 gives 110 from the same
                        ' numbers.
                        sum1 = 0.5 * (q1 + q2 - q3 * ((q1 - q2) ^ 2 + 4 * (q4) ^ 2) ^ 0.5)
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If

                Case 355
                    If b_ans_1 Then
                        sum1 = 0.5 * (q1 + q2 + q3 * ((q1 - q2) ^ 2 + 4 * (q4) ^ 2) ^ 0.5)
                    Else
                        str_msg = "Only S1 is solved for in this equation"
                        sum1 = 0
                    End If
                Case 356
                    If b_ans_1 Then
                        sum1 = q1 / (q2 * (q3 / 2 + q4))
                    Else
                        str_msg = "Only Sb is solved for in this equation"
                        sum1 = 0
                    End If
                Case 357
                    If b_ans_1 Then
                        sum1 = pi / (64 * (q1 ^ 4 - q2 ^ 4))
                    Else
                        str_msg = "Only Iv is solved for in this equation"
                        sum1 = 0
                    End If

                Case 358
                    If b_ans_1 Then
                        sum1 = q1 / (pi * (q2 + q3) * q3)
                    Else
                        str_msg = "Only e is solved for in this equation"
                        sum1 = 0
                    End If


                Case 361
                    If b_ans_1 Then
                        sum1 = 2 * q1 * (q2 ^ 2) / ((q3 ^ 2) * (3 * (1 - q4 ^ 2)) ^ 0.5)
                    Else
                        str_msg = "Only e is solved for in this equation"
                        sum1 = 0
                    End If

                Case 362
                    If b_ans_1 Then
                        ' Unlike the single-answer cases, an unset flag set leaves sum1 unchanged
                        ' and sets no message, because there is no Else.
                        sum1 = 24 * q1 * q2 / (q3 ^ 3)
                    ElseIf b_ans_2 Then
                        ' Solves for q1 by rearranging q0 = 24*q1*q2/q3^3.
                        sum1 = q0 * (q3 ^ 3) / (24 * q2)
                    ElseIf b_ans_3 Then
                        sum1 = q0 * (q3 ^ 3) / (24 * q1)
                    ElseIf b_ans_4 Then
                        ' Example: q1 = 1, q2 = 1, q0 = 3 gives (24 / 3)^(1/3) = 2, and forward 24
                        ' * 1 * 1 / 2^3 = 3 checks out.
                        sum1 = (24 * q1 * q2 / q0) ^ (1 / 3)
                    End If

                Case 364
                    If b_ans_1 Then
                        sum1 = q1 * q2 * q3 / (2 * q4 * q5 + q1 * (q3 - 0.2))
                    Else
                        str_msg = "Only e is solved for in this equation"
                        sum1 = 0
                    End If

                Case 365
                    If b_ans_1 Then
                        sum1 = q1 * q2 / (2 * q3 * q4 - 0.2 * q1)
                    ElseIf b_ans_2 Then
                        str_msg = "Pi is not solved for in this equation"
                        sum1 = 0
                    ElseIf b_ans_3 Then
                        ' Rearranges q0 = q1*q2/(2*q3*q4 - 0.2*q1) for q2. The denominator must
                        ' use the same q1 as the forward form.
                        sum1 = q0 * (2 * q3 * q4 - 0.2 * q1) / q1
                    ElseIf b_ans_4 Then
                        str_msg = "J is not solved for in this equation"
                        sum1 = 0
                    ElseIf b_ans_5 Then
                        str_msg = "f is not solved for in this equation"
                        sum1 = 0
                    End If

                Case 366
                    If b_ans_1 Then
                        sum1 = q1 * q2 / (4 * q3 - q1)
                    ElseIf b_ans_2 Then
                        str_msg = "Pi is not solved for in this equation"
                        sum1 = 0
                    ElseIf b_ans_3 Then
                        ' Rearranges q0 = q1*q2/(4*q3 - q1) for q2.
                        sum1 = q0 * (4 * q3 - q1) / q1
                    ElseIf b_ans_4 Then
                        str_msg = "f is not solved for in this equation"
                        sum1 = 0
                    End If

                Case 367
                    If b_ans_1 Then
                        sum1 = q1 * q2 / (2 * q3 - q1)
                    ElseIf b_ans_2 Then
                        str_msg = "Pi is not solved for in this equation"
                        sum1 = 0
                    ElseIf b_ans_3 Then
                        ' Rearranges q0 = q1*q2/(2*q3 - q1) for q2.
                        sum1 = q0 * (2 * q3 - q1) / q1
                    ElseIf b_ans_4 Then
                        str_msg = "f is not solved for in this equation"
                        sum1 = 0
                    End If

                Case 369


                    If b_ans_1 Then
                        sum1 = q1 * q2 / (2 * q3) * ((2 * q4 - q5) / (q4 - q5))
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If

                Case 370
                    If b_ans_1 Then
                        sum1 = q1 * q2 / (2 * q3) * ((2 * q4 + q5) / (q4 + q5))
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If

                Case 371

                    If b_ans_1 Then
                        sum1 = q1 * q2 / q3 * (1 - (q2 * q4) / (2 * (q5 + q2 * q4)))
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If

                Case 372
                    If b_ans_1 Then
                        sum1 = q1 * q2 / q3 * (1 - 0.5 * (q2 / q4))
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If
                Case 373
                    If b_ans_1 Then
                        sum1 = q1 * q2 ^ 2 / (2 * q3 * q4)
                    ElseIf b_ans_2 Then
                        ' Rearranges q0 = q1*q2^2/(2*q3*q4) for q1. Example: q0 = 5, q3 = 2, q4 =
                        ' 1, q2 = 2 gives 2 * 5 * 2 * 1 / 4 = 5.
                        sum1 = 2 * q0 * q3 * q4 / q2 ^ 2
                    ElseIf b_ans_3 Then
                        ' The square root takes the positive root only. A negative q0/q1 ratio
                        ' gives NaN.
                        sum1 = (2 * q0 * q3 * q4 / q1) ^ 0.5
                    ElseIf b_ans_4 Then
                        sum1 = q1 * q2 ^ 2 / (2 * q0 * q4)
                    ElseIf b_ans_5 Then
                        sum1 = q1 * q2 ^ 2 / (2 * q0 * q3)
                    End If

                Case 374
                    If b_ans_1 Then
                        ' Math.Cos takes radians, so q4 must be entered in radians. q4 = 0 gives
                        ' cos = 1.
                        sum1 = q1 * q2 / (q3 * Math.Cos(q4))
                    ElseIf b_ans_2 Then
                        sum1 = q0 * q3 * Math.Cos(q4) / q2
                    ElseIf b_ans_3 Then
                        sum1 = q0 * q3 * Math.Cos(q4) / q1
                    ElseIf b_ans_4 Then
                        sum1 = q1 * q2 / (q0 * Math.Cos(q4))
                    ElseIf b_ans_5 Then
                        sum1 = q1 * q2 / (q0 * q3)
                    End If

                Case 375
                    If b_ans_1 Then
                        ' Same as Case 374 with a factor of 2 in the denominator. q4 is in
                        ' radians.
                        sum1 = q1 * q2 / (2 * q3 * Math.Cos(q4))
                    ElseIf b_ans_2 Then
                        sum1 = 2 * q0 * q3 * Math.Cos(q4) / q2
                    ElseIf b_ans_3 Then
                        sum1 = 2 * q0 * q3 * Math.Cos(q4) / q1
                    ElseIf b_ans_4 Then
                        sum1 = q1 * q2 / (2 * q0 * Math.Cos(q4))
                    ElseIf b_ans_5 Then
                        sum1 = q1 * q2 / (2 * q0 * q3)
                    End If

                Case 378
                    If b_ans_1 Then
                        sum1 = (q1 - q2) / 2
                    ElseIf b_ans_2 Then
                        ' Inverts sum = (q1 - q2)/2. Example: q0 = 3, q2 = 4 gives q1 = 10.
                        sum1 = 2 * q0 + q2
                    ElseIf b_ans_3 Then
                        sum1 = -2 * q0 + q1
                    End If

                Case 368
                    If b_ans_1 Then
                        sum1 = q1 * q2 / (2 * q3)
                    ElseIf b_ans_2 Then
                        ' Example: forward q1 = 10, q2 = 2, q3 = 5 gives 2. Back with q0 = 2, q2 =
                        ' 2, q3 = 5 gives q1 = 2 * 2 * 5 / 2 = 10.
                        sum1 = 2 * q0 * q3 / q2
                    ElseIf b_ans_3 Then
                        sum1 = 2 * q0 * q3 / q1
                    ElseIf b_ans_4 Then
                        sum1 = q1 * q2 / (2 * q0)
                    End If

                Case 377
                    If b_ans_1 Then
                        sum1 = q1 * q2 / (4 * q3)
                    ElseIf b_ans_2 Then
                        ' Same pattern as Case 368 with 4 in place of 2.
                        sum1 = 4 * q0 * q3 / q2
                    ElseIf b_ans_3 Then
                        sum1 = 4 * q0 * q3 / q1
                    ElseIf b_ans_4 Then
                        sum1 = q1 * q2 / (4 * q0)
                    End If

            End Select
        End With
' Normal completion also falls through to this label. Err.Number is 0 then, so error_pro runs only
' after a raised error.
err_:
        If Err.Number > 0 Then
            error_pro(0)
        End If

    End Sub


End Module
