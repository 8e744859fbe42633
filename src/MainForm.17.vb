' Evaluates a typed calculator expression and handles several form events. EvalExpgr first
' shortens sin, cos and tan words to single letters, but only while the shared flag do_once is
' set. It then splits the text into parallel arrays of values and operators, and each
' parenthesized group is computed through EvaluateExp. It reduces the arrays in stages: powers and
' E exponents, then multiplication, division and trig, then addition and subtraction. The angle
' mode comes from the string trig, from whether lrad, ldeg, hyp and inv are visible, and from the
' button captions. The remaining handlers append tokens through AddExpM, show menu items, add grid
' rows or clear a drawing flag.
Imports System.Drawing.Rectangle
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Media
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports System.IO.Path
Imports System.ComponentModel.Container
Imports System.Timers
Imports System.Data.OleDb
Imports WindowsApplication4.Module1
Imports System.Drawing.Imaging
Imports WindowsApplication4.Variables
Imports WMPLib
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' EvalExpgr has an optional parameter with this same name, which hides this field inside that
    ''' function.
    ''' </summary>
    Private z As Double
    Friend WithEvents PlaySelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statsStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents grddata As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' EvalExpgr compares these captions with "tanx", "cosx" and "sinx". The ordinary trig branches
    ''' run only while a caption reads exactly that text.
    ''' </summary>
    Public WithEvents btntanx As System.Windows.Forms.Button
    Public WithEvents btncosx As System.Windows.Forms.Button
    Public WithEvents btnsinx As System.Windows.Forms.Button
    ''' <summary>
    ''' Only Visible is read here; while it is visible, EvalExpgr computes the inverse function
    ''' instead of the direct one.
    ''' </summary>
    Public WithEvents inv As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns True and sets Result on success. On any error it shows a message through
    ''' errordisplay and returns False. OffSet, ObjSrc and ObjDes are only passed on to the
    ''' EvaluateExp call for parenthesized groups.
    ''' </summary>
    Public Function EvalExpgr(ByVal Expression As String, ByRef Result As Double, ByVal OffSet As Short, ByVal ObjSrc As Object, ByVal ObjDes As Object, Optional ByVal z As Double = 0) As Boolean

        ' Any runtime error jumps to ErrHandl, which reports it and returns False. Examples are
        ' CDbl on a lone "." and an overflow of the Byte or Short counters.
        On Error GoTo ErrHandl
        ' Byte scan index for the closing parenthesis; a position past 255 overflows and lands in
        ' ErrHandl.
        Dim [Char] As Byte
        Dim GoOutFromParentheses As Boolean
        Dim i As Short
        Dim j As Short
        Dim NumberOfParentheses As Byte
        Dim ValueTemp As Double
        Dim ValueStr As String 'save the value read (of each char) from the Expression (String)

        Dim StrExp As String 'Expression name string
        Dim StrExp1 As String 'trimed Expression
        Dim ExpLength As Short 'length of the trimmed Expression
        'save the string text for each term inside the parentheses and recursively call the EvaluateExp to evaluate the parentheses.
        Dim TermsWithinParentheses As String
        Dim NumberOfTerm As Short 'count the number of terms(Number(s) and Operation(s)) of the Expression
        Dim ArrValuesOfTerms() As Double 'array holds all numbers in the Expression(text array)
        Dim ArrOperationOfTerm() As String 'array holds all operation in the Expression(text array)
        Dim AddNegativeSign As Boolean 'decides wheather the number has positive or negative sign
        Dim NumberOfDecimalPoints As Boolean 'if there are more than one decimal point then error occurrs.
        Dim isPreviousOp_Parenthesis As Boolean 'True if previous char is an Operation or Parenthesis (to be checked with the operation(*,/,+ etc) or Parenthesis
        Dim isNumberInParentheses As Boolean 'if a numer is inside the parentheses
        Dim ChrOp As String
        Dim ChrStrExp As String
        Dim temp_colr As Integer
        Dim result1 As Double
        Dim CountFirstParethesis As Byte

        '-------------------------------
        'Steps to be followed to solve an Expression:
        '   1-Count total number of terms
        '   2-Start reduction of the highest order term first.
        '   3-The reduced term should be replaced by its value and increase the following term by the new added Improved Variable

        '-------------------------------
        'Making a temporary string for the expression being entered, to make a valid Expression not to affect the main expression

        StrExp1 = Trim(Expression)
        ExpLength = Len(StrExp1)

        StrExp = ""
        ' First pass. While do_once is set, each S, C or T letter is uppercased and the next two
        ' characters are skipped, so "sin30" becomes "S30". Changing i inside the For body is what
        ' skips them.
        For i = 1 To ExpLength

            ChrStrExp = Mid(StrExp1, i, 1)

            If do_once Then
                Select Case ChrStrExp
                    Case "S", "s"
                        ChrStrExp = UCase(ChrStrExp)
                        i = i + 2
                    Case "C", "c"
                        ChrStrExp = UCase(ChrStrExp)
                        i = i + 2
                    Case "T", "t"
                        ChrStrExp = UCase(ChrStrExp)
                        i = i + 2
                End Select
            End If

            StrExp = StrExp + ChrStrExp
        Next i

        ' Later calls, including those for parenthesized groups, no longer shorten words. A whole
        ' "sin" is then rejected when the parser reaches its "i" as invalid input.
        do_once = False

        StrExp1 = Trim(StrExp)
        ExpLength = Len(StrExp1)

        'will decide if the previous character is a parenthesis if false then an error occurs
        EvalExpgr = False
        j = 0
        NumberOfTerm = 0
        ValueStr = ""
        Result = 0
        AddNegativeSign = False   'if True the term is negative
        isNumberInParentheses = False
        NumberOfDecimalPoints = False
        ' Stays True throughout, so a digit after a group, or a group after a number, is always
        ' read as an implied multiplication.
        isPreviousOp_Parenthesis = True

        'Checking the input
        If ExpLength = 0 Then
            ' An empty or all-blank expression is rejected before any parsing.
            errordisplay("No expression has been entered to be evaluated")
            EvalExpgr = False
            Exit Function
        End If

        ' Main scan. Each character either extends the pending number, evaluates a whole
        ' parenthesized group, or closes the current term with an operator.
        For j = 1 To ExpLength

            ChrOp = Mid(StrExp1, j, 1)

            Select Case ChrOp

                Case "0" To "9", "."

                    '----------------------------------------------------------------------------

                    If ChrOp = "." Then
                        ' A second point in the same number is rejected; the flag is reset only
                        ' when a number is stored at AddOperation.
                        If NumberOfDecimalPoints Then
                            errordisplay("Invalid decimal point existing.")
                            EvalExpgr = False
                            Exit Function
                        Else
                            NumberOfDecimalPoints = True
                        End If
                    End If

                    ValueStr = ValueStr & ChrOp
                    ' With no group value pending, the digit just extends the number. After a
                    ' group, as in "(2)3", the group value is stored with "*" and the digit stays
                    ' in ValueStr, giving 6.
                    If Not isNumberInParentheses Then GoTo Level0


                    '----------------------------------------------------------------------------

                    If isPreviousOp_Parenthesis Then
                        ChrOp = "*"
                        GoTo AddOperation
                    Else
                        errordisplay("Error in expression : Operation(*,-,+ etc) must exist after the Parenthesis.")
                        EvalExpgr = False
                        Exit Function

                    End If

                Case "("
                    '----------------------------------------------------------------------------

                    If (j > 1) Then
                        If (Not IsOperation(Mid(StrExp1, j - 1, 1))) Then
                            If isPreviousOp_Parenthesis Then
                                ChrOp = "*"
                                GoOutFromParentheses = True
                                GoTo AddOperation
                            Else
                                errordisplay("Error in expression : Operation(*,-,+ etc) must exist before the Parenthesis.")
                                EvalExpgr = False
                                Exit Function
                            End If

                        End If

                    End If
Level1:
                    ' Matching scan: start with one open bracket and count every later "(" and
                    ' ")". The ")" that makes the counts equal closes the group, so "(1+(2*3))*2"
                    ' yields the group text "1+(2*3)".
                    CountFirstParethesis = 1
                    NumberOfParentheses = 0

                    For [Char] = j + 1 To ExpLength

                        If Mid(StrExp1, [Char], 1) = "(" Then CountFirstParethesis = CountFirstParethesis + 1     'count the "((" in case of "(525+(856*12)*2"

                        If Mid(StrExp1, [Char], 1) = ")" Then NumberOfParentheses = NumberOfParentheses + 1    'count the ")" if no match found then an error occurred

                        If (Mid(StrExp1, [Char], 1) = ")" And NumberOfParentheses = CountFirstParethesis) Then
                            TermsWithinParentheses = Mid(StrExp1, j + 1, [Char] - 1 - j)
                            ' The inner text is evaluated with the offset moved by j. Its value
                            ' waits in ValueTemp until the next operator or the end of input
                            ' stores it.
                            If Not (EvaluateExp(TermsWithinParentheses, ValueTemp, j + OffSet, ObjSrc, ObjDes)) Then
                                EvalExpgr = False
                                Exit Function
                            End If
                            isNumberInParentheses = True
                            Exit For
                        End If

                    Next [Char]

                    If Not isNumberInParentheses Then
                        errordisplay("Missing parenthesis ')' .")
                        EvalExpgr = False
                        Exit Function
                    End If

                    ' Scanning resumes after the closing bracket, so the ")" case below is reached
                    ' only by a bracket with no opening partner.
                    j = [Char]
                    GoOutFromParentheses = False

                Case ")"
                    '----------------------------------------------------------------------------
                    errordisplay("Missing parenthesis '(' .")
                    EvalExpgr = False                    'Error occurs
                    Exit Function

                Case "*", "/", "+", "-", "^", "S", "s", "T", "C", "E", "e"
                    '----------------------------------------------------------------------------


                    If ValueStr = "" And Not isNumberInParentheses Then
                        If (ChrOp = "-") Or (ChrOp = "+") Then
                            If ChrOp = "-" Then
                                AddNegativeSign = Not AddNegativeSign
                            End If
                            GoTo Level0
                        ElseIf (ChrOp = "S") Or (ChrOp = "s") Or (ChrOp = "C") Or (ChrOp = "T") Then
                            If ChrOp = "-" Then
                                AddNegativeSign = Not AddNegativeSign
                            End If
                            ' A placeholder term is stored before the letter; its value does not
                            ' enter the result.
                            ValueStr = "0"
                        ElseIf ChrOp <> "S" And ChrOp <> "T" And ChrOp <> "C" Then
                            errordisplay("A number must exist before the operation ( " & ChrOp & " ).")
                            EvalExpgr = False
                            Exit Function
                        End If
                    End If

                    ' An operator as the last character has no right operand.
                    If j = ExpLength Then
                        errordisplay("A number must exist after the operation( " & ChrOp & " ).")
                        EvalExpgr = False
                        Exit Function
                    End If

' Reached from the operator case and from both implied-multiplication jumps. Each pass appends one
' value and the operator that follows it, starting at index 1; index 0 is never used.
AddOperation:

                    ' Save each parameter required for the evaluation (seperated values and operations
                    ' and store them into an array
                    Do
                        NumberOfTerm = NumberOfTerm + 1
                        ReDim Preserve ArrValuesOfTerms(NumberOfTerm)
                        ReDim Preserve ArrOperationOfTerm(NumberOfTerm)

                        ' A negated value before "^" is split into a -1 factor plus its magnitude,
                        ' so the power applies to the magnitude only: "-3^2" becomes -1 * 3 ^ 2 =
                        ' -9. When the previous operator is "/" or "^", the factor takes that
                        ' operator instead, so "8/-2^2" becomes 8 / -1 / 2 ^ 2 = -2. The loop runs
                        ' a second time, because the flag is now cleared, to store the real term.
                        ' A sign before a sine, cosine or tangent with no number, "-S30", is kept
                        ' the same way.
                        If AddNegativeSign And (ChrOp = "^" Or ((ChrOp = "S" Or ChrOp = "C" Or ChrOp = "T") And ValueStr = "0")) Then 'the negative number is saved as positive and if a negative power then it should be treated this way (-3)^-2 = ((-1*3))^-2
                            ArrValuesOfTerms(NumberOfTerm) = "-1"
                            ArrOperationOfTerm(NumberOfTerm) = "*"
                            AddNegativeSign = False
                            If NumberOfTerm > 1 Then
                                Select Case ArrOperationOfTerm(NumberOfTerm - 1)
                                    Case "/" : ArrOperationOfTerm(NumberOfTerm) = "/"
                                    Case "^" : ArrOperationOfTerm(NumberOfTerm) = "^"
                                End Select
                            End If
                        Else
                            Exit Do
                        End If
                    Loop

                    ' A pending group value wins over digits. ValueStr is left untouched here, so
                    ' a digit that caused an implied "*" is kept for the next term.
                    If isNumberInParentheses Then

                        ArrValuesOfTerms(NumberOfTerm) = ValueTemp
                        If AddNegativeSign Then ArrValuesOfTerms(NumberOfTerm) = -ArrValuesOfTerms(NumberOfTerm)
                        Randomize()
                        temp_colr = RGB((Rnd() * 150 + 50), (Rnd() * 150 + 50), (Rnd() * 150 + 50))
                        isNumberInParentheses = False

                    Else
                        ' CDbl of a lone "." raises an error that is handled at ErrHandl.
                        ArrValuesOfTerms(NumberOfTerm) = CDbl(ValueStr)
                        If AddNegativeSign Then ArrValuesOfTerms(NumberOfTerm) = -ArrValuesOfTerms(NumberOfTerm)
                        ValueStr = ""
                        NumberOfDecimalPoints = False

                    End If
                    AddNegativeSign = False
                    ArrOperationOfTerm(NumberOfTerm) = ChrOp   ' saves the operation in the array for highest precedence calculation

                    ' In the "2(3)" case, j still points at the "(", so the group is evaluated
                    ' right after its left factor is stored.
                    If GoOutFromParentheses Then GoTo Level1

                Case Else                           'invalid input or unknow characters entered
                    '----------------------------------------------------------------------------

                    errordisplay("Invalid input has been entered( " & ChrOp & " ).")
                    EvalExpgr = False
                    Exit Function

            End Select
Level0:
        Next j

        ' reaching this level means that the execution has been completed and save the final answer of the operations saved in any parameter.

        'Saving the last term of the expression inside the array
        NumberOfTerm = NumberOfTerm + 1
        ReDim Preserve ArrValuesOfTerms(NumberOfTerm)


        If isNumberInParentheses Then
            ArrValuesOfTerms(NumberOfTerm) = ValueTemp
            If AddNegativeSign Then ArrValuesOfTerms(NumberOfTerm) = -ArrValuesOfTerms(NumberOfTerm)
            Randomize()
            temp_colr = RGB((Rnd() * 150 + 50), (Rnd() * 150 + 50), (Rnd() * 150 + 50))

        ElseIf ValueStr <> "" Then

            ArrValuesOfTerms(NumberOfTerm) = CDbl(ValueStr)
            If AddNegativeSign Then ArrValuesOfTerms(NumberOfTerm) = -ArrValuesOfTerms(NumberOfTerm)
        Else
            ' Reached by input such as "-" alone, where the sign toggled but no number followed.
            If AddNegativeSign Then
                errordisplay("Negative sign has been entered without a number, correct expression.")
                EvalExpgr = False
                Exit Function
            Else
                errordisplay("An Unknown Error has occurred, Recheck the expression.")
                EvalExpgr = False
                Exit Function
            End If
        End If

        ' NumberOfTerm now counts operators, and ArrOperationOfTerm(j) links value j to value j +
        ' 1.
        NumberOfTerm = NumberOfTerm - 1
        '-------------------------------------------------------------------
        'Calculating the 1st highest precedence which is the power operation
        For j = 1 To NumberOfTerm
            If ArrOperationOfTerm(j) = "^" Then
                ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j) ^ ArrValuesOfTerms(j + 1)
            End If
        Next j

        'Calculating the 2nd highest precedence which is the Expo operation
        For j = 1 To NumberOfTerm
            If ArrOperationOfTerm(j) = "e" Or ArrOperationOfTerm(j) = "E" Then
                ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j) * (10 ^ ArrValuesOfTerms(j + 1))
            End If
        Next j


        ' Copies each power run's result back leftward, so 2,8,64 becomes 64,64,64. A "*" or "/"
        ' before the run then reads the finished power.
        For j = NumberOfTerm To 1 Step -1                                       'Assign the result temp to the original array which will hold the final answer only otherwise logical error occurs
            If ArrOperationOfTerm(j) = "^" Then ArrValuesOfTerms(j) = ArrValuesOfTerms(j + 1)
        Next j

        For j = NumberOfTerm To 1 Step -1                                       'Assign the result temp to the original array which will hold the final answer only otherwise logical error occurs
            If ArrOperationOfTerm(j) = "e" Or ArrOperationOfTerm(j) = "E" Then ArrValuesOfTerms(j) = ArrValuesOfTerms(j + 1)
        Next j
        '------------------------------------------------------------------
        'Calculating the second till the end in order

        Dim LastOp As Double

        ' Left-to-right pass. Multiplication and division build a running product in the right
        ' neighbour, so "2*3/4" turns 2,3,4 into 2,6,1.5. The power and E slots already hold their
        ' result and just pass it on.
        For j = 1 To NumberOfTerm                                               'keeps track which term we are evaluating
            Select Case ArrOperationOfTerm(j)
                Case "^"
                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j)
                Case "e", "E"
                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j)
                Case "*"
                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j) * ArrValuesOfTerms(j + 1)
                Case "/"
                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j) / ArrValuesOfTerms(j + 1)
                ' Value j is the placeholder and value j + 1 is the angle. trig chooses ordinary
                ' or hyperbolic functions, and lrad or ldeg visibility chooses radians or degrees.
                ' In degrees, S30 is Sin(30 * pi / 180) = 0.5.
                Case "S"
                    Select Case trig
                        Case "normal"
                            If lrad.Visible = True And btnsinx.Text = "sinx" Then
                                If Not inv.Visible Then
                                    LastOp = Sin(ArrValuesOfTerms(j + 1))
                                Else
                                    ' Arcsine via Atan(x / Sqrt(1 - x * x)): x = 0.5 gives about
                                    ' 0.5236. At x = 1 the division gives infinity and Atan
                                    ' returns pi / 2. Beyond 1 the root of a negative number gives
                                    ' NaN.
                                    LastOp = Atan(ArrValuesOfTerms(j + 1) / (-1 * ArrValuesOfTerms(j + 1) * ArrValuesOfTerms(j + 1) + 1) ^ 0.5)
                                End If
                            ElseIf ldeg.Visible = True And btnsinx.Text = "sinx" Then
                                If Not inv.Visible Then
                                    result1 = ArrValuesOfTerms(j + 1) * pi / 180
                                    LastOp = Sin(result1)
                                Else
                                    result1 = ArrValuesOfTerms(j + 1) * (pi / 180)
                                    result1 = Atan(ArrValuesOfTerms(j + 1) / (-1 * ArrValuesOfTerms(j + 1) * ArrValuesOfTerms(j + 1) + 1) ^ 0.5)
                                    ' Converts the radian result to degrees, so an input of 0.5
                                    ' yields 30.
                                    LastOp = (result1 * 180) / pi
                                End If
                            End If
                        ' Hyperbolic sine is (e^x - e^-x) / 2 and its inverse is Log(x + Sqrt(x *
                        ' x + 1)). The radian and degree branches compute the same values, with no
                        ' unit conversion.
                        Case "hype"
                            If lrad.Visible = True And hyp.Visible = True Then
                                If Not inv.Visible Then
                                    LastOp = ((Exp(ArrValuesOfTerms(j + 1)) - Exp(-1 * ArrValuesOfTerms(j + 1))) / 2)
                                Else
                                    LastOp = Log(ArrValuesOfTerms(j + 1) + (ArrValuesOfTerms(j + 1) * 1 * ArrValuesOfTerms(j + 1) + 1) ^ 0.5)
                                End If
                            ElseIf ldeg.Visible = True And hyp.Visible = True Then
                                If Not inv.Visible Then
                                    result1 = ArrValuesOfTerms(j + 1)
                                    LastOp = (Exp(result1) - Exp(-result1)) / 2
                                Else
                                    result1 = ArrValuesOfTerms(j + 1)
                                    LastOp = Log(result1 + (result1 * result1 + 1) ^ 0.5)
                                End If
                            End If

                    End Select

                    ' Merges the trig value with what came before the placeholder. Value j - 1
                    ' holds the running product, because the placeholder 0 was already multiplied
                    ' into value j. In degrees, "2*S30" gives values 2,0,30; value 2 becomes 0,
                    ' then value 3 = 2 * 0.5 = 1. After a + or -, the trig value stands alone.
                    Select Case j - 1
                        Case Is <= 0
                            ArrValuesOfTerms(j + 1) = LastOp
                        Case Is >= 1

                            Select Case ArrOperationOfTerm(j - 1)
                                Case "*"
                                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j - 1) * LastOp
                                Case "/"
                                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j - 1) / LastOp
                                Case "+", "-"
                                    ArrValuesOfTerms(j + 1) = LastOp
                            End Select

                    End Select

                ' Same scheme as sine: plain cosine, or arccosine taken as pi / 2 minus the
                ' arcsine form. Degree mode converts the input or the result as for sine.
                Case "C"

                    Select Case trig
                        Case "normal"
                            If lrad.Visible = True And btncosx.Text = "cosx" Then
                                If Not inv.Visible Then
                                    LastOp = Cos(ArrValuesOfTerms(j + 1))
                                Else
                                    ' Arccosine is pi/2 minus the arcsine.
                                    LastOp = Atan(-1 * ArrValuesOfTerms(j + 1) / (-1 * ArrValuesOfTerms(j + 1) * ArrValuesOfTerms(j + 1) + 1) ^ 0.5) + Math.PI / 2
                                End If
                            ElseIf ldeg.Visible = True And btncosx.Text = "cosx" Then
                                If Not inv.Visible Then
                                    result1 = ArrValuesOfTerms(j + 1) * pi / 180
                                    LastOp = Cos(result1)
                                Else
                                    result1 = ArrValuesOfTerms(j + 1) * 180 / pi
                                    result1 = Atan(-1 * ArrValuesOfTerms(j + 1) / (-1 * ArrValuesOfTerms(j + 1) * ArrValuesOfTerms(j + 1) + 1) ^ 0.5) + Math.PI / 2
                                    LastOp = (result1 * 180) / pi
                                End If
                            End If
                        ' Hyperbolic cosine is (e^x + e^-x) / 2, and its inverse Log(x + Sqrt(x *
                        ' x - 1)) is real only for x of 1 or more.
                        Case "hype"
                            If lrad.Visible = True And hyp.Visible = True Then
                                If Not inv.Visible Then
                                    LastOp = ((Exp(ArrValuesOfTerms(j + 1)) + Exp(-1 * ArrValuesOfTerms(j + 1))) / 2)

                                Else
                                    LastOp = Log(ArrValuesOfTerms(j + 1) + (ArrValuesOfTerms(j + 1) * 1 * ArrValuesOfTerms(j + 1) - 1) ^ 0.5)

                                End If
                            ElseIf ldeg.Visible = True And hyp.Visible = True Then
                                If Not inv.Visible Then
                                    result1 = ArrValuesOfTerms(j + 1)
                                    LastOp = (Exp(result1) + Exp(-result1)) / 2
                                Else
                                    result1 = ArrValuesOfTerms(j + 1)
                                    LastOp = Log(result1 + (result1 * result1 - 1) ^ 0.5)
                                End If
                            End If
                    End Select
                    Select Case j - 1
                        Case Is <= 0
                            ArrValuesOfTerms(j + 1) = LastOp
                        Case Is >= 1
                            Select Case ArrOperationOfTerm(j - 1)
                                Case "*"
                                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j - 1) * LastOp
                                Case "/"
                                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j - 1) / LastOp
                                Case "+", "-"
                                    ArrValuesOfTerms(j + 1) = LastOp
                            End Select

                    End Select

                ' Tangent uses the same placeholder scheme; in degrees T45 gives 1, and the
                ' inverse gives Atan converted to degrees.
                Case "T"

                    Select Case trig
                        Case "normal"
                            If lrad.Visible = True And btntanx.Text = "tanx" Then
                                If Not inv.Visible Then
                                    LastOp = Tan(ArrValuesOfTerms(j + 1))
                                Else
                                    LastOp = Atan(ArrValuesOfTerms(j + 1))
                                End If
                            ElseIf ldeg.Visible = True And btntanx.Text = "tanx" Then
                                If Not inv.Visible Then
                                    result1 = ArrValuesOfTerms(j + 1) * pi / 180
                                    LastOp = Tan(result1)
                                Else
                                    result1 = Atan(ArrValuesOfTerms(j + 1))
                                    LastOp = (result1 * 180) / pi
                                End If
                            End If
                        ' Hyperbolic tangent is sinh / cosh, and its inverse is Log((1 + x) / (1 -
                        ' x)) / 2, which divides by zero at x = 1.
                        Case "hype"
                            If lrad.Visible = True And hyp.Visible = True Then
                                If Not inv.Visible Then
                                    LastOp = ((Exp(ArrValuesOfTerms(j + 1)) - Exp(-1 * ArrValuesOfTerms(j + 1))) / (Exp(ArrValuesOfTerms(j + 1)) + Exp(-ArrValuesOfTerms(j + 1))))

                                Else
                                    LastOp = Log(((1 + ArrValuesOfTerms(j + 1)) / (1 - ArrValuesOfTerms(j + 1)))) / 2
                                End If
                            ElseIf ldeg.Visible = True And hyp.Visible = True Then
                                If Not inv.Visible Then
                                    result1 = ArrValuesOfTerms(j + 1)
                                    LastOp = ((Exp(result1) - Exp(-1 * result1)) / (Exp(result1) + Exp(-result1)))

                                Else
                                    result1 = ArrValuesOfTerms(j + 1)
                                    LastOp = Log(((1 + result1) / (1 - result1))) / 2
                                End If
                            End If
                    End Select
                    Select Case j - 1
                        Case Is <= 0
                            ArrValuesOfTerms(j + 1) = LastOp
                        Case Is >= 1
                            Select Case ArrOperationOfTerm(j - 1)
                                Case "*"
                                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j - 1) * LastOp
                                Case "/"
                                    ArrValuesOfTerms(j + 1) = ArrValuesOfTerms(j - 1) / LastOp
                                Case "+", "-"
                                    ArrValuesOfTerms(j + 1) = LastOp
                            End Select

                    End Select

            End Select
        Next j

        ' Backward copy for every non-additive operator, so the first value of each multiplicative
        ' chain holds that chain's total. For "1+2*3", the values 1,2,6 become 1,6,6.
        For j = NumberOfTerm To 1 Step -1      'assing each variable its previous answer to avoid entering any wrong return value from the trig functions
            Select Case ArrOperationOfTerm(j)
                Case "^", "e", "E"
                    ArrValuesOfTerms(j) = ArrValuesOfTerms(j + 1)
                Case "*"
                    ArrValuesOfTerms(j) = ArrValuesOfTerms(j + 1)
                Case "/"
                    ArrValuesOfTerms(j) = ArrValuesOfTerms(j + 1)
                Case "S", "C", "T", "X"
                    ArrValuesOfTerms(j) = ArrValuesOfTerms(j + 1)
            End Select
        Next j

        ' Sum pass: start from value 1, then add or subtract the value after each + or -. With
        ' 1,6,6 and operators +,*, the result is 1 + 6 = 7.
        Result = ArrValuesOfTerms(1)
        For j = 1 To NumberOfTerm
            Select Case ArrOperationOfTerm(j)
                Case "+" : Result = Result + ArrValuesOfTerms(j + 1)
                Case "-" : Result = Result - ArrValuesOfTerms(j + 1)
            End Select
        Next j

        ' Returning here keeps the error handler for raised errors only. Division by zero on
        ' Doubles gives infinity and raises nothing.
        Return True
ErrHandl:
        ' Shows the runtime error text followed by 20 spaces.
        errordisplay(Err.Description & Space(20))

        Return False

    End Function
    ''' <summary>
    ''' Maps the operator button index: 0 to 3 add "/", "+", "*" and "-", 4 solves, and 5 and 6 add
    ''' brackets. Any other value does nothing.
    ''' </summary>
    Public Sub OperatorM_Click(ByVal op_option As Integer)
        Select Case op_option  'we use this to know which operator button was pressed
            Case 0
                Call AddExpM("/")
            Case 1
                Call AddExpM("+")
            Case 2
                Call AddExpM("*")
            Case 3
                Call AddExpM("-")
            Case 4

                Call prom_solve()
            Case 5
                Call AddExpM("(")
            Case 6
                Call AddExpM(")")
        End Select
    End Sub
    ''' <summary>
    ''' Shows the constant's name in Label108 and appends its value to the expression as text
    ''' through AddExpM.
    ''' </summary>
    Private Sub mprocon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mprocon.Click
        Label108.Text = "Proton mass (kg)"
        Call AddExpM("1.672623 * 10 ^ -27")
    End Sub
    ''' <summary>
    ''' Hovering over or clicking the music list shows the same three menu items.
    ''' </summary>
    Private Sub lstmusicplay_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles lstmusicplay.MouseHover
        ToolStripMenuItem5.Visible = True
        PlaySelectedToolStripMenuItem.Visible = True
        statsStripMenuItem11.Visible = True
    End Sub
    Private Sub lstmusicplay_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstmusicplay.MouseClick
        ToolStripMenuItem5.Visible = True
        PlaySelectedToolStripMenuItem.Visible = True
        statsStripMenuItem11.Visible = True
    End Sub
    Private Sub Decimal_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Decimal_Renamed.Click


        AddExpM(".")

    End Sub
    ''' <summary>
    ''' Appends one empty row to the data grid.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grddata.Rows.Add()
    End Sub
    ''' <summary>
    ''' Clicking this tab turns off the rectangle-drawing flag mDrawRect.
    ''' </summary>
    Private Sub tabprosim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tabprosim.Click
        If mDrawRect Then
            mDrawRect = False
        End If
    End Sub
End Class
