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

    Public Sub maths_derivatives(ByVal intmathder As Integer)
        'integer derivative
        'fractional derivative
        'irrational derivative
        'complex derivative
        Select Case intmathder
            Case 0
                'derivative of integer functions
            Case 1
                'derivative of fractional functions
            Case 2
                'derivative of irrational functions
            Case 3
                'derivative of complex functions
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

End Module
