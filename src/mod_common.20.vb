' Holds the calculator's formula routines and its heat-balance grid routines, which exchange data
' through module-level variables rather than parameters. maths_tri, maths_stat and maths_areavol
' read the shared inputs q0 to q5 and choose a formula from intmathder; maths_tri also uses the
' b_ans_ flags to choose. They leave results in sum1/sum2, or in strsum1 to strsum3 with captions
' in strans1 to strans3, report input problems through str_msg and send runtime errors to
' error_pro(0). tri_eqs, stat_eqs and areavol_eqs set the drawing name, the input-box captions on
' MainForm and, in the first two, some result captions for one equation. grid_display sizes
' DataGridHeat and records a feed stream, gridprod records a product stream, and hsolution writes
' summary rows from the feed and prod arrays, so grid_display must size the grid before the other
' two write to it.
Option Strict Off
Option Explicit On

Imports System.IO
Imports Microsoft.Win32
Partial Module mod_common

    '*************************************************************************
    'PROGRAM:           This module contains most of the general variables and
    '                   can be considered here as the general module. It also
    '                   contain most procedures that are called on a general
    '                   basis in the program.
    '*************************************************************************

    Public Sub maths_tri(ByRef str_msg As String, ByVal intmathder As Integer)

        ' Math.Sqrt of a negative number returns NaN instead of raising an error, so an impossible
        ' triangle below yields NaN in sum1 and never reaches the handler at the end.
        On Error GoTo err_saveas

        ' sol_1 and sol_2 are the two roots of the quadratic used when a side is found from
        ' another side and an angle not between them; only sol_1, the root with the plus sign, is
        ' ever copied to sum1.
        Dim sol_1 As Double
        Dim sol_2 As Double
        Dim b As Double
        Dim c As Double
        ' chk_sol holds the cosine or sine whose inverse gives the wanted angle, before it is
        ' passed to the arctangent identities below.
        Dim chk_sol As Double

        With MainForm.DefInstance
            ' intmathder picks the group of formulas; inside group 0 and group 1 the b_ans_ flags
            ' are tested in order, so when several are True the first one listed wins.
            Select Case intmathder
                Case 0
                    If b_ans_1 Then
                        ' Rearranged law of cosines, (q4^2 + q5^2 - q3^2) / (2*q4*q5); q3 = q4 =
                        ' q5 = 1 gives (1 - 1 - 1)/(-2) = 0.5.
                        chk_sol = (((q3 ^ 2) - (q4 ^ 2) - (q5 ^ 2)) / ((-2) * q4 * q5))
                        ' Atan(-x / Sqrt(1 - x^2)) + 2*Atan(1) is arccos x, because 2*Atan(1) is
                        ' pi/2; x = 0.5 gives 1.0472 rad. At x = 1 the division gives negative
                        ' infinity, Atan returns -pi/2 and the sum is 0; for |x| > 1 the root is
                        ' NaN and so is sum1.
                        sum1 = Math.Atan((-(chk_sol)) / Math.Sqrt(-chk_sol * chk_sol + 1)) + 2 * Math.Atan(1)
                    ElseIf b_ans_2 Then
                        ' Same identity with the squares permuted, (q3^2 + q5^2 - q4^2) /
                        ' (2*q3*q5); the denominator pairs the two values whose squares are added.
                        chk_sol = (((-q3 ^ 2) + (q4 ^ 2) - (q5 ^ 2)) / ((-2) * q3 * q5))
                        sum1 = Math.Atan((-(chk_sol)) / Math.Sqrt(-chk_sol * chk_sol + 1)) + 2 * Math.Atan(1)
                    ElseIf b_ans_3 Then
                        ' Third permutation, (q3^2 + q4^2 - q5^2) / (2*q4*q3).
                        chk_sol = (((-q3 ^ 2) - (q4 ^ 2) + (q5 ^ 2)) / ((-2) * q4 * q3))
                        sum1 = Math.Atan((-(chk_sol)) / Math.Sqrt(-chk_sol * chk_sol + 1)) + 2 * Math.Atan(1)
                    ElseIf b_ans_4 Then
                        ' Both known values and one angle must be positive; the first angle found
                        ' positive, tested in the order q2, q1, q0, decides the formula, and when
                        ' none is positive only str_msg is set and sum1 keeps its previous value.
                        If q4 > 0 And q5 > 0 And q2 > 0 Then
                            ' Law of cosines q5^2 = x^2 + q4^2 - 2*x*q4*cos(q2) rewritten as x^2 +
                            ' b*x + c = 0. Example q4 = 3, q5 = 5, q2 = pi/2: b is about 0, c =
                            ' -16, sol_1 = Sqrt(64)/2 = 4.
                            b = -2 * (q4) * Math.Cos(q2)
                            c = (q4) ^ 2 - (q5) ^ 2
                            ' A negative discriminant b^2 - 4c makes Math.Sqrt return NaN, so sum1
                            ' becomes NaN and no error is raised.
                            sol_1 = ((-b) + Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sol_2 = ((-b) - Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sum1 = sol_1
                        ElseIf q4 > 0 And q5 > 0 And q1 > 0 Then
                            b = -2 * (q5) * Math.Cos(q1)
                            c = (q5) ^ 2 - (q4) ^ 2
                            sol_1 = ((-b) + Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sol_2 = ((-b) - Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sum1 = sol_1
                        ElseIf q4 > 0 And q5 > 0 And q0 > 0 Then
                            ' With the angle between the two known values the side comes straight
                            ' from the law of cosines; q4 = 3, q5 = 4, q0 = pi/2 gives Sqrt(9 + 16
                            ' - 0) = 5.
                            sum1 = Math.Sqrt((q4 ^ 2 + q5 ^ 2) - (2 * q4 * q5 * Math.Cos(q0)))
                        Else
                            str_msg = "Incorrect information has been specified ! Check information and retry !"
                        End If
                    ElseIf b_ans_5 Then
                        ' Same three-way choice with q3 and q5 as the known values; here q1 takes
                        ' the direct formula and q2 and q0 the quadratic.
                        If q3 > 0 And q5 > 0 And q2 > 0 Then
                            b = -2 * (q3) * Math.Cos(q2)
                            c = (q3) ^ 2 - (q5) ^ 2
                            sol_1 = ((-b) + Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sol_2 = ((-b) - Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sum1 = sol_1
                        ElseIf q3 > 0 And q5 > 0 And q1 > 0 Then
                            sum1 = Math.Sqrt((q3 ^ 2 + q5 ^ 2) - (2 * q3 * q5 * Math.Cos(q1)))
                        ElseIf q3 > 0 And q5 > 0 And q0 > 0 Then
                            b = -2 * (q5) * Math.Cos(q0)
                            c = (q5) ^ 2 - (q3) ^ 2
                            sol_1 = ((-b) + Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sol_2 = ((-b) - Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sum1 = sol_1
                        Else
                            str_msg = "Incorrect information has been specified ! Check information and retry !"
                        End If
                    ElseIf b_ans_6 Then
                        ' Same pattern with q3 and q4 known; the direct formula applies when q2 is
                        ' the positive angle.
                        If q4 > 0 And q3 > 0 And q1 > 0 Then
                            b = -2 * (q3) * Math.Cos(q1)
                            c = (q3) ^ 2 - (q4) ^ 2
                            sol_1 = ((-b) + Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sol_2 = ((-b) - Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sum1 = sol_1
                        ElseIf q4 > 0 And q3 > 0 And q2 > 0 Then
                            sum1 = Math.Sqrt((q3 ^ 2 + q4 ^ 2) - (2 * q4 * q3 * Math.Cos(q2)))
                        ElseIf q3 > 0 And q4 > 0 And q0 > 0 Then
                            b = -2 * (q4) * Math.Cos(q0)
                            c = (q4) ^ 2 - (q3) ^ 2
                            sol_1 = ((-b) + Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sol_2 = ((-b) - Math.Sqrt((b) ^ 2 - 4 * c)) / 2
                            sum1 = sol_1
                        Else
                            str_msg = "Incorrect information has been specified ! Check information and retry !"
                        End If
                    End If


                Case 1
                    ' Law of sines: the sine of the unknown angle is the sine of a known angle
                    ' times one value over another. q1 = 0.5236 (30 degrees), q3 = 2, q4 = 2 gives
                    ' chk_sol = 0.5.
                    If b_ans_1 Then
                        If q1 > 0 And q3 > 0 And q4 > 0 Then
                            chk_sol = (Math.Sin(q1) * q3 / q4)
                            ' -x*x <= -1 holds exactly when |x| >= 1. In this branch the message
                            ' is set but the calculation still runs, so sum1 becomes plus or minus
                            ' pi/2 at |x| = 1 and NaN beyond it.
                            If (-chk_sol * chk_sol) <= -1 Then
                                str_msg = "Solution can not be found for values specified, Adjust values,try again"
                            End If
                            ' Atan(x / Sqrt(1 - x^2)) is arcsin x; x = 0.5 returns 0.5236.
                            sum1 = Math.Atan(chk_sol / (Math.Sqrt(-chk_sol * chk_sol + 1)))
                        ElseIf q2 > 0 And q3 > 0 And q5 > 0 Then
                            chk_sol = (Math.Sin(q2) * q3 / q5)
                            If (-chk_sol * chk_sol) <= -1 Then
                                str_msg = "Solution can not be found for values specified,Adjust values,try again"
                            End If
                            sum1 = Math.Atan(chk_sol / (Math.Sqrt(-chk_sol * chk_sol + 1)))
                        Else
                            str_msg = "Incorrect information has been specified ! Check information and retry !"
                        End If
                    ElseIf b_ans_2 Then
                        ' Unlike the branch above, a failed check here leaves the Sub at once, so
                        ' sum1 is not touched.
                        If q0 > 0 And q3 > 0 And q4 > 0 Then
                            chk_sol = (Math.Sin(q0) * q4 / q3)
                            If (-chk_sol * chk_sol) <= -1 Then
                                str_msg = "Solution can not be found for values specified,Adjust values,try again"
                                ' Exit Sub also skips the Err_SaveAs block, leaving str_msg as the
                                ' only outcome.
                                Exit Sub
                            End If

                            sum1 = Math.Atan(chk_sol / (Math.Sqrt(-chk_sol * chk_sol + 1)))
                        ElseIf q2 > 0 And q5 > 0 And q4 > 0 Then
                            chk_sol = (Math.Sin(q2) * q4 / q5)
                            If (-chk_sol * chk_sol) <= -1 Then
                                str_msg = "Solution can not be found for values specified,Adjust values,try again"
                                Exit Sub
                            End If
                            sum1 = Math.Atan(chk_sol / (Math.Sqrt(-chk_sol * chk_sol + 1)))
                        Else
                            str_msg = "Incorrect information has been specified ! Check information and retry !"
                            Exit Sub
                        End If
                    ElseIf b_ans_3 Then
                        ' No checks: q0 = 10, q3 = 0.5, q2 = 2 gives 10 / (1 + 1) = 5; the divisor
                        ' 1 + q3*q2 must not be zero.
                        sum1 = q0 / (1 + q3 * q2)
                    ElseIf b_ans_4 Then
                        ' q0 = 12, q1 = 10, q2 = 0.1 gives (1.2 - 1)/0.1 = 2; q1 and q2 must be
                        ' nonzero.
                        sum1 = (((q0) / (q1) - 1) / (q2))
                    End If
                Case 2

                    ' Half the product of two values, the base-times-height area form: 6 and 4
                    ' give 12.
                    sum1 = 0.5 * (q0) * (q1)
                Case 3

                    ' Area from two values and the angle between them, in radians for Math.Sin: 6,
                    ' 4 and 0.5236 give 0.5*24*0.5 = 6.
                    sum1 = 0.5 * (q0) * (q1) * Math.Sin(q2)
            End Select


        End With

' Reached both by falling through after a normal run, where Err.Number is 0 and the Sub just ends,
' and by a jump from On Error; VB labels ignore case, so err_saveas and Err_SaveAs name the same
' label.
Err_SaveAs:

        If Err.Number > 0 Then
            Call error_pro(0)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Each case is one closed formula with no input checks; sum1 is always set, and only cases 9
    ''' to 15, 18 and 20 set sum2, which otherwise keeps its earlier value.
    ''' </summary>
    Public Sub maths_stat(ByVal intmathder As Integer)

        On Error GoTo err_saveas

        With MainForm.DefInstance

            ' A value of intmathder outside 0 to 20 matches no case and leaves sum1 and sum2 as
            ' they were.
            Select Case intmathder
                Case 0


                    ' q0 = 2, q1 = 3, q2 = 4 gives 1.5; q2 = 0 divides by zero.
                    sum1 = q0 * q1 / q2


                Case 1


                    ' Two fifths of q0: q0 = 10 gives 4.
                    sum1 = (2 * q0) / 5

                Case 2


                    ' Cases 2 and 8 compute the same expression, 4*q0 over 3*pi.
                    sum1 = (4 * q0) / (3 * pi)

                Case 3



                    ' q0 = 3, q1 = 2, q2 = 4 gives 12/12 = 1.
                    sum1 = ((2 * q0 * q1) / (3 * q2))

                Case 4


                    ' q0 = 2, q1 = 1 gives 8/12 = 0.667.
                    sum1 = ((q0) ^ 3) / (12 * q1)

                Case 5


                    ' q2 = q3 makes both differences zero and the divisor zero; q0 = 3, q1 = 1, q2
                    ' = 2, q3 = 1 gives 2*3*7/(3*1*3) = 4.667.
                    sum1 = (2 * q0 * (q2 ^ 3 - q3 ^ 3)) / (3 * q1 * (q2 ^ 2 - q3 ^ 2))

                Case 6


                    ' VB evaluates 1 / 3 * q0 left to right as (1/3)*q0, so q0 = 9 gives 3, not
                    ' 1/27.
                    sum1 = (1 / 3 * q0)


                Case 7

                    ' q0 = 3, q1 = 1, q2 = 1 gives 3*3/6 = 1.5; whenever q1 equals q2 the result
                    ' is half of q0.
                    sum1 = (q0 * (q1 + 2 * q2)) / (3 * (q1 + q2))

                Case 8


                    sum1 = (4 * q0) / (3 * pi)

                Case 9

                    ' q0 = 12, q1 = 1, q2 = 2 gives sum1 = 0.5*1*12 = 6 and sum2 = 12*(3 + 4)/12 =
                    ' 7.
                    sum1 = (0.5 * (q1 ^ 2) * q0)
                    sum2 = (q0 * (3 * (q1 ^ 2) + (q2 ^ 2))) / 12

                Case 10


                    ' sum2 is always half of sum1: q0 = 4, q1 = 3 gives 36 and 18.
                    sum1 = (((q1 ^ 2) * q0))
                    sum2 = (0.5 * (q1 ^ 2) * q0)

                Case 11


                    ' q0 = 12, q1 = 2, q2 = 1, q3 = 2 gives sum1 = 0.5*12*5 = 30 and sum2 = 12*(12
                    ' + 3 + 4)/12 = 19.
                    sum1 = (0.5 * q0 * ((q1 ^ 2) + (q2 ^ 2)))
                    sum2 = (q0 * (3 * (q1 ^ 2) + 3 * (q2 ^ 2) + (q3 ^ 2))) / 12

                Case 12


                    ' q0 = 10, q1 = 2, q2 = 4 gives sum1 = 0.3*4*10 = 12 and sum2 = 0.0375*10*(16
                    ' + 16) = 12.
                    sum1 = (0.3 * (q1 ^ 2) * q0)
                    sum2 = (0.0375 * q0 * (4 * (q1 ^ 2) + (q2 ^ 2)))

                Case 13

                    ' Both results are the same expression; q0 = 5, q1 = 1 gives 2 for each.
                    sum1 = (0.4 * (q1 ^ 2) * q0)
                    sum2 = (0.4 * (q1 ^ 2) * q0)

                Case 14

                    ' q0 = 8, q1 = 1, q2 = 2 gives sum1 = 8*(1 + 3) = 32 and sum2 = 8*(4 + 20)/8 =
                    ' 24.
                    sum1 = (q0 * ((q1 ^ 2) + 0.75 * (q2 ^ 2)))
                    sum2 = (q0 * ((4 * (q1 ^ 2)) + 5 * (q2 ^ 2))) / 8

                Case 15

                    ' The cubed input swaps between the two results, so swapping q0 and q1 swaps
                    ' sum1 and sum2; q0 = 2, q1 = 3 gives 4.5 and 2.
                    sum1 = (q0 * (q1 ^ 3)) / 12
                    sum2 = ((q0 ^ 3) * q1) / 12

                Case 16


                    ' Case 17 subtracts the same fourth-power term for q1, so its result is zero
                    ' when q0 = q1 and negative when q1 is larger.
                    sum1 = (((q0) ^ 4) * pi) / 64

                Case 17

                    sum1 = ((q0 ^ 4 - q1 ^ 4) * pi) / 64

                Case 18


                    ' As in case 15 the cubed input swaps between results: q0 = 2, q1 = 1 gives
                    ' pi/2 and 2*pi.
                    sum1 = (pi * q0 * (q1 ^ 3)) / 4
                    sum2 = (pi * (q0 ^ 3) * q1) / 4

                Case 19

                    ' Fixed factor times q0 to the fourth: q0 = 2 gives 0.5412*16 = 8.659.
                    sum1 = (0.5412 * (q0 ^ 4))

                Case 20

                    ' q0 = 6, q1 = 3 gives sum1 = 6*27/36 = 4.5 and sum2 = 216*3/48 = 13.5.
                    sum1 = (q0 * (q1 ^ 3)) / 36
                    sum2 = ((q0 ^ 3) * q1) / 48

            End Select

        End With

' Same fall-through handler as in maths_tri; no case in this routine sets a message, so failures
' show only through error_pro(0).
Err_SaveAs:

        If Err.Number > 0 Then
            Call error_pro(0)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fills strsum1 to strsum3 and their captions strans1 to strans3 for one shape; str_msg is set
    ''' only by case 0, when its inner value exceeds its outer one.
    ''' </summary>
    Public Sub maths_areavol(ByRef str_msg As String, ByVal intmathder As Integer)

        On Error GoTo err_saveas

        Dim b As Double
        Dim values(1, 1) As Double

        ' Every call starts from zero results, an empty strans1 and single-space strans2 and
        ' strans3; a case overwrites only the captions it uses, so unused rows keep these values.
        strsum1 = 0
        strsum2 = 0
        strsum3 = 0
        strans1 = ""
        strans2 = " "
        strans3 = " "

        With MainForm.DefInstance

            Select Case intmathder
                Case 0
                    ' When q1 exceeds q0 only the message is set; all three results stay at zero
                    ' and strans1 stays empty.
                    If q1 > q0 Then
                        str_msg = "The radius, r can not be greater then radius, r1"

                    Else


                        strans1 = "Area, m^2 ="
                        ' q0 = 2, q1 = 1 gives pi*(4 - 1) = 3*pi.
                        strsum1 = pi * (q0 ^ 2 - q1 ^ 2)
                    End If
                Case 1
                    strans1 = "Volume, m^3 ="
                    ' q0 = 2, q1 = 1, q2 = 3 gives (pi/12)*3*(2 + 4) = 1.5*pi.
                    strsum1 = ((pi / 12) * q2 * (2 * q1 ^ 2 + q0 ^ 2))
                Case 2
                    strans1 = "Area, m^2 ="
                    strans2 = "Circumference, m ="
                    strsum1 = (pi * (q0 ^ 2))
                    strsum2 = (2 * pi * q0)
                Case 3
                    strans1 = "Arc length, m ="
                    strans2 = "Area of Sector, m^2 ="
                    strans3 = "Area of segment, m^2 ="
                    ' q0 is the angle in radians, since it goes to Math.Sin, and q1 its
                    ' multiplier: q0 = 1, q1 = 2 gives arc 2, sector 2 and segment 2*(1 - 0.8415)
                    ' = 0.317.
                    strsum1 = (q0 * q1)
                    strsum2 = (q0 * (q1 ^ 2) / 2)
                    strsum3 = ((q1 ^ 2) / 2 * (q0 - Math.Sin(q0)))
                Case 4
                    strans1 = "Volume, m^3="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (1 / 3 * pi * (q0 ^ 2) * q1)
                    ' The slant term is Sqrt(q1^2 + q0^2): q0 = 3, q1 = 4 gives volume 12*pi and
                    ' surface 3*pi*(3 + 5) = 24*pi.
                    strsum2 = (pi * q0 * (q0 + Math.Sqrt((q1 ^ 2) + (q0 ^ 2))))
                Case 5
                    strans1 = "Volume ="
                    ' q0 = q1 = 1, q2 = 4 gives (pi/12)*4*3 = pi.
                    strsum1 = ((pi / 12) * q2 * ((q1 ^ 2) + (q1 * q0) + (q0 ^ 2)))
                Case 6
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (q0 * q1 * q2)
                    ' q0 = 1, q1 = 2, q2 = 3 gives volume 6 and surface 2*(2 + 6 + 3) = 22.
                    strsum2 = (2 * (q0 * q1 + q1 * q2 + q2 * q0))

                Case 7
                    strans1 = "Volume, m^3 ="
                    strans2 = "Curved surface Area, m^2 ="
                    strans3 = "Surface Area, m^2 ="
                    strsum1 = (pi * (q0 ^ 2) * q1)
                    strsum2 = (2 * pi * q0 * q1)
                    ' q0 = 1, q1 = 2 gives 2*pi, 4*pi and 6*pi.
                    strsum3 = (2 * pi * (q0 ^ 2) + 2 * pi * q0 * q1)
                Case 8
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    ' The volume uses the mean of q1 and q2; the root in the surface, Sqrt(q0^2 +
                    ' (q1 - q2)^2/4), equals q0 when q1 = q2.
                    strsum1 = pi * (q0 ^ 2) * (q1 + q2) / 2
                    strsum2 = (pi * q0 * (q1 + q2 + q0 + Math.Sqrt((q0 ^ 2) + (((q1 - q2) ^ 2) / 4))))
                Case 9
                    strans1 = "Area, Hexagon, m^2 ="
                    strans2 = "R, Circum. Circle, m ="
                    strans3 = "r, inscribed Circle, m ="
                    ' Fixed factors scale the single input; the second result is q0 itself.
                    strsum1 = (2.5981 * (q0 ^ 2))
                    strsum2 = 1 * q0
                    strsum3 = (0.866 * q0)
                Case 10
                    strans1 = "Volume, m^3 ="
                    ' q1 larger than q0 gives a negative volume, since this case makes no
                    ' comparison.
                    strsum1 = ((pi / 4) * q2 * ((q0 ^ 2) - (q1 ^ 2)))
                Case 11
                    strans1 = "Area, Decagon, m^2 ="
                    strsum1 = (7.6942088 * (q0 ^ 2))
                Case 12
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    ' Cases 12 and 43 use the same factors, 43 rounded; cases 15 and 19, 20 and
                    ' 42, and 38 and 40 also compute identical pairs.
                    strsum1 = (7.6631189 * (q0 ^ 3))
                    strsum2 = (20.64572 * (q0 ^ 2))
                Case 13
                    strans1 = "Area, Dodecagon, m^2 ="
                    strans2 = "R, Circum. Circle, m ="
                    strans3 = "r, inscribed Circle, m ="
                    strsum1 = (11.1962 * (q0 ^ 2))
                    strsum2 = (1.9318 * q0)
                    strsum3 = (1.866 * q0)
                Case 14
                    strans1 = "Area, Ellipse, m^2 ="
                    strsum1 = (pi * ((q0 * (q1))))
                Case 15
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (2.1817 * (q0 ^ 3))
                    strsum2 = (8.6603 * (q0 ^ 2))
                Case 16
                    strans1 = "Volume, m^3 ="
                    ' q0 = 3, q1 = 1 gives (4/3)*pi*3 = 4*pi.
                    strsum1 = ((4 / 3) * pi * (q0 * (q1 ^ 2)))
                Case 17
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = ((4 / 3) * pi * ((q0 ^ 2) * q1))
                    ' The log needs (1 + q2)/(1 - q2) above zero, so q2 must lie between -1 and 1,
                    ' and nonzero because it also divides q1^2; Math.Log of zero or a negative
                    ' gives negative infinity or NaN instead of an error.
                    strsum2 = (2 * pi * (q0 ^ 2) + (pi * ((q1 ^ 2) / q2)) * Math.Log((1 + q2) / (1 - q2)))
                Case 18
                    strans1 = "Area, Equilateral, m^2 ="
                    strans2 = "R, Circum. Circle, m ="
                    strans3 = "r, inscribed Circle, m ="
                    ' ^ binds tighter than *, so 0.433 * q0 ^ 2 is 0.433 * (q0^2): q0 = 2 gives
                    ' 1.732.
                    strsum1 = (0.433 * q0 ^ 2)
                    strsum2 = (0.5774 * q0)
                    strsum3 = (0.2887 * q0)

                Case 19

                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (2.1817 * (q0 ^ 3))
                    strsum2 = (8.6603 * (q0 ^ 2))
                Case 20
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (0.4714 * (q0 ^ 3))
                    strsum2 = (3.4641 * (q0 ^ 2))
                Case 21
                    strans1 = "Area, Octagon, m^2 ="
                    strans2 = "R, Circum. Circle, m ="
                    strans3 = "r, inscribed Circle, m ="
                    strsum1 = (4.8284 * q0 ^ 2)
                    strsum2 = (1.3065 * q0)
                    strsum3 = (1.2071 * q0)
                Case 22
                    strans1 = "Volume, m^3 ="
                    strsum1 = (q0 * q1 * q2)
                Case 23
                    strans1 = "Area, m^2 ="
                    strsum1 = q0 * q1
                Case 24
                    strans1 = "Area, m^2 ="
                    strsum1 = (2 / 3) * q0 * q1
                Case 25
                    strans1 = "Area, Pentagon, m^2 ="
                    strans2 = "R, Circum. Circle, m ="
                    strans3 = "r, inscribed Circle, m ="
                    strsum1 = (1.7205 * (q0 ^ 2))
                    strsum2 = (0.8507 * q0)
                    strsum3 = (0.6882 * q0)
                Case 26
                    strans1 = "Volume, m^3 ="
                    strsum1 = (1 / 3) * q0 * q1 * q2

                Case 27

                    strans1 = "Volume, m^3 ="
                    ' A third of q2 times the two end products q0*q1 and q3*q4 plus their
                    ' geometric mean: q0 = q1 = 2, q2 = 3, q3 = q4 = 1 gives 1*(4 + 1 + 2) = 7.
                    strsum1 = (q2 / 3) * (q0 * q1 + q3 * q4 + Math.Sqrt(q0 * q1 * q3 * q4))
                Case 28
                    strans1 = "Area, m^2 ="
                    strans2 = "Perimeter, m ="
                    strsum1 = (q0 * q1)
                    strsum2 = (2 * (q0 + q1))
                Case 29
                    strans1 = "Area, m^2 ="
                    strsum1 = (0.5 * q0 * q1)
                Case 30
                    strans1 = "Area, Square, m^2 ="
                    strans2 = "R, Circum. Circle, m ="
                    strans3 = "r, inscribed Circle, m ="
                    strsum1 = (1.0 * (q0 ^ 2))
                    strsum2 = (0.7071 * q0)
                    strsum3 = (0.5 * q0)
                Case 31
                    strans1 = "Volume, m^3 ="
                    strans2 = "Curved Surface, m^2 ="
                    strsum1 = ((4 / 3) * pi * (q0 ^ 3))
                    strsum2 = (4 * pi * (q0 ^ 2))
                Case 32
                    strans1 = "Volume, m^3 ="
                    strans2 = "Curved Surface, m^2 ="
                    ' q0 = q1 = 1, q2 = 2 gives volume (pi/6)*2*(3 + 3 + 4) = 10*pi/3; the surface
                    ' line also reads q3.
                    strsum1 = ((pi / 6) * q2 * (3 * (q0 ^ 2) + 3 * (q1 ^ 2) + (q2 ^ 2)))
                    strsum2 = (pi * (2 * q3 * q2 + q0 ^ 2 + q1 ^ 2))
                Case 33
                    strans1 = "Volume, m^3 ="
                    ' q0 = 2, q2 = 1 gives (pi/6)*(3 + 1) = 2*pi/3.
                    strsum1 = ((pi / 6) * q2 * ((0.75 * (q0 ^ 2)) + (q2 ^ 2)))
                Case 34
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (2 / 3 * pi * (q0 ^ 2) * q1)
                    ' The root needs q1 no more than twice q0, otherwise Math.Sqrt returns NaN; q0
                    ' = 2, q1 = 2 gives volume 16*pi/3 and surface 4*pi*(2 + Sqrt 3).
                    strsum2 = (2 * pi * q0 * (q1 + Math.Sqrt((q0 ^ 2) - ((q1 ^ 2) / 4))))
                Case 35
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    ' q0 = 1, q1 = 2 gives volume pi^2/2 and surface 2*pi^2.
                    strsum1 = ((pi ^ 2) / 4) * (q0 ^ 2) * q1
                    strsum2 = (pi ^ 2) * q0 * q1
                Case 36
                    strans1 = "Area, m^2 ="
                    ' Mean of q0 and q1 times q2: 3, 5 and 2 give 8.
                    strsum1 = 0.5 * (q0 + q1) * q2
                Case 37
                    strans1 = "Volume, m^3 ="
                    strsum1 = (0.5 * q0 * q1 * q2)
                Case 38
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (0.1179 * (q0 ^ 3))
                    strsum2 = (1.7321 * (q0 ^ 2))
                Case 39
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = 2 / 3 * q1 * (q0 ^ 2)
                    ' b holds the 2*q0*q1 term of the surface; q0 = 1, q1 = 0 gives volume 0 and
                    ' surface 0 + pi/2 + pi/2 = pi.
                    b = 2 * q0 * q1
                    strsum2 = b + (pi / 2) * (q0 ^ 2) + (pi / 2) * (q0) * Math.Sqrt((q1 ^ 2) + (q0 ^ 2))
                Case 40
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (0.1179 * (q0 ^ 3))
                    strsum2 = (1.7321 * (q0 ^ 2))
                Case 41
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    ' q0 = 2 gives volume 8 and surface 24.
                    strsum1 = (1.0 * q0 ^ 3)
                    strsum2 = (6 * q0 ^ 2)
                Case 42
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (0.4714 * q0 ^ 3)
                    strsum2 = (3.4641 * q0 ^ 2)
                Case 43
                    strans1 = "Volume, m^3 ="
                    strans2 = "Surface Area, m^2 ="
                    strsum1 = (7.6631 * q0 ^ 3)
                    strsum2 = (20.6458 * q0 ^ 2)
            End Select


        End With

' Same fall-through handler; only case 0 can also leave a message in str_msg.
Err_SaveAs:

        If Err.Number > 0 Then
            Call error_pro(0)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Labels the boxes of triangle equation meq, leaf meq - 1 (maths_tri cases 0, 2 and 3). The two
    ''' areas have no unknown among their boxes: their one result shows under the caption in strans1.
    ''' </summary>
    Public Sub tri_eqs(ByVal meq As Integer)
        ' The drawing name and all three captions change even when meq matches none of the cases
        ' below, in which case the box labels stay as before.
        filename = "\mtriangle.wmf"
        strans1 = "Area ="
        strans2 = " "
        strans3 = " "
        With MainForm.DefInstance
            ' Only meq 1 to 3 are handled; case 1 shows all six boxes.
            Select Case meq
                Case 1
                    equations_text_true(6)
                    .Lab_equs1.Text = "A (angle A, radians) ="
                    .Lab_equs2.Text = "B (angle B, radians) ="
                    .Lab_equs3.Text = "C (angle C, radians) ="
                    .Lab_equs4.Text = "a (side a, facing angle A) ="
                    .Lab_equs5.Text = "b (side b, facing angle B) ="
                    .Lab_equs6.Text = "c (side c, facing angle C) ="
                Case 2
                    equations_text_true(2)
                    .Lab_equs1.Text = "b (side B, the base) ="
                    .Lab_equs2.Text = "H (height to side B) ="
                Case 3
                    equations_text_true(3)
                    .Lab_equs1.Text = "b (side B) ="
                    .Lab_equs2.Text = "c (side C) ="
                    .Lab_equs3.Text = "A (angle A between sides B and C, radians) ="
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Labels the boxes of statics leaf meq - 1 (maths_stat case meq - 1), all inputs, and puts the
    ''' captions of its results, sum1 and sum2, in strans1 and strans2 (a single space: no result).
    ''' </summary>
    Public Sub stat_eqs(ByVal meq As Integer)
        ' strans2 and strans3 are reset on every call, while strans1 keeps whatever an earlier
        ' call left there when meq matches no case.
        filename = "\mstatics.wmf"
        strans2 = " "
        strans3 = " "
        With MainForm.DefInstance
            Select Case meq
                Case 1, 4
                    equations_text_true(3)
                    .Lab_equs1.Text = "r (radius, m) ="
                    .Lab_equs2.Text = "c (chord length, m) ="
                    .Lab_equs3.Text = "s (arc length, m) ="
                    strans1 = "x (centre of gravity from the centre, m) ="
                Case 2, 3, 7, 9
                    equations_text_true(1)
                    ' VB's If(condition, a, b) returns a or b: meq = 9 picks the radius label
                    ' here, and the nested If below gives it the "x = y" caption.
                    .Lab_equs1.Text = If(meq = 2 Or meq = 7, "h (height, m) =", "r (radius, m) =")
                    strans1 = If(meq = 3, "y (centre of gravity from the diameter, m) =", If(meq = 9, "x = y (centre of gravity from each straight edge, m) =",
                        "y (centre of gravity from the base, m) ="))
                Case 5
                    equations_text_true(2)
                    .Lab_equs1.Text = "c (chord length, m) ="
                    .Lab_equs2.Text = "A (area of the segment, m^2) ="
                    strans1 = "x (centre of gravity from the centre, m) ="
                Case 6
                    equations_text_true(4)
                    .Lab_equs1.Text = "c (chord length, at a radius) ="
                    .Lab_equs2.Text = "s (arc length, at the same radius) ="
                    .Lab_equs3.Text = "R (outer radius, m) ="
                    .Lab_equs4.Text = "r (inner radius, m) ="
                    strans1 = "x (centre of gravity from the centre, m) ="
                Case 8
                    equations_text_true(3)
                    .Lab_equs1.Text = "h (height, m) ="
                    .Lab_equs2.Text = "a (parallel side a, m) ="
                    .Lab_equs3.Text = "b (parallel side b, m) ="
                    strans1 = "y (centre of gravity from side a, m) ="
                Case 10, 11, 13, 14
                    ' The box count comes from the same If: meq 11 or 14 shows two boxes and 10 or
                    ' 13 three, yet all three captions are written.
                    equations_text_true(If(meq = 11 Or meq = 14, 2, 3))
                    .Lab_equs1.Text = "m (mass, kg) ="
                    .Lab_equs2.Text = If(meq = 13, "r (base radius, m) =", "r (radius, m) =")
                    .Lab_equs3.Text = "h (height, m) ="
                    strans1 = If(meq = 14, "I (about a diameter, kg m^2) =", "Iz (about the axis, kg m^2) =")
                    ' Only meq 14 of this group has a single result; the other three get a second
                    ' caption.
                    If meq <> 14 Then strans2 = "Ix (about a diameter through the centre of gravity, kg m^2) ="
                Case 12, 15
                    equations_text_true(If(meq = 12, 4, 3))
                    .Lab_equs1.Text = "m (mass, kg) ="
                    .Lab_equs2.Text = If(meq = 12, "r1 (outer radius, m) =", "R (radius of the centre line, m) =")
                    .Lab_equs3.Text = If(meq = 12, "r2 (inner radius, m) =", "a (radius of the section, m) =")
                    .Lab_equs4.Text = "h (height, m) ="
                    strans1 = "Iz (about the axis, kg m^2) ="
                    strans2 = "Ix (about a diameter through the centre of gravity, kg m^2) ="
                Case 16, 19, 21
                    equations_text_true(2)
                    ' The nested If picks the first label by meq: 19 gives the semi-axis, 21 the
                    ' base and 16 the breadth.
                    .Lab_equs1.Text = If(meq = 19, "a (semi-axis along x, m) =", If(meq = 21, "b (base, m) =", "b (breadth, m) ="))
                    .Lab_equs2.Text = If(meq = 19, "b (semi-axis along y, m) =", "h (height, m) =")
                    strans1 = "Ixx (about the centroid axis along x, m^4) ="
                    strans2 = "Iyy (about the centroid axis along y, m^4) ="
                Case 17, 18, 20
                    ' meq 18 shows two boxes and 17 and 20 one, though the second label is written
                    ' for all three.
                    equations_text_true(If(meq = 18, 2, 1))
                    .Lab_equs1.Text = If(meq = 20, "a (side, m) =", If(meq = 18, "D (outer diameter, m) =", "d (diameter, m) ="))
                    .Lab_equs2.Text = "d (inner diameter, m) ="
                    strans1 = If(meq = 20, "I (about a centroid axis, m^4) =", "I (about a diameter, m^4) =")
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Labels the boxes of area or volume leaf meq - 1 (maths_areavol case meq - 1), all inputs;
    ''' maths_areavol gives its results their captions.
    ''' </summary>
    Public Sub areavol_eqs(ByVal meq As Integer)
        ' Unlike the other two label routines this one leaves strans1 to strans3 alone;
        ' maths_areavol fills them when it runs.
        filename = "\mareavol.wmf"
        With MainForm.DefInstance
            Select Case meq
                ' Several meq values share one label set; a value not listed anywhere changes only
                ' filename.
                Case 10, 12, 14, 19, 22, 26, 31
                    equations_text_true(1)
                    .Lab_equs1.Text = "a (side, m) ="
                Case 13, 16, 20, 21, 39
                    equations_text_true(1)
                    .Lab_equs1.Text = "a (edge, m) ="
                Case 3, 32
                    equations_text_true(1)
                    .Lab_equs1.Text = "r (radius, m) ="
                Case 1
                    equations_text_true(2)
                    .Lab_equs1.Text = "r1 (outer radius, m) ="
                    .Lab_equs2.Text = "r (inner radius, m) ="
                Case 2, 6
                    equations_text_true(3)
                    .Lab_equs1.Text = If(meq = 2, "d (diameter at the ends, m) =", "d (top diameter, m) =")
                    .Lab_equs2.Text = If(meq = 2, "D (diameter at the middle, m) =", "D (base diameter, m) =")
                    .Lab_equs3.Text = "h (height, m) ="
                Case 4
                    equations_text_true(2)
                    .Lab_equs1.Text = "@ (angle, radians) ="
                    .Lab_equs2.Text = "r (radius, m) ="
                Case 5, 8, 40
                    equations_text_true(2)
                    .Lab_equs1.Text = If(meq = 5, "r (base radius, m) =", "r (radius, m) =")
                    .Lab_equs2.Text = "h (height, m) ="
                Case 7, 23, 27
                    equations_text_true(3)
                    .Lab_equs1.Text = "a (length, m) ="
                    .Lab_equs2.Text = "b (breadth, m) ="
                    .Lab_equs3.Text = "h (height, m) ="
                Case 9
                    equations_text_true(3)
                    .Lab_equs1.Text = "r (radius, m) ="
                    .Lab_equs2.Text = "h1 (shortest height, m) ="
                    .Lab_equs3.Text = "h2 (longest height, m) ="
                Case 11
                    equations_text_true(3)
                    .Lab_equs1.Text = "D (outer diameter, m) ="
                    .Lab_equs2.Text = "d (inner diameter, m) ="
                    .Lab_equs3.Text = "h (height, m) ="
                Case 15, 17, 18
                    ' meq 18 shows three boxes and 15 and 17 two, but the eccentricity label for
                    ' the third box is written for all three.
                    equations_text_true(If(meq = 18, 3, 2))
                    .Lab_equs1.Text = If(meq = 15, "a (semi-major axis, m) =", If(meq = 17, "a (polar semi-axis, m) =", "a (equatorial semi-axis, m) ="))
                    .Lab_equs2.Text = If(meq = 15, "b (semi-minor axis, m) =", If(meq = 17, "b (equatorial semi-axis, m) =", "b (polar semi-axis, m) ="))
                    .Lab_equs3.Text = "e (eccentricity, 0 to 1) ="
                Case 24, 25
                    equations_text_true(2)
                    .Lab_equs1.Text = "b (base, m) ="
                    .Lab_equs2.Text = If(meq = 24, "h (perpendicular height, m) =", "h (height, m) =")
                Case 29, 30
                    equations_text_true(2)
                    .Lab_equs1.Text = If(meq = 29, "a (length, m) =", "d1 (first diagonal, m) =")
                    .Lab_equs2.Text = If(meq = 29, "b (breadth, m) =", "d2 (second diagonal, m) =")
                Case 28
                    ' Five boxes, the largest count this routine shows.
                    equations_text_true(5)
                    .Lab_equs1.Text = "a1 (base length, m) ="
                    .Lab_equs2.Text = "b1 (base breadth, m) ="
                    .Lab_equs3.Text = "h (height, m) ="
                    .Lab_equs4.Text = "a2 (top length, m) ="
                    .Lab_equs5.Text = "b2 (top breadth, m) ="
                Case 33
                    equations_text_true(4)
                    .Lab_equs1.Text = "a (radius of the top circle, m) ="
                    .Lab_equs2.Text = "b (radius of the base circle, m) ="
                    .Lab_equs3.Text = "h (height, m) ="
                    .Lab_equs4.Text = "r (radius of the sphere, m) ="
                Case 34
                    equations_text_true(3)
                    .Lab_equs1.Text = "d (diameter of the bore, m) ="
                    .Lab_equs2.Text = "D (diameter of the sphere, m) ="
                    .Lab_equs3.Text = "h (height of the bore, m) ="
                Case 35
                    equations_text_true(2)
                    .Lab_equs1.Text = "r (radius of the sphere, m) ="
                    .Lab_equs2.Text = "h (height of the cone bore, m) ="
                Case 36
                    equations_text_true(2)
                    .Lab_equs1.Text = "d (diameter of the section, m) ="
                    .Lab_equs2.Text = "D (mean diameter of the ring, m) ="
                Case 37, 38
                    equations_text_true(3)
                    .Lab_equs1.Text = If(meq = 37, "a (parallel side a, m) =", "b (base of the triangle, m) =")
                    .Lab_equs2.Text = If(meq = 37, "b (parallel side b, m) =", "h (height of the triangle, m) =")
                    .Lab_equs3.Text = If(meq = 37, "h (height, m) =", "l (length of the prism, m) =")
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sizes the heat grid from the feed and product counts, writes the column headers once, then
    ''' records one feed stream's heat in row ghcols - 1 and adds it to the feed running total.
    ''' There is no On Error here, so non-numeric box text raises to the caller.
    ''' </summary>
    Public Sub grid_display()


        Dim column As Integer
        Dim linez As Integer
        Dim streamnum As Integer


        With MainForm.DefInstance

            ' Column 0 holds names, feeds take columns 1 to fstreams and products the next
            ' pstreams columns: 2 feeds and 3 products give 6 columns, with product stream 1 in
            ' column 3.
            column = CInt(.fstreams.Text) + CInt(.pstreams.Text) + 1
            .DataGridHeat.ColumnCount = column
            ' Row 0 takes the headers; the row count is recomputed on every call as ghcols plus
            ' 1000.
            .DataGridHeat.RowCount = 1000 + ghcols
            heat_total_columns = CShort(CInt(.fstreams.Text) + CInt(.pstreams.Text) + 1)
            ' wid_col works as a once-only flag: headers are written and each stream column
            ' widened by 50 only while it is 0, and setting it to 1 stops later calls from
            ' widening the columns again.
            If (wid_col = 0) Then
                For k = 1 To CInt(.fstreams.Text)

                    .DataGridHeat.Item(k, 0).Value = "Feed stream " & CInt(k)
                    .DataGridHeat.Columns(k).Width = .DataGridHeat.Columns(k).Width + 50
                Next

                For streamnum = 1 To CInt(.pstreams.Text)
                    column = CInt(.fstreams.Text) + streamnum
                    .DataGridHeat.Item(column, 0).Value = "Product stream " & streamnum
                    .DataGridHeat.Columns(column).Width = .DataGridHeat.Columns(column).Width + 50
                Next

                wid_col = 1
            End If
            linez = ghcols - 1
            ' The component name goes into column 0 of the current row; the heat goes into the
            ' column numbered by nstream, which is a feed column here.
            .DataGridHeat.Item(0, linez).Value = .com_name.Text 'heads above 2nd contious rows for components
            fz = ghcols - 1
            column = CInt(.nstream.Text)

            ' Heat is the product of _Text5_1, _Text5_2 and Temp_change: 2, 3 and 10 give 60.
            .DataGridHeat.Item(column, linez).Value = CDbl(._Text5_1.Text) * CDbl(._Text5_2.Text) * CDbl(.Temp_change.Text)

            ' Subtracting the negated cell value adds it, so a running total of 100 becomes 160.
            ._Text5_5.Text = CDbl(._Text5_5.Text) - CDbl(-.DataGridHeat.Item(column, linez).Value)

            ' feed(1, stream) receives the running total as it stands after this addition;
            ' hsolution later sums these entries.
            feed(1, CInt(CDbl(.nstream.Text))) = CDbl(._Text5_5.Text)
        End With

    End Sub

    Public Sub gridprod()

        Dim column As Integer


        With MainForm.DefInstance

            ' Product columns follow the feed columns, so nstream 2 with 2 feed streams writes to
            ' column 4, in row prow.
            .DataGridHeat.Item(0, prow).Value = .com_name.Text 'heads above 2nd contious rows for components
            column = CInt(.fstreams.Text) + CInt(.nstream.Text)

            .DataGridHeat.Item(column, prow).Value = CDbl(._Text5_1.Text) * CDbl(._Text5_2.Text) * CDbl(.Temp_change.Text)

            ' Same negate-and-subtract addition as for feeds, on the product running total in
            ' _Text5_6.
            ._Text5_6.Text = CDbl(._Text5_6.Text) - CDbl(-.DataGridHeat.Item(column, prow).Value)

            prod(1, CInt(CDbl(.nstream.Text))) = CDbl(._Text5_6.Text)
            ' procount counts recorded product entries; CShort keeps it in the Short range and
            ' throws past it.
            procount = CShort(procount + 1)

        End With

    End Sub
    ''' <summary>
    ''' Writes six summary rows from t_rows + 3 to t_rows + 8: per-stream feeds, their total,
    ''' per-stream products, their total, the phase-change box and the net heat, all formatted with
    ''' strunit_set, then calls error_pro(99).
    ''' </summary>
    Public Sub hsolution()


        Dim b_teststatus As Boolean
        Dim feedt As Double
        Dim prodt As Double
        Dim column As Integer
        Dim linez As Integer
        Dim streamnum As Integer


        With MainForm.DefInstance
            linez = t_rows + 3
            .DataGridHeat.Item(0, linez).Value = "Feed Totals"
            ' feedt starts at 0 as a new local and adds feed(1, s) for each feed stream while
            ' writing each value under its stream column.
            For streamnum = 1 To CInt(CDbl(.fstreams.Text))
                feedt = feed(1, streamnum) + feedt
                .DataGridHeat.Item(streamnum, linez).Value = Format(feed(1, streamnum), strunit_set)

            Next
            linez = t_rows + 4
            .DataGridHeat.Item(0, linez).Value = "Total Feed"
            .DataGridHeat.Item(1, linez).Value = Format(feedt, strunit_set)
            linez = t_rows + 5
            .DataGridHeat.Item(0, linez).Value = "Prod. Totals"
            ' Product values go under the product columns, offset by the feed count as in
            ' grid_display.
            For streamnum = 1 To CInt(.pstreams.Text)
                prodt = prod(1, streamnum) + prodt
                column = CInt(.fstreams.Text) + streamnum
                .DataGridHeat.Item(column, linez).Value = Format(prod(1, streamnum), strunit_set)
            Next

            linez = t_rows + 6
            .DataGridHeat.Item(0, linez).Value = "TotalProd."
            .DataGridHeat.Item(1, linez).Value = Format(prodt, strunit_set)
            linez = t_rows + 7
            .DataGridHeat.Item(0, linez).Value = "Phase Change"
            .DataGridHeat.Item(1, linez).Value = Format(CDbl(._Text5_7.Text), strunit_set)

            linez = t_rows + 8
            .DataGridHeat.Item(0, linez).Value = "Total Heat"
            ' Net heat is products minus feeds minus phase change: prodt 250, feedt 100 and a
            ' phase change of 30 give 120.
            .DataGridHeat.Item(1, linez).Value = Format(prodt - feedt - CDbl(._Text5_7.Text), strunit_set)

            b_teststatus = True
        End With

        Call error_pro(99)
    End Sub

End Module
