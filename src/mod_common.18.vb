Option Strict Off
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic
Partial Module mod_common

    ''' <summary>
    ''' This must hide the same controls that chemical_group_box3_visible shows. Controls not listed
    ''' here, such as Lab_9 or Lab_12, keep their current visibility.
    ''' </summary>
    Private Sub chemical_group_box3_invisible()
        With MainForm.DefInstance
            .tbox_1.Visible = False
            .tbox_2.Visible = False
            .tbox_3.Visible = False
            .TBox_4.Visible = False
            .Tbox_5.Visible = False
            .tbox_6.Visible = False
            .tbox_7.Visible = False
            .tbox_8.Visible = False
            .tbox_9.Visible = False
            .tbox_10.Visible = False
            .tbox_11.Visible = False
            .tbox_12.Visible = False
            .tbox_13.Visible = False
            .tbox_14.Visible = False
            .tbox_15.Visible = False
            .tbox_16.Visible = False
            .tbox_17.Visible = False
            .tbox_18.Visible = False
            .tbox_19.Visible = False
            .tbox_20.Visible = False
            .tbox_21.Visible = False
            .tbox_22.Visible = False
            .tbox_23.Visible = False
            .tbox_24.Visible = False

            .Lab_1.Visible = False
            .Lab_2.Visible = False
            .Lab_3.Visible = False
            .Lab_4.Visible = False
            .Lab_5.Visible = False
            .Lab_6.Visible = False
            .Lab_7.Visible = False
            .Lab_8.Visible = False
            .Lab_10.Visible = False
            .Lab_11.Visible = False

            .Lab_13.Visible = False
            .Lab_14.Visible = False
            .Lab_15.Visible = False
            .Lab_16.Visible = False
            .Lab_17.Visible = False
            .Lab_18.Visible = False
            .Lab_19.Visible = False
            .Lab_20.Visible = False

            .Lab_13.Visible = False
            .Lab_14.Visible = False
            .Lab_15.Visible = False
            .Lab_16.Visible = False
            .Lab_17.Visible = False
            .Lab_18.Visible = False
            .Lab_19.Visible = False
            .Lab_20.Visible = False
            .Lab_21.Visible = False
            .Lab_22.Visible = False
            .Lab_23.Visible = False
            .Lab_24.Visible = False
            .Lab_25.Visible = False
            .Lab_26.Visible = False

            .lab_27.Visible = False
            .lab_28.Visible = False
            .lab_29.Visible = False
            .lab_30.Visible = False
            .lab_31.Visible = False
            .lab_32.Visible = False

            .tbox_id.Visible = False
            .tbox_sd.Visible = False
            .tbox_molw.Visible = False
        End With
    End Sub
    ''' <summary>
    ''' This also retitles GroupBox3 each time it is called.
    ''' </summary>
    Private Sub chemical_group_box3_visible()
        With MainForm.DefInstance
            .GroupBox3.Text = "Surface Tension Calculations"
            .tbox_1.Visible = True
            .tbox_2.Visible = True
            .tbox_3.Visible = True
            .TBox_4.Visible = True
            .Tbox_5.Visible = True
            .tbox_6.Visible = True
            .tbox_7.Visible = True
            .tbox_8.Visible = True
            .tbox_9.Visible = True
            .tbox_10.Visible = True
            .tbox_11.Visible = True
            .tbox_12.Visible = True
            .tbox_13.Visible = True
            .tbox_14.Visible = True
            .tbox_15.Visible = True
            .tbox_16.Visible = True
            .tbox_17.Visible = True
            .tbox_18.Visible = True
            .tbox_19.Visible = True
            .tbox_20.Visible = True
            .tbox_21.Visible = True
            .tbox_22.Visible = True
            .tbox_23.Visible = True
            .tbox_24.Visible = True

            .Lab_1.Visible = True
            .Lab_2.Visible = True
            .Lab_3.Visible = True
            .Lab_4.Visible = True
            .Lab_5.Visible = True
            .Lab_6.Visible = True
            .Lab_7.Visible = True
            .Lab_8.Visible = True
            .Lab_10.Visible = True
            .Lab_11.Visible = True

            .Lab_13.Visible = True
            .Lab_14.Visible = True
            .Lab_15.Visible = True
            .Lab_16.Visible = True
            .Lab_17.Visible = True
            .Lab_18.Visible = True
            .Lab_19.Visible = True
            .Lab_20.Visible = True

            .Lab_13.Visible = True
            .Lab_14.Visible = True
            .Lab_15.Visible = True
            .Lab_16.Visible = True
            .Lab_17.Visible = True
            .Lab_18.Visible = True
            .Lab_19.Visible = True
            .Lab_20.Visible = True
            .Lab_21.Visible = True
            .Lab_22.Visible = True
            .Lab_23.Visible = True
            .Lab_24.Visible = True
            .Lab_25.Visible = True
            .Lab_26.Visible = True

            .lab_27.Visible = True
            .lab_28.Visible = True
            .lab_29.Visible = True
            .lab_30.Visible = True
            .lab_31.Visible = True
            .lab_32.Visible = True

            .tbox_id.Visible = True
            .tbox_sd.Visible = True
            .tbox_molw.Visible = True

            ' Every call overwrites whatever the user typed in these three fields.
            .tbox_id.Text = "1"
            .tbox_sd.Text = "2"
            .tbox_molw.Text = "3"
        End With

    End Sub

    ''' <summary>
    ''' This runs synchronously. The loop never waits for timer ticks and only adds Timer1.Interval
    ''' to a counter on each step. With an Interval of 100 this makes 6000 steps. A Timer's Interval
    ''' is always above zero, so the loop ends.
    ''' </summary>
    Public Sub progress1()
        Dim st_progress As Integer
        With frmsplash.DefInstance
            .Timer1.Enabled = True
            st_progress = 0
            .Timer1.Start()
            ' This throws if 1 lies outside ProgressBar1's Minimum to Maximum range.
            .ProgressBar1.Value = 1
            .ProgressBar1.Step = 1
            Do While st_progress < 600000
                ' PerformStep stops at Maximum, so any steps past the end leave the bar full.
                .ProgressBar1.PerformStep()
                st_progress = st_progress + .Timer1.Interval
            Loop
            .Timer1.Stop()
            .Timer1.Enabled = False

            .Close()
        End With
    End Sub

    ''' <summary>
    ''' In each case b_ans_5 combines the fractions q0/q1 and q2/q3 into one value. The other flags
    ''' return a missing term from the rest, with q4 as the result.
    ''' </summary>
    Public Sub maths_fractions(ByVal intmathfrac As Integer)
        ' A successful run falls through into L0 with Err.Number at 0, so error_pro runs only
        ' after a runtime error.
        On Error GoTo L0
        With MainForm.DefInstance
            Select Case intmathfrac
                Case 0
                    'simplify rational algebraic equation
                    If b_ans_1 = True Then
                        sum1 = ((q4 * q3 * q1) - (q1 * q2)) / q3
                    ElseIf b_ans_2 = True Then
                        sum1 = (q0 * q3) / ((q4 * q3) - q2)
                    ElseIf b_ans_3 = True Then
                        sum1 = ((q4 * q3 * q1) - (q0 * q3)) / q1
                    ElseIf b_ans_4 = True Then
                        sum1 = (q2 * q1) / ((q4 * q1) - q0)
                    ElseIf b_ans_5 = True Then
                        sum1 = (q0 / q1) + (q2 / q3)
                    End If
                ' Example: 1/2 × 3/4 gives 3/8 = 0.375 through b_ans_5. With q4 = 0.375, q1 = 2,
                ' q2 = 3 and q3 = 4, b_ans_1 returns q0 = 1.
                Case 1 'multiplication of fractions:
                    'simplify rational algebraic equation
                    If b_ans_1 = True Then
                        sum1 = (q4 * q3 * q1) / q2
                    ElseIf b_ans_2 = True Then
                        sum1 = (q0 * q2) / (q3 * q4)
                    ElseIf b_ans_3 = True Then
                        sum1 = (q4 * q3 * q1) / q0
                    ElseIf b_ans_4 = True Then
                        sum1 = (q0 * q2) / (q1 * q4)
                    ElseIf b_ans_5 = True Then
                        sum1 = (q0 * q2) / (q3 * q1)
                    End If
                Case 2 'addition of fractions:
                    'simplify rational algebraic equation
                    If b_ans_1 = True Then
                        sum1 = ((q4 * q3 * q1) + (q1 * q2)) / q3
                    ElseIf b_ans_2 = True Then
                        sum1 = (q0 * q3) / ((q4 * q3) + q2)
                    ElseIf b_ans_3 = True Then
                        sum1 = ((q0 * q3) - (q4 * q3 * q1)) / q1
                    ElseIf b_ans_4 = True Then
                        sum1 = (q2 * q1) / (q0 - (q4 * q1))
                    ElseIf b_ans_5 = True Then
                        sum1 = (q0 / q1) - (q2 / q3)
                    End If
                ' With b_ans_5, 1/2 ÷ 3/4 gives 1 × 4 / (2 × 3) ≈ 0.667.
                Case 3 'division of fractions:
                    'simplify rational algebraic equation
                    If b_ans_1 = True Then
                        sum1 = (q4 * q1 * q2) / q3
                    ElseIf b_ans_2 = True Then
                        sum1 = (q0 * q3) / (q2 * q4)
                    ElseIf b_ans_3 = True Then
                        sum1 = (q3 * q0) / (q1 * q4)
                    ElseIf b_ans_4 = True Then
                        sum1 = (q4 * q1 * q2) / q0
                    ElseIf b_ans_5 = True Then
                        sum1 = (q0 * q3) / (q2 * q1)
                    End If
            End Select
        End With
