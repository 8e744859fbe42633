' Drives a catalogue of heat, mechanics and chemistry calculators on two shared forms, keyed by
' the calculator title passed in selheat. Each case has two branches, picked by the type of
' sender_type. A TreeView sender prepares MainForm's input page: the diagram file, the input
' captions, the field count and the instruction text. A Button sender reads the module-level
' inputs q0 to q8, computes sum1 to sum7 and writes captioned, formatted answers to frmsolutions.
' Both branches meet in a shared tail that loads the image and instructions or calls displayres,
' then calls error_pro.
Partial Module mod_common

    '####################HEAT

    Public Sub setup_heat_options(ByVal selheat As String, ByVal sender_type As Control)

        ' Holds the instruction text that a TreeView branch builds. It starts as an empty string
        ' so that every path reaching the shared tail, including Button runs and cases that never
        ' assign it, has a defined value to pass to displayinstructions.
        Dim inst As String = ""
        ' Any runtime error raised in the Select or the tail jumps to L1 and skips whatever steps
        ' remain. There is no Exit Sub before L1, so error_pro(0) runs after a normal pass as well
        ' as after an error.
        On Error GoTo L1

        ' Inside this With, a leading dot names a MainForm member such as Lab_equs1. Each nested
        ' With in a Button branch rebinds the dot to frmsolutions until its End With, so the same
        ' .lab_ syntax reaches a different form there.
        With MainForm.DefInstance
            ' There is no Case Else. A title that matches no case changes nothing inside the
            ' Select, and the shared tail still runs, passing filename with whatever value it last
            ' held.
            Select Case selheat

                Case "Expansion of Solid Body, Length"

                    ' TypeOf chooses the mode. A TreeView sender means the calculator was just
                    ' selected, so only captions and texts are set. A Button sender means results
                    ' are wanted. Any other control type does nothing in any case.
                    If TypeOf sender_type Is TreeView Then
                        ' Each TreeView branch that sets filename stores a name with a leading
                        ' backslash. The shared tail passes it to image_load, so it must be set
                        ' before the End Select is reached.
                        filename = "\hlength.wmf"
                        ' heat_options_true receives the number of Lab_equs captions that the case
                        ' fills in, and every case in this Select keeps that pairing. Adding or
                        ' removing a caption means changing this count too.
                        heat_options_true(4)
                        ' The formulas treat q0 as the value entered against Lab_equs1, q1 against
                        ' Lab_equs2, and so on. Reordering captions without reordering the q
                        ' indices in the matching Button branch would silently swap inputs.
                        .Lab_equs1.Text = "Enter Length at temperature t1, l(mm)"
                        .Lab_equs2.Text = "Enter the coefficient of linear expansion"
                        .Lab_equs3.Text = "Temperature t1, Degrees C"
                        .Lab_equs4.Text = "Temperature t2, Degrees C"
                        inst = "Situation : Expansion of  an objects length via heat change. Problem solved :  temperature difference, final length of  object.(Enter Objects length at temperature t1(mm), the materials coefficient of expansion, temperature t1 and t2 both in (Deg. C))."
                        ' The shared tail after the Select also calls displayinstructions with
                        ' inst, so for this case the same text is passed twice in a row. Cases
                        ' without their own call rely on the tail alone.
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Computes l2 = l1·(1 + α·Δt), with Δt taken as q3 − q2. Example: q0 =
                        ' 1000 mm, q1 = 0.000012, q2 = 20 and q3 = 70 give Δt = 50 and sum1 = 1000
                        ' × 1.0006 = 1000.6 mm. A falling temperature (q3 < q2) makes Δt negative
                        ' and the length shrink.
                        sum1 = q0 * (1 + q1 * (q3 - q2))
                        sum2 = q3 - q2
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Temperature difference, Degrees C "
                            .lab_ans_2.Text = "Final Length, MM"
                            ' Here anssol_true gets 2, matching the two captions set. The caption
                            ' lab_ans_1 pairs with the value label lab_ans_prs_7, lab_ans_2 with
                            ' lab_ans_prs_8, and so on.
                            anssol_true(2)
                            ' The temperature difference sum2 goes to the first answer row and the
                            ' final length sum1 to the second, the reverse of the variable
                            ' numbering. Every value is formatted with the shared strunit_set
                            ' pattern.
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            ' lab_solution echoes the selected title, so the results form shows
                            ' which calculator produced the numbers. Each Button branch ends with
                            ' this line.
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Expansion of Solid Body, Area"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\harea.wmf"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Enter Area at temperature t1, A(mm^2)"
                        .Lab_equs2.Text = "Enter the coefficient of linear expansion"
                        .Lab_equs3.Text = "Temperature t1, Degrees C"
                        .Lab_equs4.Text = "Temperature t2, Degrees C"
                        inst = "Situation : Expansion of  an objects area via heat change. Problem solved :  temperature difference, final area of  object.(Enter Objects area at temperature t1(mm), the materials coefficient of expansion, temperature t1 and t2 both in (Deg. C))."
                        ' This is the same duplicate display as in the length case: the shared
                        ' tail passes inst to displayinstructions again.
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Area expansion uses twice the linear coefficient: A2 = A1·(1 + 2αΔt).
                        ' With A1 = 1000 mm², α = 0.000012 and Δt = 50, sum1 = 1000 × 1.0012 =
                        ' 1001.2 mm².
                        sum1 = q0 * (1 + (2 * q1 * (q3 - q2)))
                        sum2 = q3 - q2
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Temperature difference, Degrees C "
                            .lab_ans_2.Text = "Final Area, MM^2"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Expansion of Solid Body, Volume"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\hvol.wmf"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Enter Volume at temperature t1, V(mm^3)"
                        .Lab_equs2.Text = "Enter the coefficient of linear expansion"
                        .Lab_equs3.Text = "Temperature t1, Degrees C"
                        .Lab_equs4.Text = "Temperature t2, Degrees C"
                        ' This case has no displayinstructions call of its own. Its instruction
                        ' text reaches the screen only through the shared tail after the Select.
                        inst = "Situation : Expansion of  an objects volume via heat change. Problem solved :  temperature difference, final volume of  object.(Enter Objects area at temperature t1(mm), the materials coefficient of expansion, temperature t1 and t2 both in (Deg. C))."

                    ElseIf TypeOf sender_type Is Button Then
                        ' Volume expansion uses three times the linear coefficient. With V1 =
                        ' 1000, α = 0.000012 and Δt = 50, sum1 = 1000 × 1.0018 = 1001.8 mm³.
                        sum1 = q0 * (1 + (3 * q1 * (q3 - q2)))
                        sum2 = q3 - q2
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Temperature difference, Degrees C  "
                            .lab_ans_2.Text = "Final Volume, mm^3"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Expansion of Liquid Body, Volume"

                    If TypeOf sender_type Is TreeView Then
                        ' No filename is assigned in this branch, so the tail's image_load
                        ' receives whatever value filename held from the previous selection.
                        heat_options_true(4)
                        .Lab_equs1.Text = "Enter Volume at temperature t1, V(mm^3)"
                        .Lab_equs2.Text = "Enter the coefficient of Volume expansion"
                        .Lab_equs3.Text = "Temperature t1, Degrees C"
                        .Lab_equs4.Text = "Temperature t2, Degrees C"
                        inst = "Situation : Expansion of  an objects volume via heat change. Problem solved :  temperature difference, final volume of  object.(Enter Objects area at temperature t1(mm), the materials coefficient of expansion, temperature t1 and t2 both in (Deg. C))."

                    ElseIf TypeOf sender_type Is Button Then
                        ' The volume coefficient is entered directly, so the formula has the same
                        ' form as the solid-length one: V2 = V1·(1 + β·Δt). For example, 1000 × (1
                        ' + 0.0002 × 50) = 1010.
                        sum1 = q0 * (1 + q1 * (q3 - q2))
                        sum2 = q3 - q2
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Temperature difference, Degrees C "
                            .lab_ans_2.Text = "Final Volume, mm^3"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Bending due to heat"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\hbend.wmf"
                        ' Five captions are set; the fifth, metal thickness, is read as q4 in the
                        ' Button branch.
                        heat_options_true(5)
                        .Lab_equs1.Text = "Enter Length of Metal, l(mm)"
                        .Lab_equs2.Text = "Enter the specific thermal bending"
                        .Lab_equs3.Text = "Temperature t1, Degrees C"
                        .Lab_equs4.Text = "Temperature t2, Degrees C"
                        .Lab_equs5.Text = "Enter thickness of metal, t(mm)"
                        inst = "Situation : Bending of a object due to heat changes. Problem solved : temperature difference, Bending distance.(Enter Length of metal(mm), specific thermal bending, Temperature t1 & t2 (Deg C), thickness of metal (mm))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' sum2 is computed before sum1 because the bending formula on the next
                        ' line reuses it.
                        sum2 = q3 - q2
                        ' Computes X = k·l²·Δt / t. VB's ^ binds tighter than *, so only q0 is
                        ' squared. Example: q1 = 0.00001, q0 = 100, Δt = 50 and q4 = 1 give
                        ' 0.00001 × 10000 × 50 / 1 = 5 mm. A zero thickness gives a zero divisor.
                        sum1 = (q1 * q0 ^ 2 * (sum2)) / q4
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Temperature difference, Degrees C "
                            .lab_ans_2.Text = "Bending distance, X, mm"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                ' The title is matched but the case has no body. For a TreeView sender the tail
                ' still calls image_load with filename's previous value and shows inst as
                ' initialised.
                Case "Heat Exchanger"
                    'place holder : not used here

                Case "Manometer"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\mano.wmf"
                        ' There are four inputs: height q0, barometric reading q1, fluid density
                        ' q2 and gravity q3.
                        heat_options_true(4)
                        .Lab_equs1.Text = "Enter a value for Height, h (mm)"
                        .Lab_equs2.Text = "Enter a value for Barometric Pressure, P (mm of Mercury)"
                        .Lab_equs3.Text = "Density of Fluid, d (kg/m^3)"
                        .Lab_equs4.Text = "Gravity, g (N/(ms^2))"
                        inst = "Situation : working manometer used to calculate pressures. Problems solved : Gauge and vacuum pressures(Pa).(Enter a value for the height(h, mm), barometric pressure(mm of mercury), density of fluid(kg/m^3), gravity(N/(ms^2))."

                    ElseIf TypeOf sender_type Is Button Then
                        ' Gauge pressure is −ρ·g·h, with the height in mm divided by 1000 to give
                        ' metres. With q0 = 100, q2 = 1000 and q3 = 9.81, sum1 = −981.
                        sum1 = ((-q2 * q3 * q0) / 1000)
                        ' Adds the barometric head, converted from mm of mercury to metres and
                        ' scaled by 13.6 (the mercury-to-water density ratio from the notes
                        ' below), times g. With q1 = 760 that term is 0.76 × 9.81 × 13.6 ≈ 101.4,
                        ' so sum2 ≈ −981 + 101.4 ≈ −879.6.
                        sum2 = sum1 + ((q1 / 1000 * q3 * 13.6))
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Gauge Pressure, Pa "
                            .lab_ans_2.Text = "Gauge Vacuum, Pa"
                            anssol_true(2)
                            ' Unlike the expansion cases, sum1 fills the first row and sum2 the
                            ' second, in numbering order.
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                    'notes: Hg (13600 kg/m^3), tetravolatile liquid (1594 kg/m^3), water (1000 kg/m^3)

                Case "Changing Volume, at constant pressure, W"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\balloon.wmf"
                        ' Three inputs: internal pressure q0 and the two volumes q1 and q2.
                        heat_options_true(3)
                        .Lab_equs1.Text = "Enter internal Pressure, P(KPa)"
                        .Lab_equs2.Text = "Enter initial volume, V1(m^3)"
                        .Lab_equs3.Text = "Enter final Volume, V2 (m^3)"
                        inst = "Situation : The volume(m^3) of an object changes at constant pressure(Pa). Problem solved the Work(J) to change the objects volume(m^3)(Enter the objects internal pressure(kPa),initial volume(m^3) and final volume(m^3))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Computes W = P·(V2 − V1). With q0 = 100 kPa, V1 = 1 and V2 = 3 this
                        ' gives 200, since kPa times m³ is kJ. A shrinking volume gives negative
                        ' work.
                        sum1 = q0 * (q2 - q1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Work, (kJ)"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Piston, changing Volume, at constant pressure"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\cpress.wmf"
                        ' Five inputs: absolute pressure, bore, stroke, friction force and
                        ' atmospheric pressure, read as q0 to q4.
                        heat_options_true(5)
                        .Lab_equs1.Text = "Pressure Absolute, P(kPa)"
                        .Lab_equs2.Text = "Bore Dimension, B(mm)"
                        .Lab_equs3.Text = "Piston Movement Distance, x(mm)"
                        .Lab_equs4.Text = "Friction Force, Sliding, Fr(N)"
                        .Lab_equs5.Text = "Atmospheric Pressure, P (kPa)"
                        inst = "Situation : A Piston moves a certain distance, x(m). The Pressure(kPa) is constant. Problem solved : Work done by the gas,Work overcoming friction,work overcoming air resistance, net work,area of cylinder.(Enter Pressue Absolute,P(kPa),Bore dimension,B(mm),Piston movement distance,x(mm), Friction force sliding,Fr(N), Atmospheric Pressure,P(kPa))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' sum1 is the bore area, with the diameter in mm divided by 1000 before
                        ' halving and squaring. A 100 mm bore gives π × 0.05² ≈ 0.007854. Every
                        ' later work term multiplies by this area, so it must be computed first.
                        sum1 = Pi * ((q1 / 1000) / 2) ^ 2
                        ' Gas work is absolute pressure (kPa × 1000) × area × stroke (mm / 1000).
                        ' With q0 = 500, sum1 ≈ 0.007854 and q2 = 200, the result is 500000 ×
                        ' 0.007854 × 0.2 ≈ 785.4 J.
                        sum2 = q0 * 1000 * sum1 * q2 / 1000
                        ' Friction work is force times stroke in metres: 50 N over 200 mm gives 10
                        ' J.
                        sum3 = q3 * q2 / 1000
                        ' This is the same product as the gas term but uses atmospheric pressure
                        ' q4. A value of 100 kPa gives about 157.08 J.
                        sum4 = q4 * 1000 * sum1 * q2 / 1000
                        ' Net work subtracts both resisting terms from the gas work: 785.4 − 10 −
                        ' 157.08 ≈ 618.3 J.
                        sum5 = sum2 - sum3 - sum4

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Work Done by Gas, (J)"
                            .lab_ans_2.Text = "Work Overcoming Friction, (J)"
                            .lab_ans_3.Text = "Work overcoming air resistance, (J)"
                            .lab_ans_4.Text = "Net Work,(J)"
                            .lab_ans_5.Text = "Area of Cylinder,(mm^2)"
                            anssol_true(5)
                            ' The rows list gas, friction, air and net work first and the area
                            ' last, so sum1 goes to the fifth value label, lab_ans_prs_11.
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum4, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum5, strunit_set)
                            .lab_ans_prs_11.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Work, Volume & Pressure Change, W"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\Workvpchanges.gif"
                        ' Four inputs, in the order V1, P1, V2, P2 as q0 to q3.
                        heat_options_true(4)
                        .Lab_equs1.Text = "Initial Volume, V1 m^3"
                        .Lab_equs2.Text = "Initial Pressure, P1 (kPa)"
                        .Lab_equs3.Text = "Final Volume, V2 (kPa)"
                        .Lab_equs4.Text = "Final Pressure, P2 (kPa)"
                        inst = "Situation : An object is subjected to volume and pressure changes. Problem solved : Work done due to expansion changes.(Enter the objects Initial Volume(m^3), Initial Pressure(kPa), Final Volume(m^3), Final Pressure(kPa))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Computes the trapezoid area under a straight P–V line: P2·ΔV plus the
                        ' triangle ½(P1 − P2)·ΔV, which equals the mean pressure times ΔV. VB's /
                        ' is floating division, so 1 / 2 is 0.5, not 0. Example: V1 = 1, P1 = 200,
                        ' V2 = 3 and P2 = 100 give 100 × 2 + 0.5 × 100 × 2 = 300.
                        sum1 = q3 * (q2 - q0) + ((1 / 2 * (q1 - q3)) * (q2 - q0))
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Work done due to expansion,kJ"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Work, Compressor"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\compressor.gif"
                        ' Five inputs: cylinders q0, work per cylinder q1, speed q2, cycles per
                        ' revolution q3 and loss percentage q4.
                        heat_options_true(5)
                        .Lab_equs1.Text = "Number of Cylinders, Nc"
                        .Lab_equs2.Text = "Net Work per Cylinder, Wc, (kJ)"
                        .Lab_equs3.Text = "Compressor, (rpm)"
                        .Lab_equs4.Text = "Number of Cycles per Revolution of crank, Cr"
                        .Lab_equs5.Text = "Frictional losses of input Power, Fp, (%)"
                        inst = "Situation : A compressor is operating as per entered conditions. Problem solved : Time per 1 cycle(s), Fluid power per cycle(kw), Power required by compressor(kw),torque required by compressor(Nm). (Enter Number of cylinders,Nc, Net work per cylinder,Wc(kJ), compressor speed,(rpm),Number of cycles per revolution of crank, Cr, Frictional losses of input Power,Fp,(%))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Cycle time: 60 / rpm gives seconds per revolution, which is then divided
                        ' by cycles per revolution. At 1200 rpm and 1 cycle per revolution, sum1 =
                        ' 0.05 s. A zero speed or cycle count gives a zero divisor.
                        sum1 = 60 / q2 / q3
                        ' Fluid power is cylinders × work per cylinder divided by the cycle time:
                        ' 2 × 0.5 kJ / 0.05 s = 20 kW.
                        sum2 = q0 * q1 / sum1
                        ' Losses are a percentage of input power, so fluid power is divided by the
                        ' fraction that remains. A 10 % loss gives 20 / 0.9 ≈ 22.22 kW. A 100 %
                        ' loss gives a zero divisor.
                        sum3 = sum2 / ((100 - q4) / 100)
                        ' Torque is power divided by angular speed, where π·rpm/30 is the speed in
                        ' rad/s (1200 rpm ≈ 125.66 rad/s). The × 1000 turns kW into W, so 22222 /
                        ' 125.66 ≈ 176.8 Nm.
                        sum4 = sum3 * 1000 / (Pi * (q2 / 30))

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Time per One Cycle, (s)"
                            .lab_ans_2.Text = "Fluid Power per cycle, (kW)"
                            .lab_ans_3.Text = "Power Required by Compressor, (kW)"
                            .lab_ans_4.Text = "Torque Required by Compressor, (Nm)"
                            anssol_true(4)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Heat Temperature Rise, Q"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\htrise.wmf"
                        ' Nine inputs: vessel mass q0, T1 q1, T2 q2, vessel capacity q3, fluid
                        ' mass q4, fluid capacity q5, boil percentage q6, boiling point q7 and
                        ' latent heat q8.
                        heat_options_true(9)
                        .Lab_equs1.Text = "Mass of Vessel, Mc (g)"
                        .Lab_equs2.Text = "Initial Temperature, T1, Degrees C"
                        .Lab_equs3.Text = "Final Temperature, T2, Degrees C"
                        .Lab_equs4.Text = "Heat Capacity of Vessel Material, Mcp, (kJ/kgK)"
                        .Lab_equs5.Text = "Mass of Fliud, Mf, (g)"
                        .Lab_equs6.Text = "Heat Capacity of Fluid, Mc, (kJ/kgK)"
                        .Lab_equs7.Text = "Heat Required to Boil x amount of Fluid, %"
                        .Lab_equs8.Text = "Boiling Temperature of Fluid, Degrees C"
                        .Lab_equs9.Text = "Latent Heat of evaporation, Fluid, KJ/kg"
                        inst = "Situation : An object of mass is being heated in an open vessel by a flame. Liquid is also present in the vessel. Problems solved : calculations of the heat changes of the substance and fluid. (Enter numerical values into the required fields.)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Computes sensible heat of the vessel as mass × capacity × (T2 − T1).
                        ' Grams times kJ/(kg·K) gives joules directly, which matches the J
                        ' captions. Example: 200 g × 0.9 × 80 = 14400 J.
                        sum1 = q0 * q3 * (q2 - q1)
                        ' This is the same sensible-heat product for the fluid, using its mass q4
                        ' and capacity q5 over the same temperature span.
                        sum2 = q4 * q5 * (q2 - q1)
                        ' Extra heat to carry the vessel from the final temperature q2 up to the
                        ' boiling point q7. If q2 already exceeds q7, this term and the next are
                        ' negative.
                        sum3 = q0 * q3 * (q7 - q2)
                        sum4 = q4 * q5 * (q7 - q2)
                        ' Latent heat for the boiled share: percentage q6 of fluid mass q4, times
                        ' latent heat q8, divided by 100. Example: 10 % of 500 g at 2257 gives
                        ' 112850.
                        sum5 = q6 * q4 * q8 / 100
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Sensible Heat of vessel, J"
                            .lab_ans_2.Text = "Sensible Heat of Fluid, J"
                            .lab_ans_3.Text = "Total Heat, J"
                            .lab_ans_4.Text = "At Boil temperature, additional heat for vessel, J"
                            .lab_ans_5.Text = "At Boil temperature, additional heat for Fluid, J"
                            .lab_ans_6.Text = "Latent Heat Required for Fliud, J"
                            .lab_ans_7.Text = "Total Heat Required for Boiling, J"
                            anssol_true(7)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            ' The total sensible heat is formed while displaying, as sum1 + sum2,
                            ' rather than stored in its own variable.
                            .lab_ans_prs_9.Text = Format(sum1 + sum2, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_11.Text = Format(sum4, strunit_set)
                            .lab_ans_prs_12.Text = Format(sum5, strunit_set)
                            ' The final row adds all five heat terms, both sensible terms, both
                            ' boil-up terms and the latent term, into one total for boiling.
                            .lab_ans_prs_13.Text = Format(sum1 + sum2 + sum3 + sum4 + sum5, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Combustion, example"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\Combustion.gif"
                        ' Six inputs: fluid mass, capacity, T1, T2, utilised percentage and coal
                        ' energy content, read as q0 to q5.
                        heat_options_true(6)
                        .Lab_equs1.Text = "Mass of Fluid (Kg)"
                        .Lab_equs2.Text = "Heat Capacity of Fluid, (KJ/kg K)"
                        .Lab_equs3.Text = "Initial Temperature, T1, Degrees C"
                        .Lab_equs4.Text = "Final Temperature, T2, Degrees C"
                        .Lab_equs5.Text = "Utilised Heat of Combustion, %"
                        .Lab_equs6.Text = "Energy content of the Coal,(MJ/kg)"
                        inst = "Situation : Coal is being burnt to raise the temperature of a fluid. Problem solved : Sensible and total heat used, amount of coal required. (Enter the mass of the fluid(kg), heat capacity of fliud(kj/kg k), initial temperature(deg. C), final temperature(deg. C), Utilised heat of combustion(%), Energy content of the coal (Mj/kg))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Sensible heat in kJ is mass × capacity × (T2 − T1). Example: 10 kg × 4.2
                        ' × 50 = 2100 kJ.
                        sum1 = q0 * q1 * (q3 - q2)
                        ' Divides by the utilised fraction to get the heat the fuel must release.
                        ' At 60 %, 2100 / 0.6 = 3500 kJ. A zero percentage gives a zero divisor.
                        sum2 = sum1 / (q4 / 100)
                        ' Converts MJ/kg to kJ/kg (× 1000) to get the coal mass: 3500 / 30000 ≈
                        ' 0.1167 kg.
                        sum3 = sum2 / (q5 * 1000)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Sensible Heat, (kJ)"
                            .lab_ans_2.Text = "Total Heat Utilised, (kJ)"
                            .lab_ans_3.Text = "Amount of Coal Required, (kg)"
                            anssol_true(3)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Heat changes in a closed system, example"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\stirflow.wmf"
                        ' Six inputs: mass q0, heater power q1, stirrer power q2, losses q3,
                        ' minutes q4 and capacity q5.
                        heat_options_true(6)
                        .Lab_equs1.Text = "Mass of Fluid (Kg)"
                        .Lab_equs2.Text = "Heater Output, (kW)"
                        .Lab_equs3.Text = "Stirrer Shaft Power, (kW)"
                        .Lab_equs4.Text = "Heat losses from Tank, (kW)"
                        .Lab_equs5.Text = "Process Time, (Minutes)"
                        .Lab_equs6.Text = "Heat capacity of Liquid,(kJ/kgK)"
                        inst = "Situation : A fluid is being heated and stirrer within a closed vessel. Problems solved : Heat changes of the system. Heat input from the heater (MJ), work input from the stirrer (MJ), Heat losses (MJ), Change in internal energy of Liquid (MJ), Temperature Change of Liquid (Deg. C). (Enter mass of fluid (kg), Heater Output (kW), Stirrer shaft power (kW), Heat losses from tank (kW), Process Time (mins.), Heat capacity of Liquid (kj/kgK)."

                    ElseIf TypeOf sender_type Is Button Then
                        ' Energy in MJ is kW × minutes × 60, which gives kJ, then divided by 1000.
                        ' A 3 kW heater for 10 minutes gives 1.8 MJ.
                        sum1 = q1 * q4 * 60 / 1000
                        ' The stirrer term is stored negated: 0.5 kW for 10 minutes becomes −0.3
                        ' MJ.
                        sum2 = -q2 * q4 * 60 / 1000
                        ' The losses are also stored negated: 0.2 kW for 10 minutes becomes −0.12
                        ' MJ.
                        sum3 = -q3 * q4 * 60 / 1000
                        ' Subtracting the negated stirrer term adds the stirrer work back, while
                        ' adding the negated losses removes them: 1.8 − (−0.3) + (−0.12) = 1.98
                        ' MJ. Changing either sign convention alone alters this balance.
                        sum4 = sum1 - sum2 + sum3
                        ' Temperature change is ΔU / (m·c), with MJ × 1000 giving kJ: 1980 / (50 ×
                        ' 4.2) ≈ 9.43 °C. A zero mass or capacity gives a zero divisor.
                        sum5 = sum4 * 1000 / (q0 * q5)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Heat input from Heater, (MJ)"
                            .lab_ans_2.Text = "Work input from Stirrer, (MJ)"
                            .lab_ans_3.Text = "Heat Losses, (MJ)"
                            .lab_ans_4.Text = "Change in internal energy of Liquid, (MJ)"
                            .lab_ans_5.Text = "Fluid Temperature Change, Degrees C"
                            anssol_true(5)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            ' The displayed stirrer and loss values keep the negative signs given
                            ' to sum2 and sum3.
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_ans_prs_11.Text = Format(sum5, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Isolated system with a phase change, example"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\iceblock.wmf"
                        ' Seven inputs: fluid mass q0, fluid temperature q1, substance mass q2,
                        ' substance temperature q3, fluid capacity q4, substance capacity q5 and
                        ' latent heat q6.
                        heat_options_true(7)
                        .Lab_equs1.Text = "Mass of Fluid (kg)"
                        .Lab_equs2.Text = "Temperature of Fluid,(Degrees C)"
                        .Lab_equs3.Text = "Mass of substance, (kg)"
                        .Lab_equs4.Text = "Temperature of substance,(Degrees C)"
                        .Lab_equs5.Text = "Heat Capacity of Fluid,(kJ/kgK)"
                        .Lab_equs6.Text = "Heat capacity of substance,(kJ/kgK)"
                        .Lab_equs7.Text = "Latent Heat of substance,(kJ/kg)"
                        inst = "Situation : An object is melting in a fluid, i.e. block of ice, in a closed vessel. Problems solved : Heat changes within the system, Heat change for fluid (KJ), heat change for substance (kJ) i.e. ice, Phase change (kJ), Heat from temp. change for substance (kJ) (from 0 deg. C), Total Heat change in substance (kJ), Equilibrium Temperature (Deg. C)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Heat to bring the substance from q3 up to 0 °C is mass × capacity × (0 −
                        ' q3). With q2 = 0.1 kg, q5 = 2.1 and q3 = −10, sum1 = 2.1 kJ.
                        sum1 = q2 * q5 * (0 - q3)
                        ' Melting heat is mass × latent heat: 0.1 × 334 = 33.4 kJ.
                        sum2 = q2 * q6
                        ' The melted substance's heat per degree above 0 uses the fluid capacity
                        ' q4: 0.1 × 4.2 = 0.42.
                        sum3 = q2 * q4
                        ' Finds the equilibrium temperature by balancing the fluid's loss against
                        ' the substance's gain: (m_f·c·T_f − (sum1 + sum2)) / (m_f·c + sum3). With
                        ' q0 = 1, q1 = 50 and q4 = 4.2: (210 − 35.5) / 4.62 ≈ 37.77 °C. sum1 to
                        ' sum3 must be computed before this line.
                        sum4 = ((q1 * q4 * q0) - (sum1 + sum2)) / (q0 * q4 + sum3)
                        ' The fluid's heat change from q1 down to equilibrium is 1 × 4.2 × (37.77
                        ' − 50) ≈ −51.36 kJ, negative because the fluid gives heat away.
                        sum5 = q0 * q4 * (sum4 - q1)
                        ' Heat to warm the melted substance from 0 to equilibrium is 0.1 × 4.2 ×
                        ' 37.77 ≈ 15.86 kJ. Together with sum1 and sum2 the substance's total is
                        ' about 51.36, matching the fluid's loss.
                        sum6 = q2 * q4 * sum4

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Heat change for the Fluid, (kJ)"
                            .lab_ans_2.Text = "Heat for substance form Initial Temp. to 0 Temp., (kJ)"
                            .lab_ans_3.Text = "Heat Change for Melting, (kJ)"
                            .lab_ans_4.Text = "Heat for substance from 0 Temp. to Final Temp., (kJ)"
                            .lab_ans_5.Text = "Total Heat change for substance, (kJ)"
                            .lab_ans_6.Text = "Equilibrium Temperature, Degrees C"
                            anssol_true(6)
                            ' The fluid's change (sum5) fills the first row, followed by the three
                            ' substance stages and their total.
                            .lab_ans_prs_7.Text = Format(sum5, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum6, strunit_set)
                            .lab_ans_prs_11.Text = Format((sum1 + sum2 + sum6), strunit_set)
                            ' Unlike the other rows, the equilibrium temperature is converted with
                            ' CStr rather than formatted through strunit_set.
                            .lab_ans_prs_12.Text = CStr(sum4)
                            .lab_solution.Text = selheat
                        End With
                    End If


                Case "Bomb Calorimeter"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\bombcal.gif"
                        ' Five inputs: fluid mass q0, sample mass in g q1, energy content q2,
                        ' fluid capacity q3 and temperature rise q4.
                        heat_options_true(5)
                        .Lab_equs1.Text = "Mass of Fluid in can,(kg)"
                        .Lab_equs2.Text = "Mass of substance burnt,(g)"
                        .Lab_equs3.Text = "Energy Content of Substance, (MJ/kg)"
                        .Lab_equs4.Text = "Heat Capacity of the Fluid, (kJ/kg K)"
                        .Lab_equs5.Text = "Temperature Rise, (Degrees C)"
                        inst = "Situation : A bomb Cal. is used to examine a substance for analysis. Problems solved : Heat changes in the Cal., Heat released to fluid(kJ), Heat of combustion (kJ), Heat gained by metal surroundings (kJ), Heat capacity of metal surroundings (kJ). (Enter mass of fluid in can (kg), mass of substance burnt(g), Energy content of substance(MJ/Kg), Heat capacity of the fluid (kJ/kgK), Temperature (Deg. C))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Heat absorbed by the fluid is mass × capacity × rise. Example: 2 kg ×
                        ' 4.18 × 3 = 25.08 kJ.
                        sum1 = q0 * q3 * q4
                        ' Grams times MJ/kg equals kJ directly, so this is the heat released by
                        ' the burnt sample. Example: 1.2 g × 30 = 36 kJ.
                        sum2 = q1 * q2
                        ' Whatever the fluid did not absorb is attributed to the metal: 36 − 25.08
                        ' = 10.92 kJ.
                        sum3 = sum2 - sum1
                        ' Dividing by the rise gives the metal's heat per degree: 10.92 / 3 =
                        ' 3.64. A zero rise gives a zero divisor.
                        sum4 = sum3 / q4
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Heat released to Fluid, (kJ)"
                            .lab_ans_2.Text = "Heat of Combustion, (kJ)"
                            .lab_ans_3.Text = "Heat gained by metal surroundings, (kJ)"
                            .lab_ans_4.Text = "Heat Capacity of metal surroundings, (kJ)"
                            anssol_true(4)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Bomb Calorimeter - 1"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\bombcal.gif"
                        ' The inputs are reordered from the previous case: fluid capacity is q2,
                        ' rise is q3 and metal capacity is q4, with no energy-content input.
                        heat_options_true(5)
                        .Lab_equs1.Text = "Mass of Fluid in can,(kg)"
                        .Lab_equs2.Text = "Mass of substance burnt,(g)"
                        .Lab_equs3.Text = "Heat Capacity of the Fluid, (kJ/kg K)"
                        .Lab_equs4.Text = "Temperature Rise, (Degrees C)"
                        .Lab_equs5.Text = "Heat Capacity of Metal, (kJ/K)"
                        inst = "Situation : A bomb Cal. is used to examine a substance for analysis. Problems solved : Heat released to Fluid, Heat released to Metal, Heat released from Fuel, Fuel Energy Content. (Enter mass of fluid in can (kg), mass of substance burnt(g), Energy content of substance(MJ/Kg), Heat capacity of the fluid (kJ/kgK), Temperature Rise, (Deg. C), Heat Capacity of Metal, (kJ/K))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Fluid heat is mass q0 × capacity q2 × rise q3. Example: 2 × 4.18 × 3 =
                        ' 25.08 kJ.
                        sum1 = q0 * q2 * q3
                        ' Metal heat is its capacity in kJ/K times the rise: 3.64 × 3 = 10.92 kJ.
                        sum2 = q4 * q3
                        sum3 = sum1 + sum2
                        ' kJ per gram equals MJ per kg, so dividing the total by the sample mass
                        ' in grams gives the energy content directly: 36 / 1.2 = 30 MJ/kg.
                        sum4 = sum3 / q1
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Heat released to Fluid, (kJ)"
                            .lab_ans_2.Text = "Heat released to Metal, (kJ)"
                            .lab_ans_3.Text = "Heat released from Fuel, (kJ)"
                            .lab_ans_4.Text = "Fuel Energy Content, (MJ/kg)"
                            anssol_true(4)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Gas Calorimeter"

                    If TypeOf sender_type Is TreeView Then
                        ' No filename is assigned in this branch, so image_load in the tail
                        ' receives the previous selection's value.
                        heat_options_true(6)
                        .Lab_equs1.Text = "Start Gas meter Reading,(L)"
                        .Lab_equs2.Text = "End Gas meter Reading,(L)"
                        .Lab_equs3.Text = "Inlet fluid Temperature,(Degrees C)"
                        .Lab_equs4.Text = "Outlet fluid Temperature,(Degrees C)"
                        .Lab_equs5.Text = "Volume of fluid collected,(kg)"
                        .Lab_equs6.Text = "Heat capacity of fluid,(kJ/kg K)"
                        inst = "Situation : Determines heat changes within the Gas Cal. Problems solved :  Gas burnt in process(L), Heat transferred to water(kJ),  Gas energy content (kJ/L).(Enter Start gas meter reading(L), End gas meter reading(L), inlet fluid temp.(deg. C),outlet fluid temp.(deg. C), volume of fluid collected(kg))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Heat to the water is mass q4 × capacity q5 × (outlet q3 − inlet q2).
                        sum1 = q4 * q5 * (q3 - q2)
                        ' Gas burnt is the end reading minus the start reading. Equal readings
                        ' make the next division's divisor zero.
                        sum2 = q1 - q0
                        ' Dividing the heat by the litres burnt gives energy per litre. Example:
                        ' 20 kJ over 2 L gives 10 kJ/L.
                        sum3 = sum1 / sum2
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Gas burnt in process, (L)"
                            .lab_ans_2.Text = "Heat Transferred to Water, (kJ)"
                            .lab_ans_3.Text = "Gas Energy Content, (kJ/L)"
                            anssol_true(3)
                            ' Gas burnt (sum2) fills the first row, heat (sum1) the second and
                            ' energy content (sum3) the third.
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Generator Steam"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\gsteam.wmf"
                        ' Four inputs: steam enthalpy q0, flow q1, feedwater enthalpy q2 and loss
                        ' percentage q3.
                        heat_options_true(4)
                        .Lab_equs1.Text = "Specific Enthalpy of steam,(kJ/kg)"
                        .Lab_equs2.Text = "Mass Flowrate of Steam,(kg/hr)"
                        .Lab_equs3.Text = "Specific Enthalpy of feedwater,(kJ/kg)"
                        .Lab_equs4.Text = "Heat losses of heat supplied,(%)"
                        inst = "Situation : Steam is generated by heating water as per the diagram. Problems solved : heat changes, Total heat generated, no losses(kJ), Heat transferred to water(kJ). (Enter specific enthalpy of steam(kJ/kg), mass flow rate of steam(kg/hr),specific enthalpy of feed water(kg/kg),percentage of heat losses of heat supplied (%) "

                    ElseIf TypeOf sender_type Is Button Then
                        ' Heat is flow × (h_steam − h_feed): 1000 × (2800 − 400) = 2,400,000.
                        sum1 = q1 * (q0 - q2)
                        ' Grossed up for losses by dividing by the fraction kept. A 20 % loss
                        ' gives 2,400,000 / 0.8 = 3,000,000. A 100 % loss gives a zero divisor.
                        sum2 = sum1 / (1 - q3 / 100)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Total heat Generated, no Losses, (kJ)"
                            .lab_ans_2.Text = "Heat Transferred to Water, (kJ)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Heat Exchanger, Parallel Flow"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\pphe1.wmf"
                        ' Inputs are fluid 1 inlet and outlet (q0, q1) and fluid 2 inlet and
                        ' outlet (q2, q3).
                        heat_options_true(4)
                        .Lab_equs1.Text = "Temp. of Fluid 1, inlet,(Degrees C)"
                        .Lab_equs2.Text = "Temp. of Fluid 1, Outlet,(Degrees C)"
                        .Lab_equs3.Text = "Temp. of Fluid 2, inlet,(Degrees C)"
                        .Lab_equs4.Text = "Temp. of Fluid 2, Outlet,(Degrees C)"
                        inst = "Situation : Parallel flow through a heat exchanger. Problem solved : Arithmetic Mean Temperature Difference (Deg. C), Log mean temperature difference (Deg. C). (Enter the inlet and outlet temperatures of the fluids (Deg. C)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' In parallel flow both inlets meet at one end, so the end differences are
                        ' |q2 − q0| and |q3 − q1|. Abs lets either fluid be the hot one. Example:
                        ' q0 = 150, q1 = 100, q2 = 20 and q3 = 60 give 130 and 40, so the
                        ' arithmetic mean is 85.
                        sum1 = (Math.Abs(q2 - q0) + Math.Abs(q3 - q1)) / 2
                        ' LMTD = (ΔT1 − ΔT2) / ln(ΔT1 / ΔT2). For the example, 90 / ln 3.25 ≈
                        ' 76.4. Equal end differences make the logarithm zero and so the divisor
                        ' zero, and a zero end difference puts zero into the ratio or its divisor.
                        sum2 = (Math.Abs(q2 - q0) - Math.Abs(q3 - q1)) / Math.Log(Math.Abs(q2 - q0) / Math.Abs(q3 - q1))

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Arithmetric Mean Temperature Difference, Degrees C"
                            .lab_ans_2.Text = "Log Mean Temperature Difference, Degrees C"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Heat Exchanger, Counter Flow"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\che1.wmf"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Temp. of Fluid 1, inlet,(Degrees C)"
                        .Lab_equs2.Text = "Temp. of Fluid 1, Outlet,(Degrees C)"
                        .Lab_equs3.Text = "Temp. of Fluid 2, inlet,(Degrees C)"
                        .Lab_equs4.Text = "Temp. of Fluid 2, Outlet,(Degrees C)"
                        inst = "Situation : counter flow through a heat exchanger. Problem solved : Arithmetic Mean Temperature Difference (Deg. C), Log mean temperature difference (Deg. C). (Enter the inlet and outlet temperatures of the fluids (Deg. C)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Same formulas as the parallel-flow case, but each end pairs one fluid's
                        ' inlet with the other's outlet: |q3 - q0| and |q2 - q1|.
                        sum1 = (Math.Abs(q3 - q0) + Math.Abs(q2 - q1)) / 2
                        ' With q0 = 150, q1 = 100, q2 = 20 and q3 = 60 the end differences are 90
                        ' and 80. That gives a mean of 85 and an LMTD of 10 / ln 1.125 ≈ 84.9,
                        ' higher than the parallel-flow 76.4 for the same temperatures.
                        sum2 = (Math.Abs(q3 - q0) - Math.Abs(q2 - q1)) / Math.Log(Math.Abs(q3 - q0) / Math.Abs(q2 - q1))

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Arithmetric Mean Temperature Difference, Degrees C"
                            .lab_ans_2.Text = "Log Mean Temperature Difference, Degrees C"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Heat Exchanger, Cross Flow"

                    ' filename is set before the If, so it is assigned for Button senders too,
                    ' though only the TreeView path of the tail passes it to image_load.
                    filename = "\crossflow_heat_exchanger.gif"

                    If TypeOf sender_type Is TreeView Then
                        ' Nine inputs: four temperatures q0 to q3, flow q4, U q5, capacities q6
                        ' and q7, and correction factor q8.
                        heat_options_true(9)
                        .Lab_equs1.Text = "Temp. of Fluid 1, inlet,(Degrees C)"
                        .Lab_equs2.Text = "Temp. of Fluid 1, Outlet,(Degrees C)"
                        .Lab_equs3.Text = "Temp. of Fluid 2, inlet,(Degrees C)"
                        .Lab_equs4.Text = "Temp. of Fluid 2, Outlet,(Degrees C)"
                        .Lab_equs5.Text = "Mass Flowrate of Fluid 1,(kg/min.)"
                        .Lab_equs6.Text = "Overall Heat Transfer,(W/m^2K)"
                        .Lab_equs7.Text = "Heat Capacity of Fluid 1,(kJ/kg K)"
                        .Lab_equs8.Text = "Heat Capacity of Fluid 2,(kJ/kg K)"
                        .Lab_equs9.Text = "Surface Area Correction Factor"
                        inst = "Situation : A cross flow heat exchanger is in operation. Problem solved : Heat transfer rate(kW), Log mean temperature difference" & vbTab & "(Deg. C).(Enter fluid inlet/outlet temperatures(Deg.C), Mass flowrate(kg/min.), overall heat transfer(W/m^2K), heat capacity of the fluids, surface area correction factor.)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Heat rate in kW is the flow in kg/min divided by 60, × cp1 × (outlet −
                        ' inlet) of fluid 1. With q4 = 60, q6 = 4.2 and fluid 1 going from 80 to
                        ' 40, sum1 = −168, negative when fluid 1 cools.
                        sum1 = q4 * q6 * (q1 - q0) / 60
                        ' The end differences pair |q2 − q1| and |q3 − q0|. With q2 = 10 and q3 =
                        ' 30 these are 30 and 50, so the LMTD is −20 / ln 0.6 ≈ 39.15. Equal
                        ' differences give a zero divisor.
                        sum2 = (Math.Abs(q2 - q1) - Math.Abs(q3 - q0)) / Math.Log(Math.Abs(q2 - q1) / Math.Abs(q3 - q0))

                        ' Fluid 2 flow is the heat rate divided by cp2 × (inlet − outlet). When
                        ' fluid 1 cools and fluid 2 warms, both factors are negative: 4.2 × (10 −
                        ' 30) = −84, and −168 / −84 = 2.
                        sum3 = sum1 / (q7 * (q2 - q3))
                        ' Area is Q (kW × 1000 gives W) divided by U × LMTD × correction factor,
                        ' so the result's sign follows sum1.
                        sum4 = sum1 * 1000 / (q5 * (sum2 * q8))

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Heat Transfer Rate, (kW)"
                            .lab_ans_2.Text = "Log Mean Temperature Difference, Degrees C"
                            .lab_ans_3.Text = "Mass flow rate fluid 2, (kg/s)"
                            .lab_ans_4.Text = "Surface Area, (m^2)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If


                Case "Mass Flow through a Ducted Pipe"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\dmass.wmf"
                        ' Seven inputs: two diameters, inlet air velocity and density, fuel flow,
                        ' fuel relative density and exhaust density, read as q0 to q6.
                        heat_options_true(7)
                        .Lab_equs1.Text = "Inlet Duct Diameter,(m)"
                        .Lab_equs2.Text = "Outlet Duct Diameter,(m)"
                        .Lab_equs3.Text = "Velocity of Air at inlet Duct,(m/s)"
                        .Lab_equs4.Text = "Density of Air at Inlet Duct,(kg/m^3)"
                        .Lab_equs5.Text = "Fuel Flowrate,(l/s)"
                        .Lab_equs6.Text = "Relative Density of Fuel"
                        .Lab_equs7.Text = "Density of exhaust gas,(kg/m^3)"
                        inst = "Situation : A fluid flows through a ducted pipe. Problem solved : pipe inlet and outlet areas (m^2).(Enter inlet duct diameter(m),outlet duct diameter(m),velocity of air at inlet duct(m/s),Density of air at inlet duct(kg/m^3), fuel flowrate(l/s),relative density of fuel.))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Circular area is π d² / 4: a 0.5 m inlet gives about 0.19635.
                        sum1 = Pi * q0 ^ 2 / 4
                        ' Air mass flow is velocity × area × density: 10 × 0.19635 × 1.2 ≈ 2.356
                        ' kg/s.
                        sum2 = q2 * sum1 * q3
                        ' Fuel mass flow is litres per second times relative density, treating a
                        ' litre of water as about one kilogram: 0.1 × 0.8 = 0.08.
                        sum3 = q4 * q5
                        ' Outlet mass flow is air plus fuel, conserving mass through the duct:
                        ' about 2.436.
                        sum4 = sum2 + sum3
                        sum5 = Pi * q1 ^ 2 / 4
                        ' Outlet velocity is mass flow divided by (outlet area × exhaust density).
                        ' A 0.4 m outlet has an area of about 0.12566, and with density 0.5 this
                        ' gives 2.436 / 0.06283 ≈ 38.8 m/s.
                        sum6 = sum4 / (sum5 * q6)

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Inlet Duct Area, (m^2)"
                            .lab_ans_2.Text = "Outlet Duct Area, (m^2)"
                            .lab_ans_3.Text = "Inlet Air Mass Flowrate, (kg/s)"
                            .lab_ans_4.Text = "Fuel Mass Flowrate,(kg/s)"
                            .lab_ans_5.Text = "Outlet Mass Flowrate, (kg/s)"
                            .lab_ans_6.Text = "Outlet Gas Velocity, (m/s)"
                            anssol_true(2)
                            ' The rows show inlet area (sum1) and outlet area (sum5) first, then
                            ' air, fuel and outlet flows, then velocity.
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum5, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_11.Text = Format(sum4, strunit_set)
                            .lab_ans_prs_12.Text = Format(sum6, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Mass Flow through a pipe"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\pmass.wmf"
                        heat_options_true(3)
                        .Lab_equs1.Text = "Pipe Diameter,(m)"
                        .Lab_equs2.Text = "Velocity of Fluid,(m/s)"
                        .Lab_equs3.Text = "Density of Fluid,(kg/m^3)"
                        inst = "Situation : A fluid flows through a pipe. Problem solved : area of pipe, mass flowrate of fluid, volume flowrate of fluid.(Enter pipe diameter(m), velocity of fluid(m/s), density of fluid(kg/m^3))."

                    ElseIf TypeOf sender_type Is Button Then
                        ' Pipe area is π d² / 4: 0.1 m gives about 0.007854.
                        sum1 = Pi * q0 ^ 2 / 4
                        ' Mass flow is v·A·ρ: 2 × 0.007854 × 1000 ≈ 15.71.
                        sum2 = q1 * sum1 * q2
                        ' Volume flow is v·A ≈ 0.0157, the same as mass flow divided by density.
                        sum3 = q1 * sum1
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Area of Pipe, (m^2)"
                            .lab_ans_2.Text = "Mass Flowrate of Fluid, (kg/s)"
                            .lab_ans_3.Text = "Volume Flowrate of Fluid, (m^3/s)"
                            anssol_true(3)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Conduction through composite flat plates"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\cfplates.wmf"
                        ' Nine inputs: conductivities q0 to q2, thicknesses q3 to q5, T1 q6, T2 q7
                        ' and area q8.
                        heat_options_true(9)
                        .Lab_equs1.Text = "Thermal Conductivity, ka, (W/mK)"
                        .Lab_equs2.Text = "Thermal Conductivity, kb, (W/mK)"
                        .Lab_equs3.Text = "Thermal Conductivity, kc, (W/mK)"
                        .Lab_equs4.Text = "Material Thickness, xa, (m)"
                        .Lab_equs5.Text = "Material Thickness, xb, (m)"
                        .Lab_equs6.Text = "Material Thickness, xc, (m)"
                        .Lab_equs7.Text = "Temperature, T1, (Degrees C)"
                        .Lab_equs8.Text = "Temperature, T2, (Degrees C)"
                        .Lab_equs9.Text = "Surface Area, (m^2)"
                        inst = "Situation : heat conduction through composite flat plates. Problem solved : material heat transfers,heat rate, material interface temperatures.(Enter the required information for the calculations."

                    ElseIf TypeOf sender_type Is Button Then
                        ' Each layer's resistance per unit area is thickness over conductivity;
                        ' this is layer a, q3 / q0. A zero conductivity gives a zero divisor.
                        sum1 = q3 / q0
                        sum2 = q4 / q1
                        sum3 = q5 / q2
                        ' The overall U is the reciprocal of the series resistances. Three layers
                        ' of 0.1 each give U ≈ 3.333.
                        sum4 = 1 / (sum1 + sum2 + sum3)
                        ' Heat rate is U × area × (T2 − T1): 3.333 × 2 × (320 − 20) = 2000.
                        sum5 = sum4 * q8 * (q7 - q6)
                        ' Interface temperature on the T2 side of layer a is T2 minus layer a's
                        ' drop: 320 − 2000 × 0.1 / 2 = 220.
                        sum6 = q7 - (sum5 * sum1) / q8
                        ' Interface temperature at layer c is T1 plus layer c's drop: 20 + 100 =
                        ' 120. The remaining 100 falls across layer b, so the three drops add up
                        ' to T2 − T1.
                        sum7 = q6 + (sum5 * sum3) / q8

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Material a, 1/Ua"
                            .lab_ans_2.Text = "Material b, 1/Ub"
                            .lab_ans_3.Text = "Material b, 1/Uc"
                            .lab_ans_4.Text = "Total U, (W/m^2k)"
                            .lab_ans_5.Text = "Heat Rate, W/m^2"
                            .lab_ans_6.Text = "Material,a, interface Temperature, Degrees C"
                            .lab_ans_7.Text = "Material,c, interface Temperature, Degrees C"
                            anssol_true(7)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_ans_prs_11.Text = Format(sum5, strunit_set)
                            .lab_ans_prs_12.Text = Format(sum6, strunit_set)
                            .lab_ans_prs_13.Text = Format(sum7, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Conduction through a Pipe"
                    If TypeOf sender_type Is TreeView Then
                        filename = "\tpipe.wmf"
                        heat_options_true(5)
                        .Lab_equs1.Text = "Pipe inside Radius,r (mm)"
                        .Lab_equs2.Text = "Pipe Wall Thickness,t (mm)"
                        .Lab_equs3.Text = "Surface temperature of inner wall,(Degrees C)"
                        .Lab_equs4.Text = "Surface temperature of outer wall,(Degrees C)"
                        .Lab_equs5.Text = "Thermal Conductivity, k, (W/mK)"
                        inst = "Situation : Calculations of the heat flow through a pipe. Problem solved :  heat flow per metre of pipe (w/m).(Enter the required information for the calculations.)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Radial conduction per metre is 2πk(T_out − T_in) / ln(r_out / r_in),
                        ' with r_out = r + t. The radii enter only as a ratio, so mm need no
                        ' conversion. Example: r = 50, t = 10, k = 50, inner 100 and outer 90 give
                        ' 2π × 50 × (−10) / ln 1.2 ≈ −17,230, negative when the inner wall is
                        ' hotter.
                        sum1 = (2 * Pi * q4 * (q3 - q2)) / Math.Log((q1 + q0) / q0)

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Heat Flow per metre of pipe, (W/m)"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Conduction through composite Pipe"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\txpipe.wmf"
                        heat_options_true(7)
                        .Lab_equs1.Text = "Pipe inside Radius, r (mm)"
                        .Lab_equs2.Text = "Pipe Wall Thickness,t (mm)"
                        .Lab_equs3.Text = "Extra Material Thickness,tx(mm)"
                        .Lab_equs4.Text = "Surface temperature of inner wall,(Degrees C)"
                        .Lab_equs5.Text = "Surface temperature of outer wall,(Degrees C)"
                        .Lab_equs6.Text = "Thermal Conductivity material a, ka, (W/mK)"
                        .Lab_equs7.Text = "Thermal Conductivity material b, kb, (W/mK)"
                        inst = "Situation : Calculations of the heat flow through composite pipe. Problem solved :  rate of heat(W/m), temperature drop(deg. C)(Enter the required information for the calculations.)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' This is the outer radius of the pipe wall: 50 + 10 = 60.
                        sum1 = q0 + q1
                        ' This is the outer radius including the extra layer: 60 + 20 = 80.
                        sum2 = sum1 + q2

                        ' Computes the total radial resistance times 2π, ln(r2/r1)/ka +
                        ' ln(r3/r2)/kb. With ka = 50 and kb = 0.1 this is 0.00365 + 2.877 ≈ 2.880.
                        sum3 = Math.Log(sum1 / q0) / (q5) + Math.Log(sum2 / sum1) / (q6)
                        ' Heat rate per metre is 2π(T_outer − T_inner) / sum3. With q3 = 200 and
                        ' q4 = 40 this is 2π × (−160) / 2.880 ≈ −349.
                        sum4 = 2 * Pi * (q4 - q3) / sum3
                        ' The drop across the pipe wall alone is the rate times that wall's
                        ' resistance: −349 × ln 1.2 / (2π × 50) ≈ −0.20. With these inputs nearly
                        ' all the drop falls across the low-conductivity layer.
                        sum5 = sum4 * Math.Log(sum1 / q0) / (2 * Pi * q5)

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Rate of Heat, (W/m)"
                            .lab_ans_2.Text = "Temperature drop, Degrees C"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum4, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum5, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Conduction through Fins"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\cfins.wmf"
                        heat_options_true(7)
                        .Lab_equs1.Text = "Fin Outside Diameter,(m)"
                        .Lab_equs2.Text = "Fin Inside Diameter,(m)"
                        .Lab_equs3.Text = "Fin Average Temperature, (Degrees C)"
                        .Lab_equs4.Text = "Stationary, h, (W/m^2 K)"
                        .Lab_equs5.Text = "Moving, h, (W/m^2 K)"
                        .Lab_equs6.Text = "Moving Speed,(Km/Hr)"
                        .Lab_equs7.Text = "External Temperature, (Degrees C)"
                        inst = "Situation : Calculations of the heat flow through Fins. Problem solved :  Surface Area for Heat Transfer, Stationary, Convection Free, Moving Convection Forced.(Enter the required information for the calculations.)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' The fin surface counts both faces of the annulus: 2 × π(D² − d²) / 4.
                        ' With D = 0.1 and d = 0.05 this is 2π × 0.0075 / 4 ≈ 0.01178.
                        sum1 = (2 * Pi * (q0 ^ 2 - q1 ^ 2)) / 4
                        ' Heat is h × area × (T_fin − T_ext). With h = 10 and 80 − 20 this is 10 ×
                        ' 0.01178 × 60 ≈ 7.07 W.
                        sum2 = (q3 * sum1 * (q2 - q6))
                        ' This is the same area and temperature difference with the moving
                        ' coefficient q4, so the ratio of the two results equals q4 / q3.
                        sum3 = (q4 * sum1 * (q2 - q6))

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Surface Area for Heat Transfer,(m^2)"
                            .lab_ans_2.Text = "Stationary, Convection Free (W)"
                            .lab_ans_3.Text = "Moving, Convection Forced(W)"
                            anssol_true(3)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Cable towing"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\trailerphy1.gif"
                        heat_options_true(3)
                        .Lab_equs1.Text = "Mass of trailer,(kg)"
                        .Lab_equs2.Text = "Tension in cable,(N)"
                        .Lab_equs3.Text = "Reaching velocity speed,(m/s)"

                        inst = "Situation : Starting from rest. A trailer is being pulled along a horizontal track. The Mass of the trailer(kg) and tension in the rope(N) are known. The problems solved are : The time taken and the distance travelled for the trailer to reach a required speed. (Enter in the Mass(kg) of the trailer, Tension in the cable(N) and required speed(m/s))."
                        ' The branch shows its instructions here and the shared tail shows them
                        ' again.
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Acceleration is tension over mass: 1000 N / 500 kg = 2. A zero tension
                        ' makes the next line's divisor zero.
                        sum1 = q1 / q0
                        ' Time to reach the speed, from rest, is v / a: 10 / 2 = 5 s.
                        sum2 = q2 / sum1
                        ' Distance from rest is ½·a·t²: 0.5 × 2 × 25 = 25 m.
                        sum3 = 0.5 * sum1 * (sum2 ^ 2)

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration of trailer, m/s^2"
                            .lab_ans_2.Text = "Time taken to reach velocity, s"
                            .lab_ans_3.Text = "Distance travelled, m"
                            anssol_true(3)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Stopping Force"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\retardingforcephy2.gif"
                        heat_options_true(3)
                        .Lab_equs1.Text = "Mass of object to stop,(kg)"
                        .Lab_equs2.Text = "Objects velocity,(m/s)"
                        .Lab_equs3.Text = "Stopping distance,(m)"

                        inst = "SITUATION : A car/object of mass M(kg) is travelling at speed V(m/s). The problem solved: how large of a retarding force is required to stop the object in a certain known distance?(Enter mass of the object (kg), travelling speed(m/s) and distance of x (metres))"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' From v² = 2ad with a final speed of zero, a = −v² / (2d). At 20 m/s over
                        ' 50 m this gives −4.
                        sum1 = -(q1 ^ 2) / (2 * q2)
                        ' Force is m·a: 1000 × −4 = −4000 N, with the negative sign marking a
                        ' force opposing the motion.
                        sum2 = q0 * sum1
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Decceleration of object, m/s^2"
                            .lab_ans_2.Text = "Force required to stop object, N"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Sliding Object"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\sliding box.gif"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Mass of Object,(kg)"
                        .Lab_equs2.Text = "Initial velocity,(m/s)"
                        .Lab_equs3.Text = "Final velocity,(m/s)"
                        .Lab_equs4.Text = "Time taken,(s)"
                        inst = "SITUATION : An object is sliding across a surface in the direction shown. The object changes it’s speed within a certain time frame. The problems solved are : the magnitude and direction of the force. (Enter objects mass(kg), initial speed(m/s), final speed(m/s), time taken to reach final speed(s))"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Acceleration is (v_final − v_initial) / time: 10 to 4 m/s in 3 s gives
                        ' −2. A zero time gives a zero divisor.
                        sum1 = (q2 - q1) / q3
                        ' Force is a × m: −2 × 5 = −10 N. The sign gives the direction relative to
                        ' the initial motion.
                        sum2 = sum1 * q0
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration of object, m/s^2"
                            .lab_ans_2.Text = "Force acting on object, N"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Weight Comparison"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\Weightcompar.gif"
                        heat_options_true(3)
                        .Lab_equs1.Text = "Mass of Object,(kg)"
                        .Lab_equs2.Text = "Gravity on Planet 1,(m/s^2)"
                        .Lab_equs3.Text = "Gravity on Planet 2,(m/s^2)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Weight on each planet is mass times that planet's gravity, so the two
                        ' results differ only by the ratio q2 / q1.
                        sum1 = q0 * q1
                        sum2 = q2 * q0

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Weight of Planet 1,(Kg)"
                            .lab_ans_2.Text = "Weight of Planet 2,(Kg)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Two objects, pulley"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\blockstable.gif"
                        heat_options_true(3)
                        .Lab_equs1.Text = "Mass of Object 1,(kg)"
                        .Lab_equs2.Text = "Mass of Object 2,(kg)"
                        .Lab_equs3.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : Two objects as shown in the diagram, separated via pulley, linked via a rope and on a frictionless table. The problem solved : the tension in the rope and the acceleration of the blocks.(Enter the objects masses(kg), gravity(kg/ms^2)"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Acceleration is q0·g / (q0 + q1). With 2 kg, 3 kg and 9.81 this gives
                        ' 19.62 / 5 = 3.924.
                        sum1 = (q0 * q2) / (q0 + q1)
                        ' Tension is q0 × a: 2 × 3.924 = 7.848.
                        sum2 = q0 * sum1
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration of blocks,(m/s^2)"
                            .lab_ans_2.Text = "Tension in rope,(N)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Object hanging from a rope"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\blocksusbyrope.gif"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Mass of Object,(kg)"
                        .Lab_equs2.Text = "Angle 1,(radians)"
                        .Lab_equs3.Text = "Angle 2,(radians)"
                        .Lab_equs4.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : An object as shown in the diagram, hangs from a ceiling via rope. Problem to solve: the tension in the rope T1,T2,T3.(Enter values for the object masse(kg), gravity(kg/ms^2) and Angles @1,@2 in radians)"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then

                        ' Rope 3 carries the full weight: mass × gravity.
                        sum3 = q0 * q3
                        ' Combines the horizontal balance T1·cos θ1 = T2·cos θ2 with the vertical
                        ' balance T1·sin θ1 + T2·sin θ2 = W; substituting T1 gives this
                        ' denominator. Angles are radians for Math.Cos and Math.Sin. With both at
                        ' 0.7854 the ratio is 1 and the denominator ≈ 1.4142, so W = 98.1 gives T2
                        ' ≈ 69.37.
                        sum2 = sum3 / (((Math.Cos(q2)) / (Math.Cos(q1))) * Math.Sin(q1) + Math.Sin(q2))

                        ' Back-substitutes into the horizontal balance for T1, which is also 69.37
                        ' for equal angles. An angle of π/2 for q1 makes cos q1 zero.
                        sum1 = (Math.Cos(q2) / Math.Cos(q1)) * sum2

                        With frmsolutions.DefInstance

                            .lab_ans_1.Text = "Tension 1 in rope,(N)"
                            .lab_ans_2.Text = "Tension 2 in rope,(N)"
                            .lab_ans_3.Text = "Tension 3 in rope,(N)"

                            anssol_true(3)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Object sliding down plane"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\Objectslidingdownplane.gif"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Mass of Object,(kg)"
                        .Lab_equs2.Text = "Angle 1,(radians)"
                        .Lab_equs3.Text = "Length of plane slope,(l)"
                        .Lab_equs4.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : An object as shown in the diagram, sits on top of a frictionless plane. Problem to solve: time taken for the object to slide down the plane.(Enter values for the object mass(kg), gravity(kg/ms^2), Angle @ in radians, length of plane(m))"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Acceleration down a frictionless slope is g·sin θ: at 0.5236 rad (30°)
                        ' this is 9.81 × 0.5 = 4.905.
                        sum1 = q3 * Math.Sin(q1)
                        ' From L = ½·a·t², t = √(2L / a): a 10 m slope gives √4.077 ≈ 2.02 s. A
                        ' zero angle makes a zero and the division undefined.
                        sum2 = Math.Sqrt((2 * q2) / sum1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration of object,(m/s^2)"
                            .lab_ans_2.Text = "Time to slide down plane,(s)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Object stopped from sliding down plane"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\stoponplane.gif"
                        heat_options_true(3)
                        .Lab_equs1.Text = "Mass of Object,(kg)"
                        .Lab_equs2.Text = "Angle 1,(radians)"
                        .Lab_equs3.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : An object as shown in the diagram, object is stopped from sliding down the plane by the rope (frictionless plane). Problem to solve: tension in the rope to stop object from sliding down the plane. (Enter values for the object mass(kg), gravity(kg/ms^2), Angle @ in radians, length of plane(m))"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Rope tension balances the weight component along the slope, m·g·sin θ:
                        ' 10 × 9.81 × 0.5 = 49.05 N.
                        sum1 = q0 * q2 * Math.Sin(q1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Tension in rope,(N)"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Objects on a pulley"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\pulleys.gif"
                        heat_options_true(3)
                        .Lab_equs1.Text = "Mass of Object 1,(kg)"
                        .Lab_equs2.Text = "Mass of Object 2,(kg)"
                        .Lab_equs3.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : 2 objects, as shown in the diagram, hang over a frictionless pulley. Problem to solve: Tension in the rope and acceleration of the blocks. (Enter values for the objects masses(kg), gravity(kg/ms^2))"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Acceleration is g·(m2 − m1) / (m1 + m2). With 2 kg and 3 kg this is 9.81
                        ' × 1/5 = 1.962; a positive value means the q0 object rises.
                        sum1 = q2 * ((q1 - q0) / (q0 + q1))
                        ' Tension is q0's weight plus the force that accelerates it: 19.62 + 3.924
                        ' = 23.544 N.
                        sum2 = (q0 * q2) + (q0 * sum1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration of blocks,(m/s^2)"
                            .lab_ans_2.Text = "Tension in rope,(N)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Objects on a pulley, on a plane"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\objectsplanepulley.gif"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Mass of Object 1,(kg)"
                        .Lab_equs2.Text = "Mass of Object 2,(kg)"
                        .Lab_equs3.Text = "Angle of plane,(radians)"
                        .Lab_equs4.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : 2 objects, as shown in the diagram, hang on/over a frictionless plane via pulley connected via a rope. Problem to solve: Tension in the rope and acceleration of the blocks. (Enter values for the objects masses(kg), gravity(kg/ms^2), Angle of the plane @ (radians))"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' a = g*(m2 - m1*sin(angle))/(m1 + m2), with object 1 on the plane.
                        sum1 = ((q1 - (q0 * Math.Sin(q2))) * q3) / (q0 + q1)
                        ' Tension is object 1's weight component along the plane plus m1·a. With 2
                        ' kg, 3 kg and 30°, a = (3 − 1) × 9.81 / 5 = 3.924 and the tension is 9.81
                        ' + 7.848 ≈ 17.66 N.
                        sum2 = (q0 * q3 * Math.Sin(q2)) + (q0 * sum1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration of blocks,(m/s^2)"
                            .lab_ans_2.Text = "Tension in rope,(N)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Objects on a pulley, on a inclined plane"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\blocks2inclinedplane.gif"
                        heat_options_true(5)
                        .Lab_equs1.Text = "Mass of Object 1,(kg)"
                        .Lab_equs2.Text = "Mass of Object 2,(kg)"
                        .Lab_equs3.Text = "Angle 1,(radians)"
                        .Lab_equs4.Text = "Angle 2,(radians)"
                        .Lab_equs5.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : 2 objects, as shown in the diagram, over a frictionless inclined plane via a pulley, connected via a rope. Problem to solve: Tension in the rope and acceleration of the blocks. (Enter values for the objects masses(kg), gravity(kg/ms^2), Angle of the plane @1,@2 (radians))"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Acceleration is g·(m2·sin θ2 − m1·sin θ1) / (m1 + m2). Setting θ2 to π/2
                        ' (object 2 hanging straight down) reproduces the previous case: with 2
                        ' kg, 3 kg and 30° it again gives 3.924.
                        sum1 = ((q1 * Math.Sin(q3)) - (q0 * Math.Sin(q2))) * q4 / (q0 + q1)
                        ' Tension is object 1's weight component along its slope plus m1·a,
                        ' matching the previous case's form with angle q2.
                        sum2 = (q0 * q4 * Math.Sin(q2)) + (q0 * sum1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration of blocks,(m/s^2)"
                            .lab_ans_2.Text = "Tension in rope,(N)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Object moving stopped by friction"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\blockmovefriction.gif"
                        heat_options_true(5)
                        .Lab_equs1.Text = "Mass of Object,(kg)"
                        .Lab_equs2.Text = "Initial velocity,(m/s)"
                        .Lab_equs3.Text = "Final velocity,(m/s)"
                        .Lab_equs4.Text = "Distance travelled,(m)"
                        .Lab_equs5.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : An object of mass m(kg) is moving at a velocity(m/s) for a distance of x(m) before reaching its final velocity (m/s). Problem solves decel/acceleration of the object and coefficient of friction.(Enter the objects mass(kg), initial speed(m/s), final speed(m/s), distance travelled(m), gravity)"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' From v_f² = v_i² + 2ad, a = (v_f² − v_i²) / (2d). Going from 10 to 0 m/s
                        ' over 25 m gives −2. A zero distance gives a zero divisor.
                        sum1 = (((q2 ^ 2) - (q1) ^ 2)) / (2 * q3)
                        ' The friction coefficient is a / g: −2 / 9.81 ≈ −0.204, carrying the
                        ' deceleration's sign.
                        sum2 = sum1 / q4
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration ,(m/s^2)"
                            .lab_ans_2.Text = "Coefficient of Friction"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Objects connected via pulley, friction exists"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\Blockstablefric.gif"
                        heat_options_true(4)
                        .Lab_equs1.Text = "Mass of Object 1,(kg)"
                        .Lab_equs2.Text = "Mass of Object 2,(kg)"
                        .Lab_equs3.Text = "Friction value bewteen object & surface,(N)"
                        .Lab_equs4.Text = "Gravity,(m/s^2)"

                        inst = "SITUATION : 2 objects of mass m(kg) are linked together via rope and pulley system as shown via diagram. Friction exits. Problem solves acceleration of the object and tension in the rope.(Enter each objects mass(kg), frictional value bewteen object & surface(N), gravity)"
                        displayinstructions(9, inst)

                    ElseIf TypeOf sender_type Is Button Then
                        ' Acceleration is (m2·g − q2·m1·g) / (m1 + m2), so q2 scales object 1's
                        ' weight the way a friction coefficient would. With 4 kg, 2 kg, 0.25 and g
                        ' = 10 this is (20 − 10) / 6 ≈ 1.667.
                        sum1 = ((q1 * q3) - (q2 * q0 * q3)) / (q0 + q1)
                        ' Tension is the friction term on object 1 plus m1·a: 10 + 6.667 ≈ 16.67
                        ' N.
                        sum2 = (q2 * q0 * q3) + (q0 * sum1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Acceleration ,(m/s^2)"
                            .lab_ans_2.Text = "Tension, (N)"
                            anssol_true(2)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Object moves down an inclined plane (friction)"

                    If TypeOf sender_type Is TreeView Then
                        filename = "\sliding_block_inclined_plane.gif"
                        heat_options_true(7)
                        .Lab_equs1.Text = "Mass of Object,(kg)"
                        .Lab_equs2.Text = "Initial Velocity of Object(m/s)"
                        .Lab_equs3.Text = "Final Velocity of Object(m/s)"
                        .Lab_equs4.Text = "Inclined angle,(radians)"
                        .Lab_equs5.Text = "Length of plane,(m)"
                        .Lab_equs6.Text = "Coefficient of Friction,(m)"
                        .Lab_equs7.Text = "Gravity,(m/s^2)"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Solves v_f² − v_i² = 2g(sin θ − μ·cos θ)·d for d, with angle q3, μ q5
                        ' and g q6. From 1 to 5 m/s at 30° with μ = 0.1 this is 24 / (19.62 ×
                        ' 0.4134) ≈ 2.96 m. When tan θ equals μ the bracket is zero.
                        sum1 = (((q2 ^ 2) - (q1) ^ 2)) / ((2 * q6) * (Math.Sin(q3) - (q5 * Math.Cos(q3))))
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Distance travelled ,(m)"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                    '########################################################

                    '#################### ADDED CHEM ########

                Case "Abundance: Atomic Mass & Isotopic"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(1)
                        .Lab_equs1.Text = "Isotope 1 Abundance,(%)"
                        inst = "SITUATION : Calculation of Isotope 2 % Abundance.(Enter Isotope 1 Abundance percentage,(%))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' The two isotope abundances are taken to total 100 %, so isotope 2 is 100
                        ' minus isotope 1.
                        sum1 = 100 - q0
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Isotope 2 Abundance ,(%) ="
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Abundance: Atomic Mass & Isotopic 1"

                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "Isotope 1 Abundance,(%)"
                        .Lab_equs2.Text = "Atomic mass of Isotope 1"
                        .Lab_equs3.Text = "Atomic mass of Isotope 2"
                        inst = "SITUATION : Calculation of the Atomic mass of Isotope.(Enter Isotope 1 Abundance percentage,(%),Atomic mass of Isotope 1)"

                    ElseIf TypeOf sender_type Is Button Then
                        sum1 = 100 - q0
                        ' Atomic mass is the abundance-weighted mean of the two isotope masses.
                        ' With 75 %, 35 and 37 this is 26.25 + 9.25 = 35.5.
                        sum2 = (q0 * q1) / 100 + (sum1 * q2) / 100
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Atomic mass of element ="
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Titrations Acid-Base 1"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "Volume of solution,(l)"
                        .Lab_equs2.Text = "Volume required to nuetralize base,(l)"
                        .Lab_equs3.Text = "Molar concentration of base,(M)"
                        .Lab_equs4.Text = "Stoic. mole ratio, (acid/base)"
                        inst = "SITUATION : Calculation of typical requirements of acid-base titrations.Solves for mole of base,mole required for reaction,concentration required.(Enter Volume of solution,(l),Volume required to nuetralize base,(l),Molar concentration of base,(M),Stoic. mole ratio, (acid/base))"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Moles of base are the neutralising volume × molarity: 0.025 × 0.1 =
                        ' 0.0025.
                        sum1 = q1 * q2
                        ' Scales by the acid/base mole ratio to get the moles needed for the
                        ' reaction.
                        sum2 = sum1 * q3
                        ' Dividing by the solution volume gives the concentration: 0.0025 / 0.05 =
                        ' 0.05 M. A zero volume gives a zero divisor.
                        sum3 = sum2 / q0
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "mole of base,(m)"
                            .lab_ans_2.Text = "mole required for reaction,(m)"
                            .lab_ans_3.Text = "concentration required,(M)"
                            anssol_true(3)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Absorbance (Beers Law)"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "Molar Absorption coeff.(m^2/mol)"
                        .Lab_equs2.Text = "Concentration:(mol/l)"
                        .Lab_equs3.Text = "Path length(m)"
                        inst = "SITUATION :Absorbance using Beers Law,Absorbance = Molar Absorption Coefficient x Path Length x Concentration"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Absorbance is ε × c × l, the plain product of the three inputs in any
                        ' order.
                        sum1 = q0 * q1 * q2
                        With frmsolutions.DefInstance

                            .lab_ans_1.Text = "Absorbance:"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Atomic Mass"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(2)
                        .Lab_equs1.Text = "No. of protons"
                        .Lab_equs2.Text = "No. of neutrons"
                        inst = "SITUATION :Atomic Mass:   Atomic Mass No. = No. of protons + No. of neutrons"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Mass number is protons plus neutrons.
                        sum1 = q0 + q1
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Atomic Mass No."
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Atoms - Moles"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(2)
                        .Lab_equs1.Text = "Mole:"
                        .Lab_equs2.Text = "Atom:"
                        inst = "SITUATION :Atoms to mole, Atom = Mole * 6.0221415E+23 where Atom = No. of atoms, 1 Mole = 6.0221415E+23 Atom"

                    ElseIf TypeOf sender_type Is Button Then
                        ' 6.0221415E+23 is Avogadro's constant, used as a divisor here and as a
                        ' multiplier on the next line.
                        sum1 = q1 / 6.0221415E+23
                        sum2 = q0 * 6.0221415E+23

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Mole="
                            .lab_ans_2.Text = "Atom="
                            anssol_true(2)
                            ' The first row shows atoms converted to moles (from q1) and the
                            ' second moles converted to atoms (from q0). Each row depends only on
                            ' its own input, so the two need not describe the same amount.
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If


                Case "Avagadro Constant"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "Z,No. atoms crystal unit cell:"
                        .Lab_equs2.Text = "M,Average atomic mass:"
                        .Lab_equs3.Text = "D,Density:"
                        .Lab_equs4.Text = "V,Volume:"
                        inst = "SITUATION :Estimate of Avagadros constant of a substance.Expresses No. of elementary entities per mole of substance (6.02213+10^23 mol-1).  N = (Z x M) / (D x V)  Where Z=No. of atoms within crystal unit cell, M=Average atomic mass,D=Density,V=Volume."

                    ElseIf TypeOf sender_type Is Button Then
                        ' Computes (Z × M) / (D × V), as in the instruction text. A zero density
                        ' or volume gives a zero divisor.
                        sum1 = (q0 * q1) / (q2 * q3)

                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Avagadro's constant:"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Arrhenius Equation"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "A,Frequency Factor:"
                        .Lab_equs2.Text = "Ea,Activation Energy:"
                        .Lab_equs3.Text = "R,Universal Gas Constant):"
                        .Lab_equs4.Text = "T,Temperature:"
                        inst = "SITUATION :Arrhenius Equation(Reaction Rate Constant) K = A × e(-Ea/(R×T)) Where K = Rate Constant, A = Frequency Factor,Ea = Activation Energy,R = Universal Gas Constant(8.314×10-3 kJ/(molK)),T = Temperature"

                    ElseIf TypeOf sender_type Is Button Then
                        ' Computes k = A·e^(−Ea/(R·T)), so Ea and R must be given in the same
                        ' energy unit. With A = 1e10, Ea = 50, R = 0.008314 and T = 298 the
                        ' exponent is about −20.18 and k ≈ 17.2.
                        sum1 = q0 * Math.Exp(-q1 / (q2 * q3))
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Reaction Rate Constant,K:"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If


                Case "Buffer Capacity"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "Amount of Acid/Base(mol):"
                        .Lab_equs2.Text = "initial ph:"
                        .Lab_equs3.Text = "final ph:"
                        inst = "SITUATION :Buffer Capacity  ß = B/(dpH) where B = Amount of Acid/Base(mol),dpH = Difference between initial and final value of pH."

                    ElseIf TypeOf sender_type Is Button Then
                        ' The pH change is final minus initial. Equal pH values give a zero
                        ' divisor, and a falling pH gives a negative capacity.
                        sum1 = q0 / (q2 - q1)
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Buffer Capacity(mol):"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Boyles/Mariottes Law"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "Pi,Initial Pressure:"
                        .Lab_equs2.Text = "Vi,Initial Volume:"
                        .Lab_equs3.Text = "Pf,Final Pressure:"
                        .Lab_equs4.Text = "Vf,Final Volume:"
                        inst = "SITUATION :Boyles/Mariottes Law,Gas Equation: PiVi = PfVf where Pi = Initial Pressure,Vi = Initial Volume,Pf = Final Pressure,Vf = Final Volume"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance

                            .lab_ans_1.Text = "Pi (Initial pressure)="
                            .lab_ans_2.Text = "Vi (Initial Volume)="
                            .lab_ans_3.Text = "Pf (Final Pressure)="
                            .lab_ans_4.Text = "Vf (Final Volume)="
                            ' Each answer solves PiVi = PfVf for one quantity from the other
                            ' three, ignoring the value entered for that quantity; sum1 = Pf·Vf /
                            ' Vi is Pi. With Pi = 100, Vi = 2, Pf = 50 and Vf = 4, all four rows
                            ' echo the inputs because they are consistent.
                            sum1 = (q2 * q3) / (q1)
                            sum2 = (q2 * q3) / (q0)
                            sum3 = (q0 * q1) / (q3)
                            sum4 = (q0 * q1) / (q2)
                            anssol_true(4)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Calorimetry"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "c,specific heat capacity solution:"
                        .Lab_equs2.Text = "m,mass solution:"
                        .Lab_equs3.Text = "dt,temperature change:"
                        inst = "SITUATION :Calorimetry Q = c*m*dt where Q = heat released/transferred,c = specific heat capacity of solution,m = mass of solution,dt = temperature change (Tfinal - Tinitial)"

                    ElseIf TypeOf sender_type Is Button Then
                        sum1 = q0 * q1 * q2
                        With frmsolutions.DefInstance

                            .lab_ans_1.Text = "Amount of Heat Released = :"
                            anssol_true(1)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Charles Law"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "Vi,Initial Volume:"
                        .Lab_equs2.Text = "Ti,Initial Temperature:"
                        .Lab_equs3.Text = "Vf,Final Volume:"
                        .Lab_equs4.Text = "Tf,Final Temperature:"
                        inst = "SITUATION :Charles Law, Gas Equation: Vi/Ti = Vf/Tf or Vf/Vi = Tf/Ti or ViTf = VfTi where Vi = Initial Volume,Ti = Initial Temperature,Vf = Final Volume,Tf = Final Temperature."

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            .lab_ans_1.Text = "Vi, Initial Volume ="
                            .lab_ans_2.Text = "Ti,Initial Temperature ="
                            .lab_ans_3.Text = "Vf,Final Volume ="
                            .lab_ans_4.Text = "Tf,Final Temperature ="
                            ' The four lines solve Vi/Ti = Vf/Tf for each quantity in turn: sum1 =
                            ' Ti·Vf/Tf is Vi. With Vi = 2, Ti = 300, Vf = 3 and Tf = 450 the rows
                            ' give 2, 300, 3 and 450.
                            sum1 = (q1 * q2) / (q3)
                            sum2 = (q0 * q3) / (q2)
                            sum3 = (q3 * q0) / (q1)
                            sum4 = (q2 * q1) / (q0)
                            anssol_true(4)
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_ans_prs_10.Text = Format(sum4, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Combined Gas Law"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(6)
                        .Lab_equs1.Text = "Pi,Initial Pressure:"
                        .Lab_equs2.Text = "Vi,Initial Volume:"
                        .Lab_equs3.Text = "Ti,Initial Temperature:"
                        .Lab_equs4.Text = "Vf,Final Volume:"
                        .Lab_equs5.Text = "Pf,Final Pressure:"
                        .Lab_equs6.Text = "Tf,Final Temperature:"
                        inst = "SITUATION :Combined Gas Law, Gas Equation: PiVi/Ti = VfPf/Tf where Pi = Initial Pressure,Vi = Initial Volume,Ti = Initial Temperature,Vf = Final Volume,Pf = Final Pressure,Tf = Final Temperature"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            ' sum1 is reused for all six answers. Each value is formatted into its
                            ' label before the next assignment overwrites it, so moving a Format
                            ' line below the following assignment would show the wrong quantity.
                            anssol_true(6)
                            ' Pi = Pf·Vf·Ti / (Tf·Vi). The inputs are ordered Pi, Vi, Ti, Vf, Pf,
                            ' Tf as q0 to q5, so Vf comes before Pf.
                            sum1 = (q3 * q4 * q2) / (q5 * q1)
                            .lab_ans_1.Text = "Pi,Initial Pressure= "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            sum1 = (q3 * q4 * q2) / (q5 * q0)
                            .lab_ans_2.Text = "Vi,Initial Volume= "
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            ' Ti = Tf·Pi·Vi / (Vf·Pf). The same six inputs are rearranged for each
                            ' row, and any zero among the divisor inputs gives a zero divisor.
                            sum1 = (q5 * q0 * q1) / (q3 * q4)
                            .lab_ans_3.Text = "Ti,Initial Temperature= "
                            .lab_ans_prs_9.Text = Format(sum1, strunit_set)
                            sum1 = (q5 * q0 * q1) / (q2 * q4)
                            .lab_ans_4.Text = "Vf,Final Volume= "
                            .lab_ans_prs_10.Text = Format(sum1, strunit_set)
                            sum1 = (q5 * q0 * q1) / (q2 * q3)
                            .lab_ans_5.Text = "Pf,Final Pressure= "
                            .lab_ans_prs_11.Text = Format(sum1, strunit_set)
                            ' Tf = Ti·Vf·Pf / (Pi·Vi), the last rearrangement of PiVi/Ti =
                            ' PfVf/Tf.
                            sum1 = (q2 * q3 * q4) / (q0 * q1)
                            .lab_ans_6.Text = "Tf,Final Temperature= "
                            .lab_ans_prs_12.Text = Format(sum1, strunit_set)

                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Concentration Ratio"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "C1,Initial Conc:"
                        .Lab_equs2.Text = "V1,Initial Volume:"
                        .Lab_equs3.Text = "C2,Final Conc:"
                        .Lab_equs4.Text = "V2,Final Volume:"
                        inst = "SITUATION :Concentration Ratio/Dilution, C1V1 = C2V2 where C1,Initial Conc,V1,Initial Volume,C2,Final Conc,V2,Final Volume"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(4)
                            ' Each line solves C1V1 = C2V2 for one term from the other three. With
                            ' C1 = 2, V1 = 5, C2 = 1 and V2 = 10 all four rows echo the inputs.
                            sum1 = (q2 * q3) / q1
                            .lab_ans_1.Text = "Ci,Initial Concentration= "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            sum1 = (q2 * q3) / (q0)
                            .lab_ans_2.Text = "Vi,Initial Volume= "
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            sum1 = (q0 * q1) / (q3)
                            .lab_ans_3.Text = "Cf,Required Concentration= "
                            .lab_ans_prs_9.Text = Format(sum1, strunit_set)
                            sum1 = (q0 * q1) / q2
                            .lab_ans_4.Text = "Vf,Required Volume="
                            .lab_ans_prs_10.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Dilution"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "Volume required(l):"
                        .Lab_equs2.Text = "Required strength(%):"
                        .Lab_equs3.Text = "Existing Strength(%):"
                        inst = "SITUATION :Dilution calculations.i.e.dilution of alcohol : Pure Alcohol = (Desired strength * Volume required)/Pure Alcohol Content"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(2)
                            ' Pure volume is required strength × total volume / existing strength:
                            ' 10 l at 40 % made from 95 % stock needs about 4.21 l.
                            sum1 = (q1 * q0) / q2
                            ' Makeup is the rest of the required volume: 10 − 4.21 ≈ 5.79 l.
                            sum2 = q0 - sum1
                            .lab_ans_1.Text = "Pure Solution(l): "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_ans_2.Text = "Add Makeup(l): "
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Dilution Factor"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "Df,Dilution Factor:"
                        .Lab_equs2.Text = "Vf,Final Volume:"
                        .Lab_equs3.Text = "Vi,Initial Volume:"
                        inst = "SITUATION :Dilution Factor,Df = Vf/Vi where Df = Dilution Factor,Vf = Final Volume,Vi = Initial Volume"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(3)
                            ' The three rows rearrange Df = Vf / Vi: Df from the volumes, Vf = Df
                            ' × Vi and Vi = Vf / Df.
                            sum1 = q1 / q2
                            .lab_ans_1.Text = "Df,Dilution Factor= "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            sum2 = q0 * q2
                            .lab_ans_2.Text = "Vf,Final Volume "
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            sum3 = q1 / q0
                            .lab_ans_3.Text = "Vi,Initial Volume "
                            .lab_ans_prs_9.Text = Format(sum3, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Dilution Solution"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "V1,Soln Volume before Dilution:"
                        .Lab_equs2.Text = "M1,Conc before Dilution:"
                        .Lab_equs3.Text = "M2,Conc after Dilution:"
                        inst = "SITUATION :Dilution of a solution.Adding a solvent to change the concentraion of a solution.Calculates : Volume After Dilution V2=V1 * M1 / M2 Volume Of Solvent added during dilution V = V2 - V1"
                        inst = inst + "Where V1 = Volume of Solution before dilution"
                        inst = inst + "M1 = Concentration before dilution"
                        inst = inst + "M2 = Concentration after dilution"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(2)
                            ' V2 = V1·M1 / M2. With 1, 2 and 0.5 this gives 4.
                            sum1 = (q0 * q1) / (q2)
                            .lab_ans_1.Text = "V2,Volume After Dilution = "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            ' Solvent added is the volume increase: 4 − 1 = 3.
                            sum2 = sum1 - q0
                            .lab_ans_2.Text = "V,Volume Of Solvent Added During Dilution "
                            .lab_ans_prs_8.Text = Format(sum2, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Enthalpy"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "E,Enthalpy:"
                        .Lab_equs2.Text = "U,internal energy:"
                        .Lab_equs3.Text = "p,system pressure:"
                        .Lab_equs4.Text = "V,volume:"
                        inst = "SITUATION : Enthalpy Calculator is used to calculate the heat transfer during a quasistatic process taking place in a closed thermodynamic system under constant pressure (isobaric process)."
                        inst = inst + "E = U + PV where"
                        inst = inst + "E = Enthalpy (KJ),"
                        inst = inst + "U = internal energy (J,joules),"
                        inst = inst + "p = system pressure, (Pa,pascals),"
                        inst = inst + "V = volume, (m^3,cubic meters)."

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(4)
                            ' The four rows rearrange E = U + pV: E from U, p and V; U = E − pV; p
                            ' = (E − U) / V; V = (E − U) / p.
                            sum1 = q1 + (q2 * q3)
                            .lab_ans_1.Text = "E,Enthalpy= "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            sum1 = q0 - (q2 * q3)
                            .lab_ans_2.Text = "U,internal energy= "
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            sum1 = (q0 - q1) / q3
                            .lab_ans_3.Text = "p,system pressure= "
                            .lab_ans_prs_9.Text = Format(sum1, strunit_set)
                            sum1 = (q0 - q1) / q2
                            .lab_ans_4.Text = "V,Volume= "
                            .lab_ans_prs_10.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Estimate Equivalent Mass of a Acid"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(2)
                        .Lab_equs1.Text = "Molecular mass of acid:"
                        .Lab_equs2.Text = "No. of ionizable hydrogens:"
                        inst = "SITUATION :Estimate Equivalent mass of a acid"
                        inst = inst + "Equivalent mass of acid is the number of parts by mass of the acids which contains 1.008 parts by mass of replaceable hydrogen."
                        inst = inst + "Equivalent Mass = (Molecular mass of acid)/(No. of ionizable hydrogens)"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(1)
                            ' Equivalent mass is molecular mass divided by ionizable hydrogens: 98
                            ' / 2 = 49. Zero hydrogens give a zero divisor.
                            sum1 = q0 / q1
                            .lab_ans_1.Text = "Acid Equivalent="
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Equivalent Weight"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(4)
                        .Lab_equs1.Text = "Ew2,Equivalent Weight:"
                        .Lab_equs2.Text = "Ew1,Equivalent Weight:"
                        .Lab_equs3.Text = "CB,Weight:"
                        .Lab_equs4.Text = "AB,Weight:"
                        inst = "SITUATION :Equivalent Weight Calculation"
                        inst = inst + "Decomposition is a chemical reaction between two compounds in which the first and second parts of one reactant are united, respectively, with the second and first parts of the other reactant. This double decomposition method enables us to find the equivalent weight not only for the compounds but also for the component ions AB+CD--->AD+CB"
                        inst = inst + "Ew2=(Ew1*Weight CB/Weight AB)"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(4)
                            ' The rows rearrange Ew2 = Ew1·CB / AB for each of the four
                            ' quantities, each from the other three inputs.
                            sum1 = (q1 * q2) / (q3)
                            .lab_ans_1.Text = "Ew2,Equivalent Weight= "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            sum1 = (q0 * q3) / (q2)
                            .lab_ans_2.Text = "Ew1,Equivalent Weight= "
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            sum1 = (q0 * q3) / q1
                            .lab_ans_3.Text = "CB,Weight= "
                            .lab_ans_prs_9.Text = Format(sum1, strunit_set)
                            sum1 = (q1 * q2) / (q0)
                            .lab_ans_4.Text = "AB,Weight= "
                            .lab_ans_prs_10.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Henderson Hasselbalch Equation"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "k,Acid Dissociation Constant:"
                        .Lab_equs2.Text = "b,Molar Concentration of Conjugate Base:"
                        .Lab_equs3.Text = "a,Molar Concentration of Conjugate Acid:"
                        inst = "SITUATION :Henderson Hasselbalch Equation to describe derivation of pH as measure of acidity in biological and chemical systems."
                        inst = inst + "h = -Log(k) + Log(b / a)"
                        inst = inst + "Where h=pH value using Henderson Hasselbalch Formula,"
                        inst = inst + "k=Acid Dissociation Constant,"
                        inst = inst + "b=Molar Concentration of the Conjugate Base,"
                        inst = inst + "a=Molar Concentration of the Conjugate Acid"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(1)
                            ' Uses Math.Log10, base 10, unlike the natural Math.Log in the
                            ' heat-transfer cases. With Ka = 1.8e-5 and equal b and a the result
                            ' is about 4.74.
                            sum1 = -Math.Log10(q0) + Math.Log10(q1 / q2)
                            .lab_ans_1.Text = "h,pH value ="
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Molecular Mass GMV Law"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(1)
                        .Lab_equs1.Text = "Vapour density:"
                        inst = "SITUATION :Molecular Mass using GMV Law, Molecular mass = 2 x Vapour density"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(1)
                            ' Molecular mass is twice the vapour density: 16 gives 32.
                            sum1 = 2 * (q0)
                            .lab_ans_1.Text = "Molecular Mass = "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Vapour Density"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(3)
                        .Lab_equs1.Text = "Vapour density:"
                        .Lab_equs2.Text = "Density of gas:"
                        .Lab_equs3.Text = "Density of hydrogen:"
                        inst = "SITUATION :Vapour density = Density of gas/Density of hydrogen"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(3)
                            ' The three rows rearrange vapour density = gas density / hydrogen
                            ' density for each term from the other two inputs.
                            sum1 = q1 / q2
                            .lab_ans_1.Text = "Vapour density = "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            sum1 = q0 * q2
                            .lab_ans_2.Text = "Density of gas = "
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            sum1 = q1 / q0
                            .lab_ans_3.Text = "Density of hydrogen = "
                            .lab_ans_prs_9.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Percentage Mass"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(2)
                        .Lab_equs1.Text = "Solute weight:"
                        .Lab_equs2.Text = "Solvent weight:"
                        inst = "SITUATION :Works out the percentage mass of chemical in relation to total solution weight.Mass Percentage(%) solute = (Solute weight / (Solution weight)) * 100 Total Weight Solution = Solute weight + Solvent weight"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(1)
                            ' The divisor is solute plus solvent, so 10 and 90 give 10 %.
                            sum1 = (q0 / (q0 + q1)) * 100
                            .lab_ans_1.Text = "Mass Percent(%)= "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "Percentage Mass1"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(2)
                        .Lab_equs1.Text = "Solute mass:"
                        .Lab_equs2.Text = "Solvent mass:"
                        inst = "SITUATION :Works out percentage of chemical mass in total solvent mass.Mass Percent(%) = (Chemical mass / Total  Solvent Mass )x100"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(2)
                            ' The divisor is the solvent alone, so 10 and 90 give about 11.11 %.
                            ' The second row shows the total of 100.
                            sum1 = (q0 / q1) * 100
                            .lab_ans_1.Text = "Chemical Mass Percent(%)= "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            sum1 = q0 + q1
                            .lab_ans_2.Text = "Total solution weight= "
                            .lab_ans_prs_8.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With
                    End If

                Case "PPM To Molarity"
                    If TypeOf sender_type Is TreeView Then
                        heat_options_true(2)
                        .Lab_equs1.Text = "Parts Per Million (PPM):"
                        .Lab_equs2.Text = "Atomic Weight:"
                        inst = "SITUATION :PPM (parts per million) To Molarity.One parts per million equal to 0.000001 units."
                        inst = inst + "Molarity(mol/Solution) = (Parts Per Million (PPM) * 0.001 )/Atomic Weight"

                    ElseIf TypeOf sender_type Is Button Then
                        With frmsolutions.DefInstance
                            anssol_true(1)
                            ' Molarity is ppm × 0.001 / atomic weight: 58.5 ppm at atomic weight
                            ' 58.5 gives 0.001.
                            sum1 = (q0 * 0.001) / q1
                            .lab_ans_1.Text = "Molarity(mol/l) = "
                            .lab_ans_prs_7.Text = Format(sum1, strunit_set)
                            .lab_solution.Text = selheat
                        End With

                    End If

            End Select
        End With

        ' This shared tail runs once after any case, including unmatched titles. It finishes
        ' whichever mode the sender type selected.
        If TypeOf sender_type Is TreeView Then
            ' Loads the diagram named by filename. Cases that do not set it pass the name left by
            ' an earlier call.
            Call image_load(filename)
            ' Shows inst with the same first argument, 9, used by the per-case calls.
            displayinstructions(9, inst)

            ' Called after the new captions and instructions are in place.
            cleardisplayres()

        ElseIf TypeOf sender_type Is Button Then
            ' Runs only after a Button branch has written its answers to frmsolutions.
            displayres("")

        End If

' Reached both by the On Error jump and by normal fall-through from the tail.
L1:
        ' Runs on every exit of the routine, whether or not an error occurred.
        error_pro(0)


    End Sub


End Module
