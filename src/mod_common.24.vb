' Turns a calculator expression typed as text into a Double, and keeps the form's equation
' checkboxes and their text boxes in step. EvaluateExp first folds sin, cos and tan into the
' single letters S, C and T. It then scans characters into two parallel arrays, operands in Parts
' and the operator after each in UseOp, and calls itself for every bracketed group. It reduces the
' arrays in passes: powers first, then multiplication, division and the functions, and the
' additions and subtractions last. The functions read MainForm.DefInstance and the module-level
' trig setting to choose radians or degrees and the inverse or hyperbolic forms, while check_boxes
' lets one visible equation checkbox at a time mark its text box with "?".
Partial Module mod_common

    'evaluates a string mathematical expression entered in text form into a real number
    Function EvaluateExp(ByVal Expression As String, ByRef Result As Double, ByVal OffSet As Short, ByVal ObjSrc As Object, ByVal ObjDes As Object) As Boolean
        ' Any runtime error raised below jumps to VOops, which reports Err.Description, and the
        ' function returns False. Every syntax error found by the parser calls errordisplay and
        ' exits with False, after Result has already been reset to 0. On success Result gets the
        ' value and True is returned.
        On Error GoTo VOops

        Dim UseBracket As Byte
        Dim LeftBrack As Byte
        Dim CleanExp As String
        Dim ExpLen As Short
        Dim Parts() As Double
        Dim UseOp() As String
        Dim SubStr As String
        Dim BracketVal As Double
        Dim Strt As Short
        Dim Num As String
        Dim Oper As String
        Dim Negate As Boolean
        Dim DecPt As Boolean
        Dim n As Short
        Dim UseParent As Boolean
        Dim AutoMultiply As Boolean
        Dim Needparen As Boolean
        Dim i As Short
        Dim BrkPos As Byte
        Dim TmpClr As Integer
        Dim Num_monz_string As Double
        Dim text_ As String


        ' Line breaks are removed so that an entry spread over several lines is read as one
        ' expression, and a bare line feed is removed as well.
        Expression = Trim(Expression)
        Expression = Expression.Replace(Environment.NewLine, "")
        Expression = Expression.Replace(vbLf, "")


        ExpLen = Len(Expression)
        text_ = ""
        ' Only while the module-level do_once flag is True, each s, c or t is upper-cased and the
        ' two letters after it are skipped (the For adds one more step), so "sin30" becomes "S30".
        ' The flag is cleared afterwards, so the recursive calls for bracketed groups, whose text
        ' already holds S, C and T, leave it alone.
        For i = 1 To ExpLen
            Dim x1 As String = (Mid$(Expression, i, 1))
            If do_once = True Then
                Select Case x1
                    Case "s", "S"
                        x1 = UCase(x1)
                        i += 2
                    Case "c", "C"
                        x1 = UCase(x1)
                        i += 2
                    Case "t", "T"
                        x1 = UCase(x1)
                        i += 2
                End Select

            End If
            text_ &= x1
        Next
        do_once = False
        CleanExp = Trim(text_)
        ExpLen = Len(CleanExp)
        EvaluateExp = False
        ' Parse state: Num collects the current operand's characters and DecPt records whether it
        ' already has a point. Negate holds pending unary minus signs, UseParent marks that
        ' BracketVal holds a closed group not yet stacked, and n counts stacked operands.
        ' AutoMultiply is never changed, so implied multiplication is always inserted.
        Strt = 0
        n = 0
        Num = ""
        Result = 0
        Negate = False
        UseParent = False
        DecPt = False
        AutoMultiply = True

        'handle the case where there is no expression
        If ExpLen = 0 Then
            errordisplay("No expression has been entered to be evaluated")
            Exit Function
        End If
        'parse the statement
        For Strt = 1 To ExpLen


            Oper = (Mid$(CleanExp, Strt, 1))


            Select Case Oper

                'the following operations are number values
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
                    'handle case of several decimal points
                    If Oper = "." Then
                        ' A second point in the same number is rejected; DecPt is cleared only
                        ' when the number is stacked.
                        If DecPt = True Then
                            errordisplay("Invalid decimal point existing.") : Exit Function
                        Else
                            DecPt = True
                        End If
                    End If

                    'collect the current digit to number
                    Num = Num & Oper

                    'handle the case where a numeric value was inside parenthesis
                    'It should be follow with an operation, not another number.
                    If UseParent = True Then
                        ' A digit right after a closing bracket, as in "(2)3", first stacks the
                        ' bracket value with an implied "*", giving 2*3. The digit just appended
                        ' stays in Num and becomes the next operand.
                        If AutoMultiply = True Then
                            'When a number follows a closing parenthesis
                            ' a multiplication sign will be added
                            Oper = "*"
                            GoTo SetOper
                        Else
                            errordisplay("Error in expression : Operation(*,-,+ etc) must exist after the Parenthesis.")
                            Exit Function
                        End If
                    End If
                    'handle The Parenthesis : Using Recursivity
                Case "("

                    'the first (left one) parenthesis should follow an operation
                    If Strt > 1 Then
                        ' A bracket after a number, as in "2(3)", has no operator before it, so
                        ' the 2 is stacked with an implied "*", and Needparen sends control from
                        ' SetOper back to ParRet to read the group. Inner opening brackets never
                        ' reach this check, because they sit inside the substring passed to the
                        ' recursive call.
                        If Not (IsOperation(Mid$(CleanExp, Strt - 1, 1))) Then
                            If AutoMultiply = True Then
                                'When two parenthesis are next to each other 
                                ' a multiplication sign will be added ()() ->(*)*(*)
                                Oper = "*"
                                Needparen = True
                                GoTo SetOper
                            Else
                                errordisplay("Error in expression : Operation(*,-,+ etc) must exist before the Parenthesis.")
                                Exit Function
                            End If
                        End If
                    End If