L0:
        ' Dividing Doubles by zero gives Infinity or NaN rather than a runtime error, so zero
        ' inputs reach sum1 without calling error_pro.
        If Err.Number > 0 Then
            error_pro(0)
        End If
    End Sub

    ''' <summary>
    ''' Setup half of the Maths Derivatives leaves: the leaf's inputs are labelled from box 2 on.
    ''' Row 1 gives dy/dx at x and has no box of its own; calc_values works these leaves once, with
    ''' the flag of row 1 set here.
    ''' </summary>
    Public Sub derivative_eqs(ByVal intmathder As Integer)
        Const dydx As String = "dy/dx (derivative at x) ="
        Select Case intmathder
            Case 1
                equations_labels(dydx, "a =")
            Case 2, 19
                equations_labels(dydx, "a =", "b =", "x =")
            Case 3
                equations_labels(dydx, "b =", "x =")
            Case 4, 7, 16, 22 To 25
                equations_labels(dydx, "k =", "x =")
            Case 5, 6
                equations_labels(dydx, "a =", "k =", "x =")
            Case 8, 10 To 15, 20, 21, 34 To 37
                equations_labels(dydx, "a =", "x =")
            Case 9
                equations_labels(dydx, "a =", "b =", "k =", "x =")
            Case Else
                equations_labels(dydx, "x =")
        End Select
        MainForm.DefInstance.TextBox_equ1.Visible = False
        b_ans_1 = True
    End Sub

    ''' <summary>
    ''' The derivative of leaf intmathder (1 to 39, in tree order) at x, into sum1, from the inputs
    ''' in the order derivative_eqs labels them (q1 on). Angles are in radians.
    ''' </summary>
    Public Sub maths_derivatives(ByVal intmathder As Integer)
        Select Case intmathder
            Case 1 'a
                sum1 = 0
            Case 2 'ax^b
                sum1 = q1 * q2 * q3 ^ (q2 - 1)
            Case 3 'loge(x)^b
                sum1 = q1 * Log(q2) ^ (q1 - 1) / q2
            Case 4 'e^(kx)
                sum1 = q1 * Exp(q1 * q2)
            Case 5 'a.sin(kx)
                sum1 = q1 * q2 * Cos(q2 * q3)
            Case 6 'a.cos(kx)
                sum1 = -q1 * q2 * Sin(q2 * q3)
            Case 7 'tan(kx)
                sum1 = q1 / Cos(q1 * q2) ^ 2
            Case 8 '1/(a^2 + x^2)^0.5
                sum1 = -q2 / (q1 ^ 2 + q2 ^ 2) ^ 1.5
            Case 9 '(ax + b)^k
                sum1 = q1 * q3 * (q1 * q4 + q2) ^ (q3 - 1)
            Case 10 'Sin^-1(x/a)
                sum1 = 1 / (q1 ^ 2 - q2 ^ 2) ^ 0.5
            Case 11 'Cos^-1(x/a)
                sum1 = -1 / (q1 ^ 2 - q2 ^ 2) ^ 0.5
            Case 12 'Tan^-1(x/a)
                sum1 = q1 / (q1 ^ 2 + q2 ^ 2)
            Case 13 '1/(a^2 - x^2)^2
                sum1 = 4 * q2 / (q1 ^ 2 - q2 ^ 2) ^ 3
            Case 14 '1/(a^2 - x^2)
                sum1 = 2 * q2 / (q1 ^ 2 - q2 ^ 2) ^ 2
            Case 15 '1/(a^2 + x^2)
                sum1 = -2 * q2 / (q1 ^ 2 + q2 ^ 2) ^ 2
            Case 16 'Sec^2(kx)
                sum1 = 2 * q1 * Tan(q1 * q2) / Cos(q1 * q2) ^ 2
            Case 17 'x.e^x
                sum1 = (1 + q1) * Exp(q1)
            Case 18 '(e^x)^0.5
                sum1 = 0.5 * Exp(q1 / 2)
            Case 19 'a^bx
                sum1 = q2 * Log(q1) * q1 ^ (q2 * q3)
            Case 20 'a^x^2
                sum1 = 2 * q2 * Log(q1) * q1 ^ (q2 ^ 2)
            Case 21 'loga(x)
                sum1 = 1 / (q2 * Log(q1))
            Case 22 'sinh(kx)
                sum1 = q1 * Cosh(q1 * q2)
            Case 23 'cosh(kx)
                sum1 = q1 * Sinh(q1 * q2)
            Case 24 'tanh(kx)
                sum1 = q1 / Cosh(q1 * q2) ^ 2
            Case 25 'coth(kx)
                sum1 = -q1 / Sinh(q1 * q2) ^ 2
            Case 26 'arcsin(x)
                sum1 = 1 / (1 - q1 ^ 2) ^ 0.5
            Case 27 'arccos(x)
                sum1 = -1 / (1 - q1 ^ 2) ^ 0.5
            Case 28 'arctan(x)
                sum1 = 1 / (1 + q1 ^ 2)
            Case 29 'arccot(x)
                sum1 = -1 / (1 + q1 ^ 2)
            Case 30 'arsinh(x)
                sum1 = 1 / (q1 ^ 2 + 1) ^ 0.5
            Case 31 'arcosh(x)
                sum1 = 1 / (q1 ^ 2 - 1) ^ 0.5
            Case 32, 33 'artanh(x), arcoth(x)
                sum1 = 1 / (1 - q1 ^ 2)
            Case 34 'sin^a(x)
                sum1 = q1 * Sin(q2) ^ (q1 - 1) * Cos(q2)
            Case 35 'cos^a(x)
                sum1 = -q1 * Cos(q2) ^ (q1 - 1) * Sin(q2)
            Case 36 'tan^a(x)
                sum1 = q1 * Tan(q2) ^ (q1 - 1) / Cos(q2) ^ 2
            Case 37 'cot^a(x)
                sum1 = -q1 * (1 / Tan(q2)) ^ (q1 - 1) / Sin(q2) ^ 2
            Case 38 '1/sin(x)
                sum1 = -Cos(q1) / Sin(q1) ^ 2
            Case 39 '1/cos(x)
                sum1 = Sin(q1) / Cos(q1) ^ 2
        End Select
    End Sub

    Public Sub maths_ratios(ByVal intmathder As Integer)
        On Error GoTo L0
        With MainForm.DefInstance
            Select Case intmathder
                ' This solves q0:q1 = q2:q3 for the missing term. For ?:3 = 4:6, b_ans_1 gives 3 ×
                ' 4 / 6 = 2.
                Case 0 'ratio
                    'find the missing value for the ratio
                    If b_ans_1 = True Then
                        sum1 = (q1 * q2) / q3
                    ElseIf b_ans_2 = True Then
                        sum1 = (q3 * q0) / q2
                    ElseIf b_ans_3 = True Then
                        sum1 = (q3 * q0) / q1
                    ElseIf b_ans_4 = True Then
                        sum1 = (q1 * q2) / q0
                    End If
                ' This is the mean proportional, q0:q1 = q1:q2. For 4, ?, 9, b_ans_2 gives √36 =
                ' 6.
                Case 1 'proportion
                    If b_ans_1 = True Then
                        sum1 = (q1 ^ 2) / q2
                    ElseIf b_ans_2 = True Then
                        sum1 = Math.Sqrt(q2 * q0)
                    ElseIf b_ans_3 = True Then
                        sum1 = (q1 ^ 2) / q0
                    End If

                ' This keeps q0 × q1 = q2². For q0 = 2 and q1 = 8, b_ans_3 gives q2 = 4.
                Case 2 'variation
                    If b_ans_1 = True Then
                        sum1 = (q2 ^ 2) / q1
                    ElseIf b_ans_2 = True Then
                        sum1 = (q2 ^ 2) / q0
                    ElseIf b_ans_3 = True Then
                        sum1 = Math.Sqrt(q0 * q1)
                    End If

                    'begin of  trigonometry
                Case 3 'pythagoras theorem
                    'a pythagoras theorem instruction
                    If b_ans_1 = True Then
                        ' q0 and q1 are the legs and q2 is the hypotenuse. 3 and 4 give 5, and 5
                        ' with 4 gives 3. Math.Sqrt of a negative returns NaN, so a leg longer
                        ' than q2 yields NaN without raising an error.
                        sum1 = Math.Sqrt((q2 ^ 2) - (q1 ^ 2))
                    ElseIf b_ans_2 = True Then
                        sum1 = Math.Sqrt((q2 ^ 2) - (q0 ^ 2))
                    ElseIf b_ans_3 = True Then
                        sum1 = Math.Sqrt((q0 ^ 2) + (q1 ^ 2))
                    End If
                ' The two flags are inverses. b_ans_2 turns q0 = 10 into 10 × √3 / 2 ≈ 8.660, and
                ' b_ans_1 turns q1 = 8.660 back into 10.
                Case 4 '3'0'4'5 rule
                    'all special right angle triangles
                    If b_ans_1 = True Then
                        sum1 = q1 * 2 / Math.Sqrt(3)
                    ElseIf b_ans_2 = True Then
                        sum1 = (q0 * Math.Sqrt(3)) / 2
                    Else
                        'clear
                    End If
                ' This uses the same cross-multiplication as the ratio case, q0/q1 = q2/q3, so ?:3
                ' = 4:6 again gives 2.
                Case 5 'Sine ( Sine = Opposite side/Hypotenuse) a special right angle triangle
                    'This is due to S'O'H'C'A'H'T .
                    'Note: The opposite and the hypotenuse are the sides used here.
                    'Opposite(Side a)/Hypotenuse(Side c).
                    'When finding the length of the hypotenuse you divide the length of the opposite by the sin of angle a,
                    'and when finding the length of the opposite you multiply the length of the hypotenuse by the sin of angle a.
                    'When finding the angle of the sine of angle a you divide length of the opposite by length of the hypotenuse.

                    If b_ans_1 = True Then
                        sum1 = (q2 * q1) / q3
                    ElseIf b_ans_2 = True Then
                        sum1 = (q3 * q0) / q2
                    ElseIf b_ans_3 = True Then
                        sum1 = (q3 * q0) / q1
                    ElseIf b_ans_4 = True Then
                        sum1 = (q1 * q2) / q0
                    End If
                ' All four flags keep q2/q3 = q0/(q0 + q1). For q0 = 1, q1 = 3 and q3 = 8, b_ans_3
                ' gives q2 = 2. b_ans_1 with q2 = 2 gives back q0 = 1.
                Case 6 'Sin Rule A/B=CSin/SinD( Sin Rule = SinA/Side a=SinB/Side b)
                    'can work with all triangles.
                    'This is due to Sin Rule(A/B=CSin/SinD or Sin A/Side a=Sin B/Side b)
                    'The angle aside from the right angle in a right angle triangle has the same ratios
                    'as an angle in all triangles.
                    'When finding the length of the side of angle you divide
                    'the known length of the side of a known angle by the known angle you wanna find by the
                    'finding angle's sin. When finding the the degree of a angle you divide the known length side of the
                    'angle you wanna find by the known length of the known angle once the sin is divided by the angle's known length.
                    If b_ans_1 = True Then
                        ' When q2 equals q3 the divisor is zero and sum1 becomes Infinity or NaN.
                        sum1 = (-q2 * q1) / (q2 - q3)
                    ElseIf b_ans_2 = True Then
                        sum1 = (q0 * q3 - q2 * q0) / (q2)
                    ElseIf b_ans_3 = True Then
                        sum1 = (q3 * q0) / (q0 + q1)
                    ElseIf b_ans_4 = True Then
                        sum1 = (q2 * (q0 + q1)) / (q0)
                    End If
            End Select
        End With

L0:
        If Err.Number > 0 Then
            error_pro(0)
        Else
            'clear no error to show
        End If

    End Sub

    ''' <summary>
    ''' Labels the five boxes of the fraction equations (meq 1 to 4, maths_fractions cases 0 to 3):
    ''' the two fractions a/b and c/d, and X, the result.
    ''' </summary>
    Public Sub fraction_eqs(ByVal meq As Integer)
        filename = "\picclear.wmf"
        With MainForm.DefInstance
            Select Case meq
                Case 1 To 4
                    equations_text_true(5)
                    .Lab_equs1.Text = "a (numerator of the first fraction) ="
                    .Lab_equs2.Text = "b (denominator of the first fraction) ="
                    .Lab_equs3.Text = "c (numerator of the second fraction) ="
                    .Lab_equs4.Text = "d (denominator of the second fraction) ="
                    .Lab_equs5.Text = "X (result) ="
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Labels the boxes of proportional length meq (maths_ratios case meq - 1): box k is q(k-1).
    ''' </summary>
    Public Sub ratio_eqs(ByVal meq As Integer)
        filename = If(meq <= 3, "\mprop.wmf", "\mtriangle.wmf")
        With MainForm.DefInstance
            Select Case meq
                Case 1
                    equations_text_true(4)
                    .Lab_equs1.Text = "a (first length, a : b = c : d) ="
                    .Lab_equs2.Text = "b (second length) ="
                    .Lab_equs3.Text = "c (third length) ="
                    .Lab_equs4.Text = "d (fourth length) ="
                Case 2
                    equations_text_true(3)
                    .Lab_equs1.Text = "a (first length, a : b = b : c) ="
                    .Lab_equs2.Text = "b (second length) ="
                    .Lab_equs3.Text = "c (third length) ="
                Case 3
                    equations_text_true(3)
                    .Lab_equs1.Text = "a (first length) ="
                    .Lab_equs2.Text = "b (second length) ="
                    .Lab_equs3.Text = "m (mean proportional of a and b, m^2 = ab) ="
                Case 4
                    equations_text_true(3)
                    .Lab_equs1.Text = "a (side a) ="
                    .Lab_equs2.Text = "b (side b) ="
                    .Lab_equs3.Text = "c (hypotenuse) ="
                Case 5
                    equations_text_true(2)
                    .Lab_equs1.Text = "a (side of the equilateral triangle) ="
                    .Lab_equs2.Text = "h (height) ="
                Case 6
                    equations_text_true(4)
                    .Lab_equs1.Text = "a (side of triangle 1) ="
                    .Lab_equs2.Text = "a' (matching side of triangle 2) ="
                    .Lab_equs3.Text = "b (another side of triangle 1) ="
                    .Lab_equs4.Text = "b' (matching side of triangle 2) ="
                Case 7
                    equations_text_true(4)
                    .Lab_equs1.Text = "AD (side AB up to the parallel line) ="
                    .Lab_equs2.Text = "DB (rest of side AB) ="
                    .Lab_equs3.Text = "AE (side AC up to the parallel line) ="
                    .Lab_equs4.Text = "AC (whole side AC) ="
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Setup half of the Maths Laplace-Trans leaves: the leaf's inputs from box 2 on. Row 1 gives
    ''' f(t), the function of time whose transform the leaf shows, and has no box of its own;
    ''' calc_values works these leaves once, with the flag of row 1 set here.
    ''' </summary>
    Public Sub laplace_eqs(ByVal intmathder As Integer)
        Const ft As String = "f(t) (inverse transform at time t) ="
        Select Case intmathder
            Case 3
                equations_labels(ft, "n =", "t =")
            Case 4 To 6, 8 To 15, 23
                equations_labels(ft, "a =", "t =")
            Case 7
                equations_labels(ft, "T (time constant) =", "t =")
            Case 16, 17, 22
                equations_labels(ft, "a =", "b =", "t =")
            Case Else
                equations_labels(ft, "t =")
        End Select
        MainForm.DefInstance.TextBox_equ1.Visible = False
        b_ans_1 = True
    End Sub

    ''' <summary>
    ''' f(t) for the transform of leaf intmathder (1 to 23, in tree order) at time t, into sum1,
    ''' from the inputs in the order laplace_eqs labels them (q1 on).
    ''' </summary>
    Public Sub maths_laplace(ByVal intmathder As Integer)
        Select Case intmathder
            Case 1 '1/s
                sum1 = 1
            Case 2 '1/s^2
                sum1 = q1
            Case 3 '1/s^n: t^(n-1)/(n-1)!
                sum1 = q2 ^ (q1 - 1)
                For j As Integer = 2 To CInt(q1) - 1
                    sum1 = sum1 / j
                Next
            Case 4 '1/(s - a)
                sum1 = Exp(q1 * q2)
            Case 5 '1/(s - a)^2
                sum1 = q2 * Exp(q1 * q2)
            Case 6 'a/s(s - a)
                sum1 = Exp(q1 * q2) - 1
            Case 7 '1/(1 + T.s)
                sum1 = Exp(-q2 / q1) / q1
            Case 8 'a/(s^2 - a^2)
                sum1 = Sinh(q1 * q2)
            Case 9 's/(s^2 - a^2)
                sum1 = Cosh(q1 * q2)
            Case 10 'a/(s^2 + a^2)
                sum1 = Sin(q1 * q2)
            Case 11 's/(s^2 + a^2)
                sum1 = Cos(q1 * q2)
            Case 12 '1/(s^2 + a^2)^2
                sum1 = (Sin(q1 * q2) - q1 * q2 * Cos(q1 * q2)) / (2 * q1 ^ 3)
            Case 13 's/(s^2 + a^2)^2
                sum1 = q2 * Sin(q1 * q2) / (2 * q1)
            Case 14 's^2/(s^2 + a^2)^2
                sum1 = (Sin(q1 * q2) + q1 * q2 * Cos(q1 * q2)) / (2 * q1)
            Case 15 's^3/(s^2 + a^2)^2
                sum1 = Cos(q1 * q2) - q1 * q2 * Sin(q1 * q2) / 2
            Case 16 '1/((s - a)(s - b))
                sum1 = (Exp(q1 * q3) - Exp(q2 * q3)) / (q1 - q2)
            Case 17 '1/((s + a)^2 + b^2)
                sum1 = Exp(-q1 * q3) * Sin(q2 * q3) / q2
            Case 18 '1/s^0.5
                sum1 = 1 / (Math.PI * q1) ^ 0.5
            Case 19 '1/s.s^0.5
                sum1 = 2 * (q1 / Math.PI) ^ 0.5
            Case 20 's^0.5
                sum1 = -1 / (2 * Math.PI ^ 0.5 * q1 ^ 1.5)
            Case 21 's.(s)^0.5
                sum1 = 3 / (4 * Math.PI ^ 0.5 * q1 ^ 2.5)
            Case 22 'ln[(s + b)/(s + a)]
                sum1 = (Exp(-q1 * q3) - Exp(-q2 * q3)) / q3
            Case 23 'acrtan(a/s)
                sum1 = Sin(q1 * q2) / q2
        End Select
    End Sub

    ''' <summary>Setup half of the Maths Series leaves: the left side in box 1, then its terms.</summary>
    Public Sub series_eqs(ByVal intmathder As Integer)
        Select Case intmathder
            Case 1
                equations_labels("Tn (nth term) =", "a (first term) =", "n (number of the term) =", "d (common difference) =")
            Case 2
                equations_labels("Sn (sum of n terms) =", "n (number of terms) =", "a (first term) =", "d (common difference) =")
            Case 3
                equations_labels("Tn (nth term) =", "a (first term) =", "r (common ratio) =", "n (number of the term) =")
            Case 4
                equations_labels("Sn (sum of n terms) =", "a (first term) =", "r (common ratio) =", "n (number of terms) =")
            Case 5
                equations_labels("Si (sum to infinity) =", "a (first term) =", "r (common ratio, -1 < r < 1) =")
            Case 6
                equations_labels("P (permutations of r from n) =", "n (number of items) =", "r (number chosen) =")
            Case 7
                equations_labels("C (combinations of r from n) =", "n (number of items) =", "r (number chosen) =")
        End Select
    End Sub

    ''' <summary>
    ''' Solves series leaf intmathder (1 to 7) for the box whose b_ans flag is set, from q0 (box 1)
    ''' on; a box the equation cannot be solved for gives str_msg.
    ''' </summary>
    Public Sub maths_series(ByRef str_msg As String, ByVal intmathder As Integer)
        Select Case intmathder
            Case 1 'Tn = a + (n-1)d
                If b_ans_1 Then sum1 = q1 + (q2 - 1) * q3
                If b_ans_2 Then sum1 = q0 - (q2 - 1) * q3
                If b_ans_3 Then sum1 = 1 + (q0 - q1) / q3
                If b_ans_4 Then sum1 = (q0 - q1) / (q2 - 1)
            Case 2 'Sn = n/2[2a + (n-1)d]; n is the positive root of d.n^2 + (2a - d)n - 2Sn = 0
                If b_ans_1 Then sum1 = q1 / 2 * (2 * q2 + (q1 - 1) * q3)
                If b_ans_2 Then sum1 = (q3 - 2 * q2 + ((2 * q2 - q3) ^ 2 + 8 * q3 * q0) ^ 0.5) / (2 * q3)
                If b_ans_3 Then sum1 = (2 * q0 / q1 - (q1 - 1) * q3) / 2
                If b_ans_4 Then sum1 = 2 * (q0 / q1 - q2) / (q1 - 1)
            Case 3 'Tn = ar^(n-1)
                If b_ans_1 Then sum1 = q1 * q2 ^ (q3 - 1)
                If b_ans_2 Then sum1 = q0 / q2 ^ (q3 - 1)
                If b_ans_3 Then sum1 = (q0 / q1) ^ (1 / (q3 - 1))
                If b_ans_4 Then sum1 = 1 + Log(q0 / q1) / Log(q2)
            Case 4 'Sn = a(1-r^n)/(1-r)
                If b_ans_1 Then sum1 = q1 * (1 - q2 ^ q3) / (1 - q2)
                If b_ans_2 Then sum1 = q0 * (1 - q2) / (1 - q2 ^ q3)
                If b_ans_3 Then str_msg = "r is not solved for in this equation"
                If b_ans_4 Then sum1 = Log(1 - q0 * (1 - q2) / q1) / Log(q2)
            Case 5 'Si = a/(1-r)
                If b_ans_1 Then sum1 = q1 / (1 - q2)
                If b_ans_2 Then sum1 = q0 * (1 - q2)
                If b_ans_3 Then sum1 = 1 - q1 / q0
            Case 6, 7 'n!/(n-r)! and n!/(r!(n-r)!)
                If b_ans_1 Then
                    sum1 = 1
                    For j As Integer = CInt(q1 - q2) + 1 To CInt(q1)
                        sum1 = sum1 * j
                    Next
                    If intmathder = 7 Then
                        For j As Integer = 2 To CInt(q2)
                            sum1 = sum1 / j
                        Next
                    End If
                Else
                    str_msg = "Only " & If(intmathder = 6, "P", "C") & " is solved for in this equation"
                End If
        End Select
    End Sub

    ''' <summary>Setup half of the Maths Interest Calcs leaves.</summary>
    Public Sub interest_eqs(ByVal intmathder As Integer)
        Select Case intmathder
            Case 1
                equations_labels("F (future amount) =", "P (principal) =", "i (interest rate per period, e.g. 0.05) =", "n (number of periods) =")
            Case 2
                equations_labels("F (future amount) =", "P (principal) =", "n (number of periods) =", "i (interest rate per period, e.g. 0.05) =")
            Case 3
                equations_labels("F (amount left) =", "P (principal) =", "i (interest rate per period, e.g. 0.05) =", "r (payment each period) =", "n (number of periods) =")
            Case 4
                equations_labels("F (amount saved) =", "P (principal) =", "i (interest rate per period, e.g. 0.05) =", "r (deposit each period) =", "n (number of periods) =")
        End Select
    End Sub

    ''' <summary>
    ''' Solves interest leaf intmathder (1 to 4) for the box whose b_ans flag is set. Leaves 3 and 4
    ''' differ only in the sign of the payments, F = P(1 + i) -/+ r(1 + i)((1 + i)^n - 1)/i.
    ''' </summary>
    Public Sub maths_interest(ByRef str_msg As String, ByVal intmathder As Integer)
        Select Case intmathder
            Case 1 'F = P(1 + i)^n
                If b_ans_1 Then sum1 = q1 * (1 + q2) ^ q3
                If b_ans_2 Then sum1 = q0 / (1 + q2) ^ q3
                If b_ans_3 Then sum1 = (q0 / q1) ^ (1 / q3) - 1
                If b_ans_4 Then sum1 = Log(q0 / q1) / Log(1 + q2)
            Case 2 'F = P(1 + ni)
                If b_ans_1 Then sum1 = q1 * (1 + q2 * q3)
                If b_ans_2 Then sum1 = q0 / (1 + q2 * q3)
                If b_ans_3 Then sum1 = (q0 / q1 - 1) / q3
                If b_ans_4 Then sum1 = (q0 / q1 - 1) / q2
            Case 3, 4
                Dim sg As Double = If(intmathder = 3, -1, 1)
                Dim fr As Double = (1 + q2) * ((1 + q2) ^ q4 - 1) / q2
                If b_ans_1 Then sum1 = q1 * (1 + q2) + sg * q3 * fr
                If b_ans_2 Then sum1 = (q0 - sg * q3 * fr) / (1 + q2)
                If b_ans_3 Then str_msg = "i is not solved for in this equation"
                If b_ans_4 Then sum1 = sg * (q0 - q1 * (1 + q2)) / fr
                If b_ans_5 Then sum1 = Log(1 + sg * (q0 - q1 * (1 + q2)) * q2 / (q3 * (1 + q2))) / Log(1 + q2)
        End Select
    End Sub

    ''' <summary>Setup half of the Maths Geometry leaves. Angles are in radians.</summary>
    Public Sub geometry_eqs(ByVal intmathder As Integer)
        Select Case intmathder
            Case 1 'y = mx + c
                equations_labels("y =", "m (gradient) =", "x =", "c (intercept on the y axis) =")
            Case 2 'm = (y2 - y1)/(x2 - x1)
                equations_labels("m (gradient) =", "y2 =", "y1 =", "x2 =", "x1 =")
            Case 3 'm = tan@
                equations_labels("m (gradient) =", "@ (angle of the line to the x axis, radians) =")
            Case 4 'm1.m2 = -1
                equations_labels("m2 (gradient of the perpendicular line) =", "m1 (gradient of the line) =")
            Case 5 'd = ((x2 - x1)^2 + (y2 - y1)^2)^0.5
                equations_labels("d (distance between the points) =", "x1 =", "y1 =", "x2 =", "y2 =")
            Case 6 'xm = (x1 + x2)/2
                equations_labels("xm (x of the mid point) =", "x1 =", "x2 =")
            Case 7 'ym = (y1 + y2)/2
                equations_labels("ym (y of the mid point) =", "y1 =", "y2 =")
            Case 8 'y = m1x + c1 meets y = m2x + c2 at x = (c2 - c1)/(m1 - m2)
                equations_labels("x (of the point of intersection) =", "m1 (gradient of line 1) =", "c1 (intercept of line 1) =", "m2 (gradient of line 2) =", "c2 (intercept of line 2) =")
            Case 9 'tan@ = (m1 - m2)/(1 + m1.m2)
                equations_labels("@ (angle between the lines, radians) =", "m1 (gradient of line 1) =", "m2 (gradient of line 2) =")
            Case 10 '(x - a)^2 + (y - b)^2 = r^2
                equations_labels("r (radius) =", "x =", "a (x of the centre) =", "y =", "b (y of the centre) =")
            Case 11 'x^2 + y^2 + 2gx + 2fy + c = 0: r = (g^2 + f^2 - c)^0.5
                equations_labels("r (radius) =", "g (of x^2 + y^2 + 2gx + 2fy + c = 0) =", "f =", "c =")
            Case 12 'centre (-g, -f)
                equations_labels("a (x of the centre) =", "g (of x^2 + y^2 + 2gx + 2fy + c = 0) =")
            Case 13
                equations_labels("b (y of the centre) =", "f (of x^2 + y^2 + 2gx + 2fy + c = 0) =")
            Case 14 'x^2/a^2 - y^2/b^2 = 1
                equations_labels("x =", "y =", "a (semi-major axis) =", "b (semi-minor axis) =")
            Case 15 'e = (1 + b^2/a^2)^0.5
                equations_labels("e (eccentricity) =", "a (semi-major axis) =", "b (semi-minor axis) =")
            Case 16 'asymptotes y = +-(b/a)x
                equations_labels("m (gradient of the asymptotes, +/-) =", "b (semi-minor axis) =", "a (semi-major axis) =")
            Case 17 'r = b^2/a
                equations_labels("r (radius of curvature at the vertex) =", "a (semi-major axis) =", "b (semi-minor axis) =")
            Case 18 'ri = a^2/b
                equations_labels("ri (radius of curvature at the vertex on the minor axis) =", "a (semi-major axis) =", "b (semi-minor axis) =")
            Case 19 'rh = b^2/a
                equations_labels("rh (radius of curvature at the vertex on the major axis) =", "a (semi-major axis) =", "b (semi-minor axis) =")
            Case 20 'e = (1 - b^2/a^2)^0.5
                equations_labels("e (eccentricity) =", "a (semi-major axis) =", "b (semi-minor axis) =")
        End Select
    End Sub

    ''' <summary>
    ''' Solves geometry leaf intmathder (1 to 20) for the box whose b_ans flag is set, in the
    ''' order geometry_eqs labels the boxes. A square root takes its positive value.
    ''' </summary>
    Public Sub maths_geometry(ByRef str_msg As String, ByVal intmathder As Integer)
        Select Case intmathder
            Case 1
                If b_ans_1 Then sum1 = q1 * q2 + q3
                If b_ans_2 Then sum1 = (q0 - q3) / q2
                If b_ans_3 Then sum1 = (q0 - q3) / q1
                If b_ans_4 Then sum1 = q0 - q1 * q2
            Case 2
                If b_ans_1 Then sum1 = (q1 - q2) / (q3 - q4)
                If b_ans_2 Then sum1 = q2 + q0 * (q3 - q4)
                If b_ans_3 Then sum1 = q1 - q0 * (q3 - q4)
                If b_ans_4 Then sum1 = q4 + (q1 - q2) / q0
                If b_ans_5 Then sum1 = q3 - (q1 - q2) / q0
            Case 3
                If b_ans_1 Then sum1 = Tan(q1)
                If b_ans_2 Then sum1 = Atan(q0)
            Case 4
                If b_ans_1 Then sum1 = -1 / q1
                If b_ans_2 Then sum1 = -1 / q0
            Case 5
                If b_ans_1 Then sum1 = ((q3 - q1) ^ 2 + (q4 - q2) ^ 2) ^ 0.5
                If b_ans_2 Then sum1 = q3 - (q0 ^ 2 - (q4 - q2) ^ 2) ^ 0.5
                If b_ans_3 Then sum1 = q4 - (q0 ^ 2 - (q3 - q1) ^ 2) ^ 0.5
                If b_ans_4 Then sum1 = q1 + (q0 ^ 2 - (q4 - q2) ^ 2) ^ 0.5
                If b_ans_5 Then sum1 = q2 + (q0 ^ 2 - (q3 - q1) ^ 2) ^ 0.5
            Case 6, 7
                If b_ans_1 Then sum1 = (q1 + q2) / 2
                If b_ans_2 Then sum1 = 2 * q0 - q2
                If b_ans_3 Then sum1 = 2 * q0 - q1
            Case 8
                If b_ans_1 Then sum1 = (q4 - q2) / (q1 - q3)
                If b_ans_2 Then sum1 = q3 + (q4 - q2) / q0
                If b_ans_3 Then sum1 = q4 - q0 * (q1 - q3)
                If b_ans_4 Then sum1 = q1 - (q4 - q2) / q0
                If b_ans_5 Then sum1 = q2 + q0 * (q1 - q3)
            Case 9
                If b_ans_1 Then sum1 = Atan((q1 - q2) / (1 + q1 * q2))
                If b_ans_2 Then sum1 = (Tan(q0) + q2) / (1 - Tan(q0) * q2)
                If b_ans_3 Then sum1 = (q1 - Tan(q0)) / (1 + Tan(q0) * q1)
            Case 10
                If b_ans_1 Then sum1 = ((q1 - q2) ^ 2 + (q3 - q4) ^ 2) ^ 0.5
                If b_ans_2 Then sum1 = q2 + (q0 ^ 2 - (q3 - q4) ^ 2) ^ 0.5
                If b_ans_3 Then sum1 = q1 - (q0 ^ 2 - (q3 - q4) ^ 2) ^ 0.5
                If b_ans_4 Then sum1 = q4 + (q0 ^ 2 - (q1 - q2) ^ 2) ^ 0.5
                If b_ans_5 Then sum1 = q3 - (q0 ^ 2 - (q1 - q2) ^ 2) ^ 0.5
            Case 11
                If b_ans_1 Then sum1 = (q1 ^ 2 + q2 ^ 2 - q3) ^ 0.5
                If b_ans_2 Then sum1 = (q0 ^ 2 - q2 ^ 2 + q3) ^ 0.5
                If b_ans_3 Then sum1 = (q0 ^ 2 - q1 ^ 2 + q3) ^ 0.5
                If b_ans_4 Then sum1 = q1 ^ 2 + q2 ^ 2 - q0 ^ 2
            Case 12, 13
                If b_ans_1 Then sum1 = -q1
                If b_ans_2 Then sum1 = -q0
            Case 14
                If b_ans_1 Then sum1 = q2 * (1 + q1 ^ 2 / q3 ^ 2) ^ 0.5
                If b_ans_2 Then sum1 = q3 * (q0 ^ 2 / q2 ^ 2 - 1) ^ 0.5
                If b_ans_3 Then sum1 = q0 / (1 + q1 ^ 2 / q3 ^ 2) ^ 0.5
                If b_ans_4 Then sum1 = q1 / (q0 ^ 2 / q2 ^ 2 - 1) ^ 0.5
            Case 15
                If b_ans_1 Then sum1 = (1 + q2 ^ 2 / q1 ^ 2) ^ 0.5
                If b_ans_2 Then sum1 = q2 / (q0 ^ 2 - 1) ^ 0.5
                If b_ans_3 Then sum1 = q1 * (q0 ^ 2 - 1) ^ 0.5
            Case 16
                If b_ans_1 Then sum1 = q1 / q2
                If b_ans_2 Then sum1 = q0 * q2
                If b_ans_3 Then sum1 = q1 / q0
            Case 17, 19
                If b_ans_1 Then sum1 = q2 ^ 2 / q1
                If b_ans_2 Then sum1 = q2 ^ 2 / q0
                If b_ans_3 Then sum1 = (q0 * q1) ^ 0.5
            Case 18
                If b_ans_1 Then sum1 = q1 ^ 2 / q2
                If b_ans_2 Then sum1 = (q0 * q2) ^ 0.5
                If b_ans_3 Then sum1 = q1 ^ 2 / q0
            Case 20
                If b_ans_1 Then sum1 = (1 - q2 ^ 2 / q1 ^ 2) ^ 0.5
                If b_ans_2 Then sum1 = q2 / (1 - q0 ^ 2) ^ 0.5
                If b_ans_3 Then sum1 = q1 * (1 - q0 ^ 2) ^ 0.5
        End Select
    End Sub

End Module
