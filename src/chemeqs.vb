''' <summary>
''' Fills a three-stream, two-substance mass table on the main form's DataGridView2 and computes a
''' stage count from a quadratic root, passing inputs and results through public module fields.
''' setup_grid labels rows 1–4, 6–9 and 11–14 as stream blocks. Each case_ routine then writes
''' masses into column 1 and fractions into column 2, taking each stream's total and substance-1
''' percentage from form text boxes except where it substitutes t_mass_strN or per_mass_strN.
''' solve_quad needs A1, B1, C1, s, fact_ass and the rect or strip flag set beforehand, and leaves
''' r1, C2, C3, c4, c5, c6, beta and num_stages in module fields for callers.
''' </summary>
Module chemeqs

    Public mass_str_int, mass_str_int1, mass_str_int2 As Double
    Public t_mass_sub_1_st1 As Double
    ''' <summary>
    ''' t_mass_strN stands in for stream N's total-mass text box and per_mass_strN for its
    ''' substance-1 percentage text box in the case_ routines that read them. Percentages are on a
    ''' 0–100 scale, because every use divides them by 100.
    ''' </summary>
    Public per_mass_str1, t_mass_str2, per_mass_str2, t_mass_str3, per_mass_str3, t_mass_str1 As Double
    ''' <summary>
    ''' rect and strip each arm one branch of solve_quad, which clears the flag once that branch
    ''' completes. A branch that leaves through an error message exits before the clear, so its flag
    ''' stays set for the next call.
    ''' </summary>
    Public dilute_save_option, rect, strip As Boolean
    ''' <summary>
    ''' A1 and C1 are the x² and constant coefficients of the quadratic that solve_quad solves.
    ''' delta receives its discriminant, and C2, c4 and c6 receive values derived from the chosen
    ''' root.
    ''' </summary>
    Public c6, c4, C2, delta, C1, A1 As Double
    ''' <summary>
    ''' s multiplies C2² in both beta's denominator and c6's divisor. With s = 0, c6 becomes an
    ''' infinite Double rather than raising an error, because Double division by zero does not
    ''' throw.
    ''' </summary>
    Public root1, xo, s As Double
    ''' <summary>
    ''' fact_ass enters C2 = 1 + (fact_ass − 1)·r1. With fact_ass = 1, C2 is exactly 1 whatever r1
    ''' is, and beta's numerator becomes 0.
    ''' </summary>
    Public fact_ass As Double
    Public b As Double
    Public xn As Double
    Public root2 As Double
    ''' <summary>
    ''' B1 is the linear coefficient of the quadratic in solve_quad. Its sign and size decide where
    ''' the two roots fall relative to the 0–1 window.
    ''' </summary>
    Public B1 As Double
    ''' <summary>
    ''' r1 holds the root solve_quad kept and persists between calls. C3 and beta are derived from
    ''' it in the active branch.
    ''' </summary>
    Public beta, r1, C3 As Double
    Public c5 As Double
    ''' <summary>
    ''' solve_quad sets num_stages to log(c5)/log(c6) as an unrounded Double. A c5 at or below zero
    ''' yields NaN, and c6 = 1 makes the divisor zero; neither raises an error, because Math.Log and
    ''' Double division return NaN or Infinity instead.
    ''' </summary>
    Public num_stages As Double
    ''' <summary>
    ''' wrong_text is appended to both error messages solve_quad shows, so whatever the caller
    ''' stores there reaches the user.
    ''' </summary>
    Public wrong_text As String

    ''' <summary>
    ''' Solves A1·x² + B1·x + C1 = 0 for each armed branch, keeps a root strictly between 0 and 1 in
    ''' r1, and derives the stage count from it. The rect and strip branches differ only in which
    ''' text boxes supply C3 and c4.
    ''' </summary>
    Public Sub solve_quad()
        ' Non-numeric text in tops_text, f_text or bots_text makes CDbl throw, which jumps to
        ' err_. Arithmetic problems such as a log of a negative number do not jump, since Double
        ' math returns NaN or Infinity.
        On Error GoTo err_

        With MainForm.DefInstance
            ' root and root2 are this call's candidate roots. Declared locally, root2 hides the
            ' module field of the same name, so solve_quad never assigns that field.
            Dim root, root2 As Double
            If rect = True Then
                ' Example: A1 = 1, B1 = −1.5 and C1 = 0.5 give delta = 2.25 − 2 = 0.25, whose
                ' square root is 0.5.
                delta = B1 ^ 2 - 4 * A1 * C1
                ' A negative discriminant means no real root, so the routine stops before
                ' Math.Sqrt. It leaves every output field and the rect flag unchanged, and this
                ' Exit Sub skips error_pro.
                If delta < 0 Then
                    errordisplay("Problem can not be solved, due too calculated negative solutios i the Quadratic equation, check/adjust the input data. " & wrong_text)
                    Exit Sub
                End If
                ' With the example numbers, root = (1.5 + 0.5)/2 = 1.0 and root2 = (1.5 − 0.5)/2 =
                ' 0.5. A1 = 0 makes both divisions return Infinity or NaN rather than raise.
                root = (-B1 + Math.Sqrt(delta)) / (2 * A1)
                root2 = (-B1 - Math.Sqrt(delta)) / (2 * A1)
                ' The empty Then branch means only a root strictly inside (0, 1) is copied to r1.
                ' In the example, root = 1.0 is rejected because 1 itself is excluded.
                If root <= 0 Or root >= 1 Then
                Else
                    r1 = root
                End If
                ' This test runs after the one on root, so when both roots lie in (0, 1), root2
                ' wins. When A1 > 0, root2 is the smaller root, since it subtracts √delta. In the
                ' example, r1 becomes 0.5.
                If root2 <= 0 Or root2 >= 1 Then
                Else
                    r1 = root2
                End If

                ' r1 is not reset on entry. If neither root qualified, it still holds whatever an
                ' earlier call or initialisation left there, and this test catches that by
                ' requiring r1 to equal one of this call's roots.
                If r1 <> root And r1 <> root2 Then
                    errordisplay("No solution can be found to the Quadratic equation, check/adjust the input data. " & wrong_text)
                    Exit Sub
                End If
                ' Example: fact_ass = 2 and r1 = 0.5 give C2 = 1 + 1 × 0.5 = 1.5.
                C2 = 1 + (fact_ass - 1) * r1
                ' In the rect branch, C3 measures tops_text against r1 and c4 measures f_text
                ' against r1. Each CDbl can throw on non-numeric text, sending control to err_.
                C3 = CDbl(.tops_text.Text) - (r1)
                c4 = CDbl(.f_text.Text) - (r1)
                ' beta's denominator is zero when fact_ass equals s·C2². That gives Infinity or
                ' NaN rather than an error, and the bad value flows into c5 and num_stages.
                beta = s * C2 * (fact_ass - 1) / (fact_ass - s * (C2 ^ 2))
                ' c5 and c6 are kept separately so callers can read the numerator and base of the
                ' log ratio computed on the next line.
                c5 = C3 * (1 - beta * c4) / (c4 * (1 - beta * C3))
                c6 = fact_ass / (s * (C2 ^ 2))
                ' Recomputes the c5 and c6 expressions inline, so num_stages = ln(c5)/ln(c6).
                ' Example: c5 = 8 and c6 = 2 give ln 8 / ln 2 = 3. A non-integer result is stored
                ' as is.
                num_stages = Math.Log(C3 * (1 - beta * c4) / (c4 * (1 - beta * C3))) / Math.Log(fact_ass / (s * (C2 ^ 2)))
                ' Clearing the flag means a later call does nothing for this branch unless the
                ' caller sets rect again.
                rect = False
            End If
            ' When both flags are set, this branch runs after the rect branch in the same call and
            ' overwrites r1, C2, C3, c4, beta, c5, c6 and num_stages.
            If strip = True Then
                ' A1, B1 and C1 are not changed between the branches, so this delta equals the one
                ' the rect branch computed.
                delta = B1 ^ 2 - 4 * A1 * C1

                If delta < 0 Then
                    errordisplay("Problem can not be solved, due too calculated negative solutios i the Quadratic equation, check/adjust the input data. " & wrong_text)
                    Exit Sub
                End If
                root = (-B1 + Math.Sqrt(delta)) / (2 * A1)
                root2 = (-B1 - Math.Sqrt(delta)) / (2 * A1)

                ' Same window as the rect branch: a root equal to 0 or 1 is never kept.
                If root <= 0 Or root >= 1 Then
                Else
                    r1 = root
                End If
                ' As above, root2 overrides root when both lie in the window.
                If root2 <= 0 Or root2 >= 1 Then
                Else
                    r1 = root2
                End If

                ' Here r1 may still hold the value the rect branch chose moments earlier. The test
                ' accepts it only if it equals one of these same roots.
                If r1 <> root And r1 <> root2 Then
                    errordisplay("No solution can be found to the Quadratic equation, check/adjust the input data. " & wrong_text)
                    Exit Sub
                End If
                C2 = 1 + (fact_ass - 1) * r1
                ' The strip branch shifts the text boxes by one place: f_text now feeds C3 instead
                ' of c4, and bots_text feeds c4.
                C3 = CDbl(.f_text.Text) - r1
                c4 = CDbl(.bots_text.Text) - (r1)
                beta = s * C2 * (fact_ass - 1) / (fact_ass - s * (C2 ^ 2))
                c5 = C3 * (1 - beta * c4) / (c4 * (1 - beta * C3))
                c6 = fact_ass / (s * (C2 ^ 2))
                ' Same ln(c5)/ln(c6) ratio as the rect branch, now built from the f_text and
                ' bots_text differences.
                num_stages = Math.Log(C3 * (1 - beta * c4) / (c4 * (1 - beta * C3))) / Math.Log(fact_ass / (s * (C2 ^ 2)))
                ' Cleared only on success, like rect, so a failed strip run stays armed.
                strip = False
            End If
        End With
' Control reaches this label both from On Error and by falling through after the With block.
' error_pro(99) therefore runs at the end of every call that does not leave through one of the
' four Exit Sub lines.
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Lays out DataGridView2 for the case_ routines, which address fixed cells in rows 2–4, 7–9
    ''' and 12–14 of columns 1 and 2. It has no error handler, so a failure here propagates to the
    ''' caller.
    ''' </summary>
    Public Sub setup_grid()
        With MainForm.DefInstance.DataGridView2
            ' The height is fixed at 250 pixels. The grid scrolls for the 30 rows below.
            .Height = 250
            ' RowCount must be set before the labels below, because Item(0, 14) needs at least 15
            ' rows to exist. Thirty leaves spare rows below the third block.
            .RowCount = 30
            ' Columns 0–2 must already exist on the grid; Columns(2) throws if there are fewer
            ' than three.
            .Columns(0).Width = 80
            .Columns(1).Width = 80
            .Columns(2).Width = 80

            ' Column 2 is headed "%", but the case_ routines write fractions into it: a 30 percent
            ' entry appears as 0.3.
            .Columns(0).HeaderText = ""
            .Columns(1).HeaderText = "Mass"
            .Columns(2).HeaderText = "%"

            ' Rows 0, 5 and 10 stay blank as spacers. Each block runs stream label, substance 1,
            ' substance 2, then totals, matching the rows the case_ routines fill.
            .Item(0, 1).Value = "Stream 1"
            .Item(0, 2).Value = "Substance 1"
            .Item(0, 3).Value = "Substance 2"
            .Item(0, 4).Value = "Totals"
            .Item(0, 6).Value = "Stream 2"
            .Item(0, 7).Value = "Substance 1"
            .Item(0, 8).Value = "Substance 2"
            .Item(0, 9).Value = "Totals"
            .Item(0, 11).Value = "Stream 3"
            .Item(0, 12).Value = "Substance 1"
            .Item(0, 13).Value = "Substance 2"
            .Item(0, 14).Value = "Totals"

            ' This width replaces the 80 set for column 0 above, making the label column wider
            ' than the two value columns.
            .Columns(0).Width = 100
        End With
    End Sub

    ''' <summary>
    ''' Stream 1's total comes from the argument, split by the _stream_info_1 percentage. Streams 2
    ''' and 3 come entirely from text boxes. Every case_ routine shares the cell pattern below.
    ''' </summary>
    Public Sub case_0(ByVal t_mass_str1_ As Double)

        On Error GoTo err_
        With MainForm.DefInstance
            ' Substance 1 mass = total × percentage / 100. Example: a total of 200 at 30 percent
            ' writes "60".
            .DataGridView2.Item(1, 2).Value = CStr(t_mass_str1_ * CDbl(._stream_info_1.Text) / 100)
            ' The total is read back from the cell through CDbl, so the sums use the
            ' string-converted value stored in the grid rather than the original Double.
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            ' Substance 2 takes the remaining 100 − percentage, so the two masses always add back
            ' to the total: 200 × 0.7 = 140.
            .DataGridView2.Item(1, 3).Value = CStr(t_mass_str1_ * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            ' Subtracting the negation is the same as adding, so the totals cell shows 60 + 140 =
            ' 200.
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 2's total comes from _stream_info_2 and its substance-1 percentage from
            ' _stream_info_3. Stream 3 below uses _stream_info_4 and _stream_info_5 the same way.
            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            ' The fraction column divides the same percentage by 100, so 30 becomes 0.3, and each
            ' block's fraction total is 1.
            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            ' Percentages outside 0–100 are not checked. For example, 120 writes a fraction of
            ' −0.2 here and a negative substance-2 mass above.
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))
            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