ParRet:
                    ' LeftBrack counts opening brackets, including this one, and UseBracket counts
                    ' closing ones, so the first ")" that makes them equal is the partner. For
                    ' "(1+(2))*3" that is position 7, and SubStr is "1+(2)". BrkPos and the
                    ' counters are Byte, so a scan past position 255 overflows and ends at VOops.
                    LeftBrack = 1
                    UseBracket = 0
                    For BrkPos = Strt + 1 To ExpLen
                        If (Mid$(CleanExp, BrkPos, 1) = "(") Then LeftBrack = LeftBrack + 1
                        If (Mid$(CleanExp, BrkPos, 1) = ")") Then UseBracket = UseBracket + 1
                        'get the closing parenthesis
                        If (Mid$(CleanExp, BrkPos, 1) = ")" And UseBracket = LeftBrack) Then
                            SubStr = Mid$(CleanExp, Strt + 1, BrkPos - 1 - Strt)
                            'recursive call with the sub-expression
                            If (EvaluateExp(SubStr, BracketVal, CShort(Strt + OffSet), ObjSrc, ObjDes) = False) Then Exit Function
                            UseParent = True
                            Exit For
                        End If
                    Next
                    'error if there is a missing closing parenthesis
                    If UseParent = False Then
                        ' UseParent is still False only when no partner ")" was found; otherwise
                        ' Strt jumps to the closing bracket and the For resumes after it.
                        errordisplay("Missing parenthesis ')' .") : Exit Function
                    Else
                        'skip part of the expression that is in the parenthesis
                        Strt = BrkPos
                    End If
                    Needparen = False


                ' Matched closing brackets are always skipped by the jump above, so reaching one
                ' here means it has no opening partner.
                Case ")"    'there are extra closing parenthesis
                    errordisplay("Missing parenthesis '(' .") : Exit Function

                    'the operations are arranged in ascending order of precedance
                Case "*", "/", "+", "-", "^", "S", "s", "T", "C"
                    'error if an operation follows another
                    If Num = "" And UseParent = False Then
                        'handle the case for the unary operator
                        If Oper = "-" Or Oper = "+" Then
                            ' With no operand collected yet, + and - are unary: each - flips
                            ' Negate, so "--5" reads as 5, and the sign goes to the next operand
                            ' stacked. S, C and T may start an operand because they act on what
                            ' follows; any other operator here is an error.
                            If Oper = "-" Then Negate = Not (Negate)
                            Continue For
                        ElseIf Oper <> "S" And Oper <> "T" And Oper <> "C" Then
                            errordisplay("A number must exist before the operation ( " & Oper & " ).") : Exit Function
                        End If
                    End If
                    'error if an operation is at the end
                    If Strt = ExpLen Then errordisplay("A number must exist after the operation( " & Oper & " ).") : Exit Function
