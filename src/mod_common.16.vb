' Solves engineering equations for whichever unknown the user picks. Each routine checks which of
' the shared b_ans_N flags is set, rearranges its equation around that unknown, and writes the
' answer as text into the shared sum1. Inputs arrive as optional Doubles; any argument left out
' counts as 1. distans reports unknowns it cannot solve through str_msg. dist_eqs labels the input
' boxes for the distillation equation numbers 175 to 181 that distans also handles. Box 1 maps to
' dis0, the left side, and later boxes map to dis1 onward. Option Strict Off lets some branches
' assign a Double to sum1 without CStr.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Module mod_common
    '####　モーメント



    Sub bu(Optional ByVal h_1 As Double = 1, Optional ByVal h_2 As Double = 1, Optional ByVal h_3 As Double = 1, Optional ByVal h_4 As Double = 1, Optional ByVal h_5 As Double = 1)

        ' Any runtime error jumps to error_. That label is also reached after a normal
        ' calculation, so the Err.Number test keeps error_pro from running on success. Dividing a
        ' Double by zero, or taking Sqrt of a negative, gives Infinity or NaN rather than raising
        ' an error, so such values reach sum1 as text.
        On Error GoTo error_

        With MainForm.DefInstance
            If b_ans_1 = True Then
                ' b_ans_1 solves h_1 = h_2·√(2·h_3·h_4). For example, h_2=3, h_3=2, h_4=1 gives
                ' 3·√4 = 6. The other branches rearrange the same equation, and h_5 is not read
                ' here.
                sum1 = CStr(h_2 * System.Math.Sqrt((2 * h_3 * h_4)))
            ElseIf b_ans_2 = True Then
                sum1 = CStr(h_1 / System.Math.Sqrt((2 * h_3 * h_4)))

            ElseIf b_ans_3 = True Then
                ' Squaring both sides isolates h_3. With h_1=6, h_2=3, h_4=1 it gives 36/(9·2·1) =
                ' 2, recovering the example above.
                sum1 = CStr((h_1 ^ 2) / (((h_2 ^ 2) * 2 * h_4)))
            ElseIf b_ans_4 = True Then
                sum1 = CStr((h_1 ^ 2) / (((h_2 ^ 2) * 2 * h_3)))

            End If
        End With

error_:
        If Err.Number > 0 Then
            Call error_pro(0)
        End If

    End Sub


    '####　モーメント


    Sub bv(Optional ByVal h_1 As Double = 1, Optional ByVal h_2 As Double = 1, Optional ByVal h_3 As Double = 1, Optional ByVal h_4 As Double = 1, Optional ByVal h_5 As Double = 1)

        On Error GoTo error_

        With MainForm.DefInstance
            If b_ans_1 = True Then
                ' Adds a factor h_3 to bu's equation: h_1 = h_2·h_3·√(2·h_4·h_5). For example,
                ' 2·3·√(2·2·1) = 12.
                sum1 = CStr(h_2 * h_3 * System.Math.Sqrt((2 * h_4 * h_5)))
            ElseIf b_ans_2 = True Then
                sum1 = CStr(h_1 / (h_3 * System.Math.Sqrt((2 * h_4 * h_5))))
            ElseIf b_ans_3 = True Then
                sum1 = CStr(h_1 / (h_2 * System.Math.Sqrt((2 * h_4 * h_5))))
            ElseIf b_ans_4 = True Then
                ' 144/(4·9·2·1) = 2 recovers h_4 from the example above.
                sum1 = CStr((h_1 ^ 2) / (((h_2 ^ 2) * (h_3 ^ 2) * 2 * h_5)))
            ElseIf b_ans_5 = True Then
                sum1 = CStr((h_1 ^ 2) / (((h_2 ^ 2) * (h_3 ^ 2) * 2 * h_4)))
            End If
        End With

