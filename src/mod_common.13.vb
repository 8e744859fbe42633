' Solves one rearranged formula for whichever unknown the user picked, and stores the answer as
' text in the shared variable sum1. heat_ans selects the formula, and the global flags b_ans_1 to
' b_ans_5 select which term is the unknown. The other terms come in as h_1 to h_5, except in one
' case, which reads MainForm's text boxes instead. Any flag must be set before the call, and sum1
' must be read after it. Option Strict Off matters here because it lets that one case multiply
' Text values directly.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports System.Management

Imports WMPLib

Partial Module mod_common
    ''' <summary>
    ''' Each formula is written as h_1 in terms of the other terms, and each flag branch rearranges
    ''' it for a different term. An omitted h keeps its default of 1, so a formula that uses fewer
    ''' terms ignores the extra ones. When no listed flag is set, or heat_ans matches no Case, sum1
    ''' keeps whatever value it held before the call.
    ''' </summary>
    Public Sub heat_equs_solutions(ByRef str_msg As String, ByVal heat_ans As Integer, Optional ByVal h_1 As Double = 1, Optional ByVal h_2 As Double = 1, _
           Optional ByVal h_3 As Double = 1, Optional ByVal h_4 As Double = 1, Optional ByVal h_5 As Double = 1)


        ' Runtime errors, such as a failed string-to-number conversion, jump to err_ and are
        ' reported through error_pro. Division by zero on Doubles raises no error; it yields
        ' Infinity or NaN, which CStr then turns into text.
        On Error GoTo err_

        ' A local handle to the single shared form instance, needed only by Case 76.
        Dim MainForm As MainForm = MainForm.DefInstance

        ' Within each Case the flags are tested in order, so if several flags are true, the first
        ' one tested wins.
        Select Case heat_ans
            ' Formula h_1 = 1 / (1 - h_2/h_3). For example, h_2=2 and h_3=4 give 1/(1-0.5)=2. With
            ' h_1=2 and h_3=4, the second branch gives back -(0.5-1)*4=2.
            Case 54
                If b_ans_1 Then
                    sum1 = CStr(1 / (1 - h_2 / h_3))

                ElseIf b_ans_2 Then
                    sum1 = CStr(-(1 / h_1 - 1) * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(-h_2 / (1 / h_1 - 1))

                Else
                    Exit Sub

                End If

            ' Formula h_1 = (h_2 - h_3) / (h_2 - h_4). h_2 sits in both numerator and denominator,
            ' and that branch does not solve for it.
            Case 55
                If b_ans_1 Then
                    sum1 = CStr((h_2 - h_3) / (h_2 - h_4))

                ElseIf b_ans_2 Then
                    ' Reports a message instead of computing, so sum1 is left unchanged.
                    errordisplay("h2 value can not be found in this equation")

                ElseIf b_ans_3 Then
                    ' Rearranged as h_3 = h_2 - h_1*(h_2 - h_4). For example, h_1=0.5, h_2=10 and
                    ' h_4=2 give 10-4=6.
                    sum1 = CStr(-h_1 * (h_2 - h_4) + h_2)

                ElseIf b_ans_4 Then
                    sum1 = CStr(-((h_2 - h_3) / h_1) + h_2)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2 / h_3. Flag 2 gives h_2 = h_1*h_3, and flag 3 gives h_3 = h_2/h_1.
            ' Several later Cases repeat this same three-way form.
            Case 56
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = 1 / (h_2/h_3 - 1). For example, h_2=6 and h_3=2 give 1/(3-1)=0.5, and
            ' the second branch gives back (2+1)*2=6.
            Case 57
                If b_ans_1 Then
                    sum1 = CStr(1 / (h_2 / h_3 - 1))

                ElseIf b_ans_2 Then
                    sum1 = CStr((1 / h_1 + 1) * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / (1 / h_1 + 1))

                Else
                    Exit Sub

                End If

            ' Formula h_1 = (h_2 - h_3) / (h_4 - h_2), which has the opposite sign in the
            ' denominator from Case 55.
            Case 58
                If b_ans_1 Then
                    sum1 = CStr((h_2 - h_3) / (h_4 - h_2))

                ElseIf b_ans_2 Then
                    ' Reports a message and leaves sum1 unchanged.
                    errordisplay("h1 value can not be found in this equation")

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 - h_1 * (h_4 - h_2))

                ElseIf b_ans_4 Then
                    sum1 = CStr((h_2 - h_3) / h_1 + h_2)

                Else

                    Exit Sub

                End If

            Case 59
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2 - h_3. Cases 61, 62 and 97 share these bodies.
            Case 60
                If b_ans_1 Then
                    sum1 = CStr(h_2 - h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 + h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(-h_1 + h_2)

                Else
                    Exit Sub

                End If

            Case 61
                If b_ans_1 Then
                    sum1 = CStr(h_2 - h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 + h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(-h_1 + h_2)

                Else
                    Exit Sub

                End If

            Case 62
                If b_ans_1 Then
                    sum1 = CStr(h_2 - h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 + h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(-h_1 + h_2)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2 * h_3.
            Case 63
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / h_2)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2 + h_3*h_4. The last two branches divide out whichever factor is
            ' not the unknown.
            Case 64
                If b_ans_1 Then
                    sum1 = CStr(h_2 + h_3 * h_4)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 - h_3 * h_4)

                ElseIf b_ans_3 Then
                    sum1 = CStr((h_1 - h_2) / h_4)

                ElseIf b_ans_4 Then
                    sum1 = CStr((h_1 - h_2) / h_3)

                Else
                    Exit Sub

                End If

            Case 65
                If b_ans_1 Then
                    sum1 = CStr(h_2 + h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 - h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 - h_2)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2 * (h_3 - h_4). For example, h_2=2, h_3=7 and h_4=3 give 8. The
            ' third branch then gives back 8/2+3=7.
            Case 66
                If b_ans_1 Then
                    sum1 = CStr(h_2 * (h_3 - h_4))

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / (h_3 - h_4))

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / h_2 + h_4)

                ElseIf b_ans_4 Then
                    sum1 = CStr(-(h_1 / h_2) + h_3)

                Else
                    Exit Sub

                End If

            ' Formula h_1*h_4 = h_2*h_3, so each branch cross-multiplies and divides by the term
            ' opposite the unknown.
            Case 67
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 / h_4)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_4 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * h_4 / h_2)

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_2 * h_3 / h_1)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2*h_3 / h_4^2. Solving for h_4 takes only the positive square root,
            ' and a negative quotient gives NaN.
            Case 68
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 / (h_4 ^ (2)))

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * (h_4 ^ (2)) / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * (h_4 ^ (2)) / h_2)

                ElseIf b_ans_4 Then
                    sum1 = CStr(Math.Sqrt(h_2 * h_3 / h_1))

                Else
                    Exit Sub

                End If

            Case 69
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2 / (h_3*h_4*h_5). Each branch multiplies or divides by the three
            ' known factors.
            Case 70
                If b_ans_1 Then
                    sum1 = CStr(h_2 / (h_3 * h_4 * h_5))

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3 * h_4 * h_5)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / (h_1 * h_4 * h_5))

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_2 / (h_1 * h_3 * h_5))

                ElseIf b_ans_5 Then
                    sum1 = CStr(h_2 / (h_1 * h_3 * h_4))

                Else
                    Exit Sub

                End If

            Case 71
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 / h_4)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_4 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * h_4 / h_2)

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_2 * h_3 / h_1)

                Else
                    Exit Sub

                End If

            Case 72
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            Case 73
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            ' These four heat_ans values share the formula h_1 = h_2 / (h_3*h_4).
            Case 74, 246, 277, 282
                If b_ans_1 Then
                    sum1 = CStr(h_2 / (h_3 * h_4))

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3 * h_4)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / (h_4 * h_1))

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_2 / (h_3 * h_1))

                Else
                    Exit Sub

                End If

            Case 75
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            ' This is the only Case that ignores the h parameters and reads the five form text
            ' boxes. Each Text is converted to a number at run time, and non-numeric text raises
            ' an error that is caught at err_. The relation is equ1*equ3 = equ5*equ4*equ2. The
            ' flags are tested in the order 1, 3, 5, 2, 4.
            Case 76
                If b_ans_1 Then
                    sum1 = CStr(MainForm.TextBox_equ5.Text * MainForm.TextBox_equ4.Text * MainForm.TextBox_equ2.Text / MainForm.TextBox_equ3.Text)

                ElseIf b_ans_3 Then
                    sum1 = CStr(MainForm.TextBox_equ5.Text * MainForm.TextBox_equ4.Text * MainForm.TextBox_equ2.Text / MainForm.TextBox_equ1.Text)

                ElseIf b_ans_5 Then
                    sum1 = CStr(MainForm.TextBox_equ1.Text * MainForm.TextBox_equ3.Text / (MainForm.TextBox_equ4.Text * MainForm.TextBox_equ2.Text))

                ElseIf b_ans_2 Then

                    sum1 = CStr(MainForm.TextBox_equ1.Text * MainForm.TextBox_equ3.Text / (MainForm.TextBox_equ5.Text * MainForm.TextBox_equ4.Text))

                ElseIf b_ans_4 Then
                    sum1 = CStr(MainForm.TextBox_equ1.Text * MainForm.TextBox_equ3.Text / (MainForm.TextBox_equ5.Text * MainForm.TextBox_equ2.Text))

                Else
                    Exit Sub

                End If

            Case 77
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            Case 81
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            Case 82
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / h_2)

                Else
                    Exit Sub

                End If

            Case 84, 85
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / h_2)

                Else
                    Exit Sub

                End If

            ' Formula h_1 = h_2*h_3*(h_5 - h_4). For example, h_2=2, h_3=3, h_4=4 and h_5=10 give
            ' 36. The fourth branch then gives back 10 - 36/6 = 4.
            Case 83, 87, 88
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 * (h_5 - h_4))

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / (h_3 * (h_5 - h_4)))

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / (h_2 * (h_5 - h_4)))

                ElseIf b_ans_4 Then
                    sum1 = CStr(-h_1 / (h_2 * h_3) + h_5)

                ElseIf b_ans_5 Then
                    sum1 = CStr(h_1 / (h_2 * h_3) + h_4)

                Else
                    Exit Sub

                End If


            ' Formula h_1*h_5 = h_2*h_3*h_4.
            Case 91
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 * h_4 / h_5)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_5 / (h_3 * h_4))

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * h_5 / (h_2 * h_4))

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_1 * h_5 / (h_2 * h_3))

                ElseIf b_ans_5 Then
                    sum1 = CStr(h_2 * h_3 * h_4 / h_1)

                Else
                    Exit Sub

                End If

            Case 89, 92
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 / h_4)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_4 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * h_4 / h_2)

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_2 * h_3 / h_1)

                Else
                    Exit Sub

                End If


            ' Formula h_1 = h_2*h_3*h_4, and the other branches divide h_1 by the two remaining
            ' factors.
            Case 86, 263, 265
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 * h_4)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / (h_4 * h_3))

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / (h_4 * h_2))

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_1 / (h_2 * h_3))

                Else
                    Exit Sub

                End If


            Case 78, 100
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If


            Case 79
                If b_ans_1 Then
                    sum1 = CStr(h_2 / h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 / h_1)

                Else
                    Exit Sub

                End If

            Case 80
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / h_2)

                Else
                    Exit Sub

                End If
            Case 93, 94
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 / h_4)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 * h_4 / h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * h_4 / h_2)

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_2 * h_3 / h_1)

                Else
                    Exit Sub

                End If
            ' Same product-of-difference formula as Case 83.
            Case 95, 96
                If b_ans_1 Then
                    sum1 = CStr(h_2 * h_3 * (h_5 - h_4))

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 / (h_3 * (h_5 - h_4)))

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 / (h_2 * (h_5 - h_4)))

                ElseIf b_ans_4 Then
                    sum1 = CStr(-h_1 / (h_2 * h_3) + h_5)

                ElseIf b_ans_5 Then
                    sum1 = CStr(h_1 / (h_2 * h_3) + h_4)

                Else
                    Exit Sub

                End If
            Case 97
                If b_ans_1 Then
                    sum1 = CStr(h_2 - h_3)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_1 + h_3)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_2 - h_1)

                Else
                    Exit Sub

                End If

            ' Formula h_1*h_2 = h_3*h_4. Here h_1 and h_2 are the paired unknowns on one side,
            ' unlike the Case 67 pattern.
            Case 98
                If b_ans_1 Then
                    sum1 = CStr(h_3 * h_4 / h_2)

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_3 * h_4 / h_1)

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * h_2 / h_4)

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_1 * h_2 / h_3)

                Else
                    Exit Sub

                End If
            ' Formula h_1 = h_3 * (h_4/h_2)^h_5. For example, h_2=2, h_3=1, h_4=4 and h_5=2 give
            ' 4. Flag 2 gives back 4/(4/1)^0.5 = 2. A negative base with a fractional exponent
            ' gives NaN.
            Case 99
                If b_ans_1 Then
                    sum1 = CStr(h_3 * (h_4 ^ (h_5)) / (h_2 ^ (h_5)))

                ElseIf b_ans_2 Then
                    sum1 = CStr(h_4 / ((h_1 / h_3) ^ (1 / h_5)))

                ElseIf b_ans_3 Then
                    sum1 = CStr(h_1 * (h_2 ^ (h_5)) / (h_4 ^ (h_5)))

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_2 * ((h_1 / h_3) ^ (1 / h_5)))

                Else
                    Exit Sub

                End If

            ' Formula 1/h_1 = 1/h_2 + h_3/h_4 + 1/h_5. For example, h_2=2, h_3=1, h_4=4 and h_5=4
            ' give 0.5+0.25+0.25=1, so h_1=1. Flag 3 then gives (1-0.5-0.25)*4 = 1. This Case has
            ' no Else, so it exits through the normal path when no flag is set.
            Case 90
                If b_ans_1 Then
                    sum1 = CStr(1 / ((1 / h_2) + (h_3 / h_4) + (1 / h_5)))

                ElseIf b_ans_2 Then
                    sum1 = CStr(1 / ((1 / h_1) - (h_3 / h_4) - (1 / h_5)))

                ElseIf b_ans_3 Then
                    sum1 = CStr(((1 / h_1) - (1 / h_2) - (1 / h_5)) * h_4)

                ElseIf b_ans_4 Then
                    sum1 = CStr(h_3 / ((1 / h_1) - (1 / h_2) - (1 / h_5)))

                ElseIf b_ans_5 Then
                    ' Solves for h_5 by removing the other three reciprocal terms from 1/h_1.
                    sum1 = CStr(1 / ((1 / h_1) - (h_3 / h_4) - (1 / h_2)))


                End If


        End Select

        ' Releases only this local reference; the shared form instance remains open.
        MainForm = Nothing

        Exit Sub
err_:
        ' Err.Number is checked so that error_pro is called only when a real error caused the
        ' jump.
        If Err.Number > 0 Then error_pro(0)

    End Sub

End Module
