' Solves statics problems (support reactions, loads, lengths and angles) from the values typed
' into MainForm's f, a and x text boxes. Results go back through the shared fields sum1 to sum3,
' each paired with a label in strans1 to strans3. The caller picks the problem family with
' intmathder and sets the module-level flags b_f1 to b_f18 to choose which quantities to solve
' for. Those flags are joined into a key string, and the key selects one formula inside a nested
' Select Case. Inputs are read and each angle's sine and cosine is taken once, before any formula
' runs. A blank visible box stops the run with a message in strans1, and runtime errors are passed
' to error_pro.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Module mod_common

    ''' <summary>
    ''' Results are written only to shared state. Only the branch that matches assigns sum1 to sum3
    ''' and strans1 to strans3, so an unmatched key or an early exit leaves the values from the
    ''' previous call in place.
    ''' </summary>
    Public Sub maths_forces(ByVal intmathder As Integer)
        ' f holds forces, a holds angles and x holds coordinates, while c and s hold the cosine
        ' and sine of the matching angle. A variable stays 0 when its box holds text that does not
        ' parse, because each assignment below is guarded by IsNumeric.
        Dim f1 As Double, f2 As Double, f3 As Double, f4 As Double, f5 As Double, f6 As Double
        Dim c1 As Double, c2 As Double, c3 As Double, c4 As Double, c5 As Double, c6 As Double
        Dim a1 As Double, a2 As Double, a3 As Double, a4 As Double, a5 As Double, a6 As Double
        Dim x1 As Double, x2 As Double, x3 As Double, x4 As Double, x5 As Double, x6 As Double
        Dim s1 As Double, s2 As Double, s3 As Double, s4 As Double, s5 As Double, s6 As Double
        ' S is the lookup key built from the b_f flags, and its exact text decides which Case runs
        ' in the selected mode.
        Dim S As String

        Dim tempo As Double

        Dim strFormat As String = ""

        'intmathder - 0=torque; 1=force; 2=UDL 3=tri;4=parab; 5=transv
        On Error GoTo err_

        ' S is reset so that no key from an earlier call can carry over into the string built
        ' below.
        S = ""
        'checking for blank values

        With MainForm.DefInstance
            ' Each visible box must be non-blank, otherwise strans1 gets the message and the sub
            ' returns before any sum is touched. Hidden boxes are filled with a placeholder so
            ' that parsing never sees blank text: 1 to 6 for the f boxes and 1 for the a and x
            ' boxes. These writes change the form itself. Only emptiness is checked here, so text
            ' such as "abc" passes and later parses as 0.
            If .txt_f1.Visible = True And .txt_f1.Text = "" Then strans1 = "Invalid data, for f1" : Exit Sub
            If .txt_f1.Visible = False Then .txt_f1.Text = 1
            If .txt_f2.Visible = True And .txt_f2.Text = "" Then strans1 = "Invalid data, for f2" : Exit Sub
            If .txt_f2.Visible = False Then .txt_f2.Text = 2
            If .txt_f3.Visible = True And .txt_f3.Text = "" Then strans1 = "Invalid data, for f3" : Exit Sub
            If .txt_f3.Visible = False Then .txt_f3.Text = 3
            If .txt_f4.Visible = True And .txt_f4.Text = "" Then strans1 = "Invalid data, for f4" : Exit Sub
            If .txt_f4.Visible = False Then .txt_f4.Text = 4
            If .txt_f5.Visible = True And .txt_f5.Text = "" Then strans1 = "Invalid data, for f5" : Exit Sub
            If .txt_f5.Visible = False Then .txt_f5.Text = 5
            If .txt_f6.Visible = True And .txt_f6.Text = "" Then strans1 = "Invalid data, for f6" : Exit Sub
            If .txt_f6.Visible = False Then .txt_f6.Text = 6

            ' A hidden angle box defaults to 1, which becomes 1 degree after conversion, so its
            ' sine and cosine are both nonzero.
            If .txt_a1.Visible = True And .txt_a1.Text = "" Then strans1 = "Invalid data, for a1" : Exit Sub
            If .txt_a1.Visible = False Then .txt_a1.Text = 1
            If .txt_a2.Visible = True And .txt_a2.Text = "" Then strans1 = "Invalid data, for a2" : Exit Sub
            If .txt_a2.Visible = False Then .txt_a2.Text = 1
            If .txt_a3.Visible = True And .txt_a3.Text = "" Then strans1 = "Invalid data, for a3" : Exit Sub
            If .txt_a3.Visible = False Then .txt_a3.Text = 1
            If .txt_a4.Visible = True And .txt_a4.Text = "" Then strans1 = "Invalid data, for a4" : Exit Sub
            If .txt_a4.Visible = False Then .txt_a4.Text = 1
            If .txt_a5.Visible = True And .txt_a5.Text = "" Then strans1 = "Invalid data, for a5" : Exit Sub
            If .txt_a5.Visible = False Then .txt_a5.Text = 1
            If .txt_a6.Visible = True And .txt_a6.Text = "" Then strans1 = "Invalid data, for a6" : Exit Sub
            If .txt_a6.Visible = False Then .txt_a6.Text = 1

            If .txt_x1.Visible = True And .txt_x1.Text = "" Then strans1 = "Invalid data, for x1" : Exit Sub
            If .txt_x1.Visible = False Then .txt_x1.Text = 1
            If .txt_x2.Visible = True And .txt_x2.Text = "" Then strans1 = "Invalid data, for x2" : Exit Sub
            If .txt_x2.Visible = False Then .txt_x2.Text = 1
            If .txt_x3.Visible = True And .txt_x3.Text = "" Then strans1 = "Invalid data, for x3" : Exit Sub
            If .txt_x3.Visible = False Then .txt_x3.Text = 1
            If .txt_x4.Visible = True And .txt_x4.Text = "" Then strans1 = "Invalid data, for x4" : Exit Sub
            If .txt_x4.Visible = False Then .txt_x4.Text = 1
            If .txt_x5.Visible = True And .txt_x5.Text = "" Then strans1 = "Invalid data, for x5" : Exit Sub
            If .txt_x5.Visible = False Then .txt_x5.Text = 1
            If .txt_x6.Visible = True And .txt_x6.Text = "" Then strans1 = "Invalid data, for x6" : Exit Sub
            If .txt_x6.Visible = False Then .txt_x6.Text = 1
            'gathering the forces
            If b_f1 Then S = "0"
            ' b_f1 assigns rather than appends, which is harmless because S starts empty. The
            ' flags then append in fixed order: b_f1, b_f2 and b_f3 give "012", and b_f3 with b_f4
            ' gives "23". b_f13 to b_f18 add an "x" prefix, so length keys such as "x12" stay
            ' distinct from force keys.
            If b_f2 Then S = S & "1"
            If b_f3 Then S = S & "2"
            If b_f4 Then S = S & "3"
            If b_f5 Then S = S & "4"
            If b_f6 Then S = S & "5"
            If b_f7 Then S = S & "6"
            If b_f8 Then S = S & "7"
            If b_f9 Then S = S & "8"
            If b_f10 Then S = S & "9"
            If b_f11 Then S = S & "10"
            If b_f12 Then S = S & "11"
            If b_f13 Then S = S & "x12"
            If b_f14 Then S = S & "x13"
            If b_f15 Then S = S & "x14"
            If b_f16 Then S = S & "x15"
            If b_f17 Then S = S & "x16"
            If b_f18 Then S = S & "x17"

            ' Text that does not parse leaves the variable at its initial 0 instead of raising an
            ' error.
            If IsNumeric(.txt_f1.Text) Then f1 = CDbl(.txt_f1.Text)
            If IsNumeric(.txt_f2.Text) Then f2 = CDbl(.txt_f2.Text)
            If IsNumeric(.txt_f3.Text) Then f3 = CDbl(.txt_f3.Text)
            If IsNumeric(.txt_f4.Text) Then f4 = CDbl(.txt_f4.Text)
            If IsNumeric(.txt_f5.Text) Then f5 = CDbl(.txt_f5.Text)
            If IsNumeric(.txt_f6.Text) Then f6 = CDbl(.txt_f6.Text)

            'GETTING THE ANGLES CONVERTED TO RADIANS
            If IsNumeric(.txt_a1.Text) Then a1 = CDbl(.txt_a1.Text) * pi / 180
            ' Degrees become radians through the shared pi, so 30 becomes 30 × pi / 180 ≈ 0.5236.
            If IsNumeric(.txt_a2.Text) Then a2 = CDbl(.txt_a2.Text) * pi / 180
            If IsNumeric(.txt_a3.Text) Then a3 = CDbl(.txt_a3.Text) * pi / 180
            If IsNumeric(.txt_a4.Text) Then a4 = CDbl(.txt_a4.Text) * pi / 180
            If IsNumeric(.txt_a5.Text) Then a5 = CDbl(.txt_a5.Text) * pi / 180
            If IsNumeric(.txt_a6.Text) Then a6 = CDbl(.txt_a6.Text) * pi / 180

            'CALCULATING COS AND SIN VALUES
            If IsNumeric(a1) Then c1 = CDbl(Format(Math.Cos(a1), strFormat))
            ' a1 to a6 are Doubles, so IsNumeric on them is always true and every sine and cosine
            ' is computed. An angle of 0 gives c = 1 and s = 0 exactly. The exact-zero tests on s1
            ' to s3 further down compare against these stored values.
            If IsNumeric(a1) Then s1 = CDbl(Format(Math.Sin(a1), strFormat))
            If IsNumeric(a2) Then c2 = CDbl(Format(Math.Cos(a2), strFormat))
            If IsNumeric(a2) Then s2 = CDbl(Format(Math.Sin(a2), strFormat))
            If IsNumeric(a3) Then c3 = CDbl(Format(Math.Cos(a3), strFormat))
            If IsNumeric(a3) Then s3 = CDbl(Format(Math.Sin(a3), strFormat))
            If IsNumeric(a4) Then c4 = CDbl(Format(Math.Cos(a4), strFormat))
            If IsNumeric(a4) Then s4 = CDbl(Format(Math.Sin(a4), strFormat))
            If IsNumeric(a5) Then c5 = CDbl(Format(Math.Cos(a5), strFormat))
            If IsNumeric(a5) Then s5 = CDbl(Format(Math.Sin(a5), strFormat))
            If IsNumeric(a6) Then c6 = CDbl(Format(Math.Cos(a6), strFormat))
            If IsNumeric(a6) Then s6 = CDbl(Format(Math.Sin(a6), strFormat))

            'GETTING THE X COORDINATES

            If IsNumeric(.txt_x1.Text) Then x1 = CDbl(.txt_x1.Text)
            ' Coordinates are parsed the same way, and an unparsable x stays 0. This matters
            ' because several formulas below divide by x values or their differences.
            If IsNumeric(.txt_x2.Text) Then x2 = CDbl(.txt_x2.Text)
            If IsNumeric(.txt_x3.Text) Then x3 = CDbl(.txt_x3.Text)
            If IsNumeric(.txt_x4.Text) Then x4 = CDbl(.txt_x4.Text)
            If IsNumeric(.txt_x5.Text) Then x5 = CDbl(.txt_x5.Text)
            If IsNumeric(.txt_x6.Text) Then x6 = CDbl(.txt_x6.Text)
        End With


        ' From here on only the local numbers are used. The form is not read again, and each
        ' branch writes only the sum and strans fields it names.
        Select Case intmathder
            Case 0
                'MOMENTS

                Select Case S
                    'checking for single forces

                    Case "0"
                        ' Vertical sum made of the vertical components of f3 and f4, less f5.
                        ' Example: f3 = 10 at 30 degrees, f4 = 0 and f5 = 2 gives about 10 × 0.5 −
                        ' 2 = 3.
                        sum1 = (-f5 + (f3 * s3) + (f4 * s4))
                        strans1 = "fav ="

                    Case "1"
                        ' Horizontal counterpart: f6 plus the horizontal components of f3 and f4.
                        sum1 = (f6 + (f3 * c3) + (f4 * c4))
                        strans1 = "fah ="

                    Case "2"
                        ' Cases "2" and "3" solve f3·s3 + f4·s4 = f1 + f5 for one force. When s3
                        ' is exactly 0, as with an angle of 0 degrees, that division cannot be
                        ' used, so a horizontal relation divided by c3 gives the value instead.
                        If (s3 = 0) Then
                            sum1 = (CStr(((-f4 * c4) + f6 - f2) / c3))
                        Else
                            sum1 = (CStr(-((f4 * s4) - f5 - f1) / s3))
                        End If
                        strans1 = "f1 ="


                    Case "3"
                        ' Mirror of case "2" with f3 and f4 swapped. Example: f1 = 3, f5 = 2, f3 =
                        ' 0 and f4 at 30 degrees gives about (3 + 2) / 0.5 = 10.
                        If (s4 = 0) Then
                            sum1 = (CStr(((-f3 * c3) + f6 - f2) / c4))
                        Else
                            sum1 = (CStr(-((f3 * s3) - f5 - f1) / s4))
                        End If
                        strans1 = "f2 ="


                    Case "4"
                        ' Same shape as case "0", with f1 taking the place of f5.
                        sum1 = (-f1 + (f3 * s3) + (f4 * s4))
                        strans1 = "fbv ="

                    Case "5"
                        ' Subtracts the horizontal components of f3 and f4 from f2.
                        sum1 = (f2 - (f3 * c3) - (f4 * c4))
                        strans1 = "fbh ="

                    Case "012"


                        'checking for double forces
                        tempo = ((-x2 * f4 * s4) + (f5 * x3)) / (x1 * s3)
                        ' The moment balance is solved for f1 first: x1·s3·f1 = f5·x3 − x2·f4·s4.
                        ' That value then feeds the vertical and horizontal sums through tempo.
                        ' Example: x1 = 2, x3 = 4, f5 = 3, f4 = 0 and a3 = 30 gives tempo ≈ 12, so
                        ' sum2 ≈ −3 + 12 × 0.5 = 3. If x1 or s3 is 0, Double division yields
                        ' Infinity or NaN rather than an error.
                        sum1 = CDbl(tempo)
                        sum2 = (-f5 + (tempo * s3) + (f4 * s4))
                        sum3 = (f6 + (tempo * c3) + (f4 * c4))
                        strans1 = "f1 ="
                        strans2 = "fav ="
                        strans3 = "fah ="
                    Case "23"
                        ' The moment balance gives f2 first, and sum2 then reads sum1 back through
                        ' CDbl, so these two lines must stay in this order.
                        sum1 = (CStr(((x3 - x1) * f5 - (f1 * x1)) / ((x2 - x1) * s4)))
                        sum2 = (CStr(-(((CDbl(sum1) * s4) - f5 - f1) / s3)))
                        strans1 = "f2 ="
                        strans2 = "f1 ="
                    Case "013"
                        ' Here the moment balance is solved for f2: x2·s4·f2 = x3·f5 − x1·f3·s3.
                        ' The result then enters the vertical and horizontal sums, as in case
                        ' "012".
                        tempo = ((x3 * f5) - (f3 * x1 * s3)) / (x2 * s4)
                        sum1 = CDbl(tempo)
                        sum2 = (-f5 + (f3 * s3) + (tempo * s4))
                        sum3 = (f6 + (f3 * c3) + (tempo * c4))
                        strans1 = "f2 ="
                        strans2 = "fav ="
                        strans3 = "fah ="
                    Case "245"
                        ' The value from the moment relation is reused through tempo to get f1
                        ' from the vertical relation. The divisor −(x3 − x1) is zero when x3
                        ' equals x1.
                        tempo = (((-x1 * f1) - ((x2 - x1) * f4 * s4)) / -(x3 - x1))
                        sum1 = CDbl(tempo)
                        sum2 = (CStr(-(((f4 * s4) - tempo - f1) / s3)))
                        sum3 = (-f4 * c4 - f3 * c3 + f2)
                        strans1 = "fbv ="
                        strans2 = "f1 ="
                        strans3 = "fbh ="
                    Case "345"
                        ' f2 comes from a moment relation with divisor −(x3 − x2), then feeds the
                        ' vertical and horizontal sums. Equal x3 and x2 make that divisor zero.
                        tempo = (-x3 * f1 + (x3 - x1) * f3 * s3) / -(x3 - x2)
                        sum1 = CDbl(tempo)
                        sum2 = (-f1 + (f3 * s3) + (tempo * s4))
                        sum3 = (-tempo * c4 - f3 * c3 + f2)
                        strans1 = "f2 ="
                        strans2 = "fbv ="
                        strans3 = "fbh ="
                    Case "05"
                        ' Two independent sums, both taken straight from the inputs, with no value
                        ' passed between them.
                        sum1 = (-f5 + (f3 * s3) + (f4 * s4))
                        sum2 = (f2 - (f3 * c3) - (f4 * c4))
                        strans1 = "fav ="
                        strans2 = "fbh ="
                    Case "04"
                        ' fbv comes from moments divided by x3, and fav then follows from the
                        ' vertical sum using that value.
                        tempo = -((-f4 * x2 * s4) - (x1 * f3 * s3)) / x3
                        sum1 = CDbl(tempo)
                        sum2 = (-tempo + (f3 * s3) + (f4 * s4))
                        strans1 = "fbv ="
                        strans2 = "fav ="
                    Case "14"
                        sum1 = (-f1 + (f3 * s3) + (f4 * s4))
                        sum2 = (f6 + (f3 * c3) + (f4 * c4))
                        strans1 = "fbv ="
                        strans2 = "fah ="

                End Select

            ' Vertical-force mode reuses the moment-mode formulas after clearing f6, so their f6
            ' terms drop out. For example, case "1" yields just f3·c3 + f4·c4. a6 and x6 are
            ' cleared too, but c6 and s6 were computed earlier and stay as they were.
            Case 1
                'Vertical FORCES


                'checking for single forces
                f6 = 0
                a6 = 0
                x6 = 0
                Select Case S
                    Case "0"
                        sum1 = (-f5 + (f3 * s3) + (f4 * s4))
                        strans1 = "f1v ="

                    Case "1"
                        sum1 = (f6 + (f3 * c3) + (f4 * c4))
                        strans1 = "f1h ="

                    Case "2"
                        ' Always divides by s3 here, without the switch to c3 that mode 0 makes
                        ' when the sine is exactly 0.
                        sum1 = (CStr(-((f4 * s4) - f5 - f1) / s3))
                        strans1 = "f1 ="


                    Case "3"
                        sum1 = (CStr(-((f3 * s3) - f5 - f1) / s4))
                        strans1 = "f2 ="


                    Case "4"
                        sum1 = (-f1 + (f3 * s3) + (f4 * s4))
                        strans1 = "fv2 ="

                        'checking for double forces

                    Case "012"
                        ' Same moment solution as case "012" in mode 0, but with f6 now 0, sum3
                        ' holds only the horizontal components.
                        tempo = ((-x2 * f4 * s4) + (f5 * x3)) / (x1 * s3)
                        sum1 = CDbl(tempo)
                        sum2 = (-f5 + (tempo * s3) + (f4 * s4))
                        sum3 = (f6 + (tempo * c3) + (f4 * c4))
                        strans1 = "f1 ="
                        strans2 = "fv1 ="
                        strans3 = "fh1 ="
                    Case "23"
                        sum1 = (CStr(((x3 - x1) * f5 - (f1 * x1)) / ((x2 - x1) * s4)))
                        sum2 = (CStr(-(((CDbl(sum1) * s4) - f5 - f1) / s3)))
                        strans1 = "f2 ="
                        strans2 = "f1 ="
                    Case "013"
                        tempo = ((x3 * f5) - (f3 * x1 * s3)) / (x2 * s4)
                        sum1 = CDbl(tempo)
                        sum2 = (-f5 + (f3 * s3) + (tempo * s4))
                        sum3 = (f6 + (f3 * c3) + (tempo * c4))
                        strans1 = "f2 ="
                        strans2 = "f1v ="
                        strans3 = "f1h ="
                    Case "24"
                        ' Same formulas as key "245" in mode 0, without the horizontal sum.
                        tempo = (((-x1 * f1) - ((x2 - x1) * f4 * s4)) / -(x3 - x1))
                        sum1 = CDbl(tempo)
                        sum2 = (CStr(-(((f4 * s4) - tempo - f1) / s3)))
                        strans1 = "f2v ="
                        strans2 = "f1 ="
                    Case "34"
                        ' Same formulas as key "345" in mode 0, without the horizontal sum.
                        tempo = ((-x3 * f1) + (x3 - x1) * f3 * s3) / -(x3 - x2)
                        sum1 = CDbl(tempo)
                        sum2 = (-f1 + (f3 * s3) + (tempo * s4))
                        strans1 = "f2 ="
                        strans2 = "fv2 ="
                    Case "04"
                        tempo = -((-f4 * x2 * s4) - (x1 * f3 * s3)) / x3
                        sum1 = CDbl(tempo)
                        sum2 = (-tempo + (f3 * s3) + (f4 * s4))
                        strans1 = "fv2 ="
                        strans2 = "fv1 ="
                    Case "14"
                        sum1 = (-f1 + (f3 * s3) + (f4 * s4))
                        sum2 = (f6 + (f3 * c3) + (f4 * c4))
                        strans1 = "fv2 ="
                        strans2 = "fh1 ="

                End Select
            Case 2
                'UDL
                Select Case S
                    'checking for single values

                    Case "0"
                        ' sum1 = −f3·x1/2 and sum2 = −f3·x1²/12. Example: f3 = 10 and x1 = 6 gives
                        ' −30 and −30.
                        sum1 = CStr(-f3 * x1 / 2)
                        sum2 = CStr(-f3 * (x1) ^ 2 / 12)
                        strans1 = "ra ="
                        strans2 = "mo ="

                    Case "1"
                        ' Produces exactly the numbers of case "0"; only the label differs.
                        sum1 = CStr(-f3 * x1 / 2)
                        sum2 = CStr(-f3 * (x1) ^ 2 / 12)
                        strans1 = "rb ="
                        strans2 = "mo ="

                    Case "2"
                        ' Inverts case "0" to recover f3 from f1, then recomputes the moment. f1 =
                        ' −30 with x1 = 6 gives 10, and then −10·36/12 = −30, matching the example
                        ' above. The value reaches tempo through sum1 and CDbl, so sum1 must be
                        ' set first.
                        sum1 = CStr(-(2 * f1 / x1))
                        tempo = CDbl(sum1)
                        sum2 = (CStr(-(tempo * (x1) ^ 2) / 12))
                        strans1 = "qo ="
                        strans2 = "mo ="
                        'checking for double values

                    Case "x12"
                        ' Solves the same relation for the length instead. f1 = −30 with f3 = 10
                        ' gives 6, and the moment again comes to −30. An f3 of 0 produces Infinity
                        ' or NaN.
                        sum1 = CStr(-(2 * f1 / f3))
                        tempo = CDbl(sum1)
                        sum2 = (CStr(-(f3 * (tempo) ^ 2 / 12)))
                        strans1 = "l ="
                        strans2 = "mo ="
                End Select
            Case 3
                'TRIANGLE
                Select Case S
                    'checking for single forces

                    Case "0"
                        ' Every divisor uses x1 + x2. Example: f3 = 12, x1 = 1 and x2 = 2 gives
                        ' sum1 = −48·5/27 ≈ −8.89, sum2 = −48/9 ≈ −5.33 and sum3 = 24/9 ≈ 2.67. If
                        ' x1 + x2 = 0, every divisor is zero.
                        sum1 = CStr(-(f3 * (x2) ^ 2) * (3 * x1 + x2) / (x1 + x2) ^ 3)
                        sum2 = CStr(-(f3 * x1 * (x2) ^ 2) / (x1 + x2) ^ 2)
                        sum3 = CStr(f3 * (x1) ^ 2 * x2 / (x1 + x2) ^ 2)
                        strans1 = "ra ="
                        strans2 = "moa ="
                        strans3 = "mob ="

                    Case "1"
                        ' The moments match case "0". The first term weights x1 instead: with the
                        ' same inputs, sum1 = −12·1·7/27 ≈ −3.11.
                        sum1 = CStr(-(f3 * (x1) ^ 2) * (x1 + 3 * x2) / (x1 + x2) ^ 3)
                        sum2 = CStr(-(f3 * x1 * (x2) ^ 2) / (x1 + x2) ^ 2)
                        sum3 = CStr(f3 * (x1) ^ 2 * x2 / (x1 + x2) ^ 2)
                        strans1 = "rb ="
                        strans2 = "moa ="
                        strans3 = "mob ="

                    Case "2"
                        ' Inverts case "0"'s first formula to recover f3 from f1, then recomputes
                        ' both moments from it. f1 ≈ −8.89 with x1 = 1 and x2 = 2 gives
                        ' 8.89·27/(4·5) ≈ 12.
                        sum1 = CStr(-(f1 * (x1 + x2) ^ 3) / ((x2) ^ 2 * (3 * x1 + x2)))
                        tempo = CDbl(sum1)
                        sum2 = CStr(-(tempo * x1 * (x2) ^ 2) / (x1 + x2) ^ 2)
                        sum3 = CStr(tempo * (x1) ^ 2 * x2 / (x1 + x2) ^ 2)
                        strans1 = "p ="
                        strans2 = "moa ="
                        strans3 = "mob ="

                End Select
            Case 4
                'PARABOLA
                Select Case S

                    'checking for single forces

                    Case "0"
                        ' Example: f3 = 20 and x1 = 3 gives sum1 = −9, sum2 = −6 and sum3 = 9.
                        sum1 = CStr(-3 * f3 * x1 / 20)
                        sum2 = CStr(-f3 * (x1) ^ 2 / 30)
                        sum3 = CStr(f3 * (x1) ^ 2 / 20)
                        strans1 = "ra ="
                        strans2 = "moa ="
                        strans3 = "mob ="
                    Case "1"
                        ' Same moments as case "0" but with a 7/20 share instead of 3/20. The two
                        ' shares add up to half of f3·x1.
                        sum1 = CStr(-7 * f3 * x1 / 20)
                        sum2 = CStr(-f3 * (x1) ^ 2 / 30)
                        sum3 = CStr(f3 * (x1) ^ 2 / 20)
                        strans1 = "rb ="
                        strans2 = "moa ="
                        strans3 = "mob ="
                    Case "2"
                        ' Inverts case "0": f1 = −9 with x1 = 3 gives −20·(−9)/9 = 20, and the
                        ' moments are then recomputed from that value.
                        sum1 = CStr(-20 * f1 / (3 * x1))
                        tempo = CDbl(sum1)
                        sum2 = CStr(-tempo * (x1) ^ 2 / 30)
                        sum3 = CStr(tempo * (x1) ^ 2 / 20)
                        strans1 = "qo ="
                        strans2 = "moa ="
                        strans3 = "mob ="

                        'checking for double forces

                    Case "x12"
                        ' Solves case "0"'s first formula for the length. f1 = −9 with f3 = 20
                        ' gives 180/60 = 3, and the moments follow as −6 and 9.
                        sum1 = CStr(-20 * f1 / (f3 * 3))
                        tempo = CDbl(sum1)
                        sum2 = CStr(-f3 * (tempo) ^ 2 / 30)
                        sum3 = CStr(f3 * (tempo) ^ 2 / 20)
                        strans1 = "l ="
                        strans2 = "moa ="
                        strans3 = "mob ="
                End Select
            ' No sines or cosines are used in this mode, and forces are summed directly. Keys "0",
            ' "2", "3" and "4" each isolate one term of f1 + f5 = f3 + f4, while "1" and "5"
            ' return the negation of f6 or f2.
            Case 5
                'TRANSVERSE REACTIONS

                Select Case S
                    Case "1"
                        sum1 = -f6
                        strans1 = "fah ="
                    Case "5"
                        sum1 = -f2
                        strans1 = "fbh ="
                    Case "0"
                        sum1 = -f5 + f3 + f4
                        strans1 = "fav ="
                    Case "4"
                        sum1 = -f1 + f3 + f4
                        strans1 = "fbv ="
                    Case "2"
                        sum1 = -f4 + f5 + f1
                        strans1 = "f1 ="
                    Case "3"
                        sum1 = -f3 + f5 + f1
                        strans1 = "f2 ="

                    Case "x12"
                        ' Keys "x12", "x13" and "x14" solve x1·f2 + x2·f3 + x3·f4 = 0 for one
                        ' coordinate. Example: f2 = 1, x2 = 2, f3 = 3, x3 = 4 and f4 = −2 gives x1
                        ' = (8 − 6)/1 = 2. A zero force in the divisor gives Infinity or NaN.
                        sum1 = CStr((-x3 * f4 - x2 * f3) / f2)
                        strans1 = "x1 ="
                    Case "x13"
                        sum1 = CStr((-x3 * f4 - x1 * f2) / f3)
                        strans1 = "x2 ="
                    Case "x14"
                        sum1 = CStr((-x1 * f2 - x2 * f3) / f4)
                        strans1 = "x3 ="
                    Case "15"
                        ' Divides the same moment terms by x1, and the second result is simply the
                        ' negation of the first.
                        sum1 = CStr((-x3 * f4 - x2 * f3) / x1)
                        tempo = CDbl(sum1)
                        sum2 = -tempo
                        strans1 = "fah ="
                        strans2 = "fbh ="
                    Case "01"
                        sum1 = -f6
                        sum2 = -f5 + f3 + f4
                        strans1 = "fah ="
                        strans2 = "fav ="

                    Case "14"
                        sum1 = -f6
                        sum2 = -f1 + f3 + f4
                        strans1 = "fah ="
                        strans2 = "fbv ="
                    Case "12"
                        sum1 = -f6
                        sum2 = -f1 - f5 + f4
                        strans1 = "fah ="
                        strans2 = "f1 ="
                    Case "13"
                        sum1 = -f6
                        sum2 = -f1 - f5 + f3
                        strans1 = "fah ="
                        strans2 = "f2 ="
                    Case "1x12"
                        ' sum1 is set first and read back as tempo, which takes f2's place in the
                        ' x1 formula, so the order of these lines matters.
                        sum1 = -f6
                        tempo = CDbl(sum1)
                        sum2 = CStr((-x3 * f4 - x2 * f3) / tempo)
                        strans1 = "fah ="
                        strans2 = "x1 ="
                    Case "1x13"
                        sum1 = -f6
                        tempo = CDbl(sum1)
                        sum2 = CStr((-x3 * f4 - x1 * tempo) / f3)
                        strans1 = "fah ="
                        strans2 = "x2 ="
                    Case "1x14"
                        sum1 = -f6
                        tempo = CDbl(sum1)
                        sum2 = CStr((-x1 * tempo - x2 * f3) / f4)
                        strans1 = "fah ="
                        strans2 = "x3 ="
                    Case "015"
                        ' Same pair as key "15", plus a vertical sum that does not depend on them.
                        sum1 = CStr((-x3 * f4 - x2 * f3) / x1)
                        tempo = CDbl(sum1)
                        sum2 = -tempo
                        sum3 = -f5 + f3 + f4
                        strans1 = "fah ="
                        strans2 = "fbh ="
                        strans3 = "fav ="

                    Case "145"
                        sum1 = CStr((-x3 * f4 - x2 * f3) / x1)
                        tempo = CDbl(sum1)
                        sum2 = -tempo
                        sum3 = -f1 + f3 + f4
                        strans1 = "fah ="
                        strans2 = "fbh ="
                        strans3 = "fbv ="

                    Case "125"
                        ' sum1 feeds the moment formula for sum2 through tempo. sum3 then negates
                        ' sum2 after converting it back with CDbl, so the three lines must run in
                        ' this order.
                        sum1 = -f1 - f5 + f4
                        tempo = CDbl(sum1)
                        sum2 = CStr((-x3 * f4 - x2 * tempo) / x1)
                        sum3 = CStr(-CDbl(sum2))
                        strans1 = "fah ="
                        strans2 = "f1 ="
                        strans3 = "fbh ="


                    Case "135"
                        sum1 = -f1 - f5 + f3
                        tempo = CDbl(sum1)
                        sum2 = CStr((-x3 * tempo - x2 * f3) / x1)
                        sum3 = CStr(-CDbl(sum2))
                        strans1 = "fah ="
                        strans2 = "f2 ="
                        strans3 = "fbh ="

                    Case "05"
                        sum1 = -f2
                        sum2 = -f5 + f3 + f4
                        strans1 = "fbh ="
                        strans2 = "fav ="
                    Case "45"
                        sum1 = -f2
                        sum2 = -f1 + f3 + f4
                        strans1 = "fbh ="
                        strans2 = "fbv ="
                    Case "25"
                        sum1 = -f2
                        sum2 = -f1 - f5 + f4
                        strans1 = "fbh ="
                        strans2 = "f1 ="
                    Case "35"
                        sum1 = -f2
                        sum2 = -f1 - f5 + f3
                        strans1 = "fbh ="
                        strans2 = "f2 ="

                    Case "5x12"
                        sum1 = -f2
                        tempo = CDbl(sum1)
                        ' The fbh value from sum1 is used through tempo as the divisor, so f2 = 0
                        ' gives Infinity or NaN.
                        sum2 = CStr(-(-x3 * f4 - x2 * f3) / tempo)
                        strans1 = "fbh ="
                        strans2 = "x1 ="
                    Case "5x13"
                        sum1 = -f2
                        tempo = CDbl(sum1)
                        sum2 = CStr(-(-x3 * f4 - x1 * tempo) / f3)
                        strans1 = "fbh ="
                        strans2 = "x2 ="
                    Case "5x14"
                        sum1 = -f2
                        tempo = CDbl(sum1)
                        sum2 = CStr((-x1 * tempo - x2 * f3) / f4)
                        strans1 = "fbh ="
                        strans2 = "x3 ="

                    Case "025"
                        ' sum1 solves x2 × value = −x1·f2 − x3·f4, while sum2 and sum3 come
                        ' straight from the typed inputs.
                        sum1 = CStr((-x1 * f2 - x3 * f4) / x2)
                        tempo = CDbl(sum1)
                        sum2 = -f2
                        sum3 = f4 + f3 - f5
                        strans1 = "f1 ="
                        strans2 = "fbh ="
                        strans3 = "fav ="
                    Case "035"
                        sum1 = CStr((-x1 * f2 - x2 * f3) / x3)
                        tempo = CDbl(sum1)
                        sum2 = -f2
                        sum3 = f4 + f3 - f5
                        strans1 = "f2 ="
                        strans2 = "fbh ="
                        strans3 = "fav ="
                    Case "124"
                        sum1 = -f6
                        ' sum2 comes from the moment relation and is then read back as tempo into
                        ' the vertical sum for sum3.
                        sum2 = CStr((-x1 * f2 - x3 * f4) / x2)
                        tempo = CDbl(sum2)
                        sum3 = f4 + tempo - f1
                        strans1 = "fah ="
                        strans2 = "f1 ="
                        strans3 = "fbv ="
                    Case "134"
                        sum1 = -f6
                        sum2 = CStr((-x1 * f2 - x2 * f3) / x3)
                        tempo = CDbl(sum2)
                        sum3 = f4 + tempo - f1
                        strans1 = "fah ="
                        strans2 = "f2 ="
                        strans3 = "fbv ="

                End Select

                'WORKING WITH THE ANGLES...

            Case 6
                ' Two-force mode. The cases rearrange f1·s2 + f2·s1 = f3 (as in case "2"), or
                ' f1·c2 + f2·c1 = 0 when a sine is exactly 0. Each force is paired with the other
                ' force's angle, exactly as written.
                Select Case S
                    Case "0"

                        'F1

                        If (s2 = 0) Then
                            ' With s2 exactly 0, the vertical relation has no f1 term, so F1 comes
                            ' from the horizontal relation instead.
                            sum1 = CStr(((-f2 * c1) / c2))
                        Else
                            sum1 = CStr((f3 - (f2 * s1)) / s2)
                        End If
                        strans1 = "F1 ="
                    Case "1"

                        'F2


                        If (s1 = 0) Then
                            ' Same fallback for F2 when s1 is exactly 0.
                            sum1 = CStr(((-f1 * c2) / c1))
                        Else
                            sum1 = CStr((f3 - (f1 * s2)) / s1)
                        End If
                        strans1 = "F2 ="
                    ' F3 is f1·s2 + f2·s1, written with a double negation. Example: f1 = 10, angle
                    ' 2 = 30 and f2 = 0 gives about 5.
                    Case "2"

                        'f3


                        sum1 = CStr(-((-f1 * s2) - (f2 * s1)))
                        strans1 = "F3 ="

                        'resultant equations


                    Case "6"

                        '*********************************************
                        'angle 1

                        tempo = ((f3 - (f1 * s2)) / f2)

                        ' Atan(t / Sqrt(1 − t²)) equals arcsin t, and it is returned here in
                        ' degrees. Example: f3 = 10, f1 = 0 and f2 = 20 gives t = 0.5 and 30
                        ' degrees. If |t| > 1, Sqrt of a negative gives NaN. t = ±1 divides by
                        ' zero and yields ±90. f2 = 0 ends in NaN. Results lie only within −90 to
                        ' 90.
                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))) * 180 / pi)

                        strans1 = "Angle 1 ="
                    Case "7"

                        '*********************************************
                        'angle 2

                        tempo = ((f3 - (f2 * s1)) / f1)

                        ' Same arcsin, applied to the relation solved for s2.
                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))) * 180 / pi)

                        strans1 = "Angle 2 ="

                End Select
            ' Six-force mode with three angles. The cases rearrange f1 = f3·c1 + f2·c2 + f5·c3 +
            ' f6 (case "0") and f4 = f3·s1 + f2·s2 + f5·s3 (case "3"). Example: f3 = 10 at 30
            ' degrees with f2 = f5 = f6 = 0 gives F1 ≈ 8.66 and F4 ≈ 5.
            Case 7

                'Checking for Single Forces

                Select Case S

                    Case "0"

                        sum1 = -(-(f5 * c3) - (f2 * c2) - (f3 * c1) - f6)
                        strans1 = "F1 ="
                    Case "1"

                        ' When s2 is exactly 0, the vertical relation lacks f2, so f2 comes from
                        ' the horizontal relation divided by c2.
                        If (s2 = 0) Then
                            sum1 = CStr(((-f5 * c3) + f1 - (f3 * c1) - f6) / c2)
                        Else
                            sum1 = CStr(((-f3 * s1) - (f5 * s3) + f4) / s2)
                        End If
                        strans1 = "F2 ="
                    Case "2"

                        ' Same fallback for f3, through c1 when s1 is exactly 0.
                        If (s1 = 0) Then
                            sum1 = CStr(((-f5 * c3) - (f2 * c2) + f1 - f6) / c1)
                        Else
                            sum1 = CStr(((-f2 * s2) - (f5 * s3) + f4) / s1)
                        End If
                        strans1 = "F3 ="
                    Case "3"

                        sum1 = CStr(-(-(f3 * s1) - (f2 * s2) - (f5 * s3)))
                        strans1 = "F4 ="
                    Case "4"

                        ' Same fallback for f5, through c3 when s3 is exactly 0.
                        If (s3 = 0) Then
                            sum1 = CStr(((-f2 * c2) - (f3 * c1) + f1 - f6) / c3)
                        Else
                            sum1 = CStr(((-f3 * s1) - (f2 * s2) + f4) / s3)
                        End If
                        strans1 = "F5 ="
                    Case "5"

                        sum1 = f1 - (f3 * c1) - (f2 * c2) - (f5 * c3)
                        strans1 = "F6 ="

                        'For Angles


                    Case "6"

                        ' arcsin of the vertical relation solved for s1, in degrees. If |t| > 1 or
                        ' f3 = 0, the result is NaN, as in mode 6.
                        tempo = ((-f5 * s3) - (f2 * s2) + f4) / f3

                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))) * 180 / pi)

                        strans1 = "Angle 1 ="
                    Case "7"

                        tempo = ((-f5 * s3) - (f3 * s1) + f4) / f2

                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))) * 180 / pi)

                        strans1 = "Angle 2 ="
                    Case "8"

                        tempo = ((-f2 * s2) - (f3 * s1) + f4) / f5

                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))) * 180 / pi)

                        strans1 = "Angle 3 ="

                        'checking second part of the palletes
                    Case "35"
                        ' Both values come directly from the inputs, with no value passed between
                        ' the two relations.
                        sum1 = CStr(-(-(f3 * s1) - (f2 * s2) - (f5 * s3)))
                        sum2 = f1 - (f3 * c1) - (f2 * c2) - (f5 * c3)
                        strans1 = "f4 ="
                        strans2 = "f6 ="

                    Case "25"

                        ' f3 comes from the vertical relation and is then passed through CDbl into
                        ' the horizontal relation for f6, so the order is required.
                        sum1 = CStr(((-f5 * s3) - (f2 * s2) + f4) / s1)
                        tempo = CDbl(sum1)
                        sum2 = (f1 - (tempo * c1) - (f2 * c2) - (f5 * c3))
                        strans1 = "f3 ="
                        strans2 = "f6 ="
                    Case "02"
                        sum1 = CStr(((-f5 * s3) - (f2 * s2) + f4) / s1)
                        tempo = CDbl(sum1)
                        sum2 = -(-(f5 * c3) - (f2 * c2) - (tempo * c1) - f6)
                        strans1 = "f3 ="
                        strans2 = "f1 ="

                    Case "03"


                        sum1 = CStr(-(-(f3 * s1) - (f2 * s2) - (f5 * s3)))
                        tempo = CDbl(sum1)
                        sum2 = -(-(f5 * c3) - (f2 * c2) - (f3 * c1) - f6)

                        strans1 = "f4 ="
                        strans2 = "f1 ="

                    Case "01"

                        sum1 = CStr(((-f5 * s3) - (f3 * s1) + f4) / s2)
                        tempo = CDbl(sum1)
                        sum2 = -(-(f5 * c3) - (tempo * c2) - (f3 * c1) - f6)
                        strans1 = "f2 ="
                        strans2 = "f1 ="


                    Case "45"

                        sum1 = CStr(((-f2 * s2) - (f3 * s1) + f4) / s3)
                        tempo = CDbl(sum1)
                        sum2 = f1 - (f3 * c1) - (f2 * c2) - (tempo * c3)
                        strans1 = "f5 ="
                        strans2 = "f6 ="
                    Case "04"

                        sum1 = CStr(((-f2 * s2) - (f3 * s1) + f4) / s3)
                        tempo = CDbl(sum1)
                        sum2 = -(-(tempo * c3) - (f2 * c2) - (f3 * c1) - f6)
                        strans1 = "f5 ="
                        strans2 = "f1 ="
                    Case "56"

                        ' Unlike case "6", the angle stays in radians because the next lines pass
                        ' it straight to Math.Cos. sum1 therefore reports Angle 1 in radians, so t
                        ' = 0.5 gives about 0.5236.
                        tempo = ((-f5 * s3) - (f2 * s2) + f4) / f3

                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))))
                        tempo = CDbl(sum1)
                        sum2 = f1 - (f3 * System.Math.Cos(tempo)) - (f2 * c2) - (f5 * c3)
                        strans1 = "Angle 1 ="
                        strans2 = "f6 ="
                    Case "57"

                        tempo = ((-f5 * s3) - (f3 * s1) + f4) / f2

                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))))
                        tempo = CDbl(sum1)
                        sum2 = f1 - (f3 * c1) - (f2 * System.Math.Cos(tempo)) - (f5 * c3)
                        strans1 = "Angle 2 ="
                        strans2 = "f6 ="
                    Case "58"


                        tempo = ((-f2 * s2) - (f3 * s1) + f4) / f5
                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))))
                        tempo = CDbl(sum1)
                        sum2 = f1 - (f3 * c1) - (f2 * c2) - (f5 * System.Math.Cos(tempo))
                        strans1 = "Angle 3 ="
                        strans2 = "f6 ="

                    Case "06"


                        ' Same radian handling as case "56", with the angle then used in the
                        ' horizontal relation for f1.
                        tempo = ((-f5 * s3) - (f2 * s2) + f4) / f3
                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))))
                        tempo = CDbl(sum1)
                        sum2 = -(-(f5 * c3) - (f2 * c2) - (f3 * System.Math.Cos(tempo)) - f6)
                        strans1 = "Angle 1 ="
                        strans2 = "f1 ="
                    Case "07"


                        tempo = ((-f5 * s3) - (f3 * s1) + f4) / f2
                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))))
                        tempo = CDbl(sum1)
                        sum2 = -(-(f5 * c3) - (f2 * System.Math.Cos(tempo)) - (f3 * c1) - f6)
                        strans1 = "Angle 2 ="
                        strans2 = "f1 ="
                    Case "08"


                        tempo = ((-f2 * s2) - (f3 * s1) + f4) / f5
                        sum1 = CStr(System.Math.Atan(tempo / (System.Math.Sqrt(-tempo * tempo + 1))))
                        tempo = CDbl(sum1)
                        sum2 = -(-(f5 * System.Math.Cos(tempo)) - (f2 * c2) - (f3 * c1) - f6)
                        strans1 = "Angle 3 ="
                        strans2 = "f1 ="
                End Select

        End Select

' Normal completion also falls through to this label, where Err.Number is 0, so error_pro is
' skipped. Conversion failures and other runtime errors reach this point. Double division by zero
' yields Infinity or NaN without coming here.
err_:
        If Err.Number > 0 Then error_pro(0)
    End Sub
End Module