error_:
        If Err.Number > 0 Then
            Call error_pro(0)
        End If

    End Sub


    ''' <summary>
    ''' distft picks the equation. dis0 is its left side and dis1 upward its right side, and the set
    ''' b_ans flag decides which of them is computed into sum1. If no branch's flag is set, sum1
    ''' keeps its previous value.
    ''' </summary>
    Public Sub distans(ByRef str_msg As String, ByVal distft As Integer, Optional ByVal dis0 As Double = 1, Optional ByVal dis1 As Double = 1, Optional ByVal dis2 As Double = 1, Optional ByVal dis3 As Double = 1, Optional ByVal dis4 As Double = 1, Optional ByVal dis5 As Double = 1, Optional ByVal dis6 As Double = 1)
        On Error GoTo error_

        With MainForm.DefInstance
            Select Case distft
                Case 293

                    If b_ans_1 = True Then
                        ' Only this product is computed. Any other flag only sets str_msg and
                        ' leaves sum1 unchanged.
                        sum1 = CStr(dis1 * dis2 * dis3)
                    Else : str_msg = "Only Fa is solved for in this equation"
                    End If

                Case 290
                    If b_ans_1 = True Then 'Fa=mj*Tj*T0 +mj*Tj^2
                        sum1 = CStr((dis1 * dis2 * dis3) + (dis1 * dis4 * dis5))
                    Else : str_msg = "Only Fa is solved for in this equation"
                    End If

                Case 288
                    If b_ans_1 = True Then   '① ΔS=S1+S2θ
                        ' Computes dis0 = dis1 + dis2·dis3·dis4. With 10, 2, 3, 4 this gives 34,
                        ' and branch 3 gets back (34−10)/(3·4) = 2.
                        sum1 = dis1 + dis2 * dis3 * dis4
                    ElseIf b_ans_2 = True Then
                        sum1 = dis0 - dis2 * dis3 * dis4
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((dis0 - dis1) / (dis3 * dis4))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr((dis0 - dis1) / (dis2 * dis4))
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr((dis0 - dis1) / (dis2 * dis3))
                    End If

                Case 289
                    If b_ans_1 = True Then   '① ΔS=S1+S2θ(T1-T2)
                        ' With dis1=1, dis2=2, dis3=3, dis4=5, dis5=2 this gives 1+6·3 = 19.
                        ' Branch 5 recovers dis4 as 18/6+2 = 5, and branch 6 recovers dis5 as 5−3
                        ' = 2. When dis4 equals dis5, branches 3 and 4 divide by zero.
                        sum1 = dis1 + dis2 * dis3 * (dis4 - dis5)
                    ElseIf b_ans_2 = True Then
                        sum1 = dis0 - dis2 * dis3 * (dis4 - dis5)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((dis0 - dis1) / (dis3 * (dis4 - dis5)))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr((dis0 - dis1) / (dis2 * (dis4 - dis5)))
                    ElseIf b_ans_5 = True Then
                        sum1 = (dis0 - dis1) / (dis2 * dis3) + dis5
                    ElseIf b_ans_6 = True Then
                        sum1 = (-(dis0 - dis1) / (dis2 * dis3)) + dis4
                    End If


                Case 290
                    If b_ans_1 = True Then '  G= R1 * U * tn + R1 * Up * tp
                        sum1 = CStr((dis1 * dis2 * dis3) + (dis1 * dis4 * dis5))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr((dis0 - (dis1 * dis4 * dis5)) / (dis2 * dis3))
                    ElseIf b_ans_3 = True Then '  G= R1*(U * tn + Up *tp)
                        sum1 = CStr((dis0 - (dis1 * dis4 * dis5)) / (dis1 * dis3))
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr((dis0 - (dis1 * dis4 * dis5)) / (dis1 * dis2))
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr((dis0 - (dis1 * dis2 * dis3)) / (dis1 * dis5))
                    ElseIf b_ans_6 = True Then
                        sum1 = CStr((dis0 - (dis1 * dis2 * dis3)) / (dis1 * dis4))

                    End If

                Case 291
                    If b_ans_1 = True Then   '①  Sn+1= Sn 　(　1 ／　( 1 - （X/T） ) ; )
                        ' Computes dis0 = dis1/(1 − dis2/(dis3·dis4)). dis2=1, dis3=2, dis4=2 give
                        ' the factor 0.75, so dis1=3 yields 4, and branch 2 returns 4·0.75 = 3.
                        sum1 = CStr(dis1 * (1 / (1 - (dis2 / (dis3 * dis4)))))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(dis0 * (1 - (dis2 / (dis3 * dis4))))
                    ElseIf b_ans_3 = True Or b_ans_4 = True Or b_ans_5 = True Then
                        ' The other unknowns set the result to "0" along with the message, unlike
                        ' case 293, which leaves sum1 alone.
                        str_msg = "This variable is not solved for in this equation"
                        sum1 = CStr(0)
                    End If

                Case 292
                    If b_ans_1 = True Then   '①  R = Rn 　(　1 ／　( 1 +（(E_n/T)-X/(D_n*T)) ; )
                        ' Same shape as 291 but with 1 + (dis2−dis3)/(dis4·dis5). dis2=3, dis3=1,
                        ' dis4=1, dis5=2 give 2, so dis1=10 yields 5.
                        sum1 = CStr(dis1 * (1 / (1 + ((dis2 - dis3) / (dis4 * dis5)))))
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(dis0 * (1 + ((dis2 - dis3) / (dis4 * dis5))))
                    ElseIf b_ans_3 = True Or b_ans_4 = True Or b_ans_5 = True Or b_ans_6 = True Then
                        str_msg = "This variable is not solved for in this equation"
                        sum1 = CStr(0)
                    End If

                Case 175
                    If b_ans_1 = True Then
                        ' Ki = yi/xi under dist_eqs' labels. Branches 2 and 3 solve for yi and xi.
                        sum1 = CStr(dis1 / dis2)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr(dis0 * dis2)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(dis1 / dis0)
                    End If
                Case 176
                    If b_ans_1 = True Then
                        ' yi = P'·xi/P. P'=80, xi=0.5, P=100 give 0.4, and branch 4 gets P back as
                        ' 40/0.4 = 100.
                        sum1 = CStr((dis1 * dis2) / dis3)
                    ElseIf b_ans_2 = True Then
                        sum1 = CStr((dis0 * dis3) / dis2)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr((dis0 * dis3) / dis1)
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr((dis1 * dis2) / dis0)
                    End If

                Case 177
                    If b_ans_1 = True Then
                        ' Flow-weighted mean of dis2 and dis4 with flows dis1 and dis3. For
                        ' example, 3, 0.8, 1, 0.4 give (2.4+0.4)/4 = 0.7. Flags 2 and 4 only set
                        ' the message.
                        sum1 = CStr(((dis1 * dis2) / (dis1 + dis3)) + ((dis3 * dis4) / (dis1 + dis3)))
                    ElseIf b_ans_2 = True Then
                        str_msg = "Only yn+1, xn and xd can be solved for in this equation"
                        ' Exit Sub returns before error_, leaving sum1 unchanged.
                        Exit Sub
                    ElseIf b_ans_3 = True Then
                        ' Removes the dis3 term and rescales: (0.7−0.1)·4/3 = 0.8 recovers dis2.
                        sum1 = CStr(((dis0 - ((dis3 * dis4) / (dis1 + dis3))) * (dis1 + dis3)) / dis1)
                    ElseIf b_ans_4 = True Then
                        str_msg = "Only yn+1, xn and xd can be solved for in this equation"
                        Exit Sub
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr(((dis0 - ((dis1 * dis2) / (dis1 + dis3))) * (dis1 + dis3)) / dis3)
                    End If


                ' Same balance as case 177, under the labels yn+1, Ln, xn, D, xd that its messages
                ' name.
                Case 178   ' z79-87
                    If b_ans_1 = True Then
                        sum1 = CStr(((dis1 * dis2) / (dis1 + dis3)) + ((dis3 * dis4) / (dis1 + dis3)))
                    ElseIf b_ans_2 = True Then
                        str_msg = "Only yn+1, xn and xd can be solved for in this equation"
                        Exit Sub
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(((dis0 - ((dis3 * dis4) / (dis1 + dis3))) * (dis1 + dis3)) / dis1)
                    ElseIf b_ans_4 = True Then
                        str_msg = "Only yn+1, xn and xd can be solved for in this equation"
                        Exit Sub
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr(((dis0 - ((dis1 * dis2) / (dis1 + dis3))) * (dis1 + dis3)) / dis3)
                    End If

                Case 179  ''' V = Z/L(Z*Z+N*N+O*O)  Vn=Z/L(Zn^2+Nn^2+On^2)

                    If b_ans_1 = True Then
                        ' dis0 = (dis2·dis3 + dis4·dis5 + dis6)/dis1, an enthalpy balance in
                        ' dist_eqs' labels. Ln=2, hn=10, D=1, hd=10, qc=30, Vn+1=5 give 60/5 = 12.
                        sum1 = CStr(((dis2 * dis3) + (dis4 * dis5) + (dis6)) / dis1)
                    ElseIf b_ans_2 = True Then ' ΣZ=VL 
                        sum1 = CStr(((dis2 * dis3) + (dis4 * dis5) + (dis6)) / dis0)
                    ElseIf b_ans_3 = True Then
                        sum1 = CStr(((dis0 * dis1) - (dis4 * dis5) - (dis6)) / dis3)
                    ElseIf b_ans_4 = True Then
                        sum1 = CStr(((dis0 * dis1) - (dis4 * dis5) - (dis6)) / dis2)
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr(((dis0 * dis1) - (dis2 * dis3) - (dis6)) / (dis5))
                    ElseIf b_ans_6 = True Then
                        sum1 = CStr(((dis0 * dis1) - (dis2 * dis3) - (dis6)) / (dis4))
                    ElseIf b_ans_7 = True Then
                        ' qc is what remains of the balance: 12·5 − 20 − 10 = 30.
                        sum1 = CStr((dis0 * dis1) - (dis2 * dis3) - (dis4 * dis5))
                    End If

                Case 180 'Δ=A+B

                    If b_ans_1 = True Then
                        ' Vn+1 = Ln + D. The other branches subtract the known term.
                        sum1 = dis1 + dis2
                    ElseIf b_ans_2 = True Then
                        sum1 = dis0 - dis2
                    ElseIf b_ans_3 = True Then
                        sum1 = dis0 - dis1

                    End If

                Case 181 ''' V = Z/L(Z*Z+N*N+O*O)  Vn=Z/L(Zn^2+Nn^2+On^2)

                    If b_ans_1 = True Then
                        ' Case 179 without the qc term, using mol fractions. Vn+1=4, Ln=3, xn=0.5,
                        ' D=1, xd=0.9 give (1.5+0.9)/4 = 0.6.
                        sum1 = CStr(((dis2 * dis3) + (dis4 * dis5)) / dis1)
                    ElseIf b_ans_2 = True Then ' Vn= Zn/L(Zn^2+Nn^2+On^2)= Zn/L(L*Vn) ;Vn=1/9(3*1+0*1)=1/3
                        sum1 = CStr(((dis2 * dis3) + (dis4 * dis5)) / dis0)
                    ElseIf b_ans_3 = True Then ' ΣZ= Z*3=Z=ΣZ/3 ;15/3=5
                        sum1 = CStr(((dis0 * dis1) - (dis4 * dis5)) / (dis3))
                    ElseIf b_ans_4 = True Then ' (ΣZ/3)/Vn=(5)/1/3=15=3*5= Zn*L; 
                        sum1 = CStr(((dis0 * dis1) - (dis4 * dis5)) / (dis2))
                    ElseIf b_ans_5 = True Then
                        sum1 = CStr(((dis0 * dis1) - (dis2 * dis3)) / (dis5))
                    ElseIf b_ans_6 = True Then
                        sum1 = CStr(((dis0 * dis1) - (dis2 * dis3)) / (dis4))

                    End If
            End Select

        End With

error_:
        If Err.Number > 0 Then
            Call error_pro(0)
        End If
    End Sub

    ''' <summary>
    ''' Labels the boxes of distillation equation deq, numbered as distans numbers it: box 1 is dis0,
    ''' the left side, and boxes 2 on are dis1 on.
    ''' </summary>
    Public Sub dist_eqs(ByVal deq As Integer)
        ' filename is set for every deq, including numbers that no Case below labels.
        filename = "\ddistil.wmf"
        With MainForm.DefInstance
            Select Case deq
                Case 180
                    ' equations_text_true gets the equation's box count before its labels are
                    ' written.
                    equations_text_true(3)
                    .Lab_equs1.Text = "Vn+1 (vapour flow from plate n+1, kmol/h) ="
                    .Lab_equs2.Text = "Ln (liquid flow from plate n, kmol/h) ="
                    .Lab_equs3.Text = "D (top product flow, kmol/h) ="
                Case 181, 179
                    ' 179 and 181 share the flow labels. The If picks the box count and whether
                    ' boxes read as mol fractions or enthalpies. Lab_equs7 is written for both.
                    equations_text_true(If(deq = 181, 6, 7))
                    .Lab_equs1.Text = If(deq = 181, "yn+1 (mol fraction in the vapour from plate n+1) =", "Hn+1 (enthalpy of the vapour from plate n+1, kJ/kmol) =")
                    .Lab_equs2.Text = "Vn+1 (vapour flow from plate n+1, kmol/h) ="
                    .Lab_equs3.Text = "Ln (liquid flow from plate n, kmol/h) ="
                    .Lab_equs4.Text = If(deq = 181, "xn (mol fraction in the liquid from plate n) =", "hn (enthalpy of the liquid from plate n, kJ/kmol) =")
                    .Lab_equs5.Text = "D (top product flow, kmol/h) ="
                    .Lab_equs6.Text = If(deq = 181, "xd (mol fraction in the top product) =", "hd (enthalpy of the top product, kJ/kmol) =")
                    .Lab_equs7.Text = "qc (heat removed in the condenser, kJ/h) ="
                Case 178
                    equations_text_true(5)
                    .Lab_equs1.Text = "yn+1 (mol fraction in the vapour from plate n+1) ="
                    .Lab_equs2.Text = "Ln (liquid flow from plate n, kmol/h) ="
                    .Lab_equs3.Text = "xn (mol fraction in the liquid from plate n) ="
                    .Lab_equs4.Text = "D (top product flow, kmol/h) ="
                    .Lab_equs5.Text = "xd (mol fraction in the top product) ="
                Case 177
                    equations_text_true(5)
                    .Lab_equs1.Text = "xn+1 (mol fraction in the liquid from plate n+1) ="
                    .Lab_equs2.Text = "V'n (vapour flow from plate n, kmol/h) ="
                    .Lab_equs3.Text = "yn (mol fraction in the vapour from plate n) ="
                    .Lab_equs4.Text = "B (bottom product flow, kmol/h) ="
                    .Lab_equs5.Text = "xb (mol fraction in the bottom product) ="
                Case 176
                    equations_text_true(4)
                    .Lab_equs1.Text = "yi (mol fraction of component i in the vapour) ="
                    .Lab_equs2.Text = "P' (vapour pressure of component i, kPa) ="
                    .Lab_equs3.Text = "xi (mol fraction of component i in the liquid) ="
                    .Lab_equs4.Text = "P (total pressure, kPa) ="
                Case 175
                    equations_text_true(3)
                    .Lab_equs1.Text = "Ki (equilibrium constant of component i) ="
                    .Lab_equs2.Text = "yi (mol fraction of component i in the vapour) ="
                    .Lab_equs3.Text = "xi (mol fraction of component i in the liquid) ="
            End Select
        End With
    End Sub

End Module