' Reached from the operator case and from both implied-multiplication jumps; it grows both arrays
' by one and stacks the pending operand into Parts(n) and the operator into UseOp(n). Element 0 of
' each array is never read.
SetOper:
                    'increment the stack pointer
                    Do
                        n = n + 1
                        'increase the array size by 1
                        ReDim Preserve Parts(n)
                        ReDim Preserve UseOp(n)
                        'handle the case of a negative sign before a number (apowerb = -(a)^(b))
                        If (Negate And (Oper = "^" Or ((Oper = "S" Or Oper = "T" Or Oper = "C") And Num = "" And UseParent = False))) Then
                            ' A pending minus before ^, or before a function with no operand of
                            ' its own, is stacked as a separate factor -1, so "-2^2" becomes -1 *
                            ' 2^2 = -4 rather than (-2)^2. After a "/" the factor is joined by "/"
                            ' instead, so "a/-b^c" is stacked as a / -1 / b^c. The loop then runs
                            ' again to stack the real operand.
                            Parts(n) = "-1"
                            UseOp(n) = "*"
                            Negate = False
                            'the operation before this should be considered
                            If n > 1 Then
                                Select Case UseOp(n - 1)
                                    Case "/"
                                        'the previous operation was a division so seta*(-1)/(b) = -((a)/(b))
                                        UseOp(n) = "/"
                                    Case "^"
                                        'handle a^b^-c =a^(b^(-c))
                                        UseOp(n) = "^"
                                End Select
                            End If
                        Else
                            Exit Do
                        End If
                    Loop
                    'if the current part was a bracketed expression
                    If UseParent = True Then
                        ' A bracket value is stacked instead of Num, and Num is left as it is, so
                        ' a digit that triggered this after ")" survives into the next operand.
                        Parts(n) = BracketVal
                        'handle the case of a negative sign before a number (e.g  a^-b)
                        If Negate = True Then Parts(n) = -Parts(n)
                        Randomize() 'Initialize the random-number generator
                        'Generate random value between 50 and 200.
                        TmpClr = RGB(Rnd() * 150 + 50, Rnd() * 150 + 50, Rnd() * 150 + 50)
                        UseParent = False
                    Else
                        'convert the string accumulator to a double
                        Parts(n) = Val(Num)
                        ' Num holds only digits and at most one point, so Val reads it whole. An
                        ' empty Num, as when S, C or T starts an operand, stacks 0 as a
                        ' placeholder; the function pass later steps over it by reading Parts(Strt
                        ' - 1).
                        If Negate = True Then Parts(n) = -Parts(n)
                        Num = ""
                        DecPt = False
                    End If
                    Negate = False

                    'stack the operation on top of the stack
                    UseOp(n) = Oper
                    'seek to the next part of the expression
                    If Needparen = True Then GoTo ParRet

                    'any other characters found should produce an error
                Case Else
                    ' Any character not listed above, including letters that were not folded into
                    ' S, C or T, ends parsing with an error.
                    errordisplay("Invalid input has been entered( " & Oper & " ).") : Exit Function
            End Select
        Next Strt

        'increment the stack pointer
        n = n + 1
        'increase the array size by 1
        ReDim Preserve Parts(n)
        'if the current part was a bracketed expression
        If UseParent = True Then
            'last number was a bracketed expression
            Parts(n) = BracketVal
            If Negate = True Then Parts(n) = -Parts(n)
            Randomize() 'Initialize the random-number generator
            'Generate random value between 50 and 200.
            TmpClr = RGB(Rnd() * 150 + 50, Rnd() * 150 + 50, Rnd() * 150 + 50)
        ElseIf (Num <> "") Then
            'last number was a literal
            Parts(n) = Val(Num)
            If Negate = True Then Parts(n) = -Parts(n)
        Else
            ' Nothing is pending here only when the expression ended without an operand. A lone
            ' "-" is one case: its sign was taken as unary, so it is reported as a sign without a
            ' number.
            If Negate = True Then
                errordisplay("Negative sign has been entered without a number, correct expression.") : Exit Function
            Else
                errordisplay("An Unknown Error has occurred, Recheck the expression.") : Exit Function
            End If
        End If
        ' From here on, n is the number of operators and Parts(1..n+1) holds the operands, with
        ' UseOp(i) between Parts(i) and Parts(i+1). For "2+3*4-5" that gives Parts 2,3,4,5 and
        ' UseOp +,*,-.
        n = n - 1
        'evaluate the expression ( operators are in descending order of precedance)
        'In the array of numbers, evaluate from left to right if the corresponding respective operator was a power
        For Strt = 1 To n
            ' First pass: each ^ writes its power into the right-hand slot, so a chain is worked
            ' from left to right. For 2^3^2, Parts(2)=8 and then Parts(3)=64, which is (2^3)^2.
            Select Case UseOp(Strt)
                Case "^"
                    Parts(Strt + 1) = Parts(Strt) ^ Parts(Strt + 1)
            End Select
        Next Strt

        'In the array of numbers, carry the powers from right to left
        For Strt = n To 1 Step -1
            ' Second pass, right to left: the chain's result is copied back into every slot of the
            ' chain, so 2^3^2 leaves 64, 64, 64, and whichever slot a later operator reads holds
            ' the full power.
            Select Case UseOp(Strt)
                Case "^"
                    Parts(Strt) = Parts(Strt + 1)
            End Select
        Next Strt

        'In the array of numbers, evaluate from left to right the respective operators
        For Strt = 1 To n
            ' Third pass: * and / fold their result into the right-hand slot, and ^ passes the
            ' value already computed along. In "2+3*4-5", Parts(3) becomes 12 while Parts(2) still
            ' holds 3 until the fourth pass.
            Select Case UseOp(Strt)
                Case "^"
                    Parts(Strt + 1) = Parts(Strt)
                Case "*"
                    Parts(Strt + 1) = Parts(Strt) * Parts(Strt + 1)
                Case "/"
                    Parts(Strt + 1) = Parts(Strt) / Parts(Strt + 1)
                ' A function stacked a placeholder 0 as its left operand, so it reads its argument
                ' from Parts(Strt+1) and the operand before the placeholder from Parts(Strt-1).
                ' With trig at "normal", a visible lrad means radians and a visible ldeg means
                ' degrees, and a visible inv selects the inverse. These branches run only while
                ' btncosx shows cosx.
                Case "S"    'sin
                    Select Case trig
                        Case "normal"
                            If MainForm.DefInstance.lrad.Visible Then
                                If MainForm.DefInstance.btncosx.Text.ToLower = "cosx" Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Num_monz_string = (Math.Sin(Parts(Strt + 1)))
                                    Else
                                        ' Inverse sine is computed as atan(x / sqrt(1 - x^2)). At
                                        ' x = 1 the division gives +Infinity and Math.Atan returns
                                        ' pi/2, while |x| > 1 puts a negative base under ^ 0.5 and
                                        ' gives NaN.
                                        Num_monz_string = (Math.Atan(Parts(Strt + 1) / ((-1 * Parts(Strt + 1) * Parts(Strt + 1) + 1) ^ 0.5)))
                                    End If
                                End If
                            ElseIf MainForm.DefInstance.ldeg.Visible Then
                                If MainForm.DefInstance.btncosx.Text.ToLower = "cosx" Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        ' In degree mode the argument is converted with the
                                        ' module-level pi before Math.Sin, so S30 is the sine of
                                        ' 30 degrees.
                                        Dim des As Double = (Parts(Strt + 1)) * pi / 180
                                        Num_monz_string = Math.Sin(des)
                                    Else
                                        Dim des As Double = (Parts(Strt + 1)) * (pi / 180)
                                        ' The inverse takes the plain ratio, and the radian angle
                                        ' it returns is converted to degrees.
                                        des = (Math.Atan(Parts(Strt + 1) / ((-1 * Parts(Strt + 1) * Parts(Strt + 1) + 1) ^ 0.5)))
                                        Num_monz_string = des * 180 / pi
                                    End If
                                End If
                            End If
                        ' With trig at "hype", these branches run only while hyp is visible. They
                        ' give sinh, or asinh = ln(x + sqrt(x^2 + 1)) when inv is visible. The
                        ' degree branch uses the argument unconverted, so both units give the same
                        ' value.
                        Case "hype"
                            If MainForm.DefInstance.lrad.Visible Then
                                If MainForm.DefInstance.hyp.Visible Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Num_monz_string = (Math.Exp(Parts(Strt + 1)) - Math.Exp(-1 * Parts(Strt + 1))) / 2
                                    Else
                                        Num_monz_string = (Math.Log(Parts(Strt + 1) + ((((Parts(Strt + 1) * 1 * Parts(Strt + 1)) + 1)) ^ 0.5)))
                                    End If
                                End If
                            ElseIf MainForm.DefInstance.ldeg.Visible Then
                                If MainForm.DefInstance.hyp.Visible Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Dim des As Double = (Parts(Strt + 1))
                                        Num_monz_string = (Math.Exp(des) - Math.Exp(-des)) / 2
                                    Else
                                        Dim des As Double = (Parts(Strt + 1))
                                        Num_monz_string = (Math.Log(des + ((((des * des) + 1)) ^ 0.5)))
                                    End If
                                End If
                            End If
                    End Select
                    ' The function value is merged with the operand before the placeholder. When
                    ' the function comes first, the value simply replaces its argument. After * or
                    ' / it is multiplied into or divides Parts(Strt-1), because the * pass has
                    ' already turned Parts(Strt) into a product with 0. For "2*S30", Parts 2,0,30
                    ' give Parts(3) = 2 * sin value.
                    Select Case Strt - 1
                        Case Is <= 0

                            Parts(Strt + 1) = Num_monz_string
                        Case Is >= 1
                            Select Case UseOp(Strt - 1)
                                Case "*"
                                    'the previous operation was a multiplication Sina*Sinb=Sin(a)*sin(b)

                                    Parts(Strt + 1) = Parts(Strt - 1) * (Num_monz_string)
                                Case "/"
                                    'the previous operation was a division Sinb/Sina=sin(b)/Sin(a)

                                    Parts(Strt + 1) = Parts(Strt - 1) / (Num_monz_string)
                                ' After + or -, the value stands alone as the next term, and the
                                ' final sum applies the sign.
                                Case "+", "-"

                                    Parts(Strt + 1) = (Num_monz_string)
                            End Select

                    End Select

                ' Cosine follows the same branch and merge scheme as sine above.
                Case "C"    'cos
                    Select Case trig
                        Case "normal"
                            If MainForm.DefInstance.lrad.Visible Then
                                If MainForm.DefInstance.btncosx.Text.ToLower = "cosx" Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Num_monz_string = (Math.Cos(Parts(Strt + 1)))
                                    Else
                                        ' This is acos(x) written as pi/2 - asin(x), with pi/2
                                        ' taken as Math.PI / 2.
                                        Num_monz_string = (Math.Atan(-1 * Parts(Strt + 1) / ((-1 * Parts(Strt + 1) * Parts(Strt + 1) + 1) ^ 0.5))) + Math.PI / 2
                                    End If
                                End If
                            ElseIf MainForm.DefInstance.ldeg.Visible Then
                                If MainForm.DefInstance.btncosx.Text.ToLower = "cosx" Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Dim des As Double = (Parts(Strt + 1)) * pi / 180
                                        Num_monz_string = Math.Cos(des)
                                    Else
                                        ' In degree mode the inverse cosine's radian result is
                                        ' converted to degrees.
                                        Dim des As Double = (Parts(Strt + 1)) * 180 / pi
                                        des = (Math.Atan(-1 * Parts(Strt + 1) / ((-1 * Parts(Strt + 1) * Parts(Strt + 1) + 1) ^ 0.5))) + Math.PI / 2
                                        Num_monz_string = des * 180 / pi
                                    End If
                                End If
                            End If
                        Case "hype"
                            If MainForm.DefInstance.lrad.Visible Then
                                If MainForm.DefInstance.hyp.Visible Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Num_monz_string = (Math.Exp(Parts(Strt + 1)) + Math.Exp(-1 * Parts(Strt + 1))) / 2
                                    Else
                                        ' acosh is computed as ln(x + sqrt(x^2 - 1)), which is
                                        ' real only for x >= 1; otherwise the square root or the
                                        ' logarithm gives NaN.
                                        Num_monz_string = (Math.Log(Parts(Strt + 1) + ((((Parts(Strt + 1) * 1 * Parts(Strt + 1)) - 1)) ^ 0.5)))
                                    End If
                                End If
                            ElseIf MainForm.DefInstance.ldeg.Visible Then
                                If MainForm.DefInstance.hyp.Visible Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Dim des As Double = (Parts(Strt + 1))
                                        Num_monz_string = (Math.Exp(des) + Math.Exp(-des)) / 2
                                    Else
                                        Dim des As Double = (Parts(Strt + 1))
                                        Num_monz_string = (Math.Log(des + ((((des * des) - 1)) ^ 0.5)))
                                    End If
                                End If
                            End If
                    End Select
                    Select Case Strt - 1
                        Case Is <= 0

                            Parts(Strt + 1) = Num_monz_string
                        Case Is >= 1
                            Select Case UseOp(Strt - 1)
                                Case "*"
                                    'the previous operation was a multiplication Sina*Sinb=Sin(a)*sin(b)

                                    Parts(Strt + 1) = Parts(Strt - 1) * (Num_monz_string)
                                Case "/"
                                    'the previous operation was a division Sinb/Sina=sin(b)/Sin(a)

                                    Parts(Strt + 1) = Parts(Strt - 1) / (Num_monz_string)
                                Case "+", "-"

                                    Parts(Strt + 1) = (Num_monz_string)
                            End Select

                    End Select
                ' Tangent uses the same scheme. Its inverse is Math.Atan directly, and in degree
                ' mode that angle is converted to degrees.
                Case "T"    'tan
                    Select Case trig
                        Case "normal"
                            If MainForm.DefInstance.lrad.Visible Then
                                If MainForm.DefInstance.btncosx.Text.ToLower = "cosx" Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Num_monz_string = (Math.Tan(Parts(Strt + 1)))
                                    Else
                                        Num_monz_string = (Math.Atan(Parts(Strt + 1)))
                                    End If
                                End If
                            ElseIf MainForm.DefInstance.ldeg.Visible Then
                                If MainForm.DefInstance.btncosx.Text.ToLower = "cosx" Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Dim des As Double = (Parts(Strt + 1)) * pi / 180
                                        Num_monz_string = Math.Tan(des)
                                    Else
                                        Dim des As Double = (Math.Atan(Parts(Strt + 1)))
                                        Num_monz_string = des * 180 / pi
                                    End If
                                End If
                            End If
                        Case "hype"
                            If MainForm.DefInstance.lrad.Visible Then
                                If MainForm.DefInstance.hyp.Visible Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Num_monz_string = (Math.Exp(Parts(Strt + 1)) - Math.Exp(-1 * Parts(Strt + 1))) / (Math.Exp(Parts(Strt + 1)) + Math.Exp(-Parts(Strt + 1)))
                                    Else
                                        ' atanh is computed as ln((1 + x) / (1 - x)) / 2. x = 1
                                        ' gives +Infinity, x = -1 gives -Infinity, and |x| > 1
                                        ' makes the ratio negative, so Math.Log gives NaN.
                                        Num_monz_string = Math.Log((1.0# + Parts(Strt + 1)) / (1.0# - Parts(Strt + 1))) / 2.0#
                                    End If
                                End If
                            ElseIf MainForm.DefInstance.ldeg.Visible Then
                                If MainForm.DefInstance.hyp.Visible Then
                                    If MainForm.DefInstance.inv.Visible = False Then
                                        Dim des As Double = (Parts(Strt + 1))
                                        Num_monz_string = (Math.Exp(des) - Math.Exp(-1 * des)) / (Math.Exp(des) + Math.Exp(-des))
                                    Else
                                        Dim des As Double = (Parts(Strt + 1))

                                        Num_monz_string = Math.Log((1.0# + des) / (1.0# - des)) / 2.0#
                                    End If
                                End If
                            End If
                    End Select
                    Select Case Strt - 1
                        Case Is <= 0

                            Parts(Strt + 1) = Num_monz_string
                        Case Is >= 1
                            Select Case UseOp(Strt - 1)
                                Case "*"
                                    'the previous operation was a multiplication Sina*Sinb=Sin(a)*sin(b)

                                    Parts(Strt + 1) = Parts(Strt - 1) * (Num_monz_string)
                                Case "/"
                                    'the previous operation was a division Sinb/Sina=sin(b)/Sin(a)

                                    Parts(Strt + 1) = Parts(Strt - 1) / (Num_monz_string)
                                Case "+", "-"

                                    Parts(Strt + 1) = (Num_monz_string)
                            End Select

                    End Select
            End Select
        Next Strt
        'In the array of numbers, evaluate from right to left the respective operators
        For Strt = n To 1 Step -1
            ' Fourth pass, right to left: every *, /, ^ or function slot takes the value on its
            ' right, so each term's final value moves to the first slot of that term. In
            ' "2+3*4-5", Parts(2) becomes 12.
            Select Case UseOp(Strt)
                Case "^"
                    Parts(Strt) = Parts(Strt + 1)
                Case "*"
                    Parts(Strt) = Parts(Strt + 1)
                Case "/"
                    Parts(Strt) = Parts(Strt + 1)
                Case "S", "C", "T"
                    Parts(Strt) = Parts(Strt + 1)
            End Select
        Next Strt

        'pass the result
        Result = Parts(1)
        'Add results
        For Strt = 1 To n
            ' Only + and - are left: Parts(1) holds the first term, and each + or - adds or
            ' subtracts the term after it, so 2 + 12 - 5 = 9.
            Select Case UseOp(Strt)
                Case "+" : Result = Result + Parts(Strt + 1)
                Case "-" : Result = Result - Parts(Strt + 1)
            End Select
        Next Strt
        'return value as successful
        EvaluateExp = True
        Exit Function
VOops:
        ' Runtime errors anywhere above land here, and the function ends with its default False;
        ' Result may hold a partly computed value.
        errordisplay(Err.Description & Space(20))
    End Function

    ''' <summary>
    ''' Tells whether one character is one of the eight operator symbols; EvaluateExp uses it to
    ''' decide whether a "(" needs an implied "*" before it.
    ''' </summary>
    Function IsOperation(ByVal Exp As String) As Boolean
        Dim Op(8) As String
        'array to hold operators
        'precedance is highest first
        Op(1) = "*"
        Op(2) = "/"
        Op(3) = "+"
        Op(4) = "-"
        Op(5) = "^"
        Op(6) = "S"
        Op(7) = "C"
        Op(8) = "T"
        IsOperation = False
        ' The comparison is case-sensitive, so a lower-case s, c or t is not counted as an
        ' operator.
        For Ctr As Byte = 1 To 8
            If Exp = Op(Ctr) Then
                IsOperation = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' When the given equation checkbox is ticked, its number is taken from its name after the last
    ''' "s" (Chk_Lab_equs3 gives 3). Its text box TextBox_equ3 is disabled and shaded green, and
    ''' every other visible checkbox is unticked and its text box reopened in white. An unticked
    ''' sender changes nothing, and failures such as a non-CheckBox argument or a name without a
    ''' number end in the empty Catch.
    ''' </summary>
    Public Sub check_boxes(sobj As Object)
        Dim c_boxes As CheckBox = New CheckBox
        Dim sf_textbox As TextBox = New TextBox
        Dim sf_checkbox_index As String = ""
        Dim i As Integer = 0
        Dim con() As Control

        Try

            c_boxes = sobj
            With MainForm.DefInstance

                If c_boxes.Checked = True Then
                    sf_checkbox_index = c_boxes.Name.ToString.Substring(c_boxes.Name.ToString.LastIndexOf("s") + 1)

                    ' Indices 1 to 11 are tried, and the first missing checkbox other than the
                    ' ticked one ends the loop, so boxes after a gap are left alone.
                    For i = 1 To 11
                        con = .Controls.Find("Chk_Lab_equs" + i.ToString, True)
                        If CInt(sf_checkbox_index) <> i Then
                            If con.Length > 0 Then
                                If con(0).Visible Then
                                    c_boxes = con(0)
                                    c_boxes.Checked = False
                                    c_boxes.CheckState = CheckState.Unchecked
                                    con = .Controls.Find("TextBox_equ" + i.ToString, True)

                                    'find the equation next to the unticked checkbox
                                    sf_textbox = con(0)
                                    sf_textbox.Enabled = True
                                    ' A reopened box that still shows "?" gets its own index as
                                    ' text, so box 4 shows 4.
                                    If sf_textbox.Text = "?" Then
                                        sf_textbox.Text = i.ToString
                                    End If

                                    sf_textbox.BackColor = Color.White
                                End If
                            Else
                                Exit For
                            End If

                        Else

                            If con.Length > 0 Then


                                ' The ticked box's own text box becomes the unknown: its text is
                                ' set to "?" unless bkeypress is True, in which case its current
                                ' text is kept.
                                con = .Controls.Find("TextBox_equ" + i.ToString, True)
                                sf_textbox = con(0)

                                If sf_textbox.Text <> "?" Then
                                    If bkeypress = False Then
                                        sf_textbox.Text = "?"
                                    End If

                                End If
                                sf_textbox.Enabled = False
                                sf_textbox.BackColor = Color.LightGreen
                            End If


                        End If
                    Next


                End If

            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ensures that the given checkbox is ticked and shades the given text box green in both
    ''' branches. A cast failure on either Object argument ends in the empty Catch.
    ''' </summary>
    Public Sub check_boxes_forces(sobj As Object, stxtobj As Object)
        Dim c_boxes As CheckBox = New CheckBox
        Dim sf_textbox As TextBox = New TextBox
        Dim sf_checkbox_index As String = ""
        Dim i As Integer = 0

        Try

            c_boxes = sobj
            sf_textbox = stxtobj

            With MainForm.DefInstance

                If c_boxes.Checked = True Then

                    sf_textbox.BackColor = Color.LightGreen
                Else
                    c_boxes.Checked = True
                    c_boxes.CheckState = CheckState.Checked
                    sf_textbox.BackColor = Color.LightGreen
                End If

            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chk_userk()

        With MainForm.DefInstance
            .Text.Contains("Unregistered")
        End With
    End Sub

    ''' <summary>
    ''' Walks the same eleven checkbox names and returns at the first visible one that is ticked;
    ''' missing or hidden boxes are passed over rather than ending the loop.
    ''' </summary>
    Public Sub no_tick_check_boxes()
        Dim c_boxes As CheckBox = New CheckBox
        Dim i As Integer = 0
        Dim con() As Control

        Try
            With MainForm.DefInstance


                For i = 1 To 11
                    con = .Controls.Find("Chk_Lab_equs" + i.ToString, True)
                    If con.Length > 0 Then
                        If con(0).Visible Then
                            c_boxes = con(0)

                            If c_boxes.Checked = True Then
                                Return
                            End If

                        End If

                    End If
                Next

            End With
        Catch ex As Exception

        End Try
    End Sub

End Module
