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

        ' tempvar1 and tempvar2 split long formulas into parts. Case 395 puts its numerator and
        ' denominator in them, and Case 409 keeps in tempvar1 the viscosity-ratio term that its
        ' solving lines share. They are locals, so nothing carries over between calls.
        Dim tempvar1 As Double, tempvar2 As Double, tempvar3 As Double, tempvar4 As Double
        With MainForm.DefInstance


            ' Select Case runs the first Case whose value equals designft. The ids are not in
            ' numeric order, so a new id must be checked against the whole list, because a
            ' repeated id would never be reached. The b_ans flags and q0 to q6 are only read here
            ' and are not set in this Sub, so they must be filled in before the call.
            Select Case designft
                'Equ A
                Case 1000   'Multiplicatoin Equation
                    'Y1=X1*X2
                    If b_ans_1 Then
                        ' Example: q1 = 3, q2 = 4 gives 12. There is only the b_ans_1 direction,
                        ' so asking for either factor takes the Else branch.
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
                        ' The expression assigned here is the same one the b_ans_1 line of Case
                        ' 364 uses. A worked example is given there.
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
                        ' The single-answer Cases all follow this pattern. b_ans_1 computes the
                        ' left side. Any other flag, or no flag at all, takes the Else branch,
                        ' which zeroes sum1 and names the one quantity that can be computed.
                        str_msg = "Only Sno is solved for in this equation"
                        sum1 = 0
                    End If

                Case 380
                    'Y1=X1*X2/(20*X3+X1)
                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 10, q3 = 1 gives 20 / 22 = 0.909. As q1 grows
                        ' large next to 20*q3, the result approaches q2.
                        sum1 = q1 * q2 / (20 * q3 + q1)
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
                        ' Example: q1 = 3, q2 = 2, q3 = 5, q4 = 2, q5 = 1 gives 9 * 2 * 3 / 18 =
                        ' 3. The sign follows q3 - q4, so q4 > q3 gives a negative result rather
                        ' than an error.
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
                    '1/Y1=1/X1+X2/(X3*X4)
                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 1, q3 = 1, q4 = 2 gives 1 / (0.5 + 0.5) = 1. With
                        ' q1 = 0, the Double division 1 / q1 is Infinity, the sum is Infinity and
                        ' the outer 1 / Infinity is 0, so sum1 becomes 0 without any error.
                        sum1 = 1 / (1 / q1 + q2 / (q3 * q4))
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
                    'Y1=0.76*X1*(X2*(X2-X3)*X4/(X5*X6))^(1/3)
                    If b_ans_1 Then
                        ' In VB "/" is always floating division, so (1 / 3) is 0.333 and this is a
                        ' true cube root. A negative base gives NaN, not an error.
                        sum1 = 0.76 * q1 * (q2 * (q2 - q3) * q4 / (q5 * q6)) ^ (1 / 3)
                    Else
                        str_msg = "Only (hc)s is solved for in this equation"
                        sum1 = 0
                    End If



                Case 387
                    'Y1=0.95*X1*(X2*(X2-X3)*X4/(X5*X6))^(1/3)
                    If b_ans_1 Then
                        ' This uses the same bracketed term as Cases 386 and 390, with 0.95 as the
                        ' leading factor. For equal inputs the three results stand in the ratio
                        ' 0.76 : 0.95 : 0.926. q5 * q6 = 0 makes the base Infinity or NaN.
                        sum1 = 0.95 * q1 * (q2 * (q2 - q3) * q4 / (q5 * q6)) ^ (1 / 3)
                    Else
                        str_msg = "Only (hc)l is solved for in this equation"
                        sum1 = 0
                    End If


                Case 388
                    'Y1=4*X1/X2
                    If b_ans_1 Then
                        ' Example: q1 = 0.5, q2 = 0.001 gives 4 * 0.5 / 0.001 = 2000. q2 = 0 gives
                        ' Infinity.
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
                    'Y1=0.926*X1*(X2*(X2-X3)*X4/(X5*X6))^(1/3)
                    If b_ans_1 Then
                        sum1 = 0.926 * q1 * (q2 * (q2 - q3) * q4 / (q5 * q6)) ^ (1 / 3)
                    Else
                        str_msg = "Only (hc)v is solved for in this equation"
                        sum1 = 0
                    End If




                ' A fractional power of a negative Double has no real value, so q2 < 0 makes q2 ^
                ' 0.67 NaN, and that NaN passes straight into sum1.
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
                        ' The product q1 * q2 uses the exact exponent 1 / 3, while the ratio q3 /
                        ' q4 uses 0.33. The two are close but not equal. Example: q1 * q2 = 1000
                        ' with both ratios 1 gives 1.86 * 10 = 18.6.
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
                        ' Both exponents are negative. So q2 = 0 or q3 = 0 gives Infinity, and a
                        ' negative q2 or q3 gives NaN. Example: q1 = 0.5, q2 = 1, q3 = 1 gives
                        ' 0.5.
                        sum1 = q1 * q2 ^ (-0.205) * q3 ^ (-0.505)
                    Else
                        str_msg = "Only St is solved for in this equation"
                        sum1 = 0
                    End If

                Case 394
                    'Y1=X1*X2^(4/5)*X3^(1/3)*(X4/X5)^0.14
                    If b_ans_1 Then
                        ' 4 / 5 evaluates to 0.8. Example: q1 = 0.023, q2 = 100000, q3 = 8, q4 =
                        ' q5 gives 0.023 * 10000 * 2 * 1 = 460.
                        sum1 = q1 * q2 ^ (4 / 5) * q3 ^ (1 / 3) * (q4 / q5) ^ 0.14
                    Else
                        str_msg = "Only Nu is solved for in this equation"
                        sum1 = 0
                    End If

                Case 395
                    'Y1=SQRT(X1^2+1)*Math.Log((1-X2)/(1-X1*X2))/((X1-1)*Math.Log((2-X2*(X1+1-SQRT(X1^2+1)))/(2-X2*(X1+1+SQRT(X1^2+1)))))
                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 0.3 gives sqrt(5) = 2.236 and ln(0.7 / 0.4) =
                        ' 0.560, so tempvar1 = 1.251. The log needs (1 - q2) / (1 - q1*q2) > 0;
                        ' otherwise it yields NaN or an infinity.
                        tempvar1 = Math.Sqrt(q1 ^ 2 + 1) * Math.Log((1 - q2) / (1 - q1 * q2))
                        ' With the same inputs the ratio is (2 - 0.3 * 0.764) / (2 - 0.3 * 5.236)
                        ' = 1.771 / 0.429 = 4.126, and its log gives tempvar2 = 1.417. q1 = 1
                        ' makes the leading factor zero, so tempvar2 becomes 0.
                        tempvar2 = (q1 - 1) * Math.Log((2 - q2 * (q1 + 1 - Math.Sqrt(q1 ^ 2 + 1))) / (2 - q2 * (q1 + 1 + Math.Sqrt(q1 ^ 2 + 1))))
                        ' The worked inputs give 1.251 / 1.417 = 0.883. With q1 = 1 the log in
                        ' tempvar1 is ln(1) = 0 as well, so sum1 is 0 / 0 = NaN and no error is
                        ' raised.
                        sum1 = tempvar1 / tempvar2
                    Else
                        str_msg = "Only Ft is solved for in this equation"
                        sum1 = 0
                    End If


                Case 396            'Y1=(X1-X2)/(X3-X4)
                    If b_ans_1 Then
                        ' Example: q1 = 100, q2 = 60, q3 = 40, q4 = 20 gives 40 / 20 = 2. q3 = q4
                        ' gives Infinity, or NaN when q1 = q2 as well.
                        sum1 = (q1 - q2) / (q3 - q4)
                    Else
                        str_msg = "Only R is solved for in this equation"
                        sum1 = 0
                    End If

                Case 401            'Y1=(X1-X2)/(X3-X2)
                    If b_ans_1 Then
                        ' Example: q1 = 40, q2 = 20, q3 = 100 gives 20 / 80 = 0.25. q2 is
                        ' subtracted in both the numerator and the denominator, so only three
                        ' inputs take part, against four in Case 396.
                        sum1 = (q1 - q2) / (q3 - q2)
                    Else
                        str_msg = "Only S is solved for in this equation"
                        sum1 = 0
                    End If

                Case 397
                    'Y1=(X1-X2-(X3-X4))/Math.Log((X1-X2)/(X3-X4))
                    If b_ans_1 Then
                        ' Example: q1 = 100, q2 = 40, q3 = 60, q4 = 20 gives (60 - 40) / ln(60 /
                        ' 40) = 20 / 0.405 = 49.3. Equal differences give 0 / ln(1) = 0 / 0 = NaN.
                        ' Differences of opposite sign make the log argument negative and give
                        ' NaN.
                        sum1 = (q1 - q2 - (q3 - q4)) / (Math.Log((q1 - q2) / (q3 - q4)))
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
                        ' Example: q1 = 1, q2 = 10, q3 = 2, q4 = 1 gives 240 * 10 * (2 + 8) =
                        ' 24000. q2 enters twice: once as a factor and once inside the bracket.
                        sum1 = 240 * q1 * q2 * (q3 + 0.8 * q2) * q4
                    Else
                        str_msg = "Only Wv is solved for in this equation"
                        sum1 = 0
                    End If

                Case 352
                    If b_ans_1 Then
                        ' As in Case 351, q2 appears both as a factor and inside (q5 + 0.8 * q2).
                        ' The trailing 0.001 scales the whole product.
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
                        ' Example: q0 = 3 gives 6, which the b_ans_1 line maps back to 3.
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
                        ' "/" and "*" share precedence and group left to right, so this is (q1 /
                        ' q2) * (q3 / 2 + q4). Example: q1 = 10, q2 = 5, q3 = 4, q4 = 1 gives 2 *
                        ' 3 = 6.
                        sum1 = q1 / q2 * (q3 / 2 + q4)
                    Else
                        str_msg = "Only Sb is solved for in this equation"
                        sum1 = 0
                    End If
                Case 357
                    If b_ans_1 Then
                        ' "^" binds tighter than "-", so this is q1^4 minus q2^4. q1 = q2 gives 0,
                        ' and q2 > q1 gives a negative result.
                        sum1 = pi * (q1 ^ 4 - q2 ^ 4) / 64
                    Else
                        str_msg = "Only Iv is solved for in this equation"
                        sum1 = 0
                    End If

                Case 358
                    If b_ans_1 Then
                        ' q3 multiplies the sum (q2 + q3), so q3 appears twice. q3 = 0 or q2 = -q3
                        ' makes the denominator zero.
                        sum1 = q1 / (pi * (q2 + q3) * q3)
                    Else
                        str_msg = "Only e is solved for in this equation"
                        sum1 = 0
                    End If


                Case 361
                    If b_ans_1 Then
                        ' The root needs 1 - q4^2 >= 0. |q4| > 1 gives NaN, and |q4| = 1 gives a
                        ' zero denominator. Example: q1 = 1, q2 = 3, q3 = 1, q4 = 0.5 gives 18 /
                        ' sqrt(2.25) = 18 / 1.5 = 12.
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
                        ' Rearranges for q2. Example: q0 = 3, q1 = 1, q3 = 2 gives 3 * 8 / 24 = 1,
                        ' and forward 24 * 1 * 1 / 8 = 3.
                        sum1 = q0 * (q3 ^ 3) / (24 * q1)
                    ElseIf b_ans_4 Then
                        ' Example: q1 = 1, q2 = 1, q0 = 3 gives (24 / 3)^(1/3) = 2, and forward 24
                        ' * 1 * 1 / 2^3 = 3 checks out.
                        sum1 = (24 * q1 * q2 / q0) ^ (1 / 3)
                    End If

                Case 364
                    If b_ans_1 Then
                        ' Example: q1 = 1, q2 = 1000, q3 = 1.2, q4 = 100, q5 = 1 gives 1200 / (200
                        ' + 1.0) = 5.97. The denominator is zero when 2*q4*q5 equals -q1*(q3 -
                        ' 0.2).
                        sum1 = q1 * q2 * q3 / (2 * q4 * q5 + q1 * (q3 - 0.2))
                    Else
                        str_msg = "Only e is solved for in this equation"
                        sum1 = 0
                    End If

                Case 365
                    If b_ans_1 Then
                        ' Example: q1 = 1, q2 = 100, q3 = 100, q4 = 1 gives 100 / 199.8 = 0.5005.
                        ' The denominator vanishes when 2*q3*q4 = 0.2*q1.
                        sum1 = q1 * q2 / (2 * q3 * q4 - 0.2 * q1)
                    ElseIf b_ans_2 Then
                        ' For an unknown this Case cannot solve, the branch names that quantity
                        ' and zeroes sum1. If only b_ans_6 or a higher flag is set, or no flag is
                        ' set, no branch matches and both values stay as they were.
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
                        ' Example: q1 = 1, q2 = 100, q3 = 100 gives 100 / 399 = 0.251. 4*q3 = q1
                        ' makes the denominator zero.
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
                        ' Same layout as Case 366 with 2 in place of 4. Example: q1 = 1, q2 = 100,
                        ' q3 = 100 gives 100 / 199 = 0.503.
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
                        ' Left-to-right grouping makes this (q1*q2 / (2*q3)) times the ratio.
                        ' Example: q1 = 2, q2 = 10, q3 = 5, q4 = 3, q5 = 1 gives 2 * 5 / 2 = 5. q4
                        ' = q5 makes the ratio's denominator zero.
                        sum1 = q1 * q2 / (2 * q3) * ((2 * q4 - q5) / (q4 - q5))
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If

                Case 370
                    If b_ans_1 Then
                        ' Example: q1 = 2, q2 = 10, q3 = 5, q4 = 10 gives 2 * 30 / 20 = 3. Here q2
                        ' appears both in the leading product and in the ratio.
                        sum1 = q1 * q2 / (2 * q3) * ((2 * q4 + q2) / (q4 + q2))
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If

                Case 371

                    If b_ans_1 Then
                        ' Example: q1 = 4, q2 = 2, q3 = 2, q4 = 1, q5 = 2 gives 4 * (1 - 2 / 8) =
                        ' 3. q5 = -q2*q4 makes the inner denominator zero.
                        sum1 = q1 * q2 / q3 * (1 - (q2 * q4) / (2 * (q5 + q2 * q4)))
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If

                Case 372
                    If b_ans_1 Then
                        ' When q2 = q4 the bracket is 1 - 0.5 = 0.5, so q1 = 3, q2 = q4 = 2, q3 =
                        ' 1 gives 6 * 0.5 = 3. q4 = 0 drives the bracket, and so the result, to an
                        ' infinity.
                        sum1 = q1 * q2 / q3 * (1 - 0.5 * (q2 / q4) ^ 2)
                    Else
                        str_msg = "Only S2 is solved for in this equation"
                        sum1 = 0
                    End If
                Case 373
                    If b_ans_1 Then
                        ' This is the forward form; each branch below isolates one input using q0.
                        ' Example: q1 = 5, q2 = 2, q3 = 2, q4 = 1 gives 5 * 4 / 4 = 5, which
                        ' matches the b_ans_2 example.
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
                        ' Solves for q3. With q1 = 5, q2 = 2, q0 = 5, q4 = 1 it gives 20 / 10 = 2.
                        ' The b_ans_5 line does the same for q4, with q3 in the denominator.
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
                        ' Solves for q1. Example: the forward form with q1 = 2, q2 = 3, q3 = 1, q4
                        ' = 0 gives 6. Back with q0 = 6 this gives 6 * 1 * 1 / 3 = 2. The b_ans_3
                        ' line is the same with q1 as the divisor.
                        sum1 = q0 * q3 * Math.Cos(q4) / q2
                    ElseIf b_ans_3 Then
                        sum1 = q0 * q3 * Math.Cos(q4) / q1
                    ElseIf b_ans_4 Then
                        ' Solves for q3. A zero q0 or a q4 whose cosine is 0 gives Infinity or
                        ' NaN.
                        sum1 = q1 * q2 / (q0 * Math.Cos(q4))
                    ElseIf b_ans_5 Then
                        ' Math.Acos returns radians from 0 to pi, in the same unit the forward
                        ' form expects for q4. A ratio outside -1 to 1 gives NaN. Example: q1 * q2
                        ' = 3, q0 = 6, q3 = 1 gives Acos(0.5) = 1.047.
                        sum1 = Math.Acos(q1 * q2 / (q0 * q3))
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
                        ' Same as the Case 374 angle branch with 2 in the denominator. An argument
                        ' outside -1 to 1 again gives NaN rather than an error.
                        sum1 = Math.Acos(q1 * q2 / (2 * q0 * q3))
                    End If

                Case 378
                    If b_ans_1 Then
                        sum1 = (q1 - q2) / 2
                    ElseIf b_ans_2 Then
                        ' Inverts sum = (q1 - q2)/2. Example: q0 = 3, q2 = 4 gives q1 = 10.
                        sum1 = 2 * q0 + q2
                    ElseIf b_ans_3 Then
                        ' Solves for q2. q0 = 3, q1 = 10 gives 4, matching the b_ans_2 example
                        ' above.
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
                        ' Solves for q2, with q1 as the divisor. The b_ans_4 line solves for q3
                        ' and divides by q0, so a zero left side gives Infinity there.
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
                        ' Example: q1 = 8, q2 = 2, q3 = 1 gives 4 forward. Back with q0 = 4, q3 =
                        ' 1, q1 = 8 this gives 16 / 8 = 2 for q2.
                        sum1 = 4 * q0 * q3 / q1
                    ElseIf b_ans_4 Then
                        sum1 = q1 * q2 / (4 * q0)
                    End If

                ' Cases 402 to 410 are the design leaves that had no case (setup codes 16, 24, 25, 32,
                ' 33, 39, 41, 42, 51 to 54 and 62 of design_eqs); each box is solved from the others.
                Case 402 'S2 = Pr2/t
                    ' These are separate If lines, not ElseIf. If more than one flag were set, the
                    ' last true one would decide sum1; with none set, sum1 and str_msg keep their
                    ' earlier values. With the labels of design_eqs Case 16, q1 is P, q2 is r2 and
                    ' q3 is t. Example: P = 1, r2 = 500, t = 10 gives 50.
                    If b_ans_1 Then sum1 = q1 * q2 / q3
                    ' Solves for P: q0 = 50, q2 = 500, q3 = 10 gives 1. The b_ans_4 line then
                    ' gives t = 1 * 500 / 50 = 10.
                    If b_ans_2 Then sum1 = q0 * q3 / q2
                    If b_ans_3 Then sum1 = q0 * q3 / q1
                    If b_ans_4 Then sum1 = q1 * q2 / q0
                Case 403 'Pc = 2.2E(t/Do)^3
                    ' Following the Case 24 labels, q1 is E, q2 is t and q3 is Do. Example: E =
                    ' 1000, t = 1, Do = 10 gives 2.2 * 1000 * 0.001 = 2.2.
                    If b_ans_1 Then sum1 = 2.2 * q1 * (q2 / q3) ^ 3
                    If b_ans_2 Then sum1 = q0 / (2.2 * (q2 / q3) ^ 3)
                    ' Solves for t: q0 = 2.2, q1 = 1000 gives (2.2 / 2200)^(1/3) = 0.1, and times
                    ' Do = 10 that is 1. A negative ratio gives NaN.
                    If b_ans_3 Then sum1 = q3 * (q0 / (2.2 * q1)) ^ (1 / 3)
                    ' Solves for Do by dividing t by the same cube root: 1 / 0.1 = 10.
                    If b_ans_4 Then sum1 = q2 / (q0 / (2.2 * q1)) ^ (1 / 3)
                Case 404 'Y1=X1*X2: w = PeLs, Fw = PwDeff, Fs = aeW, Me = WL
                    ' Each leaf sharing this Case has three boxes, so only b_ans_1 to b_ans_3 have
                    ' a line, and a set b_ans_4 leaves sum1 unchanged. A zero divisor in the
                    ' solving lines gives Infinity or NaN.
                    If b_ans_1 Then sum1 = q1 * q2
                    If b_ans_2 Then sum1 = q0 / q2
                    If b_ans_3 Then sum1 = q0 / q1
                Case 405 'Mx = wx^2/2
                    ' Example: w = q1 = 4, x = q2 = 3 gives 4 * 9 / 2 = 18. The b_ans_3 line gives
                    ' x = sqrt(36 / 4) = 3 and takes the positive root only.
                    If b_ans_1 Then sum1 = q1 * q2 ^ 2 / 2
                    If b_ans_2 Then sum1 = 2 * q0 / q2 ^ 2
                    If b_ans_3 Then sum1 = (2 * q0 / q1) ^ 0.5
                Case 406 'T' = T(Di + 2e)/(2Ip)
                    ' Following the Case 33 labels, q1 is T, q2 is Ip, q3 is Di and q4 is e, an
                    ' order that differs from the formula's. Example: T = 100, Ip = 50, Di = 8, e
                    ' = 1 gives 100 * 10 / 100 = 10.
                    If b_ans_1 Then sum1 = q1 * (q3 + 2 * q4) / (2 * q2)
                    If b_ans_2 Then sum1 = 2 * q0 * q2 / (q3 + 2 * q4)
                    If b_ans_3 Then sum1 = q1 * (q3 + 2 * q4) / (2 * q0)
                    ' Solves for Di. With q0 = 10 and the same inputs this gives 2 * 10 * 50 / 100
                    ' - 2 = 8.
                    If b_ans_4 Then sum1 = 2 * q0 * q2 / q1 - 2 * q4
                    ' Solves for e. With the same numbers this gives (10 - 8) / 2 = 1.
                    If b_ans_5 Then sum1 = (2 * q0 * q2 / q1 - q3) / 2
                Case 407 'Re = pud/u
                    ' q1 to q4 are p, u, d and u' in box order. Example: 1000 * 1 * 0.02 / 0.001 =
                    ' 20000. The b_ans_4 line then gives d = 20000 * 0.001 / (1000 * 1) = 0.02.
                    If b_ans_1 Then sum1 = q1 * q2 * q3 / q4
                    If b_ans_2 Then sum1 = q0 * q4 / (q2 * q3)
                    If b_ans_3 Then sum1 = q0 * q4 / (q1 * q3)
                    If b_ans_4 Then sum1 = q0 * q4 / (q1 * q2)
                    If b_ans_5 Then sum1 = q1 * q2 * q3 / q0
                Case 408 'Pr = Cpu/k
                    ' Same structure as Case 402, with q1 = Cp, q2 = u and q3 = k for both Prandtl
                    ' leaves. Example: 4000 * 0.001 / 0.5 = 8.
                    If b_ans_1 Then sum1 = q1 * q2 / q3
                    If b_ans_2 Then sum1 = q0 * q3 / q2
                    If b_ans_3 Then sum1 = q0 * q3 / q1
                    If b_ans_4 Then sum1 = q1 * q2 / q0
                Case 409 'Nu = jhRePr^0.33(u/uw)^0.14
                    ' Computed before the flag tests because each of the four solving lines uses
                    ' it. q4 and q5 are the viscosities u and uw, so q5 = 0 makes it Infinity.
                    tempvar1 = (q4 / q5) ^ 0.14
                    If b_ans_1 Then sum1 = q1 * q2 * q3 ^ 0.33 * tempvar1
                    If b_ans_2 Then sum1 = q0 / (q2 * q3 ^ 0.33 * tempvar1)
                    If b_ans_3 Then sum1 = q0 / (q1 * q3 ^ 0.33 * tempvar1)
                    ' The power 1 / 0.33 = 3.03 undoes the 0.33 power on Pr. Example: q1 * q2 *
                    ' tempvar1 = 1 and q0 = 2 give 2^3.03 = 8.17.
                    If b_ans_4 Then sum1 = (q0 / (q1 * q2 * tempvar1)) ^ (1 / 0.33)
                    ' These flags ask for the viscosity boxes. Only the message is set, so sum1
                    ' keeps its earlier value, unlike the single-answer Cases above that zero it.
                    If b_ans_5 Or b_ans_6 Then str_msg = "Only Nu, jh, Re and Pr are solved for in this equation"
                Case 410 'hi = 4200(1.35 + 0.02t)ut^0.8/di^0.2
                    ' Following the Case 54 labels, q1 is t, q2 is ut and q3 is di. Example: t =
                    ' 40, ut = 1, di = 1 gives 4200 * 2.15 * 1 / 1 = 9030.
                    If b_ans_1 Then sum1 = 4200 * (1.35 + 0.02 * q1) * q2 ^ 0.8 / q3 ^ 0.2
                    ' Solves for t. The same numbers give (9030 / 4200 - 1.35) / 0.02 = (2.15 -
                    ' 1.35) / 0.02 = 40.
                    If b_ans_2 Then sum1 = (q0 * q3 ^ 0.2 / (4200 * q2 ^ 0.8) - 1.35) / 0.02
                    ' Solves for ut. Raising to 1 / 0.8 = 1.25 undoes the 0.8 power, and a
                    ' negative base gives NaN.
                    If b_ans_3 Then sum1 = (q0 * q3 ^ 0.2 / (4200 * (1.35 + 0.02 * q1))) ^ (1 / 0.8)
                    ' Solves for di. The power 5 undoes di^0.2, since 0.2 * 5 = 1. Example: q0 =
                    ' 9030 with t = 40, ut = 1 gives (9030 / 9030)^5 = 1.
                    If b_ans_4 Then sum1 = (4200 * (1.35 + 0.02 * q1) * q2 ^ 0.8 / q0) ^ 5
            End Select
        End With