' Reached by fall-through as well as by error. A CDbl failure partway through leaves the earlier
' cells updated and the later ones holding whatever they had before.
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Stream 1's percentage comes from per_mass_str1 instead of _stream_info_1, while its total
    ''' still comes from _stream_info_0. Streams 2 and 3 come from their text boxes.
    ''' </summary>
    Public Sub case_1()
        On Error GoTo err_
        With MainForm.DefInstance
            ' Example: per_mass_str1 = 25 with _stream_info_0 = 80 writes 20 for substance 1 and
            ' 60 for substance 2.
            .DataGridView2.Item(1, 2).Value = CStr(per_mass_str1 * CDbl(._stream_info_0.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - per_mass_str1) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))


            ' The fraction cells also use per_mass_str1, so they agree with the masses above: 25
            ' gives 0.25 and 0.75.
            .DataGridView2.Item(2, 2).Value = CStr(per_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - per_mass_str1) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
' error_pro(99) runs after every run of case_1, whether or not a conversion failed.
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Only stream 2's total is replaced, by t_mass_str2. Its percentage and both of stream 1's
    ''' values still come from text boxes.
    ''' </summary>
    Public Sub case_2()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_0.Text) * CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: t_mass_str2 = 150 with _stream_info_3 = 40 gives 60 and 90, totalling 150.
            .DataGridView2.Item(1, 7).Value = CStr(t_mass_str2 * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((t_mass_str2) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            ' The fraction columns are identical to the text-box-only layout, because only a total
            ' changed. Fractions depend on percentages alone.
            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Only stream 2's percentage is replaced, by per_mass_str2. Stream 2's total stays on
    ''' _stream_info_2.
    ''' </summary>
    Public Sub case_3()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_0.Text) * CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: _stream_info_2 = 50 with per_mass_str2 = 10 gives 5 and 45.
            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr(CDbl(._stream_info_2.Text) * ((100 - per_mass_str2) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' The fraction cells follow per_mass_str2, so they match the masses just written.
            .DataGridView2.Item(2, 7).Value = CStr(per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - per_mass_str2) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Only stream 3's total is replaced, by t_mass_str3. Streams 1 and 2 and stream 3's percentage
    ''' come from text boxes.
    ''' </summary>
    Public Sub case_4()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_0.Text) * CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: t_mass_str3 = 120 with _stream_info_5 = 75 gives 90 and 30.
            .DataGridView2.Item(1, 12).Value = CStr(t_mass_str3 * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr((t_mass_str3) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))


            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Both percentages for streams 2 and 3 come from per_mass_str2 and per_mass_str3. All three
    ''' totals and stream 1's percentage come from text boxes.
    ''' </summary>
    Public Sub case_5()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_0.Text) * CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - per_mass_str2) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 3 mass from the _stream_info_4 total and the per_mass_str3 share. Example: 40
            ' × 60 / 100 = 24, and the remainder is 16.
            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr((CDbl(._stream_info_4.Text)) * ((100 - per_mass_str3) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))


            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - per_mass_str2) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Both stream 2 and stream 3 fractions follow the module fields here, so only stream
            ' 1's fraction reflects a text box.
            .DataGridView2.Item(2, 12).Value = CStr(per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - per_mass_str3) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Stream 1 is built entirely from module fields, per_mass_str1 and t_mass_str1, so
    ''' _stream_info_0 and _stream_info_1 are not read. Streams 2 and 3 still use text boxes.
    ''' </summary>
    Public Sub case_6()
        On Error GoTo err_
        With MainForm.DefInstance
            ' Example: t_mass_str1 = 300 at per_mass_str1 = 20 gives 60 and 240.
            .DataGridView2.Item(1, 2).Value = CStr(per_mass_str1 * t_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(t_mass_str1 * ((100 - per_mass_str1) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))


            ' These fractions match the masses above because both come from per_mass_str1.
            .DataGridView2.Item(2, 2).Value = CStr(per_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - per_mass_str1) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With

' The final error_pro(99) call is reached after both normal completion and a trapped conversion
' error.
err_:
        Call error_pro(99)

    End Sub
    ''' <summary>
    ''' Stream 2 is built entirely from module fields, t_mass_str2 and per_mass_str2. Streams 1 and
    ''' 3 come from text boxes.
    ''' </summary>
    Public Sub case_02()

        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_0.Text) * CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: t_mass_str2 = 90 at per_mass_str2 = 50 gives 45 and 45.
            .DataGridView2.Item(1, 7).Value = CStr(t_mass_str2 * per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((t_mass_str2) * ((100 - per_mass_str2) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' The stream 2 fractions come from per_mass_str2, matching the masses above.
            .DataGridView2.Item(2, 7).Value = CStr(per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - per_mass_str2) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)

    End Sub
    ''' <summary>
    ''' Stream 3 is built entirely from module fields, t_mass_str3 and per_mass_str3. Streams 1 and
    ''' 2 come from text boxes.
    ''' </summary>
    Public Sub case_03()

        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_0.Text) * CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            ' The grouping differs from the other routines, multiplying before dividing by 100,
            ' but the value is the same apart from possible last-digit rounding. For example, 50 ×
            ' 60 / 100 = 30.
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * (100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: t_mass_str3 = 10 at per_mass_str3 = 35 gives 3.5 and 6.5.
            .DataGridView2.Item(1, 12).Value = CStr(t_mass_str3 * per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr((t_mass_str3) * ((100 - per_mass_str3) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))


            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' The stream 3 fractions follow per_mass_str3, so they agree with the masses above.
            .DataGridView2.Item(2, 12).Value = CStr(per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - per_mass_str3) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)

    End Sub
    ''' <summary>
    ''' t_mass_str1 and t_mass_str2 supply the total masses of stream 1 and stream 2 here, split by
    ''' _stream_info_1 and _stream_info_3 respectively.
    ''' </summary>
    Public Sub case_04()
        ' Stream 3 is still read wholly from text boxes here. A non-numeric _stream_info_1 stops
        ' the routine at its first cell, before anything is written.
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(t_mass_str1 * CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(t_mass_str1 * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 2's masses are split from t_mass_str2.
            .DataGridView2.Item(1, 7).Value = CStr(t_mass_str2 * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((t_mass_str2) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 3 uses _stream_info_4 as its total and _stream_info_5 as its percentage.
            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
' error_pro(99) runs at the end of every case_04 call, through normal fall-through or a trapped
' error.
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Stream 1's total comes from t_mass_str1 and stream 2's percentage from per_mass_str2. The
    ''' remaining values come from text boxes.
    ''' </summary>
    Public Sub case_12()
        On Error GoTo err_
        With MainForm.DefInstance
            ' The operands are swapped relative to other routines, but the product is the same.
            ' Example: 40 × 200 / 100 = 80.
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_1.Text) * t_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(t_mass_str1 * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - per_mass_str2) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' The stream 2 fractions follow per_mass_str2, while streams 1 and 3 keep their
            ' text-box percentages.
            .DataGridView2.Item(2, 7).Value = CStr(per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - per_mass_str2) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Stream 1's total comes from t_mass_str1 and stream 3's total from t_mass_str3. All
    ''' percentages and stream 2's total are read from text boxes.
    ''' </summary>
    Public Sub case_13()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_1.Text) * t_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(t_mass_str1 * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: t_mass_str3 = 80 with _stream_info_5 = 25 gives 20 and 60.
            .DataGridView2.Item(1, 12).Value = CStr(t_mass_str3 * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr((t_mass_str3) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Stream 1's total comes from t_mass_str1 and stream 3's percentage from per_mass_str3.
    ''' Everything else comes from text boxes.
    ''' </summary>
    Public Sub case_14()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_1.Text) * t_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(t_mass_str1 * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: _stream_info_4 = 60 at per_mass_str3 = 50 gives 30 and 30.
            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - per_mass_str3) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' The stream 3 fractions follow per_mass_str3 so they match the masses written above.
            .DataGridView2.Item(2, 12).Value = CStr(per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - per_mass_str3) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' t_mass_str2 and t_mass_str3 supply the total masses of stream 2 and stream 3, split by
    ''' _stream_info_3 and _stream_info_5.
    ''' </summary>
    Public Sub case_15()
        ' Stream 1 here still uses _stream_info_0 for its total and _stream_info_1 for its
        ' percentage.
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_1.Text) * CDbl(._stream_info_0.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 2's masses are split from t_mass_str2.
            .DataGridView2.Item(1, 7).Value = CStr(t_mass_str2 * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((t_mass_str2) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 3 is split from t_mass_str3 in the same way stream 2 is split from
            ' t_mass_str2.
            .DataGridView2.Item(1, 12).Value = CStr(t_mass_str3 * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr((t_mass_str3) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)

    End Sub

    ''' <summary>
    ''' Stream 2's total comes from t_mass_str2 and stream 3's percentage from per_mass_str3. Stream
    ''' 1 comes from text boxes.
    ''' </summary>
    Public Sub case_23()

        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_1.Text) * CDbl(._stream_info_0.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(t_mass_str2 * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((t_mass_str2) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 3 keeps its _stream_info_4 total but splits it by per_mass_str3.
            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - per_mass_str3) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' The stream 3 fractions follow per_mass_str3, the only fraction block not read from a
            ' text box here.
            .DataGridView2.Item(2, 12).Value = CStr(per_mass_str3 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - per_mass_str3) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub


    ''' <summary>
    ''' Stream 1's percentage comes from per_mass_str1 and stream 2's total from t_mass_str2. Stream
    ''' 3 is entirely from text boxes.
    ''' </summary>
    Public Sub case_24()

        On Error GoTo err_
        With MainForm.DefInstance
            ' Stream 1 keeps its _stream_info_0 total but splits it by per_mass_str1. Example: 100
            ' at 45 gives 45 and 55.
            .DataGridView2.Item(1, 2).Value = CStr(per_mass_str1 * CDbl(._stream_info_0.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - per_mass_str1) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(t_mass_str2 * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((t_mass_str2) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(CDbl(._stream_info_4.Text) * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr(CDbl(._stream_info_4.Text) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            ' The stream 1 fractions come from per_mass_str1, matching the masses above.
            .DataGridView2.Item(2, 2).Value = CStr(per_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - per_mass_str1) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))
        End With
err_:
        Call error_pro(99)
    End Sub
    ''' <summary>
    ''' Stream 1's percentage comes from per_mass_str1 and stream 3's total from t_mass_str3. Stream
    ''' 2 comes from text boxes.
    ''' </summary>
    Public Sub case_25()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(per_mass_str1 * CDbl(._stream_info_0.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - per_mass_str1) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - CDbl(._stream_info_3.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            ' Example: t_mass_str3 = 200 with _stream_info_5 = 10 gives 20 and 180.
            .DataGridView2.Item(1, 12).Value = CStr(t_mass_str3 * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr((t_mass_str3) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(per_mass_str1 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - per_mass_str1) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 7).Value = CStr(CDbl(._stream_info_3.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - CDbl(._stream_info_3.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
err_:
        Call error_pro(99)
    End Sub


    ''' <summary>
    ''' Stream 2's percentage comes from per_mass_str2 and stream 3's total from t_mass_str3. Stream
    ''' 1 is read wholly from text boxes.
    ''' </summary>
    Public Sub case_34()
        On Error GoTo err_
        With MainForm.DefInstance
            .DataGridView2.Item(1, 2).Value = CStr(CDbl(._stream_info_1.Text) * CDbl(._stream_info_0.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 2).Value)
            .DataGridView2.Item(1, 3).Value = CStr(CDbl(._stream_info_0.Text) * ((100 - CDbl(._stream_info_1.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 3).Value)
            .DataGridView2.Item(1, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' Stream 2 keeps its _stream_info_2 total but splits it by per_mass_str2.
            .DataGridView2.Item(1, 7).Value = CStr(CDbl(._stream_info_2.Text) * per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 7).Value)
            .DataGridView2.Item(1, 8).Value = CStr((CDbl(._stream_info_2.Text)) * ((100 - per_mass_str2) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 8).Value)
            .DataGridView2.Item(1, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(1, 12).Value = CStr(t_mass_str3 * CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(1, 12).Value)
            .DataGridView2.Item(1, 13).Value = CStr((t_mass_str3) * ((100 - CDbl(._stream_info_5.Text)) / 100))
            sub_2_total = CDbl(.DataGridView2.Item(1, 13).Value)
            .DataGridView2.Item(1, 14).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 2).Value = CStr(CDbl(._stream_info_1.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 2).Value)
            .DataGridView2.Item(2, 3).Value = CStr((100 - CDbl(._stream_info_1.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 3).Value)
            .DataGridView2.Item(2, 4).Value = CStr(sub_1_total - (-sub_2_total))

            ' The stream 2 fractions follow per_mass_str2, consistent with the masses written
            ' above.
            .DataGridView2.Item(2, 7).Value = CStr(per_mass_str2 / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 7).Value)
            .DataGridView2.Item(2, 8).Value = CStr((100 - per_mass_str2) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 8).Value)
            .DataGridView2.Item(2, 9).Value = CStr(sub_1_total - (-sub_2_total))

            .DataGridView2.Item(2, 12).Value = CStr(CDbl(._stream_info_5.Text) / 100)
            sub_1_total = CDbl(.DataGridView2.Item(2, 12).Value)
            .DataGridView2.Item(2, 13).Value = CStr((100 - CDbl(._stream_info_5.Text)) / 100)
            sub_2_total = CDbl(.DataGridView2.Item(2, 13).Value)
            .DataGridView2.Item(2, 14).Value = CStr(sub_1_total - (-sub_2_total))

        End With
' As in every case_ routine, the label is reached by fall-through, so error_pro(99) runs on each
' call.
err_:
        Call error_pro(99)
    End Sub

End Module
