' Implements the scientific-calculator side of the main form. Buttons and menu items build an
' expression as text in richcalcdisplay, and prom_solve evaluates the whole text only when asked.
' Digits, constants and functions all pass through AddExpM, which splices text in at the caret and
' replaces any selection, while operator entries send a numeric code to OperatorM_Click.
' prom_solve normalises the text, hands it to EvaluateExp, writes the result back in the same
' notation and appends it to the Expressions history. The clear button and resetcalc empty that
' history and the working fields; the hyperbolic and degree/radian toggles keep their state in
' label visibility.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Six Short working fields that resetcalc sets back to zero together; no other code in this
    ''' class part reads or writes them.
    ''' </summary>
    Private cal_ax As Short
    Private cal_tx As Short
    Private cal_x As Short
    Private cal_y As Short
    Private cal_ty As Short
    Private cal_ay As Short
    ''' <summary>
    ''' op1 and op2 are zeroed by the clear handler Button26_Click before it calls resetcalc;
    ''' resetcalc itself does not touch them.
    ''' </summary>
    Private op1 As Double, op2 As Double
    ''' <summary>
    ''' These counters, accumulators and flags are all restored to their starting values by
    ''' resetcalc, where textkeypress is set True and the other Boolean flags False.
    ''' </summary>
    Private DecimalFlag As Short
    Private numops As Short
    Private nums As Short
    Private pluscount As Short
    Private minuscount As Short
    Private sumtimes As Double, sumdiv As Double
    Private calresult As Double, plusresult As Double, negresult As Double
    Private plusadd As Boolean, minusadd As Boolean, topower As Boolean
    Private textkeypress As Boolean
    ''' <summary>
    ''' Holds results that prom_solve has written back to the display. After resetcalc it has
    ''' exactly one slot, index 0, holding an empty string, and each new distinct result is appended
    ''' at the end.
    ''' </summary>
    Private Expressions() As String
    ''' <summary>
    ''' nExp is the index of the newest entry in Expressions; prom_solve copies it into nTemp each
    ''' time it appends.
    ''' </summary>
    Private nExp As Short, nTemp As Short

    ''' <summary>
    ''' Shows the name and unit of the last inserted constant; Button26_Click and resetcalc clear
    ''' it, and ccpi_Click leaves it unchanged.
    ''' </summary>
    Public WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents richcalcdisplay As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' The visibility of hyp is the hyperbolic-mode state: both toggle handlers test it to decide
    ''' which way to switch and set trig to match.
    ''' </summary>
    Public WithEvents hyp As System.Windows.Forms.Label
    ''' <summary>
    ''' lrad and ldeg are shown one at a time; either toggle handler tests ldeg.Visible and flips
    ''' both labels.
    ''' </summary>
    Public WithEvents lrad As System.Windows.Forms.Label
    Public WithEvents ldeg As System.Windows.Forms.Label

    '/////////////////////////////////////////////
    'Scientific Calculator
    '************************************************************************************************************

    'prom_solve has been created so that the text may be built up from buttons
    'without it being interpreted until the final time
    Public Sub prom_solve()

        'carry out the calculation
        Dim tmp_text As String, l_len As Byte
        Dim tmp_string As String, final_text As String, final_char As String
        Dim tmp_num As Double, ii As Byte
        Try

            ' Normalise the input: trim, drop every space so inserted constants such as
            ' '5.29177249 * 10 ^ -11' become compact, then rewrite either case of E as '*10^'. For
            ' example ' 2E3 ' becomes '2*10^3'.
            tmp_text = Trim(richcalcdisplay.Text)
            tmp_text = Replace(tmp_text, " ", "")
            tmp_text = Replace(tmp_text, "E", "*10^")
            tmp_text = Replace(tmp_text, "e", "*10^")
            ' The normalised text is shown before evaluation, so the user sees the rewritten form
            ' even when EvaluateExp fails; the two selection steps then leave the whole text
            ' selected.
            richcalcdisplay.Text = tmp_text
            richcalcdisplay.SelectionLength = 0
            richcalcdisplay.SelectionLength = Len(tmp_text)

            ' do_once is a form-level flag set to True ahead of every evaluation run.
            do_once = True

            ' EvaluateExp gets the normalised text, tmp_num, 0 and the display twice. Only when it
            ' returns True is the value left in tmp_num shown; otherwise the normalised input
            ' stays in the display.
            If EvaluateExp(tmp_text, tmp_num, 0, richcalcdisplay, richcalcdisplay) Then
                ' CStr can produce exponent notation for very large or small values, for example
                ' 1E+20, which the loop below turns back into the calculator's own form.
                richcalcdisplay.Text = CStr(tmp_num)
                final_text = ""
                tmp_string = Trim(richcalcdisplay.Text)
                l_len = Len(tmp_string)
                ' Rewrites each E or e as '*10^' and copies every other character unchanged. For
                ' example, 1E+20 becomes '1*10^+20', so the shown result can be evaluated again as
                ' typed input.
                For ii = 1 To l_len
                    final_char = Mid$(tmp_string, ii, 1)
                    Select Case final_char
                        Case "E", "e"
                            final_char = "*10^"
                        Case Else
                    End Select
                    final_text = final_text & final_char
                Next ii
                richcalcdisplay.Text = final_text
                ' Putting the caret at the end lets further entries through AddExpM continue from
                ' the result.
                richcalcdisplay.SelectionStart = Len(richcalcdisplay.Text)

                ' A result is added only when the normalised input differs from the newest stored
                ' entry. Evaluating '4' when '4' is already last adds nothing; any other input
                ' grows the array by one with ReDim Preserve, keeping earlier entries.
                If tmp_text <> Expressions(nExp) Then
                    nExp = nExp + 1
                    ReDim Preserve Expressions(nExp)
                    Expressions(nExp) = richcalcdisplay.Text
                    nTemp = nExp
                End If

            End If

            ' Set focus to the calculator display
            richcalcdisplay.Focus()

        Catch exp As Exception
            'do nothing
        End Try

    End Sub

    ''' <summary>
    ''' Operator entries pass a numeric code to OperatorM_Click; this button sends 4, the same code
    ''' as ToolStripMenuItem42.
    ''' </summary>
    Private Sub calc_Operator_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calc_Operator_4.Click
        OperatorM_Click(4)
    End Sub

    ''' <summary>
    ''' Each digit button forwards its digit to NumberM_Click, which inserts it at the caret through
    ''' AddExpM.
    ''' </summary>
    Private Sub _Number_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_7.Click
        NumberM_Click(7)
    End Sub

    Private Sub _Number_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_8.Click
        NumberM_Click(8)
    End Sub

    Private Sub _Number_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_9.Click
        NumberM_Click(9)
    End Sub

    Private Sub _Number_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_4.Click
        NumberM_Click(4)
    End Sub

    Private Sub _Number_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_5.Click
        NumberM_Click(5)
    End Sub

    Private Sub _Number_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_6.Click
        NumberM_Click(6)
    End Sub

    Private Sub _Number_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_3.Click
        NumberM_Click(3)
    End Sub

    Private Sub _Number_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_2.Click
        NumberM_Click(2)
    End Sub

    Private Sub _Number_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_1.Click
        NumberM_Click(1)
    End Sub

    Private Sub _Number_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Number_0.Click
        NumberM_Click(0)
    End Sub

    ''' <summary>
    ''' Inserts Exp at the caret, replacing any selected text. With display '12+34', SelectionStart
    ''' 2 and SelectionLength 1, the left part Mid$(text,1,2) is '12' and the right part starts at
    ''' 2+1+1 = 4, giving '34'. For Exp '*' the result is '12*34'. With no selection nothing is
    ''' removed.
    ''' </summary>
    Private Sub AddExpM(ByVal Exp As String)
        Dim pos As Short
        pos = richcalcdisplay.SelectionStart
        richcalcdisplay.Text = Mid$(richcalcdisplay.Text, 1, pos) & Exp & Mid$(richcalcdisplay.Text, pos + 1 + richcalcdisplay.SelectionLength)

        ' Setting Text disturbs the selection, so the whole text is selected and then collapsed
        ' before the caret is placed just after the inserted text (position 3 in the example
        ' above).
        richcalcdisplay.SelectionStart = 0
        richcalcdisplay.SelectionLength = Len(richcalcdisplay.Text)
        richcalcdisplay.SelectionLength = 0
        richcalcdisplay.SelectionStart = pos + Len(Exp)
        ' Focus goes back to the display so keyboard entry continues where the insertion ended.
        richcalcdisplay.Focus()
    End Sub

    ' constants selected from physics menu
    Private Sub bohrcon_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bohrcon.Click
        ' we could write text on label to display text eg bohr radius
        Me.Label108.Text = "Bohr radius (m)"
        ' Constants are inserted as text in the '* 10 ^' form with spaces, not as values;
        ' prom_solve strips the spaces and evaluates them only when solving.
        AddExpM("5.29177249 * 10 ^ -11")
    End Sub

    ' constants selected from physics menu
    Private Sub pmeacon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pmeacon.Click
        Me.Label108.Text = "Permeability constant (H/m)"
        ' Label text and inserted expression are set as a pair;
        ' PeRmeabilityConstantToolStripMenuItem_Click repeats exactly these two steps.
        AddExpM("1.25663706143 * 10 ^ -6")
    End Sub
    ' constants selected from physics menu
    Private Sub boltcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boltcon.Click
        Me.Label108.Text = "Boltzmann constant (J/k)"
        AddExpM("1.380657 * 10 ^ -23")
    End Sub

    ' constants selected from physics menu
    Private Sub volmcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles volmcon.Click
        Me.Label108.Text = "Molar volume of ideal gas at STP (m^3/mol)"
        AddExpM("2.24 * 10 ^ -2")
    End Sub
    ' constants selected from physics menu
    Private Sub rybergcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rybergcon.Click
        Me.Label108.Text = "Rydberg constant (m^-1)"
        AddExpM("1.0973731534 * 10 ^ 7")
    End Sub

    ' constants selected from physics menu
    Private Sub dalton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dalton.Click
        Me.Label108.Text = "Atomic mass unit constant g"
        AddExpM("1.661 * 10 ^ -24")
    End Sub

    ' constants selected from physics menu
    Private Sub lght_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lght.Click
        Me.Label108.Text = "Speed of light,vacuum (m/s)"
        ' Constants with no exponent part, like this one and the gas constant below, are inserted
        ' as plain digits.
        AddExpM("299792458")
    End Sub

    ' constants selected from physics menu
    Private Sub cav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cav.Click
        Me.Label108.Text = "Avogadros Number"
        AddExpM("6.0221367 * 10 ^ 23")
    End Sub

    ' constants selected from physics menu
    Private Sub epson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles epson.Click
        Me.Label108.Text = "Permittivity constant (F/m)"
        AddExpM("8.85418781762 * 10 ^ -12")
    End Sub

    ' constants selected from physics menu
    Private Sub gav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gav.Click
        Me.Label108.Text = "Gravitational constant (m^3/s^2.kg)"
        AddExpM("6.6726 * 10 ^ -11")
    End Sub

    ' constants selected from physics menu
    Private Sub rgas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgas.Click
        Me.Label108.Text = "Universal gas constant (J/mol.k)"
        AddExpM("8.31451")
    End Sub

    ' constants selected from physics menu
    Private Sub kn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kn.Click
        Me.Label108.Text = "Stefan-Bottzman constant (W/m^2.K^4)"
        AddExpM("5.6705 * 10 ^ -8")
    End Sub

    ' constants selected from physics menu
    Private Sub curie_const_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles curie_const.Click
        Me.Label108.Text = "Curie constant disintegrations s^-1"
        AddExpM("3.7 * 10 ^ 10")
    End Sub

    ' constants selected from physics menu
    Private Sub mve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mve.Click
        Me.Label108.Text = "Neutron mass (kg)"
        AddExpM("1.6749 * 10 ^ -27")
    End Sub

    ' constants selected from physics menu
    Private Sub grav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grav.Click
        Me.Label108.Text = "Gravitational constant (m/s^2)"
        AddExpM("9.81")
    End Sub

    ' constants selected from physics menu
    Private Sub planke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles planke.Click
        Me.Label108.Text = "Planck constant (J.s)"
        AddExpM("6.6260754 * 10 ^ -34")
    End Sub

    ' constants selected from physics menu
    Private Sub remecon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remecon.Click
        Me.Label108.Text = "Electron charge to mass ratio (C/kg)"
        AddExpM("1.75881961 * 10 ^ 11")
    End Sub

    Private Sub ccpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccpi.Click
        ' Pi is inserted to eleven decimal places and Label108 is left as it was, so it may still
        ' name a previously chosen constant.
        AddExpM("3.14159265359")
    End Sub

    ''' <summary>
    ''' Buttons 27, 28, 29 and 30 send operator codes 1, 3, 2 and 0; menu items 38, 40, X and 41
    ''' send the same codes in that order.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        OperatorM_Click(1)
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        OperatorM_Click(3)
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        OperatorM_Click(2)
    End Sub
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        OperatorM_Click(0)
    End Sub

    ''' <summary>
    ''' Clears the display, operands and label, then resetcalc clears the rest; the label is cleared
    ''' again inside resetcalc.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        richcalcdisplay.Text = ""
        op1 = 0
        op2 = 0
        Label108.Text = ""
        resetcalc()
    End Sub

    Private Sub resetcalc()
        nExp = 0
        ' ReDim Preserve to index 0 discards every stored result except slot 0. That slot is then
        ' blanked, so prom_solve's comparison with Expressions(nExp) has an entry to read.
        ReDim Preserve Expressions(nExp)
        Expressions(0) = ""
        ' trig and the visibility of hyp are reset together, matching the pairing the hyperbolic
        ' toggles keep.
        trig = "normal"
        hyp.Visible = False
        DecimalFlag = 0
        numops = 0
        nums = 0
        cal_x = 0
        cal_y = 0
        cal_tx = 0
        cal_ty = 0
        cal_ax = 0
        cal_ay = 0
        pluscount = 0
        minuscount = 0
        sumtimes = 0
        sumdiv = 0
        calresult = 0
        plusresult = 0
        negresult = 0
        plusadd = False
        minusadd = False
        textkeypress = True
        topower = False
        Label108.Text = ""
    End Sub

    ''' <summary>
    ''' Empties the display, then queues a Backspace keystroke with SendKeys; it goes to whichever
    ''' control has focus when the keystroke is processed.
    ''' </summary>
    Private Sub CancelEntry_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelEntry.Click
        richcalcdisplay.Text = ""
        SendKeys.Send("{BS}")
    End Sub

    Public Sub ToolStripBtncopycalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtncopycalc.Click
        ' Text is placed on the clipboard as plain text, and success or failure is reported
        ' through errordisplay instead of being raised.
        Dim CopyObj As New DataObject
        Try
            CopyObj.SetData(DataFormats.Text, richcalcdisplay.Text)
            Clipboard.SetDataObject(CopyObj)
            errordisplay("Data copied to clipboard")
        Catch ex As Exception
            errordisplay("Failed ! copy to clipboard")
        End Try
    End Sub

    Public Sub ToolStripBtnpastecalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnpastecalc.Click
        ' Only text-format data is accepted; other clipboard data gets an error message and leaves
        ' the display unchanged. The check is on format only, so non-numeric text is still pasted.
        If Not Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            errordisplay("Clipboard contains invalid data. i.e. Non-Numeric. " & _
                                            "The Data can not be used")
        Else
            ' Pasted text is appended to the end of the display, not inserted at the caret as
            ' AddExpM does, and the caret is then moved after it.
            richcalcdisplay.Text += Clipboard.GetDataObject().GetData(DataFormats.Text)
            richcalcdisplay.Select(richcalcdisplay.Text.Length, 0)
        End If
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' hyp.Visible is the current state: a visible label switches back to 'normal', a hidden
        ' one to 'hype'. HypToolStripMenuItem1_Click does the same.
        If hyp.Visible = True Then
            trig = "normal"
            hyp.Visible = False
        Else
            trig = "hype"
            hyp.Visible = True
        End If
    End Sub

    Private Sub DegToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DegToolStripMenuItem1.Click
        ' Swaps the ldeg and lrad indicators whichever item was clicked, so
        ' RadToolStripMenuItem1_Click behaves identically, and choosing Deg while ldeg is showing
        ' switches to radians.
        If ldeg.Visible = True Then
            ldeg.Visible = False
            lrad.Visible = True
        Else
            lrad.Visible = False
            ldeg.Visible = True
        End If
    End Sub

    Private Sub HypToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HypToolStripMenuItem1.Click
        If hyp.Visible = True Then
            trig = "normal"
            hyp.Visible = False
        Else
            trig = "hype"
            hyp.Visible = True
        End If
    End Sub

    Private Sub RadToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadToolStripMenuItem1.Click
        If ldeg.Visible = True Then
            ldeg.Visible = False
            lrad.Visible = True
        Else
            lrad.Visible = False
            ldeg.Visible = True
        End If
    End Sub

    Private Sub SqrtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SqrtToolStripMenuItem.Click
        ' Square root is entered as the power 0.5, so '16' followed by this gives '16^0.5', the
        ' half power of 16, which is 4.
        AddExpM("^0.5")
    End Sub

    Private Sub SqrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SqrToolStripMenuItem.Click
        ' Squaring is entered as '^2' at the caret, for example '3' becomes '3^2', which is 9.
        AddExpM("^2")
    End Sub

    ''' <summary>
    ''' Menu digits reuse NumberM_Click just as the on-screen digit buttons do.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        NumberM_Click(0)
    End Sub

    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        NumberM_Click(1)
    End Sub

    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        NumberM_Click(2)
    End Sub

    Private Sub ToolStripMenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        NumberM_Click(3)
    End Sub

    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        NumberM_Click(4)
    End Sub

    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click
        NumberM_Click(5)
    End Sub

    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click
        NumberM_Click(6)
    End Sub

    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem35.Click
        NumberM_Click(7)
    End Sub

    Private Sub ToolStripMenuItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem36.Click
        NumberM_Click(8)
    End Sub

    Private Sub ToolStripMenuItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem37.Click
        NumberM_Click(9)
    End Sub

    ''' <summary>
    ''' Only the first character of the number's text is inserted. 0 to 9 give their own digit, but
    ''' 12 would insert '1' and -3 would insert '-'.
    ''' </summary>
    Public Sub NumberM_Click(ByVal num_option As Integer)
        AddExpM(num_option.ToString.Substring(0, 1))
    End Sub

    Private Sub ToolStripMenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem38.Click
        OperatorM_Click(1)
    End Sub

    Private Sub ToolStripMenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem40.Click
        OperatorM_Click(3)
    End Sub

    Private Sub XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem.Click
        OperatorM_Click(2)
    End Sub

    Private Sub ToolStripMenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem41.Click
        OperatorM_Click(0)
    End Sub

    Private Sub ToolStripMenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem42.Click
        OperatorM_Click(4)
    End Sub

    ''' <summary>
    ''' The menu handlers repeat the button handlers' pairs of label text and inserted constant, and
    ''' add constants such as the Bohr magneton that have no button handler above.
    ''' </summary>
    Private Sub AtomicMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtomicMassToolStripMenuItem.Click
        Me.Label108.Text = "Atomic mass unit constant g"
        AddExpM("1.661 * 10 ^ -24")
    End Sub

    Private Sub AVogadrosNumberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AVogadrosNumberToolStripMenuItem.Click
        Me.Label108.Text = "Avogadros Number"
        AddExpM("6.0221367 * 10 ^ 23")
    End Sub

    Private Sub BoHrRadiusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoHrRadiusToolStripMenuItem.Click
        Me.Label108.Text = "Bohr radius (m)"
        AddExpM("5.29177249 * 10 ^ -11")
    End Sub

    Private Sub BohrMagnetonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BohrMagnetonToolStripMenuItem.Click
        Me.Label108.Text = "Bohr magneton (J/T)"
        AddExpM("9.2740154 * 10 ^ -24")
    End Sub

    Private Sub BoltzmannConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoltzmannConstantToolStripMenuItem.Click
        Me.Label108.Text = "Boltzmann constant (J/k)"
        AddExpM("1.380657 * 10 ^ -23")
    End Sub

    Private Sub CurieConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurieConstantToolStripMenuItem.Click
        Me.Label108.Text = "Curie constant disintegrations s^-1"
        AddExpM("3.7 * 10 ^ 10")
    End Sub

    Private Sub ElectronComptonWavelengthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElectronComptonWavelengthToolStripMenuItem.Click
        Me.Label108.Text = "Electron Compton wavelength (m)"
        AddExpM("2.42631058 * 10 ^ -12")
    End Sub

    Private Sub EleCtronMagneticMomentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EleCtronMagneticMomentToolStripMenuItem.Click
        Me.Label108.Text = "Electron magnetic moment (J/T)"
        AddExpM("9.28477 * 10 ^ -24")
    End Sub

    Private Sub ElementaryChargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElementaryChargeToolStripMenuItem.Click
        Me.Label108.Text = "Elementary charge (C)"
        AddExpM("1.60217738 * 10 ^ -19")
    End Sub

    Private Sub ELectronMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ELectronMassToolStripMenuItem.Click
        Me.Label108.Text = "Electron mass (kg)"
        AddExpM("9.1093897 * 10 ^ -31")
    End Sub

    Private Sub ElecTronToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElecTronToolStripMenuItem.Click
        Me.Label108.Text = "Electron charge to mass ratio (C/kg)"
        AddExpM("1.75881961 * 10 ^ 11")
    End Sub

    Private Sub DeuteriumAtomMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeuteriumAtomMassToolStripMenuItem.Click
        Me.Label108.Text = "Deuterium atom mass (u)"
        ' Atomic masses in u are inserted as plain decimals with no exponent part.
        AddExpM("2.0141019")
    End Sub

    Private Sub FaradayConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaradayConstantToolStripMenuItem.Click
        Me.Label108.Text = "Faraday constant (C/mol)"
        AddExpM("9.6485309 * 10 ^ 4")
    End Sub

    Private Sub HEliumAtomMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HEliumAtomMassToolStripMenuItem.Click
        Me.Label108.Text = "Helium atom mass (u)"
        AddExpM("4.0026032")
    End Sub

    Private Sub HydrogenAtomMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HydrogenAtomMassToolStripMenuItem.Click
        Me.Label108.Text = "Hydrogen atom mass (u)"
        AddExpM("1.007825035")
    End Sub

    Private Sub GravitationalConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GravitationalConstantToolStripMenuItem.Click
        Me.Label108.Text = "Gravitational constant (m^3/s^2.kg)"
        AddExpM("6.6726 * 10 ^ -11")
    End Sub

    Private Sub GraVitationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraVitationToolStripMenuItem.Click
        Me.Label108.Text = "Gravitational constant (m/s^2)"
        AddExpM("9.81")
    End Sub

    Private Sub MUronToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MUronToolStripMenuItem.Click
        Me.Label108.Text = "Muon mass (kg)"
        AddExpM("1.8835326 * 10 ^ -28")
    End Sub

    Private Sub MolarVolumeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MolarVolumeToolStripMenuItem.Click
        Me.Label108.Text = "Molar volume of ideal gas at STP (m^3/mol)"
        AddExpM("2.24 * 10 ^ -2")
    End Sub

    Private Sub NuclearMagnetonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuclearMagnetonToolStripMenuItem.Click
        Me.Label108.Text = "Nuclear magnetron (J/T)"
        AddExpM("5.0507865 * 10 ^ -27")
    End Sub

    Private Sub NeutronMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeutronMassToolStripMenuItem.Click
        Me.Label108.Text = "Neutron mass (kg)"
        AddExpM("1.6749 * 10 ^ -27")
    End Sub

    Private Sub ProtonMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtonMassToolStripMenuItem.Click
        Me.Label108.Text = "Proton mass (kg)"
        AddExpM("1.672623 * 10 ^ -27")
    End Sub

    Private Sub PeRmeabilityConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeRmeabilityConstantToolStripMenuItem.Click
        Me.Label108.Text = "Permeability constant (H/m)"
        AddExpM("1.25663706143 * 10 ^ -6")
    End Sub

    Private Sub RydbergConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RydbergConstantToolStripMenuItem.Click
        Me.Label108.Text = "Rydberg constant (m^-1)"
        AddExpM("1.0973731534 * 10 ^ 7")
    End Sub

    Private Sub SpeedOfLightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedOfLightToolStripMenuItem.Click
        Me.Label108.Text = "Speed of light,vacuum (m/s)"
        AddExpM("299792458")
    End Sub

    Private Sub PermIttivityConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PermIttivityConstantToolStripMenuItem.Click
        Me.Label108.Text = "Permittivity constant (F/m)"
        AddExpM("8.85418781762 * 10 ^ -12")
    End Sub

    Private Sub UNiversalGasConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UNiversalGasConstantToolStripMenuItem.Click
        Me.Label108.Text = "Universal gas constant (J/mol.k)"
        AddExpM("8.31451")
    End Sub

    Private Sub StefanbotlzmanConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StefanbotlzmanConstantToolStripMenuItem.Click
        Me.Label108.Text = "Stefan-Bottzman constant (W/m^2.K^4)"
        AddExpM("5.6705 * 10 ^ -8")
    End Sub

    Private Sub ProtonMagneticMomentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtonMagneticMomentToolStripMenuItem.Click
        Me.Label108.Text = "Proton magnetic moment (J/T)"
        AddExpM("1.41060761 * 10 ^ -26")
    End Sub

    Private Sub RatiOProtonToElectronMassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RatiOProtonToElectronMassToolStripMenuItem.Click
        Me.Label108.Text = "Ratio proton mass to electron mass"
        ' A dimensionless ratio, inserted as a plain decimal, so Label108 carries no unit.
        AddExpM("1836.152701")
    End Sub

    Private Sub PlancKConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlancKConstantToolStripMenuItem.Click
        Me.Label108.Text = "Planck constant (J.s)"
        AddExpM("6.6260754 * 10 ^ -34")
    End Sub

End Class