' Normal completion also falls through to this label. Err.Number is 0 then, so error_pro runs only
' after a raised error.
err_:
        If Err.Number > 0 Then
            ' A statement that raises does not complete its assignment. So when error_pro runs,
            ' sum1 holds the value it had before the failing statement.
            error_pro(0)
        End If

    End Sub


    ''' <summary>
    ''' Labels the boxes of design equation deq for design_equ: the leaves of the design categories
    ''' are numbered on through the categories in tree order (setup_equations gives the number), box
    ''' 1 is the left side and boxes 2 on are q1 on. A deq with no Case leaves every box as it was.
    ''' </summary>
    Public Sub design_eqs(ByVal deq As Integer)

        ' filename is set for every deq, independently of the label Select below. deq 50 to 58 and
        ' any value outside 1 to 72 fall to Case Else and get picclear.wmf.
        Select Case deq
            Case 1 To 4
                filename = "\dstress.wmf"
            Case 5 To 19
                filename = "\dmembrane.wmf"
            Case 20 To 23
                filename = "\dvessel.wmf"
            Case 24 To 27
                filename = "\dvesselext.wmf"
            Case 28 To 42
                filename = "\dvesselload.wmf"
            Case 43 To 49
                filename = "\dexchanger.wmf"
            Case 59 To 66
                filename = "\dcondenser.wmf"
            Case 67 To 70
                filename = "\ddecanter.wmf"
            Case 71, 72
                filename = "\dpipe.wmf"
            Case Else
                filename = "\picclear.wmf"
        End Select

        With MainForm.DefInstance
            ' Every deq from 1 to 72 has a Case here; some Cases are shared and pick texts with If
            ' expressions on deq. Most Cases call equations_text_true with a box count and then
            ' set Lab_equs1 onward. The Cases for 16, 24, 25, 32, 33, 39, 41, 42, 51 to 54 and 62
            ' pass their labels to equations_labels instead.
            Select Case deq
                ' Mechanical Design, Stress: T = (Sa - Sb)/2
                Case 1
                    ' The argument is the box count. The left side and two principal stresses make
                    ' three, matching the three labels set below.
                    equations_text_true(3)
                    .Lab_equs1.Text = "Tmax (maximum shear stress, N/mm^2) ="
                    .Lab_equs2.Text = "S1 (largest principal stress, N/mm^2) ="
                    .Lab_equs3.Text = "S3 (smallest principal stress, N/mm^2) ="
                Case 2
                    equations_text_true(3)
                    .Lab_equs1.Text = "T1 (shear stress 1, N/mm^2) ="
                    .Lab_equs2.Text = "S2 (principal stress 2, N/mm^2) ="
                    .Lab_equs3.Text = "S3 (principal stress 3, N/mm^2) ="
                Case 3
                    equations_text_true(3)
                    .Lab_equs1.Text = "T2 (shear stress 2, N/mm^2) ="
                    .Lab_equs2.Text = "S1 (principal stress 1, N/mm^2) ="
                    .Lab_equs3.Text = "S3 (principal stress 3, N/mm^2) ="
                Case 4
                    equations_text_true(3)
                    .Lab_equs1.Text = "T3 (shear stress 3, N/mm^2) ="
                    .Lab_equs2.Text = "S1 (principal stress 1, N/mm^2) ="
                    .Lab_equs3.Text = "S2 (principal stress 2, N/mm^2) ="

                ' Membrane Stresses
                Case 5, 14
                    equations_text_true(4)
                    .Lab_equs1.Text = "S1 (meridional stress, N/mm^2) ="
                    .Lab_equs2.Text = "P (internal pressure, N/mm^2) ="
                    ' The three-argument If evaluates only the text it picks. deq 5 and 14 share
                    ' every box except the third.
                    .Lab_equs3.Text = If(deq = 5, "r2 (second principal radius of curvature, mm) =", "r2 (radius of the torus section, mm) =")
                    .Lab_equs4.Text = "t (wall thickness, mm) ="
                Case 6, 7, 8
                    equations_text_true(4)
                    ' The nested If yields three texts: one for deq 6, one for deq 7, and the last
                    ' for deq 8, the remaining value of this Case.
                    .Lab_equs1.Text = If(deq = 6, "S1 (longitudinal stress, N/mm^2) =", If(deq = 7, "S2 (circumferential (hoop) stress, N/mm^2) =", "S1 = S2 (stress in the sphere wall, N/mm^2) ="))
                    .Lab_equs2.Text = "P (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = "D (diameter, mm) ="
                    .Lab_equs4.Text = "t (wall thickness, mm) ="
                Case 12
                    equations_text_true(4)
                    .Lab_equs1.Text = "S1 (meridional stress at the equator, N/mm^2) ="
                    .Lab_equs2.Text = "P (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = "a (major semi-axis, mm) ="
                    .Lab_equs4.Text = "t (wall thickness, mm) ="
                Case 18, 19
                    equations_text_true(4)
                    ' deq 18 and 19 differ only in the left-side text and in the radius label of
                    ' box 3.
                    .Lab_equs1.Text = If(deq = 18, "S1 = S2 (stress in the crown, N/mm^2) =", "S1 (stress in the knuckle, N/mm^2) =")
                    .Lab_equs2.Text = "P (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = If(deq = 18, "Rc (crown radius, mm) =", "Rk (knuckle radius, mm) =")
                    .Lab_equs4.Text = "t (wall thickness, mm) ="
                Case 9, 10
                    equations_text_true(5)
                    .Lab_equs1.Text = If(deq = 9, "S1 (meridional stress, N/mm^2) =", "S2 (circumferential stress, N/mm^2) =")
                    .Lab_equs2.Text = "P (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = "r (radius of the cone at the point, mm) ="
                    .Lab_equs4.Text = "t (wall thickness, mm) ="
                    .Lab_equs5.Text = "@ (half angle of the cone apex, radians) ="
                Case 11, 13
                    equations_text_true(5)
                    .Lab_equs1.Text = If(deq = 11, "S1 = S2 (stress at the crown, N/mm^2) =", "S2 (circumferential stress at the equator, N/mm^2) =")
                    .Lab_equs2.Text = "P (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = "a (major semi-axis, mm) ="
                    .Lab_equs4.Text = "t (wall thickness, mm) ="
                    .Lab_equs5.Text = "b (minor semi-axis, mm) ="
                Case 15, 17
                    ' deq 15 uses six boxes and deq 17 uses five. Both share S2, P, r2 and t as
                    ' boxes 1 to 4.
                    equations_text_true(If(deq = 15, 6, 5))
                    .Lab_equs1.Text = "S2 (circumferential stress, N/mm^2) ="
                    .Lab_equs2.Text = "P (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = "r2 (radius of the torus section, mm) ="
                    .Lab_equs4.Text = "t (wall thickness, mm) ="
                    ' Box 5 is sin@ for deq 15 but Ro for deq 17.
                    .Lab_equs5.Text = If(deq = 15, "sin@ (sine of the angle @ of the point from the crown) =", "Ro (radius of the torus centre line, mm) =")
                    .Lab_equs6.Text = "Ro (radius of the torus centre line, mm) ="

                ' Design of thin-walled vessels under internal pressure
                Case 20, 21, 22
                    ' deq 22 has five boxes and adds J as box 4 ahead of f. deq 20 and 21 have
                    ' four boxes, with f as box 4.
                    equations_text_true(If(deq = 22, 5, 4))
                    .Lab_equs1.Text = "e (minimum thickness, mm) ="
                    .Lab_equs2.Text = "Pi (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = "Di (internal diameter, mm) ="
                    .Lab_equs4.Text = If(deq = 22, "J (joint factor) =", "f (design stress, N/mm^2) =")
                    .Lab_equs5.Text = "f (design stress, N/mm^2) ="
                Case 23
                    equations_text_true(6)
                    .Lab_equs1.Text = "e (minimum thickness, mm) ="
                    .Lab_equs2.Text = "Pi (internal pressure, N/mm^2) ="
                    .Lab_equs3.Text = "Rc (crown radius, mm) ="
                    .Lab_equs4.Text = "Cs (stress concentration factor) ="
                    .Lab_equs5.Text = "f (design stress, N/mm^2) ="
                    .Lab_equs6.Text = "J (joint factor) ="

                ' Design of Vessels subjected to External Pressure
                Case 26
                    equations_text_true(4)
                    .Lab_equs1.Text = "Lc (critical load to cause buckling, N/mm) ="
                    .Lab_equs2.Text = "E (Young's modulus, N/mm^2) ="
                    .Lab_equs3.Text = "Ir (second moment of area of the ring, mm^4) ="
                    .Lab_equs4.Text = "Dr (diameter of the ring, mm) ="
                Case 27
                    equations_text_true(5)
                    .Lab_equs1.Text = "Pc (critical buckling pressure, N/mm^2) ="
                    .Lab_equs2.Text = "E (Young's modulus, N/mm^2) ="
                    .Lab_equs3.Text = "e (shell thickness, mm) ="
                    .Lab_equs4.Text = "Rs (outside radius of the sphere, mm) ="
                    .Lab_equs5.Text = "v (Poisson's ratio) ="

                ' Vessels Design subjected to Combined Loading
                Case 28, 29, 30, 31
                    equations_text_true(If(deq = 31, 5, 4))
                    ' The array literal is indexed by deq - 28, so deq 28 picks index 0 (Sh) and
                    ' deq 31 picks index 3 (Sb). This Case admits only 28 to 31, so the index
                    ' stays within 0 to 3.
                    .Lab_equs1.Text = New String() {"Sh (circumferential (hoop) stress, N/mm^2) =", "SL (longitudinal stress, N/mm^2) =",
                        "Sw (direct stress from the weight, N/mm^2) =", "Sb (bending stress, N/mm^2) ="}(deq - 28)
                    ' Indexes 0 and 1 hold the same pressure text. Only the weight and bending
                    ' cases change box 2.
                    .Lab_equs2.Text = New String() {"P (design pressure, N/mm^2) =", "P (design pressure, N/mm^2) =", "W (total weight of the vessel, N) =", "M (bending moment, Nmm) ="}(deq - 28)
                    ' deq 31 has five boxes: Iv, then Di, then e. deq 28 to 30 have Di and e as
                    ' boxes 3 and 4.
                    .Lab_equs3.Text = If(deq = 31, "Iv (second moment of area of the vessel, mm^4) =", "Di (internal diameter, mm) =")
                    .Lab_equs4.Text = If(deq = 31, "Di (internal diameter, mm) =", "e (wall thickness, mm) =")
                    .Lab_equs5.Text = "e (wall thickness, mm) ="
                Case 34, 35
                    equations_text_true(5)
                    .Lab_equs1.Text = If(deq = 34, "S1 (principal stress 1, N/mm^2) =", "S2 (principal stress 2, N/mm^2) =")
                    .Lab_equs2.Text = "Sh (circumferential stress, N/mm^2) ="
                    .Lab_equs3.Text = "Sz (total longitudinal stress, N/mm^2) ="
                    .Lab_equs4.Text = "c (factor on the root term, 1) ="
                    .Lab_equs5.Text = "T (torsional shear stress, N/mm^2) ="
                Case 36
                    equations_text_true(2)
                    .Lab_equs1.Text = "S3 (principal stress 3, radial, N/mm^2) ="
                    .Lab_equs2.Text = "P (design pressure, N/mm^2) ="
                Case 37
                    equations_text_true(7)
                    .Lab_equs1.Text = "Wv (total weight of the vessel, N) ="
                    .Lab_equs2.Text = "Cv (factor for nozzles, manways, internal supports) ="
                    .Lab_equs3.Text = "Dm (mean diameter of the vessel, m) ="
                    .Lab_equs4.Text = "pm (density of the vessel material, kg/m^3) ="
                    .Lab_equs5.Text = "g (gravitational acceleration, m/s^2) ="
                    .Lab_equs6.Text = "Hv (height between the tangent lines, m) ="
                    .Lab_equs7.Text = "t (wall thickness, mm) ="
                Case 38
                    equations_text_true(5)
                    .Lab_equs1.Text = "Wv (total weight of the vessel, N) ="
                    .Lab_equs2.Text = "Cv (factor for nozzles, manways, internal supports) ="
                    .Lab_equs3.Text = "Dm (mean diameter of the vessel, m) ="
                    .Lab_equs4.Text = "Hv (height between the tangent lines, m) ="
                    .Lab_equs5.Text = "t (wall thickness, mm) ="
                Case 40
                    equations_text_true(4)
                    .Lab_equs1.Text = "Pw (dynamic wind pressure, N/m^2) ="
                    .Lab_equs2.Text = "Cd (drag coefficient) ="
                    .Lab_equs3.Text = "pa (density of air, kg/m^3) ="
                    .Lab_equs4.Text = "uw (wind velocity, m/s) ="

                ' Heat Transfer, Exchangers
                Case 43, 44
                    equations_text_true(5)
                    ' deq 43 and 44 use the same five quantities. Nt and Db trade boxes 1 and 3,
                    ' K1 and do trade boxes 2 and 4, and n1 stays in box 5.
                    .Lab_equs1.Text = If(deq = 43, "Nt (number of tubes) =", "Db (bundle diameter, mm) =")
                    .Lab_equs2.Text = If(deq = 43, "K1 (constant of the tube pattern) =", "do (tube outside diameter, mm) =")
                    .Lab_equs3.Text = If(deq = 43, "Db (bundle diameter, mm) =", "Nt (number of tubes) =")
                    .Lab_equs4.Text = If(deq = 43, "do (tube outside diameter, mm) =", "K1 (constant of the tube pattern) =")
                    .Lab_equs5.Text = "n1 (index of the tube pattern) ="
                Case 45, 47
                    equations_text_true(5)
                    ' deq 45 and 47 both keep T1 in box 2 and t1 in box 5. Boxes 3 and 4 hold t2
                    ' then T2 for deq 45, and T2 then t2 for deq 47.
                    .Lab_equs1.Text = If(deq = 45, "dTlm (log mean temperature difference, C) =", "R (R value) =")
                    .Lab_equs2.Text = "T1 (hot fluid inlet temperature, C) ="
                    .Lab_equs3.Text = If(deq = 45, "t2 (cold fluid outlet temperature, C) =", "T2 (hot fluid outlet temperature, C) =")
                    .Lab_equs4.Text = If(deq = 45, "T2 (hot fluid outlet temperature, C) =", "t2 (cold fluid outlet temperature, C) =")
                    .Lab_equs5.Text = "t1 (cold fluid inlet temperature, C) ="
                Case 46
                    equations_text_true(3)
                    .Lab_equs1.Text = "dTm (true temperature difference, C) ="
                    .Lab_equs2.Text = "Ft (temperature correction factor) ="
                    .Lab_equs3.Text = "dTlm (log mean temperature difference, C) ="
                Case 48
                    equations_text_true(4)
                    .Lab_equs1.Text = "S (S value) ="
                    .Lab_equs2.Text = "t2 (cold fluid outlet temperature, C) ="
                    .Lab_equs3.Text = "t1 (cold fluid inlet temperature, C) ="
                    .Lab_equs4.Text = "T1 (hot fluid inlet temperature, C) ="
                Case 49
                    equations_text_true(3)
                    .Lab_equs1.Text = "Ft (temperature correction factor) ="
                    .Lab_equs2.Text = "R (R value) ="
                    .Lab_equs3.Text = "S (S value) ="

                ' Heat Transfer Data, Turbulent and Laminar Flow
                Case 50
                    equations_text_true(6)
                    .Lab_equs1.Text = "Nu (Nusselt number) ="
                    .Lab_equs2.Text = "C (constant of the correlation) ="
                    .Lab_equs3.Text = "Re (Reynolds number) ="
                    .Lab_equs4.Text = "Pr (Prandtl number) ="
                    .Lab_equs5.Text = "u (fluid viscosity at the bulk temperature, Ns/m^2) ="
                    .Lab_equs6.Text = "uw (fluid viscosity at the wall, Ns/m^2) ="
                Case 55
                    equations_text_true(4)
                    .Lab_equs1.Text = "St (Stanton number) ="
                    .Lab_equs2.Text = "E (E value) ="
                    .Lab_equs3.Text = "Re (Reynolds number) ="
                    .Lab_equs4.Text = "Pr (Prandtl number) ="
                Case 56
                    equations_text_true(2)
                    .Lab_equs1.Text = "E (E value) ="
                    .Lab_equs2.Text = "Pr (Prandtl number) ="
                Case 57
                    equations_text_true(7)
                    .Lab_equs1.Text = "Nu (Nusselt number) ="
                    .Lab_equs2.Text = "Re (Reynolds number) ="
                    .Lab_equs3.Text = "Pr (Prandtl number) ="
                    .Lab_equs4.Text = "de (equivalent diameter, m) ="
                    .Lab_equs5.Text = "L (tube length, m) ="
                    .Lab_equs6.Text = "u (fluid viscosity at the bulk temperature, Ns/m^2) ="
                    .Lab_equs7.Text = "uw (fluid viscosity at the wall, Ns/m^2) ="
                Case 58
                    equations_text_true(5)
                    .Lab_equs1.Text = "jh (heat-transfer factor) ="
                    .Lab_equs2.Text = "St (Stanton number) ="
                    .Lab_equs3.Text = "Pr (Prandtl number) ="
                    .Lab_equs4.Text = "u (fluid viscosity at the bulk temperature, Ns/m^2) ="
                    .Lab_equs5.Text = "uw (fluid viscosity at the wall, Ns/m^2) ="

                ' Condensers: (hc) = C kL (pL(pL - pv)g/(uL Z))^(1/3)
                Case 59, 63, 64
                    equations_text_true(7)
                    ' The nested If chooses by deq. 59 gets vertical tubes, 63 outside horizontal
                    ' tubes, and 64, the remaining value, inside horizontal tubes.
                    .Lab_equs1.Text = If(deq = 59, "(hc)v (mean condensate film coefficient, vertical tubes, W/m^2 C) =", If(deq = 63,
                        "(hc)l (mean condensate film coefficient, outside horizontal tubes, W/m^2 C) =", "(hc)s (mean condensate film coefficient, inside horizontal tubes, W/m^2 C) ="))
                    .Lab_equs2.Text = "kL (condensate thermal conductivity, W/m C) ="
                    .Lab_equs3.Text = "pL (condensate density, kg/m^3) ="
                    .Lab_equs4.Text = "pv (vapour density, kg/m^3) ="
                    .Lab_equs5.Text = "g (gravitational acceleration, m/s^2) ="
                    .Lab_equs6.Text = "uL (condensate viscosity, Ns/m^2) ="
                    ' Only deq 59 uses the vertical loading Zv. deq 63 and 64 both use Zh.
                    .Lab_equs7.Text = If(deq = 59, "Zv (vertical tube loading, kg/m s) =", "Zh (horizontal tube loading, kg/m s) =")
                Case 60
                    equations_text_true(4)
                    .Lab_equs1.Text = "Zv (vertical tube loading, kg/m s) ="
                    .Lab_equs2.Text = "Wc (total condensate flow, kg/s) ="
                    .Lab_equs3.Text = "Nt (number of tubes) ="
                    .Lab_equs4.Text = "do (tube outside diameter, m) ="
                Case 61
                    equations_text_true(3)
                    .Lab_equs1.Text = "Rec (Reynolds number of the condensate film) ="
                    .Lab_equs2.Text = "Zv (tube loading, kg/m s) ="
                    .Lab_equs3.Text = "uL (condensate viscosity, Ns/m^2) ="
                Case 65
                    equations_text_true(4)
                    .Lab_equs1.Text = "dTlm (mean temperature difference, C) ="
                    .Lab_equs2.Text = "t2 (coolant outlet temperature, C) ="
                    .Lab_equs3.Text = "t1 (coolant inlet temperature, C) ="
                    .Lab_equs4.Text = "Tsat (saturation temperature of the vapour, C) ="
                Case 66
                    equations_text_true(5)
                    .Lab_equs1.Text = "hcg (condensing coefficient corrected for the gas, W/m^2 C) ="
                    .Lab_equs2.Text = "hc (local condensing coefficient, W/m^2 C) ="
                    .Lab_equs3.Text = "Qg (sensible heat transfer from the gas, W) ="
                    .Lab_equs4.Text = "Qt (total heat transfer, W) ="
                    .Lab_equs5.Text = "hg (gas film coefficient, W/m^2 C) ="

                ' Decanters
                Case 67
                    equations_text_true(5)
                    .Lab_equs1.Text = "z2 (height of the heavy liquid overflow, m) ="
                    .Lab_equs2.Text = "z1 (height of the light liquid overflow, m) ="
                    .Lab_equs3.Text = "z3 (height of the interface, m) ="
                    .Lab_equs4.Text = "p1 (density of the light liquid, kg/m^3) ="
                    .Lab_equs5.Text = "p2 (density of the heavy liquid, kg/m^3) ="
                Case 68
                    equations_text_true(6)
                    .Lab_equs1.Text = "ud (settling velocity of the droplets, m/s) ="
                    .Lab_equs2.Text = "dd (droplet diameter, m) ="
                    .Lab_equs3.Text = "g (gravitational acceleration, m/s^2) ="
                    .Lab_equs4.Text = "pd (density of the droplets, kg/m^3) ="
                    .Lab_equs5.Text = "pc (density of the continuous phase, kg/m^3) ="
                    .Lab_equs6.Text = "uc (viscosity of the continuous phase, Ns/m^2) ="
                Case 69
                    equations_text_true(3)
                    .Lab_equs1.Text = "w (width of the interface, m) ="
                    .Lab_equs2.Text = "r (radius of the decanter, m) ="
                    .Lab_equs3.Text = "z (height of the interface from the base, m) ="
                Case 70
                    equations_text_true(3)
                    .Lab_equs1.Text = "Ai (interfacial area, m^2) ="
                    .Lab_equs2.Text = "w (width of the interface, m) ="
                    .Lab_equs3.Text = "l (length of the decanter, m) ="

                ' The leaves that had no case, solved by design_equ 402 to 410
                Case 16
                    ' These Cases give all their labels, left side first and in box order, in one
                    ' equations_labels call, without calling equations_text_true here. The number
                    ' of strings runs from three (deq 25) to six (deq 53).
                    equations_labels("S2 (circumferential stress at the centre line, N/mm^2) =", "P (internal pressure, N/mm^2) =", "r2 (radius of the torus section, mm) =", "t (wall thickness, mm) =")
                Case 24
                    equations_labels("Pc (critical buckling pressure, N/mm^2) =", "E (Young's modulus, N/mm^2) =", "t (wall thickness, mm) =", "Do (outside diameter, mm) =")
                Case 25
                    equations_labels("w (load per unit length on the ring, N/mm) =", "Pe (external pressure, N/mm^2) =", "Ls (spacing of the rings, mm) =")
                Case 32
                    equations_labels("Mx (bending moment at x, Nm) =", "w (wind load per unit length, N/m) =", "x (distance from the free end, m) =")
                Case 33
                    equations_labels("T' (torsional shear stress, N/mm^2) =", "T (torque, Nmm) =", "Ip (polar second moment of area, mm^4) =", "Di (internal diameter, mm) =", "e (wall thickness, mm) =")
                Case 39
                    equations_labels("Fw (wind load per unit length, N/m) =", "Pw (dynamic wind pressure, N/m^2) =", "Deff (effective diameter, m) =")
                Case 41
                    equations_labels("Fs (horizontal seismic force, N) =", "ae (seismic constant) =", "W (weight of the vessel, N) =")
                Case 42
                    equations_labels("Me (bending moment from the eccentric load, Nm) =", "W (eccentric load, N) =", "L (distance of the load from the vessel axis, m) =")
                Case 51
                    equations_labels("Re (Reynolds number) =", "p (fluid density, kg/m^3) =", "u (fluid velocity, m/s) =", "d (tube inside diameter, m) =", "u' (fluid viscosity, Ns/m^2) =")
                Case 52, 62
                    ' deq 52 and 62 share the three inputs Cp, u and k. Only the left-side text
                    ' differs.
                    equations_labels(If(deq = 52, "Pr (Prandtl number) =", "Prc (Prandtl number of the condensate film) ="), "Cp (specific heat, J/kg C) =", "u (viscosity, Ns/m^2) =", "k (thermal conductivity, W/m C) =")
                Case 53
                    equations_labels("Nu (Nusselt number) =", "jh (heat-transfer factor) =", "Re (Reynolds number) =", "Pr (Prandtl number) =", "u (fluid viscosity at the bulk temperature, Ns/m^2) =", "uw (fluid viscosity at the wall, Ns/m^2) =")
                Case 54
                    equations_labels("hi (inside coefficient for water, W/m^2 C) =", "t (water temperature, C) =", "ut (water velocity, m/s) =", "di (tube inside diameter, mm) =")

                ' Pipes
                Case 71
                    ' The pressure label here is in bar, while the other pressure labels in this
                    ' Sub are in N/mm^2.
                    equations_text_true(4)
                    .Lab_equs1.Text = "t (pipe wall thickness, mm) ="
                    .Lab_equs2.Text = "P (internal pressure, bar) ="
                    .Lab_equs3.Text = "d (pipe outside diameter, mm) ="
                    .Lab_equs4.Text = "Sd (design stress at the working temperature, N/mm^2) ="
                Case 72
                    equations_text_true(3)
                    .Lab_equs1.Text = "Sno (schedule number) ="
                    .Lab_equs2.Text = "Ps (safe working pressure, N/mm^2) ="
                    .Lab_equs3.Text = "Ss (safe working stress, N/mm^2) ="
            End Select
        End With
    End Sub

End Module
