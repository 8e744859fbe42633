Option Strict Off
Option Explicit On
Imports System.Math
Partial Module mod_common

    ' Engines of the Dimensionless Number, Manufacturing and Hydrostatics equations, in the form of
    ' phy_eqs/phyans: a setup half that labels the boxes (box 1 is the left side of the equation,
    ' then its terms in the order the leaf's text names them) and a solve half that works sum1 out
    ' for the box whose b_ans flag is set from q0 (box 1) on. Codes are the leaf's position + 1.

    ''' <summary>
    ''' Shows as many boxes as labels are given and writes the labels, as equations_text_true and
    ''' the .Lab_equsk.Text lines of the other setup halves do.
    ''' </summary>
    Private Sub equations_labels(ByVal ParamArray labs() As String)
        ' The count goes to equations_text_true before any text is written, so the boxes are set
        ' up first. The order of the labels passed here fixes which q value each box feeds in the
        ' matching solve half.
        equations_text_true(labs.Length)
        With MainForm.DefInstance
            ' The array holds seven labels, so at most seven boxes can be labelled. A call passing
            ' more would index past its end; the longest call in this module passes six.
            Dim l() As Label = {.Lab_equs1, .Lab_equs2, .Lab_equs3, .Lab_equs4, .Lab_equs5, .Lab_equs6, .Lab_equs7}
            ' labs(0) lands on the first label, which is the left side of the equation. A call
            ' with no labels makes the loop run zero times.
            For i As Integer = 0 To labs.Length - 1
                l(i).Text = labs(i)
            Next
        End With
    End Sub

    ''' <summary>
    ''' The Const strings give one wording for terms that recur across equations, so editing one
    ''' changes every box that uses it. The argument order of each Case must match the q numbering
    ''' used by the same Case of dimless_ans.
    ''' </summary>
    Public Sub dimless_eqs(ByVal deq As Integer)
        Const d As String = "d (density of the fluid, kg/m^3) ="
        Const u As String = "u (dynamic viscosity, Pa.s) ="
        Const V As String = "V (velocity, m/s) ="
        Const L As String = "L (characteristic length, m) ="
        Const g As String = "g (gravitational acceleration, m/s^2) ="
        ' "@" means surface tension in these labels, while Case 8 also uses "@" as the symbol of
        ' the cavitation number on its left side.
        Const st As String = "@ (surface tension, N/m) ="
        ' A deq outside 1 to 26 matches no Case, so no labels are written.
        Select Case deq
            Case 1
                ' Boxes map as q0 = Ar, q1 = g, q2 = L, q3 = dp, q4 = d, q5 = u, which is the
                ' order dimless_ans Case 1 relies on.
                equations_labels("Ar (Archimedes number) =", g, L, "dp (density of the particle, kg/m^3) =", d, u)
            Case 2
                equations_labels("Bm (Bingham number) =", "Ty (yield stress, Pa) =", L, "ui (plastic viscosity, Pa.s) =", V)
            Case 3
                equations_labels("Reb (Bingham Reynolds number) =", L, V, d, "ui (plastic viscosity, Pa.s) =")
            Case 4
                equations_labels("B (Blake number) =", V, d, u, "e (voidage of the bed) =", "s (specific surface of the particles, 1/m) =")
            Case 5
                equations_labels("Bo (Bond number) =", "dl (density of the liquid, kg/m^3) =", "dg (density of the gas, kg/m^3) =", L, g, st)
            Case 6
                ' Ca, Pe and St each get three terms in the same layout, so one
                ' product-over-quotient block in dimless_ans serves all three. For St the velocity
                ' is the last box, the divisor.
                equations_labels("Ca (Capillary number) =", u, V, st)
            Case 7
                equations_labels("C (Cauchy number) =", d, V, "b (bulk modulus, Pa) =")
            Case 8
                equations_labels("@ (Cavitation number) =", "p (local pressure, Pa) =", "pv (vapour pressure, Pa) =", d, V)
            Case 9
                ' Case 9 and Case 24 share one solve block. This works because both put the
                ' numerator term in box 2 and the two ratio terms in boxes 3 and 4 in the same
                ' order.
                equations_labels("De (Dean number) =", "Re (Reynolds number) =", "Dc (diameter of the coil, m) =", "D (diameter of the pipe, m) =")
            Case 10
                equations_labels("DE (Deborah number) =", "Y (relaxation time, s) =", "W (frequency of the deformation, 1/s) =")
            Case 11
                equations_labels("Cd (drag coefficient) =", "Fd (drag force, N) =", "A (projected area, m^2) =", d, V)
            Case 12
                equations_labels("EI (Elasticity number) =", "Y (relaxation time, s) =", u, d, L)
            Case 13
                equations_labels("Eu (Euler number) =", "pf (frictional pressure loss, Pa) =", d, V)
            Case 14
                equations_labels("f (Fanning friction factor) =", "Tw (shear stress at the wall, Pa) =", d, V)
            Case 15
                equations_labels("Fr (Froude number) =", V, g, L)
            Case 16
                equations_labels("Fr' (densometric Froude number) =", d, V, "dd (density of the denser fluid, kg/m^3) =", g, L)
            Case 17
                equations_labels("He (Hedstrom number) =", L, "Ty (yield stress, Pa) =", d, "ui (plastic viscosity, Pa.s) =")
            Case 18
                equations_labels("H (Hodgson number) =", "V' (volume of the system, m^3) =", "W (frequency of the pulsation, 1/s) =", "dp (pressure drop, Pa) =", "q' (volume flow, m^3/s) =", "p' (mean pressure, Pa) =")
            Case 19
                equations_labels("M (Mach number) =", V, "c (speed of sound, m/s) =")
            Case 20
                equations_labels("Z (Ohnesorge number) =", u, d, L, st)
            Case 21
                equations_labels("Pe (Peclet number) =", L, V, "D (diffusivity, m^2/s) =")
            Case 22
                equations_labels("Pn (pipeline parameter) =", "a (velocity of the pressure wave, m/s) =", "Vo (initial velocity, m/s) =", g, "H (static head, m) =")
            Case 23
                equations_labels("Po (Power number) =", "P (power, W) =", d, "N (rotational speed, 1/s) =", "L (impeller diameter, m) =")
            Case 24
                equations_labels("v+ (Prandtl velocity ratio) =", "v (velocity, m/s) =", "Tw (shear stress at the wall, Pa) =", d)
            Case 25
                equations_labels("St (Strouhal number) =", "f' (frequency of the vortex shedding, 1/s) =", L, V)
            Case 26
                equations_labels("We (Weber number) =", d, V, L, st)
        End Select
    End Sub

    ''' <summary>
    ''' str_msg is ByRef so that a branch which cannot isolate the chosen term can report back
    ''' instead of setting sum1; branches that do solve leave it unchanged. Each If is tested in
    ''' turn, so if several b_ans flags were true, the last matching line's value would stay in
    ''' sum1.
    ''' </summary>
    Public Sub dimless_ans(ByRef str_msg As String, ByVal deq As Integer)
        Select Case deq
            Case 1 'Ar = gL^3(dp - d)d/u^2
                ' q0 is not read here because box 1 is the unknown. Example: g = 9.81, L = 0.001,
                ' dp = 2000, d = 1000, u = 0.001 gives 9.81e-9 × 1000 × 1000 / 1e-6 = 9810.
                If b_ans_1 Then sum1 = q1 * q2 ^ 3 * (q3 - q4) * q4 / q5 ^ 2
                If b_ans_2 Then sum1 = q0 * q5 ^ 2 / (q2 ^ 3 * (q3 - q4) * q4)
                ' The (1 / 3) exponent takes the cube root for L. The ^ operator works on Double,
                ' so a negative bracket (dp below d) yields NaN rather than an error.
                If b_ans_3 Then sum1 = (q0 * q5 ^ 2 / (q1 * (q3 - q4) * q4)) ^ (1 / 3)
                ' dp = d + Ar·u²/(g·L³·d). With the figures above this is 1000 + 0.00981 / 9.81e-6
                ' = 2000.
                If b_ans_4 Then sum1 = q4 + q0 * q5 ^ 2 / (q1 * q2 ^ 3 * q4)
                ' d appears both inside (dp - d) and as a separate factor, so it has no single
                ' rearranged form here. Only the message is set, and sum1 is not assigned.
                If b_ans_5 Then str_msg = "d is not solved for in this equation"
                ' u is the square root of the rearranged product; the example figures give back
                ' 0.001.
                If b_ans_6 Then sum1 = (q1 * q2 ^ 3 * (q3 - q4) * q4 / q0) ^ 0.5
            Case 2 'Bm = TyL/(uiV)
                If b_ans_1 Then sum1 = q1 * q2 / (q3 * q4)
                If b_ans_2 Then sum1 = q0 * q3 * q4 / q2
                If b_ans_3 Then sum1 = q0 * q3 * q4 / q1
                If b_ans_4 Then sum1 = q1 * q2 / (q0 * q4)
                If b_ans_5 Then sum1 = q1 * q2 / (q0 * q3)
            Case 3 'Reb = LVd/ui
                If b_ans_1 Then sum1 = q1 * q2 * q3 / q4
                If b_ans_2 Then sum1 = q0 * q4 / (q2 * q3)
                If b_ans_3 Then sum1 = q0 * q4 / (q1 * q3)
                If b_ans_4 Then sum1 = q0 * q4 / (q1 * q2)
                If b_ans_5 Then sum1 = q1 * q2 * q3 / q0
            Case 4 'B = Vd/(u(1 - e)s)
                If b_ans_1 Then sum1 = q1 * q2 / (q3 * (1 - q4) * q5)
                If b_ans_2 Then sum1 = q0 * q3 * (1 - q4) * q5 / q2
                If b_ans_3 Then sum1 = q0 * q3 * (1 - q4) * q5 / q1
                If b_ans_4 Then sum1 = q1 * q2 / (q0 * (1 - q4) * q5)
                ' e comes from 1 - e = V·d/(B·u·s). Example: V = 0.01, d = 1000, u = 0.001, s =
                ' 1000, B = 20 gives 10/20 = 0.5, so e = 0.5, and the line for B returns 20 again.
                If b_ans_5 Then sum1 = 1 - q1 * q2 / (q0 * q3 * q5)
                If b_ans_6 Then sum1 = q1 * q2 / (q0 * q3 * (1 - q4))
            Case 5 'Bo = (dl - dg)L^2g/@
                If b_ans_1 Then sum1 = (q1 - q2) * q3 ^ 2 * q4 / q5
                ' dl adds dg back onto the rearranged difference, while dg on the next line
                ' subtracts it from dl.
                If b_ans_2 Then sum1 = q2 + q0 * q5 / (q3 ^ 2 * q4)
                If b_ans_3 Then sum1 = q1 - q0 * q5 / (q3 ^ 2 * q4)
                If b_ans_4 Then sum1 = (q0 * q5 / ((q1 - q2) * q4)) ^ 0.5
                If b_ans_5 Then sum1 = q0 * q5 / ((q1 - q2) * q3 ^ 2)
                If b_ans_6 Then sum1 = (q1 - q2) * q3 ^ 2 * q4 / q0
            Case 6, 21, 25 'Ca = uV/@, Pe = LV/D, St = f'L/V
                ' Each of the three equations is box 2 × box 3 / box 4, so the same four lines
                ' solve all of them. Example for Ca: u = 0.001, V = 2, @ = 0.072 gives about
                ' 0.0278.
                If b_ans_1 Then sum1 = q1 * q2 / q3
                If b_ans_2 Then sum1 = q0 * q3 / q2
                If b_ans_3 Then sum1 = q0 * q3 / q1
                If b_ans_4 Then sum1 = q1 * q2 / q0
            Case 7 'C = dV^2/b
                If b_ans_1 Then sum1 = q1 * q2 ^ 2 / q3
                If b_ans_2 Then sum1 = q0 * q3 / q2 ^ 2
                If b_ans_3 Then sum1 = (q0 * q3 / q1) ^ 0.5
                If b_ans_4 Then sum1 = q1 * q2 ^ 2 / q0
            Case 8 '@ = (p - pv)/(dV^2/2)
                ' The 2 comes from the dV^2/2 denominator, moved to the top. Example: p = 101325,
                ' pv = 2339, d = 1000, V = 10 gives 2 × 98986 / 100000 ≈ 1.98.
                If b_ans_1 Then sum1 = 2 * (q1 - q2) / (q3 * q4 ^ 2)
                If b_ans_2 Then sum1 = q2 + q0 * q3 * q4 ^ 2 / 2
                If b_ans_3 Then sum1 = q1 - q0 * q3 * q4 ^ 2 / 2
                If b_ans_4 Then sum1 = 2 * (q1 - q2) / (q0 * q4 ^ 2)
                If b_ans_5 Then sum1 = (2 * (q1 - q2) / (q0 * q3)) ^ 0.5
            Case 9, 24 'De = Re/(Dc/D)^0.5, v+ = v/(Tw/d)^0.5
                If b_ans_1 Then sum1 = q1 / (q2 / q3) ^ 0.5
                If b_ans_2 Then sum1 = q0 * (q2 / q3) ^ 0.5
                ' Squaring undoes the root: Dc = D·(Re/De)². Example: Re = 1000, Dc = 0.4, D = 0.1
                ' gives De = 1000/2 = 500, and back 0.1 × (1000/500)² = 0.4.
                If b_ans_3 Then sum1 = q3 * (q1 / q0) ^ 2
                If b_ans_4 Then sum1 = q2 * (q0 / q1) ^ 2
            Case 10 'DE = YW
                If b_ans_1 Then sum1 = q1 * q2
                ' Each factor is DE divided by the other factor.
                If b_ans_2 Then sum1 = q0 / q2
                If b_ans_3 Then sum1 = q0 / q1
            Case 11 'Cd = Fd/(AdV^2/2)
                If b_ans_1 Then sum1 = 2 * q1 / (q2 * q3 * q4 ^ 2)
                ' Fd = Cd·A·d·V²/2, so the halving sits on the numerator.
                If b_ans_2 Then sum1 = q0 * q2 * q3 * q4 ^ 2 / 2
                If b_ans_3 Then sum1 = 2 * q1 / (q0 * q3 * q4 ^ 2)
                If b_ans_4 Then sum1 = 2 * q1 / (q0 * q2 * q4 ^ 2)
                ' V is the square root of the rest; a negative Cd or Fd makes the bracket
                ' negative, and ^ 0.5 then yields NaN.
                If b_ans_5 Then sum1 = (2 * q1 / (q0 * q2 * q3)) ^ 0.5
            Case 12 'EI = Yu/(dL^2)
                If b_ans_1 Then sum1 = q1 * q2 / (q3 * q4 ^ 2)
                If b_ans_2 Then sum1 = q0 * q3 * q4 ^ 2 / q2
                If b_ans_3 Then sum1 = q0 * q3 * q4 ^ 2 / q1
                If b_ans_4 Then sum1 = q1 * q2 / (q0 * q4 ^ 2)
                If b_ans_5 Then sum1 = (q1 * q2 / (q0 * q3)) ^ 0.5
            Case 13 'Eu = pf/dV^2
                If b_ans_1 Then sum1 = q1 / (q2 * q3 ^ 2)
                If b_ans_2 Then sum1 = q0 * q2 * q3 ^ 2
                If b_ans_3 Then sum1 = q1 / (q0 * q3 ^ 2)
                If b_ans_4 Then sum1 = (q1 / (q0 * q2)) ^ 0.5
            Case 14 'f = 2Tw/(dV^2)
                If b_ans_1 Then sum1 = 2 * q1 / (q2 * q3 ^ 2)
                ' Solving for Tw undoes the factor 2 on it by dividing by 2.
                If b_ans_2 Then sum1 = q0 * q2 * q3 ^ 2 / 2
                If b_ans_3 Then sum1 = 2 * q1 / (q0 * q3 ^ 2)
                If b_ans_4 Then sum1 = (2 * q1 / (q0 * q2)) ^ 0.5
            Case 15 'Fr = V^2/(gL)
                If b_ans_1 Then sum1 = q1 ^ 2 / (q2 * q3)
                ' V enters squared, so it is recovered as a square root. Example: Fr = 1, g =
                ' 9.81, L = 1 gives V ≈ 3.13.
                If b_ans_2 Then sum1 = (q0 * q2 * q3) ^ 0.5
                If b_ans_3 Then sum1 = q1 ^ 2 / (q0 * q3)
                If b_ans_4 Then sum1 = q1 ^ 2 / (q0 * q2)
            Case 16 'Fr' = dV^2/((dd - d)gL)
                ' d (box 2) appears in the numerator and inside (dd - d). Example: d = 1000, V =
                ' 2, dd = 1100, g = 9.81, L = 1 gives 4000/(100 × 9.81) ≈ 4.077.
                If b_ans_1 Then sum1 = q1 * q2 ^ 2 / ((q3 - q1) * q4 * q5)
                ' Both appearances of d are collected: Fr'(dd - d)gL = dV² gives d =
                ' Fr'·dd·g·L/(V² + Fr'·g·L). With the figures above this is 4.077 × 1100 × 9.81 /
                ' (4 + 40.0) ≈ 1000.
                If b_ans_2 Then sum1 = q0 * q3 * q4 * q5 / (q2 ^ 2 + q0 * q4 * q5)
                If b_ans_3 Then sum1 = (q0 * (q3 - q1) * q4 * q5 / q1) ^ 0.5
                ' dd = d + d·V²/(Fr'·g·L), which gives 1000 + 4000/40 = 1100 with the same
                ' figures.
                If b_ans_4 Then sum1 = q1 + q1 * q2 ^ 2 / (q0 * q4 * q5)
                If b_ans_5 Then sum1 = q1 * q2 ^ 2 / (q0 * (q3 - q1) * q5)
                If b_ans_6 Then sum1 = q1 * q2 ^ 2 / (q0 * (q3 - q1) * q4)
            Case 17 'He = L^2Tyd/ui^2
                If b_ans_1 Then sum1 = q1 ^ 2 * q2 * q3 / q4 ^ 2
                ' L enters squared, so its solve takes a square root, as does the solve for ui.
                If b_ans_2 Then sum1 = (q0 * q4 ^ 2 / (q2 * q3)) ^ 0.5
                If b_ans_3 Then sum1 = q0 * q4 ^ 2 / (q1 ^ 2 * q3)
                If b_ans_4 Then sum1 = q0 * q4 ^ 2 / (q1 ^ 2 * q2)
                If b_ans_5 Then sum1 = (q1 ^ 2 * q2 * q3 / q0) ^ 0.5
            Case 18 'H = V'Wdp/(q'p')
                ' For six terms, each numerator term is box 1 times both divisors over the other
                ' two numerator terms. Each divisor is the numerator product over box 1 and the
                ' other divisor.
                If b_ans_1 Then sum1 = q1 * q2 * q3 / (q4 * q5)
                If b_ans_2 Then sum1 = q0 * q4 * q5 / (q2 * q3)
                If b_ans_3 Then sum1 = q0 * q4 * q5 / (q1 * q3)
                If b_ans_4 Then sum1 = q0 * q4 * q5 / (q1 * q2)
                If b_ans_5 Then sum1 = q1 * q2 * q3 / (q0 * q5)
                If b_ans_6 Then sum1 = q1 * q2 * q3 / (q0 * q4)
            Case 19 'M = V/c
                If b_ans_1 Then sum1 = q1 / q2
                If b_ans_2 Then sum1 = q0 * q2
                ' M must be non-zero for c to be found.
                If b_ans_3 Then sum1 = q1 / q0
            Case 20 'Z = u/(dL@)^1/2
                ' The root covers the whole denominator. Solving for d, L or @ squares both u and
                ' Z, so a negative Z gives the same result as its positive.
                If b_ans_1 Then sum1 = q1 / (q2 * q3 * q4) ^ 0.5
                If b_ans_2 Then sum1 = q0 * (q2 * q3 * q4) ^ 0.5
                If b_ans_3 Then sum1 = q1 ^ 2 / (q0 ^ 2 * q3 * q4)
                If b_ans_4 Then sum1 = q1 ^ 2 / (q0 ^ 2 * q2 * q4)
                If b_ans_5 Then sum1 = q1 ^ 2 / (q0 ^ 2 * q2 * q3)
            Case 22 'Pn = aVo/(2gH)
                ' The 2 of 2gH stays with g and H, so solving for a or Vo multiplies it back in.
                If b_ans_1 Then sum1 = q1 * q2 / (2 * q3 * q4)
                If b_ans_2 Then sum1 = 2 * q0 * q3 * q4 / q2
                If b_ans_3 Then sum1 = 2 * q0 * q3 * q4 / q1
                If b_ans_4 Then sum1 = q1 * q2 / (2 * q0 * q4)
                If b_ans_5 Then sum1 = q1 * q2 / (2 * q0 * q3)
            Case 23 'Po = P/(dN^3L^5)
                ' Example: P = 100, d = 1000, N = 2, L = 0.1 gives 100/(1000 × 8 × 1e-5) = 1250.
                If b_ans_1 Then sum1 = q1 / (q2 * q3 ^ 3 * q4 ^ 5)
                If b_ans_2 Then sum1 = q0 * q2 * q3 ^ 3 * q4 ^ 5
                If b_ans_3 Then sum1 = q1 / (q0 * q3 ^ 3 * q4 ^ 5)
                ' N and L need cube and fifth roots. With Po = 1250 and the figures above, (100 /
                ' 12.5)^(1/3) = 8^(1/3) = 2.
                If b_ans_4 Then sum1 = (q1 / (q0 * q2 * q4 ^ 5)) ^ (1 / 3)
                If b_ans_5 Then sum1 = (q1 / (q0 * q2 * q3 ^ 3)) ^ (1 / 5)
            Case 26 'We = dV^2L/@
                ' Only V is squared among d, V, L and @, so only its solve takes a root.
                If b_ans_1 Then sum1 = q1 * q2 ^ 2 * q3 / q4
                If b_ans_2 Then sum1 = q0 * q4 / (q2 ^ 2 * q3)
                If b_ans_3 Then sum1 = (q0 * q4 / (q1 * q3)) ^ 0.5
                If b_ans_4 Then sum1 = q0 * q4 / (q1 * q2 ^ 2)
                If b_ans_5 Then sum1 = q1 * q2 ^ 2 * q3 / q0
        End Select
    End Sub

    ''' <summary>
    ''' Each Case only passes labels, in the order manufact_ans reads them. Times are in minutes
    ''' except in Cases 6 and 8, which use hours; Cases 21 to 25 use inches and feet per minute.
    ''' </summary>
    Public Sub manufact_eqs(ByVal meq As Integer)
        Const Nm As String = "Nm (number of machines (operations)) ="
        Const Tp As String = "Tp (production time per unit, min/pc) ="
        ' The rate is a fraction, so 10 % is entered as 0.1, which is what the (1 + i) terms of
        ' manufact_ans Cases 11 to 16 expect.
        Const i As String = "i (interest rate per period, e.g. 0.1) ="
        Const n As String = "n (number of periods) ="
        Const Sw As String = "Sw (number of shifts per week) ="
        Const H As String = "H (hours per shift) ="
        Select Case meq
            Case 1
                equations_labels("MLT (manufacturing lead time, min) =", Nm, "Tsu (setup time, min) =", "To (time per operation, min) =", "Tno (non-operation time, min) =")
            Case 2
                ' Cases 2 and 4 put Tp on the left, so box 1 holds production time per unit.
                equations_labels(Tp, "BT (batch time, min) =", "Q (batch quantity, pc) =")
            Case 3
                equations_labels("Rp (production rate, pc/min) =", Tp)
            Case 4
                equations_labels(Tp, "Tsu (setup time per unit, min) =", "To (time per operation, min) =")
            Case 5
                equations_labels("To (time per operation, min) =", "Tm (machining time, min) =", "Th (handling time, min) =", "Tth (tool handling time, min) =")
            Case 6
                ' Rp is per hour here, matching H hours per shift, so PC comes out per week.
                equations_labels("PC (production capacity, pc/week) =", "W (number of work centres) =", Sw, H, "Rp (production rate, pc/h) =", Nm)
            Case 7
                equations_labels("Av (availability) =", "mtbf (mean time between failures, h) =", "mttr (mean time to repair, h) =")
            Case 8
                equations_labels("Wip (work in progress, pc) =", "PC (production capacity, pc/week) =", "V (utilisation) =", "MLT (manufacturing lead time, h) =", Sw, H)
            Case 9
                equations_labels("N (pay back period, years) =", "IC (initial cost) =", "NACF (net annual cash flow) =")
            Case 10
                equations_labels("Cpc (cost per piece) =", "Cm (cost of material per piece) =", Nm, "Co (cost rate of operation, per min) =", Tp, "Cno (non-operation cost per operation) =")
            Case 11
                equations_labels("SPCAF (single payment compound amount factor) =", i, n)
            Case 12
                equations_labels("SPPWF (single payment present worth factor) =", i, n)
            Case 13
                equations_labels("CRF (capital recovery factor) =", i, n)
            Case 14
                equations_labels("USPWF (uniform series present worth factor) =", i, n)
            Case 15
                equations_labels("SFF (sinking fund factor) =", i, n)
            Case 16
                equations_labels("USCAF (uniform series compound amount factor) =", i, n)
            Case 17
                equations_labels(Tp, "Tc (ideal cycle time, min) =", "F (downtime frequency, per cycle) =", "Td (downtime per occurrence, min) =")
            Case 18
                equations_labels("D (proportion of downtime) =", "F (downtime frequency, per cycle) =", "Td (downtime per occurrence, min) =", Tp)
            Case 19
                equations_labels("Cpc (cost per piece) =", "Cm (cost of material per piece) =", "Cl (cost rate of the line, per min) =", Tp, "Ct (cost of tooling per piece) =")
            Case 20
                ' These labels carry only symbols; manufact_ans Case 20 reads them in this order.
                equations_labels("d =", "n =", "Tc =", "Twc =")
            Case 21
                ' V is in feet per minute and D in inches, which is why manufact_ans Case 21
                ' multiplies by 12.
                equations_labels("S (spindle speed, rev/min) =", "V (cutting speed, ft/min) =", "D (diameter of the work, in) =")
            Case 22
                equations_labels("fr (feed rate, in/min) =", "S (spindle speed, rev/min) =", "f (feed, in/rev) =")
            Case 23
                equations_labels("MRR (material removal rate, in^3/min) =", "V (cutting speed, ft/min) =", "f (feed, in/rev) =", "d (depth of cut, in) =")
            Case 24
                equations_labels("Tm (machining time, min) =", "L (length of cut, in) =", "fr (feed rate, in/min) =")
            Case 25
                equations_labels("IP (index of performance) =", "MRR (material removal rate, in^3/min) =", "Twr (tool wear rate) =")
        End Select
    End Sub

    ''' <summary>
    ''' The contract is the same as dimless_ans: str_msg is set only where a term cannot be
    ''' isolated, and sum1 otherwise. A meq outside 1 to 25 leaves both untouched.
    ''' </summary>
    Public Sub manufact_ans(ByRef str_msg As String, ByVal meq As Integer)
        Select Case meq
            Case 1 'MLT = Nm(Tsu + To + Tno)
                ' Example: Nm = 3, Tsu = 10, To = 5, Tno = 15 gives 90. Solving Tsu back gives
                ' 90/3 - 5 - 15 = 10.
                If b_ans_1 Then sum1 = q1 * (q2 + q3 + q4)
                If b_ans_2 Then sum1 = q0 / (q2 + q3 + q4)
                If b_ans_3 Then sum1 = q0 / q1 - q3 - q4
                If b_ans_4 Then sum1 = q0 / q1 - q2 - q4
                If b_ans_5 Then sum1 = q0 / q1 - q2 - q3
            Case 2, 9, 24, 25 'Tp = BT/Q, N = IC/(NACF), Tm = L/fr, IP = MRR/Twr
                ' Sharing works because each of these equations has exactly three boxes with the
                ' divisor last. Example: L = 12 in and fr = 4 in/min give Tm = 3 min.
                If b_ans_1 Then sum1 = q1 / q2
                If b_ans_2 Then sum1 = q0 * q2
                If b_ans_3 Then sum1 = q1 / q0
            Case 3 'Rp = 1/Tp
                ' The two boxes are reciprocals of each other, so zero in either has no finite
                ' answer.
                If b_ans_1 Then sum1 = 1 / q1
                If b_ans_2 Then sum1 = 1 / q0
            Case 4 'Tp = Tsu + To
                If b_ans_1 Then sum1 = q1 + q2
                If b_ans_2 Then sum1 = q0 - q2
                If b_ans_3 Then sum1 = q0 - q1
            Case 5 'To = Tm + Th + Tth
                If b_ans_1 Then sum1 = q1 + q2 + q3
                If b_ans_2 Then sum1 = q0 - q2 - q3
                If b_ans_3 Then sum1 = q0 - q1 - q3
                If b_ans_4 Then sum1 = q0 - q1 - q2
            Case 6 'PC = WSwHRp/Nm
                If b_ans_1 Then sum1 = q1 * q2 * q3 * q4 / q5
                If b_ans_2 Then sum1 = q0 * q5 / (q2 * q3 * q4)
                If b_ans_3 Then sum1 = q0 * q5 / (q1 * q3 * q4)
                If b_ans_4 Then sum1 = q0 * q5 / (q1 * q2 * q4)
                If b_ans_5 Then sum1 = q0 * q5 / (q1 * q2 * q3)
                If b_ans_6 Then sum1 = q1 * q2 * q3 * q4 / q0
            Case 7 'Av = (mtbf - mttr)/(mtbf)
                If b_ans_1 Then sum1 = (q1 - q2) / q1
                ' From Av = 1 - mttr/mtbf, mtbf = mttr/(1 - Av). Example: mttr = 2, Av = 0.9 gives
                ' 20; at Av = 1 the divisor is zero.
                If b_ans_2 Then sum1 = q2 / (1 - q0)
                If b_ans_3 Then sum1 = q1 * (1 - q0)
            Case 8 'Wip = PC.V.MLT/(SwH)
                If b_ans_1 Then sum1 = q1 * q2 * q3 / (q4 * q5)
                If b_ans_2 Then sum1 = q0 * q4 * q5 / (q2 * q3)
                If b_ans_3 Then sum1 = q0 * q4 * q5 / (q1 * q3)
                If b_ans_4 Then sum1 = q0 * q4 * q5 / (q1 * q2)
                If b_ans_5 Then sum1 = q1 * q2 * q3 / (q0 * q5)
                If b_ans_6 Then sum1 = q1 * q2 * q3 / (q0 * q4)
            Case 10 'Cpc = Cm + Nm(CoTp + Cno)
                ' Example: Cm = 5, Nm = 2, Co = 0.5, Tp = 10, Cno = 1 gives 5 + 2 × 6 = 17.
                ' Solving Nm back gives (17 - 5)/6 = 2.
                If b_ans_1 Then sum1 = q1 + q2 * (q3 * q4 + q5)
                If b_ans_2 Then sum1 = q0 - q2 * (q3 * q4 + q5)
                If b_ans_3 Then sum1 = (q0 - q1) / (q3 * q4 + q5)
                ' Co is found by undoing the formula from the outside in: subtract Cm, divide by
                ' Nm, remove Cno, then divide by Tp (box 5).
                If b_ans_4 Then sum1 = ((q0 - q1) / q2 - q5) / q4
                If b_ans_5 Then sum1 = ((q0 - q1) / q2 - q5) / q3
                If b_ans_6 Then sum1 = (q0 - q1) / q2 - q3 * q4
            Case 11 'SPCAF = (1 + i)^n
                ' Example: i = 0.1, n = 2 gives 1.21.
                If b_ans_1 Then sum1 = (1 + q1) ^ q2
                ' i is the n-th root less one: 1.21^(1/2) - 1 = 0.1.
                If b_ans_2 Then sum1 = q0 ^ (1 / q2) - 1
                ' n comes from a ratio of natural logarithms, Log(1.21)/Log(1.1) = 2. The base
                ' cancels in the ratio.
                If b_ans_3 Then sum1 = Log(q0) / Log(1 + q1)
            Case 12 'SPPWF = 1/(1 + i)^n
                If b_ans_1 Then sum1 = 1 / (1 + q1) ^ q2
                If b_ans_2 Then sum1 = (1 / q0) ^ (1 / q2) - 1
                ' SPPWF is the reciprocal of SPCAF, so n is the same logarithm ratio with its sign
                ' flipped.
                If b_ans_3 Then sum1 = -Log(q0) / Log(1 + q1)
            Case 13 'CRF = i(1 + i)^n/(((1 + i)^n) -1)
                If b_ans_1 Then sum1 = q1 * (1 + q1) ^ q2 / ((1 + q1) ^ q2 - 1)
                ' The rate appears both as a factor and inside the power, so there is no closed
                ' rearrangement and only the message is set.
                If b_ans_2 Then str_msg = "i is not solved for in this equation"
                ' From CRF((1 + i)^n - 1) = i(1 + i)^n, (1 + i)^n = CRF/(CRF - i), so CRF must
                ' exceed i. Example: i = 0.1, n = 2 gives CRF ≈ 0.5762, and
                ' Log(0.5762/0.4762)/Log(1.1) ≈ 2.
                If b_ans_3 Then sum1 = Log(q0 / (q0 - q1)) / Log(1 + q1)
            Case 14 'USPWF = (((1 + i)^n) - 1)/(i(1 + i)^n)
                If b_ans_1 Then sum1 = ((1 + q1) ^ q2 - 1) / (q1 * (1 + q1) ^ q2)
                If b_ans_2 Then str_msg = "i is not solved for in this equation"
                ' (1 + i)^-n = 1 - USPWF·i, so USPWF·i must stay below 1 for the logarithm to be
                ' defined.
                If b_ans_3 Then sum1 = -Log(1 - q0 * q1) / Log(1 + q1)
            Case 15 'SFF = i/((1 + i)^n - 1)
                If b_ans_1 Then sum1 = q1 / ((1 + q1) ^ q2 - 1)
                If b_ans_2 Then str_msg = "i is not solved for in this equation"
                ' This rests on (1 + i)^n = 1 + i/SFF.
                If b_ans_3 Then sum1 = Log(1 + q1 / q0) / Log(1 + q1)
            Case 16 'USCAF = ((1 + i)^n - 1)/i
                If b_ans_1 Then sum1 = ((1 + q1) ^ q2 - 1) / q1
                If b_ans_2 Then str_msg = "i is not solved for in this equation"
                ' This rests on (1 + i)^n = 1 + USCAF·i.
                If b_ans_3 Then sum1 = Log(1 + q0 * q1) / Log(1 + q1)
            Case 17 'Tp = Tc + FTd
                ' Example: Tc = 1, F = 0.1, Td = 5 gives Tp = 1.5.
                If b_ans_1 Then sum1 = q1 + q2 * q3
                If b_ans_2 Then sum1 = q0 - q2 * q3
                If b_ans_3 Then sum1 = (q0 - q1) / q3
                If b_ans_4 Then sum1 = (q0 - q1) / q2
            Case 18 'D = FTd/Tp
                If b_ans_1 Then sum1 = q1 * q2 / q3
                If b_ans_2 Then sum1 = q0 * q3 / q2
                If b_ans_3 Then sum1 = q0 * q3 / q1
                If b_ans_4 Then sum1 = q1 * q2 / q0
            Case 19 'Cpc = Cm + ClTp + Ct
                If b_ans_1 Then sum1 = q1 + q2 * q3 + q4
                If b_ans_2 Then sum1 = q0 - q2 * q3 - q4
                If b_ans_3 Then sum1 = (q0 - q1 - q4) / q3
                If b_ans_4 Then sum1 = (q0 - q1 - q4) / q2
                If b_ans_5 Then sum1 = q0 - q1 - q2 * q3
            Case 20 'd = (nTc - Twc)/(nTc)
                ' Example: n = 100, Tc = 1, Twc = 5 gives 0.95. Solving n back gives 5/(1 × 0.05)
                ' = 100.
                If b_ans_1 Then sum1 = (q1 * q2 - q3) / (q1 * q2)
                If b_ans_2 Then sum1 = q3 / (q2 * (1 - q0))
                If b_ans_3 Then sum1 = q3 / (q1 * (1 - q0))
                If b_ans_4 Then sum1 = q1 * q2 * (1 - q0)
            Case 21 'S = (12V)/(PiD)
                ' The 12 turns feet per minute into inches per minute to match D in inches.
                ' Example: V = 100, D = 2 gives 1200/6.283 ≈ 191 rev/min.
                If b_ans_1 Then sum1 = 12 * q1 / (Math.PI * q2)
                If b_ans_2 Then sum1 = q0 * Math.PI * q2 / 12
                If b_ans_3 Then sum1 = 12 * q1 / (Math.PI * q0)
            Case 22 'fr = Sf
                If b_ans_1 Then sum1 = q1 * q2
                If b_ans_2 Then sum1 = q0 / q2
                If b_ans_3 Then sum1 = q0 / q1
            Case 23 'MRR = 12Vfd
                ' The same factor 12 converts V to inches, so each solve divides by it.
                If b_ans_1 Then sum1 = 12 * q1 * q2 * q3
                If b_ans_2 Then sum1 = q0 / (12 * q2 * q3)
                If b_ans_3 Then sum1 = q0 / (12 * q1 * q3)
                If b_ans_4 Then sum1 = q0 / (12 * q1 * q2)
        End Select
    End Sub

    ''' <summary>Setup half of the Hydrostatics leaves (27 to 32 of Vessels/Tanks/Pumps, codes 1 to 6).</summary>
    Public Sub hydro_eqs(ByVal heq As Integer)
        ' These labels are shared by the hydrostatic cases below.
        Const g As String = "g (gravitational acceleration, m/s^2) ="
        Const d As String = "d (density of the fluid, kg/m^3) ="
        Select Case heq
            Case 1
                equations_labels("P1 (pressure at depth h1, Pa) =", "Po (pressure at the surface, Pa) =", g, d, "h1 (depth, m) =")
            Case 2
                ' h2 comes before h1, so hydro_ans Case 2 reads q4 as h2 and q5 as h1.
                equations_labels("P2 (pressure at depth h2, Pa) =", "Po (pressure at the surface, Pa) =", g, d, "h2 (depth, m) =", "h1 (depth, m) =")
            Case 3
                equations_labels("Fa (buoyancy force, N) =", g, "d (density of fluid 1, kg/m^3) =", "V (volume of the body in fluid 1, m^3) =", "d' (density of fluid 2, kg/m^3) =", "V' (volume of the body in fluid 2, m^3) =")
            Case 4
                equations_labels("Fa (buoyancy force, N) =", g, "d (density of the liquid, kg/m^3) =", "V (volume of the body in the liquid, m^3) =")
            Case 5
                ' F is the weight measured in the fluid, so it is smaller than m·g for a body
                ' denser than the fluid.
                equations_labels("dm (density of the body, kg/m^3) =", "df (density of the fluid, kg/m^3) =", "F (weight of the body in the fluid, N) =", "m (mass of the body, kg) =", g)
            Case 6
                equations_labels("dm (density of the body, kg/m^3) =", "df (density of the fluid, kg/m^3) =", "F (force holding the body under, N) =", "Fh (force of the holder alone, N) =", "m (mass of the body, kg) =", g)
        End Select
    End Sub

    Public Sub hydro_ans(ByRef str_msg As String, ByVal heq As Integer)
        Select Case heq
            Case 1 'P1 = Po + gdh1
                ' Example: Po = 101325, g = 9.81, d = 1000, h1 = 10 gives 101325 + 98100 = 199425.
                If b_ans_1 Then sum1 = q1 + q2 * q3 * q4
                If b_ans_2 Then sum1 = q0 - q2 * q3 * q4
                If b_ans_3 Then sum1 = (q0 - q1) / (q3 * q4)
                If b_ans_4 Then sum1 = (q0 - q1) / (q2 * q4)
                If b_ans_5 Then sum1 = (q0 - q1) / (q2 * q3)
            Case 2 'P2 = Po + gd(h2 - h1)
                If b_ans_1 Then sum1 = q1 + q2 * q3 * (q4 - q5)
                If b_ans_2 Then sum1 = q0 - q2 * q3 * (q4 - q5)
                If b_ans_3 Then sum1 = (q0 - q1) / (q3 * (q4 - q5))
                If b_ans_4 Then sum1 = (q0 - q1) / (q2 * (q4 - q5))
                ' h2 is h1 plus the pressure head (P2 - Po)/(gd), and h1 on the next line is h2
                ' less it.
                If b_ans_5 Then sum1 = q5 + (q0 - q1) / (q2 * q3)
                If b_ans_6 Then sum1 = q4 - (q0 - q1) / (q2 * q3)
            Case 3 'Fa = gdV + gd'V'
                ' g multiplies both buoyancies, so it is factored out; solving for g divides by
                ' the sum of both d·V products.
                If b_ans_1 Then sum1 = q1 * (q2 * q3 + q4 * q5)
                If b_ans_2 Then sum1 = q0 / (q2 * q3 + q4 * q5)
                If b_ans_3 Then sum1 = (q0 / q1 - q4 * q5) / q3
                If b_ans_4 Then sum1 = (q0 / q1 - q4 * q5) / q2
                If b_ans_5 Then sum1 = (q0 / q1 - q2 * q3) / q5
                If b_ans_6 Then sum1 = (q0 / q1 - q2 * q3) / q4
            Case 4 'Fa ~ gdV
                If b_ans_1 Then sum1 = q1 * q2 * q3
                If b_ans_2 Then sum1 = q0 / (q2 * q3)
                If b_ans_3 Then sum1 = q0 / (q1 * q3)
                If b_ans_4 Then sum1 = q0 / (q1 * q2)
            Case 5 'dm = df (1/(1-(F/(mg))))
                ' Example: df = 1000, F = 6.54, m = 1, g = 9.81 gives F/(mg) ≈ 0.667, so dm ≈
                ' 1000/0.333 ≈ 3000.
                If b_ans_1 Then sum1 = q1 / (1 - q2 / (q3 * q4))
                If b_ans_2 Then sum1 = q0 * (1 - q2 / (q3 * q4))
                ' F = m·g·(1 - df/dm); 9.81 × (1 - 1/3) = 6.54 recovers the example.
                If b_ans_3 Then sum1 = q3 * q4 * (1 - q1 / q0)
                ' m and g both come from F/(1 - df/dm); dm equal to df makes that divisor zero.
                If b_ans_4 Then sum1 = q2 / (q4 * (1 - q1 / q0))
                If b_ans_5 Then sum1 = q2 / (q3 * (1 - q1 / q0))
            Case 6 'dm = df (1/(1+((F-Fh)/(mg))))
                ' Here the term is added: with F - Fh equal to m·g, dm comes out as half of df.
                If b_ans_1 Then sum1 = q1 / (1 + (q2 - q3) / (q4 * q5))
                If b_ans_2 Then sum1 = q0 * (1 + (q2 - q3) / (q4 * q5))
                ' F is Fh plus m·g·(df/dm - 1), and Fh on the next line is F minus the same
                ' amount.
                If b_ans_3 Then sum1 = q3 + q4 * q5 * (q1 / q0 - 1)
                If b_ans_4 Then sum1 = q2 - q4 * q5 * (q1 / q0 - 1)
                ' For m and g the bracket (df/dm - 1) divides, so dm equal to df leaves no finite
                ' answer.
                If b_ans_5 Then sum1 = (q2 - q3) / (q5 * (q1 / q0 - 1))
                If b_ans_6 Then sum1 = (q2 - q3) / (q4 * (q1 / q0 - 1))
        End Select
    End Sub

End Module
