Partial Module mod_common
    ''' <summary>
    ''' Solves formula ft for the unknown chosen by the first true flag among b_ans_1..b_ans_5 and
    ''' writes the answer as text to sum1. If several flags are true, the earliest wins. If ft
    ''' matches no case, or no flag matches a branch, nothing is written. str_msg is set by
    ''' branches that give no answer, and by those whose answer is text (a "+ -" root or two roots
    ''' joined by " or "); it is never cleared here. Omitted values default to 1.
    ''' </summary>
    Public Sub phyans(ByRef str_msg As String, ByVal ft As Integer, Optional ByVal val0 As Double = 1, Optional ByVal val1 As Double = 1, Optional ByVal val2 As Double = 1, Optional ByVal val3 As Double = 1, Optional ByVal val4 As Double = 1, Optional ByVal val5 As Double = 1)
        ' Double arithmetic does not raise here. Division by zero gives infinity. Math.Sqrt,
        ' Math.Acos or Math.Pow of an out-of-range value gives NaN, and CStr writes that text into
        ' sum1. Only other runtime errors reach the handler.
        On Error GoTo phyans_err
        ' In VB.NET one As clause applies to every name in the list, so tstr1 and tstr2 are
        ' Double, not String. They turn into text only when joined with &.
        Dim tstr1, tstr2, tval1 As Double

        Dim j As MainForm = MainForm.DefInstance

        Select Case ft
            ' Codes 277 and 282 share one set of rearrangements. Angles go through Math.Cos in
            ' radians. b_ans_4 returns Math.Acos in radians (0..pi), and NaN when val1 / (val0 *
            ' val2) falls outside -1..1.
            Case 277, 282  'sf1   'sin,1/cos
                If b_ans_1 = True Then
                    '1/(val2*cos(val3) (sin) = val1 
                    sum1 = CStr(val1 / (val2 * Math.Cos(val3)))

                ElseIf b_ans_2 = True Then
                    'val2*cos(val3)(1/sin)= val0  
                    sum1 = CStr(val0 * (val2 * Math.Cos(val3)))

                ElseIf b_ans_3 = True Then
                    '1/val0-cos(val3) (1/sin)= val1
                    sum1 = CStr(val1 / (val0 * Math.Cos(val3)))

                ElseIf b_ans_4 = True Then
                    '1/val0*val2 (cos)  = val1
                    sum1 = CStr(Math.Acos(val1 / (val0 * val2)))

                End If
            ' Codes 278 and 283 share this block. There is no b_ans_4 branch, so that flag writes
            ' nothing.
            Case 278, 283  'cscx,cosec/cosx
                'val0 * val1/csc(val2)*val3

                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1/val2 (csc)= 
                    sum1 = CStr(val1 / val2)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*val2(1/csc=)
                    sum1 = CStr(val0 * val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val1/val0= (csc)
                    sum1 = CStr(val1 / val0)

                End If
            ' Only signs change: b_ans_1 gives -val1 and b_ans_2 gives -val0. The remaining values
            ' are not read.
            Case 285  'secx 'val0*val1*sec(val2)+val3

                If b_ans_1 = True Then
                    'Eq 1  val1-val2(sec) 
                    sum1 = CStr(-val1)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' val0-val1(1/sec)
                    sum1 = CStr(-val0)

                End If
            ' Seven codes share these three branches, so a change here affects all of them.
            Case 275, 276, 279, 280, 281, 284, 286  'irefn,frefn,vrefn,vabbn
                'val1*val2 * val3+val4,val3 * val1/val2*val3 * val1/val2*val3 * val0/val4*val0 * val1/val2

                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1*val2(n)+val3,val3 * val2(size angle)(N) * val1/val2*val3(n) * val1(s)/val2*val3(refrative index)*val0(refrative index)/val4*val0 * val1/val2
                    sum1 = CStr(val1 * val2)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0/val2(n)+val3,val1/val2(n)(c)/val0(n′)(c)+val3,val1/val0(n1)(c)+val3,val0/val4(n)(c)+val3,val0 * val1/val2*val3(z)(sign function)
                    sum1 = CStr(val0 / val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val0/val1(c)+val3,val1/val0(n1)(c)+val3,val0/val4(n)(c)+val3,val0 * val1/val2*val3(sign function)
                    sum1 = CStr(val0 / val1)

                End If

            ' Math.Log is the natural log, so Log(2) is about 0.6931. With val1 = 2 the answer is
            ' about 0.3466. A zero divisor prints infinity, not an error.
            Case 287  's-meter,decibel,loudness,lower value,frequency,logorithmic formular
                'val1,val0,20val1/val0(z),percentage change,f2/f1,2 ^(6.03 )

                If b_ans_1 = True Then
                    'Eq 1 
                    ' val0val1/velocity of sound in air(S-meter)log(2)/val1(Cents)8.343*time taken by the sound of intensity I2 to fall to I/20 db
                    sum1 = CStr(Math.Log(2) / val1)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*velocity of sound in air(S-meter)*val1 * velocity of sound in air(decibel)*time taken by the sound of intensity I2 to fall to I/(0.022 m)8.343*time taken by the sound of intensity I2 to fall to I/20 log2(1/2)/time taken by the sound of intensity I2 to fall to I/(0.022 m)log(2)/val0(Cents)0.693 s-1(lower value)0.693 f0(lower value)*time taken by the sound of intensity I2 to fall to I/20 log2(f1/f2)/size reverberation time
                    sum1 = CStr(Math.Log(2) / val0)

                End If
            ' The square roots in b_ans_2..b_ans_4 print NaN, with no message, when the value
            ' under them is negative.
            Case 104 'val0^2=val1 ^2+val2^2+val3^2    
                'Eq 1 
                ' val1^2+val2^2+val3^2=val0^2
                If b_ans_1 = True Then
                    sum1 = CStr(Math.Sqrt(Math.Pow(val1, 2) + (Math.Pow(val2, 2) * Math.Pow(val3, 2))))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '-val2^2*val3^2+val0^2=val1^2
                    sum1 = CStr(Math.Sqrt(Math.Pow(val0, 2) - Math.Pow(val2, 2) * Math.Pow(val3, 2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '(val0^2-val1^2)/val3^2=val2^2
                    sum1 = CStr(Math.Sqrt((Math.Pow(val0, 2) - Math.Pow(val1, 2)) / Math.Pow(val3, 2)))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    '(val0^2-val1^2)/val2^2=val3^2
                    sum1 = CStr(Math.Sqrt((Math.Pow(val0, 2) - Math.Pow(val1, 2)) / Math.Pow(val2, 2)))

                End If
            ' b_ans_3 returns the text "+ - " followed by the root and leaves the sign to the
            ' reader. For example, val0 = -9 and val1 = 2 give sqrt(9), shown as "+ - 3". If -2 *
            ' val0 / val1 is negative, the root shows as NaN.
            Case 105 ' val0=-1/2*val1*val2^2

                If b_ans_1 = True Then
                    'Eq 1 
                    ' -1/2*val1*val2^2=val0  
                    sum1 = CStr(-val1 * (Math.Pow(val2, 2)) / 2)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '-2*val0/val2^2=val1
                    sum1 = CStr(-2 * val0 / Math.Pow(val2, 2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' +-sqrt(-2*val0/val1)
                    str_msg = "+ - " & Math.Sqrt(-2 * val0 / val1)

                End If
            ' The Math.Sqrt in b_ans_1 and b_ans_2 gives NaN when 2 * val2 / val3 is negative.
            Case 106 'val1=val0*sqrt(2*val2/val3)
                If b_ans_1 = True Then
                    'Eq 1 
                    'val0*val1^2*val3/2=val2
                    sum1 = CStr(val1 * Math.Sqrt(2 * val2 / val3))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' 2*val2/val3=val0^2/val1^2
                    sum1 = CStr(val0 / Math.Sqrt(2 * val2 / val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3   
                    '(val0^2/val1^2)*val3/2=val2
                    sum1 = CStr((Math.Pow(val0 / val1, 2) * val3) / 2)

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' 2*val2/(val0/val1)^2=val3
                    sum1 = CStr(2 * val2 / (Math.Pow((val0 / val1), 2)))

                End If
            Case 107 'val0=2*val1*sin(val2)/val3
                If b_ans_1 = True Then
                    'Eq 1 
                    ' 2*val1*sin(val2)/val3=val0   
                    sum1 = CStr(2 * val1 * Math.Sin(val2) / val3)


                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*val3/(2*sin(val2))=val1
                    sum1 = CStr((val0 * val3) / (2 * Math.Sin(val2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3   
                    ' 2*val1*val2/(val0*val3)=1/sin(val4)
                    tval1 = (val0 * val3) / (2 * val1)
                    ' Arcsine written as Atan(x / Sqrt(1 - x^2)). With x = 0.5, 0.5 / 0.866 =
                    ' 0.577, and Atan gives 0.5236 rad (30 degrees). Only an angle in -pi/2..pi/2
                    ' comes back. At x = 1 the divisor is zero, and Atan of infinity still gives
                    ' pi/2. When |x| > 1 the root is NaN, so the result is NaN.
                    sum1 = CStr(Math.Atan(tval1 / Math.Sqrt(-tval1 * tval1 + 1)))


                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    '2*val1*sin(val2)/val0=val3
                    sum1 = CStr(2 * val1 * Math.Sin(val2) / val0)

                End If
            Case 108 'val0=val1/val2*sin(val3)

                If b_ans_1 = True Then
                    'Eq 1 
                    'val1/val2*sin(val3)=val0 
                    sum1 = CStr(val1 * Math.Sin(val2) / val3)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' val0*val3/sin(val2)=val1
                    sum1 = CStr((val0 * val3) / Math.Sin(val2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val0*val3/val1 = 1/sin(val2)
                    tval1 = (val0 * val3) / val1
                    ' Same arcsine identity as case 107, here with x = val0 * val3 / val1. When
                    ' val1 = 0, x is infinite or NaN and the angle prints as NaN.
                    sum1 = CStr(Math.Atan(tval1 / Math.Sqrt(-tval1 * tval1 + 1)))

                ElseIf b_ans_4 = True Then
                    'Eq 4  

                    'val1*sin(val2)/val0=val3
                    sum1 = CStr(val1 * Math.Sin(val2) / val0)

                End If
            ' b_ans_3 gives no answer. It sets str_msg and leaves sum1 as it was. b_ans_2 puts "+
            ' - " before the root, as in case 105.
            Case 109 'val0=val1^2*sin(val2*val3)/val3

                If b_ans_1 = True Then
                    'Eq 1 
                    'val1^2*sin(2*val2)/val3=val0
                    sum1 = CStr(Math.Pow(val1, 2) * Math.Sin(2 * val2) / val3)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' 2*sin(val2)*val3/val0=val1
                    str_msg = ("+ - " & Math.Sqrt(val0 * val3 / Math.Sin(2 * val2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val0*val3/val2^2*val3^2=val1
                    'no answer

                    str_msg = "The Angle can not be Calculated for in this equation !!"

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    'val1^2*sin(2*val2)/val0=val3
                    sum1 = CStr(Math.Pow(val1, 2) * Math.Sin(2 * val2) / val0)

                End If
            ' b_ans_3 only sets str_msg, as in case 109.
            Case 110  'val1^2*sin(val2)^2/(2*val3)=val0 
                If b_ans_1 = True Then
                    'val1^2*sin(val2)^2/(2*val3)=val0
                    sum1 = CStr(Math.Pow(val1, 2) * Math.Pow(Math.Sin(val2), 2) / (2 * val3))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'sqrt(val0*2*val3/sin(val2)^2)=val1

                    sum1 = CStr(Math.Sqrt(val0 * 2 * val3 / Math.Pow(Math.Sin(val2), 2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'no answer
                    str_msg = "The Angle can not be Calculated for in this equation !!"
                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    'val1^2*sin(val2)^2/(2*val0)=val3
                    sum1 = CStr(Math.Pow(val1, 2) * Math.Pow(Math.Sin(val2), 2) / (2 * val0))

                End If
            ' b_ans_1 and b_ans_2 return text led by "+ -". A negative value under the root prints
            ' NaN.
            Case 111 'val0=-val1^2/(2*val2)+val3

                If b_ans_1 = True Then
                    'Eq 1 
                    ' +-sqrt(2*val2*val3+val1^2)/2 val1/val2*val3=val0

                    str_msg = ("+ -" & Math.Sqrt(Math.Pow(val1, 2) - 2 * val2 * val3))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '+- sqrt(2*val2*val3+val1^2)/2*val0/val2*val3=val1
                    str_msg = ("+ -" & Math.Sqrt(Math.Pow(val0, 2) + 2 * val2 * val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val0^2-val1^2=2*val0/val1-val1
                    sum1 = CStr((-Math.Pow(val0, 2) + Math.Pow(val1, 2)) / (2 * val3))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' Fz/2*val0+Fz^2/4=val1/val2
                    sum1 = CStr((-Math.Pow(val0, 2) + Math.Pow(val1, 2)) / (2 * val2))

                End If
            Case 112  'val1*val2*sin(val3)-val4*val2^2/2=val0 val0+val4*val2^2/2/(val2*sin(val3))=val1
                If b_ans_1 = True Then
                    'val3*val0/val1*val2=1
                    sum1 = CStr(val1 * val2 * Math.Sin(val3) - (val4 * Math.Pow(val2, 2) / 2))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '(sin(val3)*val5)/(val4*val2/val0*val1*val2)=1
                    sum1 = CStr((val0 + ((val4 * Math.Pow(val2, 2)) / 2)) / (val2 * Math.Sin(val3)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '((val4 * val2 * val3) / val0) + 1 = val2 / val0 * (val5 * val4 * val3 / val0)
                    tval1 = (Math.Sqrt((val1 * Math.Sin(val3)) ^ 2 - 4 * (-val4 * -val0 / 2)))

                    ' Quadratic roots with a = -val4 / 2, so the divisor 2a equals -val4. val4 = 0
                    ' gives infinite or NaN roots. tval1 is used without a sign check, so a
                    ' negative value under its root makes both roots NaN.
                    tstr1 = (-val1 * Math.Sin(val3) + tval1) / (2 * (-val4 / 2))
                    tstr2 = (-val1 * Math.Sin(val3) - tval1) / (2 * (-val4 / 2))

                    ' Both roots are reported, joined by " or ". No single root is chosen here.
                    str_msg = (tstr1 & " or " & tstr2)

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    '2 * (val1 + (val0 * val2 * sin(val3))) / (val0 * (val2 ^ 2)) = val0 / val2 * (val2
                    tval1 = (val4 * Math.Pow(val2, 2) / 2 + val0) / (val1 * val2)
                    ' Arcsine identity again, with x = (val4 * val2^2 / 2 + val0) / (val1 * val2).
                    ' The angle is in radians, limited to -pi/2..pi/2, and NaN once |x| exceeds 1.
                    sum1 = CStr(Math.Atan(tval1 / Math.Sqrt(-tval1 * tval1 + 1)))

                ElseIf b_ans_5 = True Then
                    'Eq 5  
                    '2*((-val0+val1*val2*sin(val3))/val2^2)=val4
                    sum1 = CStr(2 * ((-val0 + val1 * val2 * Math.Sin(val3)) / Math.Pow(val2, 2)))

                End If
            Case 113  'val0=val1*val2*cos(val3) 
                If b_ans_1 = True Then
                    'val1*val2*cos(val3)=val0
                    sum1 = CStr(val1 * val2 * Math.Cos(val3))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0/(val2*cos(val3))=val1
                    sum1 = CStr(val0 / (val2 * Math.Cos(val3)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val0/(val1*cos(val3))=val1
                    sum1 = CStr(val0 / (val1 * Math.Cos(val3)))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' 1/tan^2(val1*val2)+1=

                    tval1 = (val0 / (val1 * val2))
                    ' Arccosine by identity: 2 * Atan(1) is pi/2, and pi/2 minus the arcsine of x
                    ' is the arccosine. With x = 0.5, Atan(-0.577) = -0.5236, and adding 1.5708
                    ' gives 1.0472 rad (60 degrees). The result lies in 0..pi. When |x| > 1 it is
                    ' NaN.
                    sum1 = CStr(Math.Atan(-tval1 / Math.Sqrt(-tval1 * tval1 + 1)) + 2 * Math.Atan(1))

                End If
            Case 114  'val1-val2*val3=val0 
                If b_ans_1 = True Then
                    'val1-val2*val3=val0
                    sum1 = CStr(val1 - (-val2 * val3))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0-val2*val3=val1-
                    sum1 = CStr(val0 - (val2 * val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '(val0-val1)/val3=val2
                    sum1 = CStr((val0 - val1) / val3)

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' (val0-val1)/val2=val3
                    sum1 = CStr((val0 - val1) / val2)

                End If
            ' Example for b_ans_1: val1 = 3, val2 = 2, val3 = 4 gives sqrt(9 + 16) = 5. b_ans_2
            ' prints NaN when val0^2 < 2 * val2 * val3.
            Case 115      'val0^2-val1^2=2*val2*val3

                If b_ans_1 = True Then
                    ' val0=sqrt(val1^2+2*val2*val3)
                    sum1 = CStr(Math.Sqrt(Math.Pow(val1, 2) + (2 * val2 * val3)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '  val1=sqrt(val0^2-2*val2*val3)
                    sum1 = CStr(Math.Sqrt(Math.Pow(val0, 2) - (2 * val2 * val3)))


                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '(val0^2-val1^2)/2*val3=val2
                    sum1 = CStr((Math.Pow(val0, 2) - Math.Pow(val1, 2)) / (2 * val3))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    '(val0^2-val1^2)/2*val2=val3
                    sum1 = CStr((Math.Pow(val0, 2) - Math.Pow(val1, 2)) / (2 * val2))

                End If
            ' Only b_ans_4 checks its input. b_ans_2 and b_ans_3 divide by val3 or val3^2 and
            ' print infinity or NaN when val3 = 0.
            Case 116  'val0=val1*val3+0.5*val2*val3^2
                'delta  = b2 - 4ac
                If b_ans_1 = True Then
                    'val1*val3+1/2*val2*val3^2=val0
                    sum1 = CStr(val1 * val3 + 0.5 * val2 * Math.Pow(val3, 2))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '(val0-1/2*val2*val3^2)/val3=val1
                    sum1 = CStr((val0 - 0.5 * val2 * Math.Pow(val3, 2)) / val3)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '(val0-val1*val3)/0.5*val3^2=val2
                    sum1 = CStr((val0 - val1 * val3) / (0.5 * Math.Pow(val3, 2)))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' val3=(-val1-sqrt(val1^2-2*val0*(-val2)))/1*val2

                    tval1 = (Math.Pow(val1, 2) - 2 * val2 * -val0)

                    ' tval1 is the discriminant b^2 - 4ac of 0.5*val2*t^2 + val1*t - val0 = 0,
                    ' that is val1^2 + 2*val2*val0. Only a negative value is stopped. Zero passes
                    ' and prints the same root twice.
                    If tval1 < 0 Then
                        str_msg = "Error ! Solution cannot be found, (Deta <0)"
                        ' Leaves at once. sum1 keeps whatever it held before, and the handler at
                        ' phyans_err is not run.
                        Exit Sub
                    Else
                        ' The divisor is 2a with a = 0.5 * val2, so it equals val2. Example: val0
                        ' = 10, val1 = 0, val2 = 5 gives a discriminant of 100 and roots -10/5 and
                        ' 10/5, shown as "-2 or 2". val2 = 0 is not checked and gives infinite or
                        ' NaN roots.
                        tstr1 = (-val1 - Math.Sqrt(tval1)) / (1 * val2)
                        tstr2 = (-val1 + Math.Sqrt(tval1)) / (1 * val2)
                        ' The two Doubles become text through &, using the current culture's
                        ' number format.
                        str_msg = (tstr1 & " or " & tstr2)

                    End If

                End If
            ' Passes the module-level q0, q1 and q2, not val0..val2, with fixed 1, 1, 1 after
            ' them. No b_ans flag is read at this level.
            Case 117   'sd3 'val0/val1=tan(val2),reactance,impadance,admitance,
                Call sd3(q0, q1, q2, 1, 1, 1)
            ' As for code 117: q0, q1 and q2 go to sf3 with fixed 1, 1, 1, and no flag is read
            ' here.
            Case 118   'sf3 'val0/val1=tan(val2),reactance,impadance,admitance,
                Call sf3(q0, q1, q2, 1, 1, 1)
            Case 119  'val0=val1^2/val2,velocity,sound intensity val2(val0^2)
                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1^2/val2=val0
                    sum1 = CStr(val1 ^ 2 / val2)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'sqrt(val0*val2)=val1
                    sum1 = CStr(Math.Sqrt(val0 * val2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val1^2/val0=val2
                    sum1 = CStr((val1 ^ 2) / val0)

                End If

            ' Example: val1 = 2, val2 = 3 gives 0.5 * 2 * 9 = 9. b_ans_3 with val0 = 9 and val1 =
            ' 2 returns 3, the positive root only.
            Case 120 'val0=0.5*val1*val2^2,projectile
                If b_ans_1 = True Then
                    'Eq 1 
                    '0.5*val1*val2^2=val0
                    sum1 = CStr(0.5 * (val1 * Math.Pow(val2, 2)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0/(0.5*val2^2)=val1
                    sum1 = CStr(val0 / (0.5 * Math.Pow(val2, 2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'sqrt(val0/(0.5*val1))=val2
                    sum1 = CStr(Math.Sqrt(val0 / (0.5 * val1)))

                End If
            Case 121  'val0=val1*val2*val3
                If b_ans_1 = True Then
                    'Eq 1 
                    'val1*val2*val3=val0
                    sum1 = CStr(val1 * val2 * val3)


                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' val0/(val2*val3)=val1
                    sum1 = CStr(val0 / (val2 * val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val0/(val1*val3)=val2
                    sum1 = CStr(val0 / (val1 * val3))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' val0/(val2*val1)=val3
                    sum1 = CStr(val0 / (val1 * val2))

                End If
            ' Codes 122, 123 and 124 make the same call with val0..val2 and fixed 1, 1, 1. No
            ' b_ans flag is checked at this level.
            Case 122 'sf3 - resistance like series,
                Call sf3(val0, val1, val2, 1, 1, 1)

            Case 123 'sf3 - resistance like series,
                Call sf3(val0, val1, val2, 1, 1, 1)

            Case 124 'sf3 - resistance like series,,
                Call sf3(val0, val1, val2, 1, 1, 1)

            Case 125    'val0=val2*val1*val3/val4^2
                If b_ans_1 = True Then
                    '1 = val2*val1*val3/val4^2,val4=pi/2*val1^2
                    sum1 = CStr(val2 * val1 * val3 / Math.Pow(val4, 2))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*val4^2/(val2*val3)=val1
                    sum1 = CStr(val0 * Math.Pow(val4, 2) / (val2 * val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val0*val4^2/(val1*val3)=val2
                    sum1 = CStr(val0 * Math.Pow(val4, 2) / (val1 * val3))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' val0*val4^2/(val2*val1)=val3
                    sum1 = CStr(val0 * Math.Pow(val4, 2) / (val2 * val1))

                ElseIf b_ans_5 = True Then
                    'Eq 5  
                    'sqrt(val1*val2*val3/val0)=val4
                    sum1 = CStr(Math.Sqrt(val1 * val2 * val3 / val0))

                End If
            Case 126  'val0=val1*val2^2,displacement equations 
                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1*val2^2=val0
                    sum1 = CStr(val1 * Math.Pow(val2, 2))


                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0/val2^2=val1
                    sum1 = CStr(val0 / Math.Pow(val2, 2))


                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'sqrt(val0/val1)=val2
                    sum1 = CStr(Math.Sqrt(val0 / val1))

                End If
            ' Body matches case 125 line for line. The two codes are separate cases, so an edit to
            ' one does not reach the other.
            Case 127
                If b_ans_1 = True Then
                    '1 = val2*val1*val3/val4^2,val4=pi/2*val1^2
                    sum1 = CStr(val2 * val1 * val3 / Math.Pow(val4, 2))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*val4^2/(val2*val3)=val1
                    sum1 = CStr(val0 * Math.Pow(val4, 2) / (val2 * val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val0*val4^2/(val1*val3)=val2
                    sum1 = CStr(val0 * Math.Pow(val4, 2) / (val1 * val3))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' val0*val4^2/(val2*val1)=val3
                    sum1 = CStr(val0 * Math.Pow(val4, 2) / (val2 * val1))

                ElseIf b_ans_5 = True Then
                    'Eq 5  
                    'sqrt(val1*val2*val3/val0)=val4
                    sum1 = CStr(Math.Sqrt(val1 * val2 * val3 / val0))

                End If
            ' b_ans_4 returns only the positive root.
            Case 128 'val0=val1*val2/val3^2,accelaration because of gravity
                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1*val2/val3^2=val0
                    sum1 = CStr(val2 * val1 / Math.Pow(val3, 2))


                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*val3^2/val2=val1
                    sum1 = CStr(val0 * Math.Pow(val3, 2) / val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val0*val3^2/val1=val2
                    sum1 = CStr(val0 * Math.Pow(val3, 2) / val1)

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    'sqrt(val1*val2/val0)=val3
                    sum1 = CStr(Math.Sqrt(val1 * val2 / val0))

                End If

            Case 129, 273 'val0*val4=val1*val2*val3,kinetic energy
                If b_ans_1 = True Then
                    'Eq 1 
                    '  val2*val1*val3/val4=val0
                    sum1 = CStr(val2 * val1 * val3 / val4)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*val4/(val2*val3)=val1  
                    sum1 = CStr(val0 * val4 / (val2 * val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val0*val4/(val1*val3)=val2    
                    sum1 = CStr(val0 * val4 / (val1 * val3))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' val0*val4/(val2*val1)=val3
                    sum1 = CStr(val0 * val4 / (val2 * val1))

                ElseIf b_ans_5 = True Then
                    'Eq 5  
                    'val1*val2*val3/val0=val4  
                    sum1 = CStr(val1 * val2 * val3 / val0)

                End If
            ' Code 130 hands val0..val2 to sd3 and code 131 hands them to sf3, each with fixed 1,
            ' 1, 1.
            Case 130  'sd3 Force with eq. val0*val2=val1,
                Call sd3(val0, val1, val2, 1, 1, 1)
            Case 131  'sf3 Force with eq. val0*val2=val1,
                Call sf3(val0, val1, val2, 1, 1, 1)
            ' Two reciprocals combined: val1 = 3, val2 = 6 gives 1 / (1/3 + 1/6) = 2. b_ans_2 with
            ' val0 = 2, val2 = 6 returns 3. When val0 equals the other known value in b_ans_2 or
            ' b_ans_3, the difference is zero and the result prints as infinity.
            Case 132  'oplus 'Electric Circuits
                If b_ans_1 = True Then
                    'Eq 1 
                    ' 1/(1/val1+1/val2)
                    sum1 = CStr(1 / ((1 / val1) + (1 / val2)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '1/(1/val0-1/val2)
                    sum1 = CStr(1 / ((1 / val0) - (1 / val2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '1/(1/val0-1/val1)
                    sum1 = CStr(1 / ((1 / val0) - (1 / val1)))

                End If
            ' When val1 = 1, val1 - 1 is zero, and b_ans_1 divides 1 by zero, giving infinity.
            Case 133 'oplus    electric flow current
                If b_ans_1 = True Then
                    'Eq 1 
                    ' 1/((val1-1)*(1/val2+1/val3))
                    sum1 = CStr(1 / ((val1 - 1) * ((1 / val2) + (1 / val3))))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '1+1/(val0*(1/val2+1/val3))
                    sum1 = CStr(1 + 1 / (val0 * (1 / val2 + 1 / val3)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '1/(1 / (val0 * (val1 - 1))-1/val3)
                    sum1 = CStr(1 / ((1 / (val0 * (val1 - 1))) - 1 / val3))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    '1/(1 / (val0 * (val1 - 1))-1/val2)
                    sum1 = CStr(1 / ((1 / (val0 * (val1 - 1))) - 1 / val2))

                End If
            Case 134 'sd3 'Electric Circuits
                Call sd3(val0, val1, val2, 1, 1, 1)
            Case 135 'double acting expressions in electric field
                'sd3 ,val0-val1*val2=val3
                Call sd3(val0, val1, val2, 1, 1, 1)
            ' In b_ans_2, val0 = 1 gives 0. In b_ans_3, val0 = 1 divides by zero and prints
            ' infinity, or NaN if val1 is also 0.
            Case 136 'Dielectrical e of a condenser
                If b_ans_1 = True Then
                    'Eq 1 
                    'val1/val2+1=val0
                    sum1 = CStr((val1 / val2) + 1)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '(val0-1)*val2=val1
                    sum1 = CStr((val0 - 1) * val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val1/(val0-1)=val2
                    sum1 = CStr(val1 / (val0 - 1))

                End If


            Case 137  'sd3 'work and energy formular
                Call sd3(val0, val1, val2, 1, 1, 1)

            Case 138 'sd5       'mag field   v3.2
                'sqrt((2*pi*val2*val4)^2+(val1*val3)^2),  0.5
                If b_ans_1 = True Then
                    'Eq 1 
                    'val2*val1/(val3*val4)=val0
                    sum1 = CStr(val2 * val1 / (val3 * val4))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*val4*val3/val2=val1
                    sum1 = CStr(val0 * val4 * val3 / val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val0*val4*val3/val1=val2
                    sum1 = CStr(val0 * val4 * val3 / val1)

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    'val1*val2/(val4*val0)=val3
                    sum1 = CStr(val1 * val2 / (val4 * val0))

                ElseIf b_ans_5 = True Then
                    'Eq 5  
                    'val1*val2/(val3*val0)=val4
                    sum1 = CStr(val1 * val2 / (val3 * val0))

                End If

            Case 139  'sf3 force because of a magnetic field
                Call sf3(val0, val1, val2, 1, 1, 1)

            ' Same reciprocal form as case 132. Two equal resistors give half of one, e.g. 4 and 4
            ' give 2.
            Case 140  'parrllel two resistors R = R1 * R2 / (R1 + R2),
                'Identical resistors connected in parallel 
                'R = (R1 / 2).
                If b_ans_1 = True Then
                    'Eq 1 
                    ' 1/(1/val1+1/val2)
                    sum1 = CStr(1 / (1 / val1 + 1 / val2))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '1/(1/val0-1/val2)
                    sum1 = CStr(1 / (1 / val0 - 1 / val2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '1/(1/val0-1/val1)
                    sum1 = CStr(1 / (1 / val0 - 1 / val1))

                End If


            ' Both branches are linear: val1 = 8 gives -4 for b_ans_1, and val0 = -4 gives 8 for
            ' b_ans_2.
            Case 141  'sd3 val0/val1=1/2,carbon dating
                'Eq 1 
                ' -val1/2=val0
                If b_ans_1 = True Then
                    sum1 = CStr(-val1 / 2)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' -2*val0 =val1
                    sum1 = CStr(-2 * val0)

                End If

            ' Angles are in radians. b_ans_1 and b_ans_2 divide by a sine, so an angle of 0 in the
            ' divisor prints infinity.
            Case 142 'q/o= sind/sini
                If b_ans_1 = True Then
                    'Eq 1 
                    'val1*(sin(val2)/sin(val3))=val0
                    sum1 = CStr(val1 * (Math.Sin(val2) / Math.Sin(val3)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0*(sin(val3)/sin(val2))=val1
                    sum1 = CStr(val0 * (Math.Sin(val3) / Math.Sin(val2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'asin(val0/val1*sin(val3))=val2
                    sum1 = CStr(Math.Asin(val0 / val1 * Math.Sin(val3)))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' asin(val1*sin(val2)/val0)=val3
                    sum1 = CStr(Math.Asin(val1 * Math.Sin(val2) / val0))

                End If


            ' pi is declared outside this routine. Math.Pow(x, 0.5) is the square root and returns
            ' NaN for a negative ratio. b_ans_2 and b_ans_3 invert b_ans_1: val1 = 4, val2 = 1
            ' gives 4 * pi, and 4 * pi fed back as val0 with val2 = 1 returns 4.
            Case 143 'W/Omega = 2 pi sqrt(L/G) 
                'mg cos alpha = m Omega r cos theta
                If b_ans_1 = True Then
                    'Eq 1 
                    ' 2*pi*sqrt(val1/val2)=val0
                    sum1 = CStr(2 * pi * Math.Pow((val1 / val2), (0.5)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0^2*val2/(2*pi)^2=val1
                    sum1 = CStr((Math.Pow((val0 / (2 * pi)), 2)) * val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val1*(2*pi/val0)^2=val2
                    sum1 = CStr(val1 * (Math.Pow((2 * pi / val0), 2)))

                End If


            ' Math.Tan takes val0 in radians. Near an odd multiple of pi/2 it becomes very large,
            ' and b_ans_4 tends to zero.
            Case 144  'val0^2 = val1*val2^2/val3,
                'newtons raphson method
                'N1 = N0 - (f (N0) / f0 (N0)),
                ' N1 = Numverical solution, N0 = initial numerical solution,
                'f=function of x0 with coefficients of values,f0=
                'derivative function with coefficints of values with f(x) respect to x
                If b_ans_1 = True Then
                    'Eq 1 
                    ' atan(val1*val2^2/val3)=val0
                    sum1 = CStr(Math.Atan(val1 * Math.Pow(val2, 2) / val3))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'tan(val0)*val3/val2^2=val1
                    sum1 = CStr(Math.Tan(val0) * val3 / Math.Pow(val2, 2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'sqrt(tan(val0)*val3/val1)=val2
                    sum1 = CStr(Math.Sqrt(Math.Tan(val0) * val3 / val1))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    'val1*val2^2/tan(val0)=val3
                    sum1 = CStr(val1 * Math.Pow(val2, 2) / Math.Tan(val0))

                End If

            Case 145  'val0=val1/tan(val2)=  1/tan(val1/val2) 
                If b_ans_1 = True Then
                    'Eq 1 
                    ' atan(val1/val2)=val0
                    sum1 = CStr(Math.Atan(val1 / val2))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'tan(val0)*val2=val1
                    sum1 = CStr(Math.Tan(val0) * val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val1/tan(val0)=val2
                    sum1 = CStr(val1 / Math.Tan(val0))

                End If

            ' Same three rearrangements as cases 143 and 150, kept as a separate copy.
            Case 146 'val0=1/T=1/(2*pi*sqrt(val1/val2))) ' resonance 3.2
                'calculation of frequency values for a oscillating beam or string
                If b_ans_1 = True Then
                    'Eq 1 
                    ' 2*pi*sqrt(val1/val2)=val0

                    sum1 = CStr(2 * pi * Math.Pow((val1 / val2), (0.5)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '(val0/(2*pi))^2*val2=val1
                    sum1 = CStr(Math.Pow((val0 / (2 * pi)), 2) * (val2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val1*(2*pi)^2/val0^2=val2
                    sum1 = CStr((val1) * (Math.Pow((2 * pi), 2)) / (Math.Pow(val0, 2)))

                End If

            Case 147  'rotational flow ,velocity pipe flow ,reynolds number ,val0 = val1 * (val2/val3)^0.5
                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1*(val2/val3)^0.5=val0
                    sum1 = CStr(val1 * Math.Pow((val2 / val3), (0.5)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    'val0/((val2/val3)^0.5)=val1
                    sum1 = CStr(val0 / Math.Pow((val2 / val3), (0.5)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    '(val0/val1)^2*val3=val2 
                    sum1 = CStr(Math.Pow((val0 / val1), 2) * val3)

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    'val2*val1^2/val0^2=val3 
                    sum1 = CStr(val2 * ((Math.Pow(val1, 2)) / (Math.Pow(val0, 2))))

                End If
            ' b_ans_4 returns the positive root and b_ans_5 always the negative one. Either is NaN
            ' when the value under the root is negative. When val3^2 equals val4^2, b_ans_2
            ' divides by zero.
            Case 148  'pipe flow ,val0 = ((val1/val2*((val3)^2-(val4)^2)))^0.5 
                If b_ans_1 = True Then
                    'Eq 1 
                    '  (val1/val2*(val3^2-val4^2))^0.5=val0
                    sum1 = CStr(Math.Pow((val1 / val2 * ((Math.Pow(val3, 2) - Math.Pow(val4, 2)))), (0.5)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' ((val0)^2*val2)/(((val3)^2-(val4)^2))=val1
                    sum1 = CStr((Math.Pow(val0, 2)) * val2 / (Math.Pow(val3, 2) - Math.Pow(val4, 2)))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val1*((val3)^2-(val4)^2)/(val0)^2=val2
                    sum1 = CStr(val1 * (Math.Pow(val3, 2) - Math.Pow(val4, 2)) / Math.Pow(val0, 2))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' sqrt(val0^2*val2/val1+val4^2)=val3
                    sum1 = CStr(Math.Sqrt(Math.Pow(val0, 2) * val2 / val1 + Math.Pow(val4, 2)))

                ElseIf b_ans_5 = True Then
                    'Eq 5  
                    ' -1*sqrt(val3^2-val0^2*val2/val1)=val4
                    sum1 = CStr(-1 * Math.Sqrt(Math.Pow(val3, 2) - Math.Pow(val0, 2) * val2 / val1))

                End If
            ' b_ans_4 uses Math.Pow(..., 0.5), so it returns only the non-negative root, or NaN.
            Case 149  'val0=val1*val2*(Math.Pow(val3,2)/(2*val4)),val0=(val1*val2)/(val4/Math.Pow(val3,2)/2),val0=(val1*val2)/(1/pi*val4/(val3^2)/4),val0=(Math.Pow(2*val0*val4/(val1*val2),0.5), bernelli;s principle
                '      Math.Pow(val0*(Math.Pow(val1,2)))/(val2*val4*val3) 
                '      Math.Pow(3*pi*val2*val0_+1/2*val1)^(1/3)
                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1*val2*(Math.Pow(val3,2))/(2*val4)=val0
                    sum1 = CStr(val1 * val2 * (Math.Pow(val3, 2) / (2 * val4)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' (val0)/(val2*(Math.Pow(val3,2))/(2*val4))=val1
                    sum1 = CStr((val0) / (val2 * (Math.Pow(val3, 2) / (2 * val4))))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' (val0)/(val1*(Math.Pow(val3,2))/(2*val4))=val2
                    sum1 = CStr((val0) / (val1 * (Math.Pow(val3, 2) / (2 * val4))))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' (2*val0*val4/(val1*val2))^0.5=val3
                    sum1 = CStr(Math.Pow(2 * val0 * val4 / (val1 * val2), (0.5)))

                ElseIf b_ans_5 = True Then
                    'Eq 5  
                    ' (val1*val2*(val3^2))/(2*val0)=val4
                    sum1 = CStr((val1 * val2 * Math.Pow(val3, 2)) / (2 * val0))

                End If
            ' Same three rearrangements as cases 143 and 146, kept as a separate copy.
            Case 150 'Omega/W = 2*pi*sqrt(L/G),omega = 2pi/period,W=2pi*n,n=1/(period), f = 1/T=w/2pi,f=frequnecy
                If b_ans_1 = True Then
                    'Eq 1 
                    '2*pi*sqrt(val1/val2)
                    sum1 = CStr(2 * pi * Math.Pow((val1 / val2), (0.5)))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' (val0/(2*pi))^2*val2
                    sum1 = CStr(Math.Pow(val0 / (2 * pi), 2) * val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    ' val1*(2*pi)^2/(val0)^2=val2 
                    sum1 = CStr(val1 * (Math.Pow((2 * pi), 2)) / Math.Pow(val0, 2))

                End If
            Case 151     'sd3  val0 = (val1*val2+val3)/(val4*val5),refrative
                Call sd3(val0, val1, val2, 1, 1, 1)
            ' A zero input prints infinity.
            Case 152 'val0=1/T,invesres of number
                If b_ans_1 = True Then
                    'Eq 1 
                    'val0=1/val1
                    sum1 = CStr(1 / val1)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '1/val0=val1
                    sum1 = CStr(1 / val0)

                End If
            Case 153   'val0=2pi*val1=val2/2*pi
                If b_ans_1 = True Then
                    'Eq 1 
                    '2*pi*val1=val0
                    sum1 = CStr(2 * pi * val1)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' val0/2/pi=val1
                    sum1 = CStr(val0 / (2 * pi))

                End If
            Case 154  'val0=sqrt(val1/val2),angular frequncy formula
                If b_ans_1 = True Then
                    'Eq 1 
                    '(val1/val2)^0.5=val0
                    sum1 = CStr(Math.Pow(val1 / val2, 0.5))

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '(val0)^2*val2=val1 
                    sum1 = CStr(Math.Pow(val0, 2) * val2)

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val1/val0^2=val2 
                    sum1 = CStr(val1 / (Math.Pow(val0, 2)))

                End If

            Case 155  'val0=val1*val2^2*val3,val3=val0/(val1*val2^2),PV = RT,newtons 3rd law of area under cake formula
                If b_ans_1 = True Then
                    'Eq 1 
                    'val1*val2^2*val3=val0
                    sum1 = CStr(val1 * Math.Pow(val2, 2) * val3)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' val0/(val2^2*val3)=val1 
                    sum1 = CStr(val0 / (Math.Pow(val2, 2) * val3))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'sqrt(val0/(val1*val3))=val2 
                    sum1 = CStr(Math.Sqrt(val0 / (val1 * val3)))

                ElseIf b_ans_4 = True Then
                    'Eq 4 
                    'val0/(val1*val2^2)=val3 
                    sum1 = CStr(val0 / (val1 * Math.Pow(val2, 2)))

                End If

            Case 156  ' val0=val1*val2^2/val3,varaince relation ship(variance),expectation value
                If b_ans_1 = True Then
                    'Eq 1 
                    ' val1*val2^2/val3=val0
                    sum1 = CStr(val1 * Math.Pow(val2, 2) / val3)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    ' val0*val3/val2^2=val1
                    sum1 = CStr(val0 * val3 / Math.Pow(val2, 2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'sqrt(val0*val3/val1)=val2
                    sum1 = CStr(Math.Sqrt(val0 * val3 / val1))

                ElseIf b_ans_4 = True Then
                    'Eq 4  
                    ' val1*val2^2/val0=val3
                    sum1 = CStr(val1 * Math.Pow(val2, 2) / val0)

                End If
            Case 157 'p/kt = T/T(fermi) ^ 0.67,'p/M= kt/omega
                'accerlation of projectile 
                'val0=sqrt(val2*val4*((val3)^2-(val1)^2)),val0=2*pi*val1*val2,val0=val1/2*pi,val0=1/(2*pi*val2)
                'a= (V^2 - U^2)/2s
                If b_ans_1 = True Then
                    'Eq 1 
                    '2 * pi * val1 * val2  = val0
                    sum1 = CStr(2 * pi * val1 * val2)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '  val0/2pi*val2= val1
                    sum1 = CStr(val0 / (2 * pi * val2))

                ElseIf b_ans_3 = True Then
                    'Eq 3  
                    'val0/2pi*val1=val2
                    sum1 = CStr(val0 / (2 * pi * val1))

                End If
            Case 158  '2 * pi, p/kt = T/T(fermi)
                If b_ans_1 = True Then
                    'Eq 1 
                    '2 * pi * val1 = val0
                    sum1 = CStr(2 * pi * val1)

                ElseIf b_ans_2 = True Then
                    'Eq 2
                    '  val0/2pi=val1
                    sum1 = CStr(val0 / (2 * pi))

                End If

        End Select

        ' Clears only this local reference. The shared form instance is not affected.
        j = Nothing
' Reached both after normal completion and after a runtime error. Err.Number tells the two apart.
' The Exit Sub in case 116 never gets here.
phyans_err:
        If Err.Number > 0 Then
            ' Only runtime errors lead here. NaN and infinity results from Double arithmetic do
            ' not.
            Call error_pro(0)
        End If

    End Sub

End Module
