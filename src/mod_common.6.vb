' Builds the main form's navigation tree for two sets of topics, hides the chemical-input
' controls, and turns values typed or shown on MainForm into results on frmsolutions.
' chem_prop_calculations picks one formula by the key string it receives. It reads every input
' from MainForm text boxes and labels with CDbl or Val, writes captions and formatted answers to
' frmsolutions labels, then calls displayres. Every routine works through each form's DefInstance.
' Any conversion error in the calculation routine jumps to the handler at its end, so that case's
' answers are not finished and displayres is skipped.
Option Strict Off
Option Explicit On
Partial Module mod_common

    
    ''' <summary>
    ''' Shows the tree and appends thirteen top-level topic nodes; nothing is cleared first, so a
    ''' second call adds the whole list again below the first.
    ''' </summary>
    Public Sub Drawing_setup()
        MainForm.DefInstance.treeView1.Visible = True

        set_invisible_panels()

        With MainForm.DefInstance.treeView1
            ' The two numbers are the image index and the selected-image index, so each node keeps
            ' the same icon whether or not it is selected.
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Chemical stoic.", 2, 2))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Dilutions", 1, 1))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Distillation - Smoker", 3, 3))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Heat calculations", 4, 4))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Situation solvers", 5, 5))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Mole calculations", 6, 6))
            ' This node reuses image 6, the same icon as "Mole calculations" above it.
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Pred. Liquid heat cap. calculations", 6, 6))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Solids/Liquids/Gases Properties", 7, 7))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Surface Tension Calculations", 8, 8))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Thermodynamic Data", 9, 9))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Thermal Conductivity Data", 10, 10))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Viscosity Calculations", 11, 11))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Periodic Table", 12, 12))
        End With

    End Sub

    ''' <summary>
    ''' Hides the chemical group box and appends three top-level nodes, with four child topics under
    ''' the last one; existing nodes are kept.
    ''' </summary>
    Public Sub Equations_Setup()
        MainForm.DefInstance.grpbox_chemical.Visible = False
        With MainForm.DefInstance.treeView1
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Equation Solvers", 2, 2))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Force Diagram Solvers", 1, 1))
            n = .Nodes.Add(New System.Windows.Forms.TreeNode("Maths Solvers", 3, 3))
            ' Nodes.Add returns the index of the node it just added, so n points at "Maths
            ' Solvers" here and the four child nodes below are attached to it.
            root1 = .Nodes.Item(n)
            root1.Nodes.Add(New System.Windows.Forms.TreeNode("Area/Surface/Volume"))
            root1.Nodes.Add(New System.Windows.Forms.TreeNode("Anti/Derivatives"))
            root1.Nodes.Add(New System.Windows.Forms.TreeNode("Work, Volume & Pressure Change, W"))
            root1.Nodes.Add(New System.Windows.Forms.TreeNode("Work, Compressor"))
        End With
    End Sub
    ''' <summary>
    ''' Hides a fixed set of MainForm labels, panels and group boxes in one pass; controls not named
    ''' here keep their current visibility.
    ''' </summary>
    Public Sub chemical_visible_false()

        With MainForm.DefInstance
            .Label10.Visible = False
            .Label8.Visible = False
            .ptemp.Visible = False
            .Label9.Visible = False
            .vptemp.Visible = False
            .cname.Visible = False
            .chem_lab_1.Visible = False
            .chem_lab_2.Visible = False
            .chem_lab_3.Visible = False
            .chem_lab_4.Visible = False
            .chem_lab_5.Visible = False
            .chem_lab_6.Visible = False
            .chem_lab_7.Visible = False
            .chem_lab_8.Visible = False
            .chem_lab_9.Visible = False
            .chem_lab_10.Visible = False
            .chem_lab_11.Visible = False
            .chem_lab_12.Visible = False
            .chem_lab_13.Visible = False
            .chem_lab_14.Visible = False
            .chem_lab_15.Visible = False
            .chem_lab_16.Visible = False
            .Label7.Visible = False
            .Label23.Visible = False
            .Label24.Visible = False
            .Label25.Visible = False
            .Label26.Visible = False
            .Label27.Visible = False
            .Label28.Visible = False
            .Label29.Visible = False
            .Label30.Visible = False
            .Label31.Visible = False
            .Label32.Visible = False
            .Label33.Visible = False
            .Label34.Visible = False
            .Label35.Visible = False
            .Label36.Visible = False
            .Label37.Visible = False
            .GroupBox2.Visible = False
            .panel_equations.Visible = False
            .GroupBox3.Visible = False
            .pan_heat.Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Works out one property set chosen by chem_select and shows it on frmsolutions; each case
    ''' turns on only the answer labels it fills.
    ''' </summary>
    Public Sub chem_prop_calculations(ByVal chem_select As String)
        ' CDbl throws on empty or non-numeric text, so any bad field sends control straight to
        ' Err_ and leaves later answers unwritten.
        On Error GoTo Err_

        Dim B As Double, c As Double
        Dim resp As Double
        Dim m_s As Double
        Dim data As Double
        Dim resp1 As Double
        Dim top As Double
        Dim bottom As Double
        Dim x As Double
        cleardisplayres()
        c = 0
        B = 0
        resp = 0
        ' There is no Case Else, so an unmatched key writes no answers but still reaches
        ' displayres.
        Select Case chem_select
            Case "CRITICAL"


                With MainForm.DefInstance
                    ' Inside this inner With, the leading-dot members refer to frmsolutions, so
                    ' every MainForm value below is named in full.
                    With frmsolutions.DefInstance
                        .lab_ans_1.Visible = True
                        .lab_ans_2.Visible = True
                        .lab_ans_3.Visible = True
                        .lab_ans_prs_7.Visible = True
                        .lab_ans_prs_8.Visible = True
                        .lab_ans_prs_9.Visible = True
                        .lab_ans_1.Text = "Critical Temp (K) = "
                        .lab_ans_2.Text = "Critical Pressure (atm) = "
                        .lab_ans_3.Text = "Critical Volume (m^3/kmal) = "
                        ' c, B and resp are each the sum of seven MainForm answer labels, taken as
                        ' three separate groups (labels 1 to 7, 8 to 14 and 15 to 21).
                        c = CDbl(MainForm.DefInstance.lab_chem_ans_1.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_2.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_3.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_4.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_5.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_6.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_7.Text)
                        B = CDbl(MainForm.DefInstance.lab_chem_ans_8.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_9.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_10.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_11.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_12.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_13.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_14.Text)
                        resp = CDbl(MainForm.DefInstance.lab_chem_ans_15.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_16.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_17.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_18.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_19.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_20.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_21.Text)
                        ' Divides txt_chem_1 by 0.567 + c - c²; for example c = 0.2 gives 0.567 +
                        ' 0.2 - 0.04 = 0.727 as the divisor.
                        .lab_ans_prs_7.Text = Format(CDbl(MainForm.DefInstance.txt_chem_1.Text) / (0.567 + c - (c ^ 2)), strunit_set)
                        ' ^ binds tighter than /, so txt_chem_2 is divided by the square of (0.34
                        ' + B); B = 0.06 gives a divisor of 0.16.
                        .lab_ans_prs_8.Text = Format(CDbl(MainForm.DefInstance.txt_chem_2.Text) / (0.34 + B) ^ 2, strunit_set)
                        ' The third answer needs no input box, just 0.04 added to the third label
                        ' sum.
                        .lab_ans_prs_9.Text = Format(0.04 + resp, strunit_set)
                        .lab_solution.Text = "Critical Constants Solutions"
                    End With
                End With
            Case "DIFF_LIQUID"
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_1.Text = "Liquid diffusivity,m^2/s = "
                    ' This uses the square root of the association factor (txt_chem_4) times the
                    ' molecular weight (txt_chem_2), multiplied by the temperature (txt_chem_3).
                    c = 1.1730000000000002E-13 * ((CDbl(MainForm.DefInstance.txt_chem_4.Text) * CDbl(MainForm.DefInstance.txt_chem_2.Text)) ^ 0.5) * CDbl(MainForm.DefInstance.txt_chem_3.Text)
                    ' The viscosity (txt_chem_1) goes below; the two lab_chem_ans values are added
                    ' before the 0.6 power is taken.
                    B = CDbl(MainForm.DefInstance.txt_chem_1.Text) * ((CDbl(MainForm.DefInstance.lab_chem_ans_1.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_2.Text)) ^ 0.6)
                    ' Double division does not throw, so a zero viscosity or zero label sum shows
                    ' as infinity rather than reaching the error handler.
                    .lab_ans_prs_7.Text = Format(c / B, strunit_set)
                    .lab_solution.Text = "Liquid diffusivity"
                End With
            Case "GAS_LIQUID"
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_1.Text = "Gas diffusivity,m^2/s = "
                    .lab_solution.Text = "Gas diffusivity"
                    ' Raises txt_chem_4 to the 1.75 power and multiplies it by the square root of
                    ' the sum of the reciprocals of txt_chem_1 and txt_chem_2.
                    c = 1.0129999999999999E-07 * ((CDbl(MainForm.DefInstance.txt_chem_4.Text)) ^ 1.75) * ((1 / CDbl(MainForm.DefInstance.txt_chem_1.Text) + 1 / CDbl(MainForm.DefInstance.txt_chem_2.Text)) ^ 0.5)
                    ' Cube roots of the two labels are added and squared; labels of 8 and 27 give
                    ' (2 + 3)² = 25, which is then multiplied by txt_chem_3.
                    B = CDbl(MainForm.DefInstance.txt_chem_3.Text) * ((CDbl(MainForm.DefInstance.lab_chem_ans_1.Text) ^ (1 / 3) + CDbl(MainForm.DefInstance.lab_chem_ans_2.Text) ^ (1 / 3)) ^ 2)
                    .lab_ans_prs_7.Text = Format(c / B, strunit_set)
                End With
            Case "PRED_HEAT"
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_1.Text = "Specific Heat Capactiy (kJ/kgC) ="
                    .lab_solution.Text = "Predition of liquid heat capacities"
                    ' Adds six answer labels, then txt_chem_2 is added on the next line; a total
                    ' of 120 with txt_chem_1 = 60 shows 2.
                    c = CDbl(MainForm.DefInstance.lab_chem_ans_1.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_2.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_3.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_4.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_5.Text) + CDbl(MainForm.DefInstance.lab_chem_ans_6.Text)
                    c = c + CDbl(MainForm.DefInstance.txt_chem_2.Text)
                    .lab_ans_prs_7.Text = Format((c) / CDbl(MainForm.DefInstance.txt_chem_1.Text), strunit_set)
                End With
            Case "CAL_VIS"
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_1.Text = "Viscosity, m Ns/m^2 ="
                    .lab_solution.Text = "Viscosity Calculations Results"
                    ' Product of label 1 and txt_chem_2, scaled by 0.001, divided by txt_chem_1,
                    ' then 2.9 is taken away; this is the exponent used next.
                    B = (CDbl(MainForm.DefInstance.lab_chem_ans_1.Text)) * CDbl(MainForm.DefInstance.txt_chem_2.Text) * 0.001 / CDbl(MainForm.DefInstance.txt_chem_1.Text) - 2.9
                    B = (10 ^ (B))
                    ' 10 is raised to a power twice before dividing by 10; an inner value of 3.2
                    ' gives B = 0.3, then 10^0.3 ≈ 1.995, then 10^1.995 ≈ 98.9, shown as about
                    ' 9.89.
                    .lab_ans_prs_7.Text = Format((10 ^ (B)) / 10, strunit_set)
                End With
            Case "THERM_LIQUIDS"
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_1.Text = "Thermal Conductivity, k ,(w/mC) ="
                    .lab_solution.Text = "Thermal Conductivity Liquids"
                    m_s = CDbl(MainForm.DefInstance.txt_chem_1.Text)
                    data = CDbl(MainForm.DefInstance.txt_chem_2.Text)
                    resp1 = CDbl(MainForm.DefInstance.txt_chem_3.Text)
                    ' Takes the cube root of data⁴ / m_s, then multiplies by resp1 and the
                    ' constant; data = 2 and m_s = 2 give 16 / 2 = 8, whose cube root is 2.
                    .lab_ans_prs_7.Text = Format(3.5600000000000005E-05 * resp1 * (((data ^ 4) / m_s) ^ (1 / 3)), strunit_set)
                End With
            Case "THERM_GASES"
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_1.Text = "Thermal Conductivity,k,(w/mC)="
                    .lab_solution.Text = "Thermal Conductivity Gases"
                    top = CDbl(MainForm.DefInstance.txt_chem_1.Text)
                    bottom = CDbl(MainForm.DefInstance.txt_chem_2.Text)
                    x = CDbl(MainForm.DefInstance.txt_chem_3.Text)
                    ' Result is top × (bottom + 10.4 / x); top = 0.01, bottom = 1 and x = 5.2 give
                    ' 0.01 × 3 = 0.03.
                    .lab_ans_prs_7.Text = Format(((top) * (bottom + 10.4 / x)), strunit_set)
                End With
            Case "SUR_TEN"

                ' c is rebuilt here as a weighted sum of up to twenty-four box counts, each count
                ' multiplied by its own fixed weight.
                c = 0
                ' Val returns 0 for empty or non-numeric text, so blank boxes are skipped without
                ' calling CDbl; text that only starts with a number still passes Val and then
                ' fails in CDbl.
                If Val(MainForm.DefInstance.tbox_1.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_1.Text) * 4.8
                If Val(MainForm.DefInstance.tbox_2.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_2.Text) * 17.1
                If Val(MainForm.DefInstance.tbox_3.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_3.Text) * 11.3
                If Val(MainForm.DefInstance.TBox_4.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.TBox_4.Text) * 20
                If Val(MainForm.DefInstance.Tbox_5.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.Tbox_5.Text) * 60
                If Val(MainForm.DefInstance.tbox_6.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_6.Text) * 12.5
                If Val(MainForm.DefInstance.tbox_7.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_7.Text) * 48.2
                If Val(MainForm.DefInstance.tbox_8.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_8.Text) * 37.7
                If Val(MainForm.DefInstance.tbox_9.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_9.Text) * 25.7
                If Val(MainForm.DefInstance.tbox_10.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_10.Text) * 54.3
                If Val(MainForm.DefInstance.tbox_11.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_11.Text) * 68
                If Val(MainForm.DefInstance.tbox_12.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_12.Text) * 91
                If Val(MainForm.DefInstance.tbox_13.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_13.Text) * 62.5
                If Val(MainForm.DefInstance.tbox_14.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_14.Text) * 25
                If Val(MainForm.DefInstance.tbox_15.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_15.Text) * 38.6
                If Val(MainForm.DefInstance.tbox_16.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_16.Text) * 57.9
                If Val(MainForm.DefInstance.tbox_17.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_17.Text) * 50.1
                If Val(MainForm.DefInstance.tbox_18.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_18.Text) * 23.2
                If Val(MainForm.DefInstance.tbox_19.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_19.Text) * 23.2
                If Val(MainForm.DefInstance.tbox_20.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_20.Text) * 46.6
                If Val(MainForm.DefInstance.tbox_21.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_21.Text) * 16.7
                If Val(MainForm.DefInstance.tbox_22.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_22.Text) * 11.6
                If Val(MainForm.DefInstance.tbox_23.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_23.Text) * 8.5
                If Val(MainForm.DefInstance.tbox_24.Text) > 0 Then c = c + CDbl(MainForm.DefInstance.tbox_24.Text) * 6.1
                ' For example, 2 in tbox_1 and 1 in tbox_3 give c = 2 × 4.8 + 1 × 11.3 = 20.9, the
                ' first value shown.
                With frmsolutions.DefInstance
                    .lab_ans_1.Visible = True
                    .lab_ans_2.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_prs_8.Visible = True
                    .lab_ans_1.Text = "Sugden's parachor ="
                    .lab_ans_2.Text = "Surface Tension, mJ/m^2 ="
                    .lab_solution.Text = "Surface Tension Solutions"
                    .lab_ans_prs_7.Text = Format((c), strunit_set)
                    ' c times the difference of tbox_id and tbox_sd, divided by tbox_molw, is
                    ' raised to the fourth power before the 10^-12 factor is applied, since ^
                    ' binds tighter than *.
                    .lab_ans_prs_8.Text = Format(((c * (CDbl(MainForm.DefInstance.tbox_id.Text) - CDbl(MainForm.DefInstance.tbox_sd.Text))) / CDbl(MainForm.DefInstance.tbox_molw.Text)) ^ 4 * 10 ^ -12, strunit_set)
                End With

        End Select
        ' Runs only when no error was raised above, after the chosen case has filled its labels.
        displayres("")
' With no Exit Sub before this label, error_pro(0) runs both after displayres on success and after
' a jump from any error.
Err_:   'Error This traps errors if they occur.
        error_pro(0)
    End Sub


End Module
