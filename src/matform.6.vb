' Solves a square linear system of size 2 to 10 that is typed into the form. Two unknowns use
' Cramer's rule; larger systems use a fixed number of Jacobi passes, and size three can also use
' Gauss-Seidel. Coefficients come from the m1 text-box array, right-hand sides from x11, starting
' guesses from xt1 to xt10, and the size and pass count from matsq and niter. Each unknown has its
' own label array for results (La4 to La9, then Lal5 to Lal8), and the iterative cases use the
' shared counter j to fill rows 0 to 2 with the last three iterates. A zero determinant is
' reported through errordisplay, and runtime errors are routed to error_pro.
Partial Friend Class matform
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' All arithmetic here is late-bound on text-box strings, so each Text is converted to a number
    ''' where it is used. m1 is stored column by column with a stride of ten: m1(10*c + r) is the
    ''' coefficient of unknown c+1 in equation r+1, both zero-based. The diagonal is therefore at 0,
    ''' 11, 22, ... 99, and x11(r) is the right-hand side of equation r+1.
    ''' </summary>
    Private Sub cm1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cm1.Click

        ' Any runtime error, such as a blank or non-numeric cell that fails conversion, jumps to
        ' L0 instead of propagating to the caller.
        On Error GoTo L0
        ' j is the row written in every result label array, so it must start at zero on each click
        ' for the recorded iterates to land in rows 0, 1 and 2.
        j = 0

        ' Every name on this line and the next is Object, so the guesses start as strings and
        ' become Doubles once the first pass copies y values into them.
        Dim x1, x2, x3, x4, x5, x6, x7, x8, x9, x10 As Object
        Dim y1, y2, y3, y4, y5, y6, y7, y8, y9, y10 As Object
        ' Guesses are read for all ten unknowns whatever the size, but a size-n system reads only
        ' x1 to xn.
        x1 = Me.xt1.Text
        x2 = Me.xt2.Text
        x3 = Me.xt3.Text
        x4 = Me.xt4.Text
        x5 = Me.xt5.Text
        x6 = Me.xt6.Text
        x7 = Me.xt7.Text
        x8 = Me.xt8.Text
        x9 = Me.xt9.Text
        x10 = Me.xt10.Text
        ' matsq.Text is compared with integers by conversion, and a size outside 2 to 10 matches
        ' no case and computes nothing.
        Select Case matsq.Text
            Case Is = 2
                ' This is the 2x2 determinant a11*a22 - a12*a21, with a12 held in m1(10) and a21
                ' in m1(1) because of the column-major layout.
                det = m1(0).Text * m1(11).Text - m1(10).Text * m1(1).Text
                ' The zero check must come before the divisions below, and Exit Sub returns
                ' without reaching L0.
                If det = 0 Then
                    errordisplay("Determinent = 0!") : Exit Sub
                End If
                ' These are the Cramer numerators: det1 replaces the first column with the
                ' right-hand side and det2 replaces the second. Example: m1(0)=2, m1(10)=1,
                ' m1(1)=1, m1(11)=3 with x11 values 3 and 5 give det=5, det1=9-5=4 and
                ' det2=10-3=7.
                det1 = x11(0).Text * m1(11).Text - x11(1).Text * m1(10).Text
                det2 = x11(1).Text * m1(0).Text - x11(0).Text * m1(1).Text

                ' In the example, 4/5 and 7/5 are shown as ".8000" and "1.4000" because the #
                ' placeholders print no leading zero. This case writes only row 0 and ignores the
                ' guesses and the method choice.
                La4(0).Text = Format(det1 / det, "#####.0000")
                La5(0).Text = Format(det2 / det, "#####.0000")
            Case Is = 3
                ' Jacobi: every new value in a pass is built only from the previous pass's x
                ' values.
                If jinter.Checked = True Then
                    ' The loop runs niter+1 passes, with k going from 0 to niter inclusive.
                    For k = 0 To niter.Text
                        ' Each equation is solved for its own diagonal unknown: y = (b - sum of
                        ' the off-diagonal coefficient times the old value) / diagonal. Row 1
                        ' reads its off-diagonal coefficients from m1(10) and m1(20), the first
                        ' entries of columns two and three.
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2)
                        ' Only the last three passes are recorded. With niter=10, passes k = 8, 9
                        ' and 10 write rows 0, 1 and 2. With niter below 2 fewer rows are written;
                        ' for example, niter=1 writes rows 0 and 1. These values are shown
                        ' unformatted.
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            j = j + 1
                        End If
                        ' The copy happens only after all y values exist, so every update in a
                        ' Jacobi pass uses the same old vector.
                        x1 = y1 : x2 = y2 : x3 = y3
                    Next k
                ElseIf ginter.Checked = True Then
                    For k = 0 To niter.Text
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3)
                        ' The fresh y1 from this pass takes the place of x1.
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * y1 - m1(21).Text * x3)
                        ' y3 uses both of this pass's new values, y1 and y2.
                        y3 = (1 / m1(22).Text) * (x11(2).Text - m1(2).Text * y1 - m1(12).Text * y2)
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            j = j + 1
                        End If
                        ' In this branch only x2 and x3 feed the next pass's y1; x1 is overwritten
                        ' but never read.
                        x1 = y1 : x2 = y2 : x3 = y3
                    Next k
                End If

            ' From size 4 on, only the Jacobi branch exists, so when jinter is unchecked these
            ' sizes leave the labels unchanged. Each larger size adds a term m1(10*(n-1)+r)*xn to
            ' every row and a new row whose diagonal is m1(11*(n-1)).
            Case Is = 4
                If jinter.Checked = True Then
                    For k = 0 To niter.Text
                        ' For size 4 the new column is m1(30) to m1(32) in the first three rows,
                        ' and the new fourth row uses diagonal m1(33) and right-hand side x11(3).
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3 - m1(30).Text * x4)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3 - m1(31).Text * x4)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2 - m1(32).Text * x4)
                        y4 = 1 / m1(33).Text * (x11(3).Text - m1(3).Text * x1 - m1(13).Text * x2 - m1(23).Text * x3)
                        ' Same recording rule: the last three of the niter+1 passes go to rows 0
                        ' to 2, one label array per unknown.
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            La7(j).Text = y4
                            j = j + 1
                        End If
                        x1 = y1 : x2 = y2 : x3 = y3 : x4 = y4
                    Next k
                End If
            ' Size 5 adds column m1(40) to m1(43) and a fifth row with diagonal m1(44).
            Case Is = 5
                If jinter.Checked = True Then
                    For k = 0 To niter.Text
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3 - m1(30).Text * x4 - m1(40).Text * x5)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3 - m1(31).Text * x4 - m1(41).Text * x5)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2 - m1(32).Text * x4 - m1(42).Text * x5)
                        y4 = 1 / m1(33).Text * (x11(3).Text - m1(3).Text * x1 - m1(13).Text * x2 - m1(23).Text * x3 - m1(43).Text * x5)
                        y5 = 1 / m1(44).Text * (x11(4).Text - m1(4).Text * x1 - m1(14).Text * x2 - m1(24).Text * x3 - m1(34).Text * x4)
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            La7(j).Text = y4
                            La8(j).Text = y5
                            j = j + 1
                        End If
                        x1 = y1 : x2 = y2 : x3 = y3 : x4 = y4 : x5 = y5
                    Next k
                End If
            ' Size 6 adds column m1(50) to m1(54) and a sixth row with diagonal m1(55).
            Case Is = 6
                If jinter.Checked = True Then
                    For k = 0 To niter.Text
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3 - m1(30).Text * x4 - m1(40).Text * x5 - m1(50).Text * x6)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3 - m1(31).Text * x4 - m1(41).Text * x5 - m1(51).Text * x6)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2 - m1(32).Text * x4 - m1(42).Text * x5 - m1(52).Text * x6)
                        y4 = 1 / m1(33).Text * (x11(3).Text - m1(3).Text * x1 - m1(13).Text * x2 - m1(23).Text * x3 - m1(43).Text * x5 - m1(53).Text * x6)
                        y5 = 1 / m1(44).Text * (x11(4).Text - m1(4).Text * x1 - m1(14).Text * x2 - m1(24).Text * x3 - m1(34).Text * x4 - m1(54).Text * x6)
                        y6 = 1 / m1(55).Text * (x11(5).Text - m1(5).Text * x1 - m1(15).Text * x2 - m1(25).Text * x3 - m1(35).Text * x4 - m1(45).Text * x5)
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            La7(j).Text = y4
                            La8(j).Text = y5
                            La9(j).Text = y6
                            j = j + 1
                        End If
                        x1 = y1 : x2 = y2 : x3 = y3 : x4 = y4 : x5 = y5 : x6 = y6
                    Next k
                End If
            ' Size 7 adds column m1(60) to m1(65) and a seventh row with diagonal m1(66).
            Case Is = 7
                If jinter.Checked = True Then
                    For k = 0 To niter.Text
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3 - m1(30).Text * x4 - m1(40).Text * x5 - m1(50).Text * x6 - m1(60).Text * x7)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3 - m1(31).Text * x4 - m1(41).Text * x5 - m1(51).Text * x6 - m1(61).Text * x7)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2 - m1(32).Text * x4 - m1(42).Text * x5 - m1(52).Text * x6 - m1(62).Text * x7)
                        y4 = 1 / m1(33).Text * (x11(3).Text - m1(3).Text * x1 - m1(13).Text * x2 - m1(23).Text * x3 - m1(43).Text * x5 - m1(53).Text * x6 - m1(63).Text * x7)
                        y5 = 1 / m1(44).Text * (x11(4).Text - m1(4).Text * x1 - m1(14).Text * x2 - m1(24).Text * x3 - m1(34).Text * x4 - m1(54).Text * x6 - m1(64).Text * x7)
                        y6 = 1 / m1(55).Text * (x11(5).Text - m1(5).Text * x1 - m1(15).Text * x2 - m1(25).Text * x3 - m1(35).Text * x4 - m1(45).Text * x5 - m1(65).Text * x7)
                        y7 = 1 / m1(66).Text * (x11(6).Text - m1(6).Text * x1 - m1(16).Text * x2 - m1(26).Text * x3 - m1(36).Text * x4 - m1(46).Text * x5 - m1(56).Text * x6)
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            La7(j).Text = y4
                            La8(j).Text = y5
                            La9(j).Text = y6
                            ' From the seventh unknown on, results go to the Lal arrays: Lal5
                            ' holds y7, and Lal6, Lal7 and Lal8 hold y8 to y10 in the larger
                            ' sizes.
                            Lal5(j).Text = y7
                            j = j + 1
                        End If

                        x1 = y1 : x2 = y2 : x3 = y3 : x4 = y4 : x5 = y5 : x6 = y6 : x7 = y7
                    Next k
                End If
            ' Size 8 adds column m1(70) to m1(76) and an eighth row with diagonal m1(77).
            Case Is = 8
                If jinter.Checked = True Then
                    For k = 0 To niter.Text
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3 - m1(30).Text * x4 - m1(40).Text * x5 - m1(50).Text * x6 - m1(60).Text * x7 - m1(70).Text * x8)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3 - m1(31).Text * x4 - m1(41).Text * x5 - m1(51).Text * x6 - m1(61).Text * x7 - m1(71).Text * x8)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2 - m1(32).Text * x4 - m1(42).Text * x5 - m1(52).Text * x6 - m1(62).Text * x7 - m1(72).Text * x8)
                        y4 = 1 / m1(33).Text * (x11(3).Text - m1(3).Text * x1 - m1(13).Text * x2 - m1(23).Text * x3 - m1(43).Text * x5 - m1(53).Text * x6 - m1(63).Text * x7 - m1(73).Text * x8)
                        y5 = 1 / m1(44).Text * (x11(4).Text - m1(4).Text * x1 - m1(14).Text * x2 - m1(24).Text * x3 - m1(34).Text * x4 - m1(54).Text * x6 - m1(64).Text * x7 - m1(74).Text * x8)
                        y6 = 1 / m1(55).Text * (x11(5).Text - m1(5).Text * x1 - m1(15).Text * x2 - m1(25).Text * x3 - m1(35).Text * x4 - m1(45).Text * x5 - m1(65).Text * x7 - m1(75).Text * x8)
                        y7 = 1 / m1(66).Text * (x11(6).Text - m1(6).Text * x1 - m1(16).Text * x2 - m1(26).Text * x3 - m1(36).Text * x4 - m1(46).Text * x5 - m1(56).Text * x6 - m1(76).Text * x8)
                        y8 = 1 / m1(77).Text * (x11(7).Text - m1(7).Text * x1 - m1(17).Text * x2 - m1(27).Text * x3 - m1(37).Text * x4 - m1(47).Text * x5 - m1(57).Text * x6 - m1(67).Text * x7)
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            La7(j).Text = y4
                            La8(j).Text = y5
                            La9(j).Text = y6
                            Lal5(j).Text = y7
                            Lal6(j).Text = y8

                            j = j + 1
                        End If
                        x1 = y1 : x2 = y2 : x3 = y3 : x4 = y4 : x5 = y5 : x6 = y6 : x7 = y7 : x8 = y8
                    Next k
                End If
            ' Size 9 adds column m1(80) to m1(87) and a ninth row with diagonal m1(88).
            Case Is = 9
                If jinter.Checked = True Then
                    For k = 0 To niter.Text
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3 - m1(30).Text * x4 - m1(40).Text * x5 - m1(50).Text * x6 - m1(60).Text * x7 - m1(70).Text * x8 - m1(80).Text * x9)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3 - m1(31).Text * x4 - m1(41).Text * x5 - m1(51).Text * x6 - m1(61).Text * x7 - m1(71).Text * x8 - m1(81).Text * x9)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2 - m1(32).Text * x4 - m1(42).Text * x5 - m1(52).Text * x6 - m1(62).Text * x7 - m1(72).Text * x8 - m1(82).Text * x9)
                        y4 = 1 / m1(33).Text * (x11(3).Text - m1(3).Text * x1 - m1(13).Text * x2 - m1(23).Text * x3 - m1(43).Text * x5 - m1(53).Text * x6 - m1(63).Text * x7 - m1(73).Text * x8 - m1(83).Text * x9)
                        y5 = 1 / m1(44).Text * (x11(4).Text - m1(4).Text * x1 - m1(14).Text * x2 - m1(24).Text * x3 - m1(34).Text * x4 - m1(54).Text * x6 - m1(64).Text * x7 - m1(74).Text * x8 - m1(84).Text * x9)
                        y6 = 1 / m1(55).Text * (x11(5).Text - m1(5).Text * x1 - m1(15).Text * x2 - m1(25).Text * x3 - m1(35).Text * x4 - m1(45).Text * x5 - m1(65).Text * x7 - m1(75).Text * x8 - m1(85).Text * x9)
                        y7 = 1 / m1(66).Text * (x11(6).Text - m1(6).Text * x1 - m1(16).Text * x2 - m1(26).Text * x3 - m1(36).Text * x4 - m1(46).Text * x5 - m1(56).Text * x6 - m1(76).Text * x8 - m1(86).Text * x9)
                        y8 = 1 / m1(77).Text * (x11(7).Text - m1(7).Text * x1 - m1(17).Text * x2 - m1(27).Text * x3 - m1(37).Text * x4 - m1(47).Text * x5 - m1(57).Text * x6 - m1(67).Text * x7 - m1(87).Text * x9)
                        y9 = 1 / m1(88).Text * (x11(8).Text - m1(8).Text * x1 - m1(18).Text * x2 - m1(28).Text * x3 - m1(38).Text * x4 - m1(48).Text * x5 - m1(58).Text * x6 - m1(68).Text * x7 - m1(78).Text * x8)
                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            La7(j).Text = y4
                            La8(j).Text = y5
                            La9(j).Text = y6
                            Lal5(j).Text = y7
                            Lal6(j).Text = y8
                            Lal7(j).Text = y9

                            j = j + 1
                        End If
                        x1 = y1 : x2 = y2 : x3 = y3 : x4 = y4 : x5 = y5 : x6 = y6 : x7 = y7 : x8 = y8 : x9 = y9
                    Next k
                End If
            ' Ten is the largest size, because the stride of ten in m1 makes index 99 the last
            ' diagonal that fits.
            Case Is = 10
                If jinter.Checked = True Then

                    For k = 0 To niter.Text
                        y1 = 1 / m1(0).Text * (x11(0).Text - m1(10).Text * x2 - m1(20).Text * x3 - m1(30).Text * x4 - m1(40).Text * x5 - m1(50).Text * x6 - m1(60).Text * x7 - m1(70).Text * x8 - m1(80).Text * x9 - m1(90).Text * x10)
                        y2 = 1 / m1(11).Text * (x11(1).Text - m1(1).Text * x1 - m1(21).Text * x3 - m1(31).Text * x4 - m1(41).Text * x5 - m1(51).Text * x6 - m1(61).Text * x7 - m1(71).Text * x8 - m1(81).Text * x9 - m1(91).Text * x10)
                        y3 = 1 / m1(22).Text * (x11(2).Text - m1(2).Text * x1 - m1(12).Text * x2 - m1(32).Text * x4 - m1(42).Text * x5 - m1(52).Text * x6 - m1(62).Text * x7 - m1(72).Text * x8 - m1(82).Text * x9 - m1(92).Text * x10)
                        y4 = 1 / m1(33).Text * (x11(3).Text - m1(3).Text * x1 - m1(13).Text * x2 - m1(23).Text * x3 - m1(43).Text * x5 - m1(53).Text * x6 - m1(63).Text * x7 - m1(73).Text * x8 - m1(83).Text * x9 - m1(93).Text * x10)
                        y5 = 1 / m1(44).Text * (x11(4).Text - m1(4).Text * x1 - m1(14).Text * x2 - m1(24).Text * x3 - m1(34).Text * x4 - m1(54).Text * x6 - m1(64).Text * x7 - m1(74).Text * x8 - m1(84).Text * x9 - m1(94).Text * x10)
                        y6 = 1 / m1(55).Text * (x11(5).Text - m1(5).Text * x1 - m1(15).Text * x2 - m1(25).Text * x3 - m1(35).Text * x4 - m1(45).Text * x5 - m1(65).Text * x7 - m1(75).Text * x8 - m1(85).Text * x9 - m1(95).Text * x10)
                        y7 = 1 / m1(66).Text * (x11(6).Text - m1(6).Text * x1 - m1(16).Text * x2 - m1(26).Text * x3 - m1(36).Text * x4 - m1(46).Text * x5 - m1(56).Text * x6 - m1(76).Text * x8 - m1(86).Text * x9 - m1(96).Text * x10)
                        y8 = 1 / m1(77).Text * (x11(7).Text - m1(7).Text * x1 - m1(17).Text * x2 - m1(27).Text * x3 - m1(37).Text * x4 - m1(47).Text * x5 - m1(57).Text * x6 - m1(67).Text * x7 - m1(87).Text * x9 - m1(97).Text * x10)
                        y9 = 1 / m1(88).Text * (x11(8).Text - m1(8).Text * x1 - m1(18).Text * x2 - m1(28).Text * x3 - m1(38).Text * x4 - m1(48).Text * x5 - m1(58).Text * x6 - m1(68).Text * x7 - m1(78).Text * x8 - m1(98).Text * x10)
                        ' The tenth row reads the last entry of each column (m1(9), m1(19), ...
                        ' m1(89)) and the right-hand side x11(9).
                        y10 = 1 / m1(99).Text * (x11(9).Text - m1(9).Text * x1 - m1(19).Text * x2 - m1(29).Text * x3 - m1(39).Text * x4 - m1(49).Text * x5 - m1(59).Text * x6 - m1(69).Text * x7 - m1(79).Text * x8 - m1(89).Text * x9)

                        If Val(niter.Text) - k <= 2 Then
                            La4(j).Text = y1
                            La5(j).Text = y2
                            La6(j).Text = y3
                            La7(j).Text = y4
                            La8(j).Text = y5
                            La9(j).Text = y6
                            Lal5(j).Text = y7
                            Lal6(j).Text = y8
                            Lal7(j).Text = y9
                            Lal8(j).Text = y10
                            j = j + 1
                        End If
                        ' As in every Jacobi case, all ten values are copied together only after
                        ' the whole pass is computed.
                        x1 = y1 : x2 = y2 : x3 = y3 : x4 = y4 : x5 = y5 : x6 = y6 : x7 = y7 : x8 = y8 : x9 = y9 : x10 = y10
                    Next k
                End If
        End Select
' An error that jumps here is passed to error_pro with code 99.
L0:     error_pro(99)
    End Sub
End Class
