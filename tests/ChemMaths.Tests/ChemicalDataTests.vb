Imports System.Globalization

''' <summary>Main Functions > Chemical Data: compound look-ups (C1) and group-contribution estimates (C2).</summary>
Public Class ChemicalDataTests
    ''' <summary>Selects a node under Chemical Data, as a user does on the Main Functions tab.</summary>
    Private Shared Function OpenNode(ByVal text As String) As MainForm
        Dim main As MainForm = Program.Start()
        ' Setting SelectedTab to the tab already shown raises no change, so when another tab is up
        ' or the tree lacks a "Chemical Data" root, Tabequations is chosen first to make the
        ' switch to Tabunits a real change.
        If main.tabmain.SelectedTab IsNot main.Tabunits OrElse Not main.treeView1.Nodes.Cast(Of TreeNode).Any(Function(n) n.Text = "Chemical Data") Then
            main.tabmain.SelectedTab = main.Tabequations
            main.tabmain.SelectedTab = main.Tabunits
        End If
        ' First throws InvalidOperationException when no root has exactly the text "Chemical
        ' Data", so a renamed root fails here rather than at a later assertion.
        Dim root As TreeNode = main.treeView1.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Chemical Data")
        ' The root first, so that choosing the node already selected sets its screen up again.
        main.treeView1.SelectedNode = root
        ' The child is matched on its exact text. An unknown name throws
        ' InvalidOperationException, as the root look-up above does.
        main.treeView1.SelectedNode = root.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = text)
        ' Results in scientific form, whatever format an earlier test saved.
        strunit_set = "0.0000E+00"
        Return main
    End Function

    ''' <summary>The number at the end of a result line such as "Critical Temp (K) =   5.6201E+02".</summary>
    Private Shared Function Result(ByVal lab As Label) As Double
        ' Takes whatever follows the last space, so "Critical Temp (K) =   5.6201E+02" gives
        ' "5.6201E+02" = 562.01. InvariantCulture keeps "." as the decimal sign under any locale.
        ' A label ending in a word, such as the error message ending in "again", makes Parse throw
        ' FormatException.
        Return Double.Parse(lab.Text.Substring(lab.Text.LastIndexOf(" ") + 1), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Answers the group form of this type: types the counts into its boxes and presses Okay.</summary>
    Private Shared Sub AnswerForm(ByVal formType As String, ParamArray counts() As String)
        ' The handler receives the opened form as f. It sets the given boxes and presses Okay
        ' (Command1) on that form.
        Program.Answer(formType, Sub(f)
                                     ' counts holds pairs: a control name at the even index and
                                     ' its text at the next, so ("_r_r_3", "6") types 6 into box
                                     ' _r_r_3. An odd count throws IndexOutOfRangeException at
                                     ' counts(i + 1).
                                     For i As Integer = 0 To counts.Length - 1 Step 2
                                         ' Find with True searches nested containers, and (0)
                                         ' takes the first match. A name with no match throws
                                         ' IndexOutOfRangeException.
                                         f.Controls.Find(counts(i), True)(0).Text = counts(i + 1)
                                     Next
                                     CType(f.Controls.Find("Command1", True)(0), Button).PerformClick()
                                     ' The form is closed only if Okay left it visible. This lets
                                     ' the helper serve forms that close themselves and forms that
                                     ' stay open, like the "mis" form below.
                                     If f.Visible Then f.Close()
                                 End Sub)
    End Sub

    ''' <summary>Answers the contribution prompt of a button that has no group form.</summary>
    Private Shared Sub AnswerPrompt(ByVal value As String)
        ' This is for a plain "Form" prompt. OfType looks only at the form's direct children,
        ' unlike the nested Find in AnswerForm, and the first TextBox among them gets the value.
        Program.Answer("Form", Sub(f)
                                   f.Controls.OfType(Of TextBox).First().Text = value
                                   ' The value is submitted through the prompt's AcceptButton, as
                                   ' pressing Enter would do.
                                   f.AcceptButton.PerformClick()
                               End Sub)
    End Sub

    ''' <summary>
    ''' Changing SelectedIndex alone must refill the formula, weight and melting-point labels; no
    ''' button press is involved.
    ''' </summary>
    <Fact>
    Public Sub PickingACompoundShowsItsProperties()
        Dim main As MainForm = OpenNode("Chemical Inorganic Properties")
        Assert.True(main.grpbox_chemical.Visible)
        Assert.Equal("Sodium chloride", main.Combox_dataload.Text)
        Assert.Equal("NaCl", main.Label37.Text)
        main.Combox_dataload.SelectedIndex = main.Combox_dataload.Items.IndexOf("Potassium nitrate")
        Assert.Equal("KNO3", main.Label37.Text)
        Assert.Equal("101.10", main.Label36.Text)
        Assert.Equal("d 400", main.Label31.Text)
        ' "?" in a file is N/A, or a blank in the joined reagents line.
        main.Combox_dataload.SelectedIndex = main.Combox_dataload.Items.IndexOf("Calcium carbonate")
        Assert.Equal("N/A", main.Label31.Text)
        ' The reagents label joins five fields with " , ". Only the first two hold text here; the
        ' three "?" fields come out blank.
        Assert.Equal("s acids , s NH4Cl ,    ,    ,   ", main.Label28.Text)
    End Sub

    ''' <summary>Every data-file node lists its file's compounds and shows the first one.</summary>
    <Theory>
    <InlineData("Chemical Organic Properties", 5, "Acetic acid", "Ethanoic acid")>
    <InlineData("Liquids", 5, "Water", "0.998")>
    <InlineData("Gases", 6, "Air", "0.001293")>
    <InlineData("Solids", 5, "Aluminium", "2.70")>
    <InlineData("Thermodynamic Data-Compound", 6, "Water", "H2O")>
    <InlineData("Thermodynamic Data-Element", 7, "Al", "Al")>
    <InlineData("Physical Chemical Data", 5, "Water", "18.015")>
    Public Sub EachDataNodeLoadsItsFile(ByVal node As String, ByVal count As Integer, ByVal first As String, ByVal shown As String)
        Dim main As MainForm = OpenNode(node)
        ' count is the number of records in that node's file, so adding or removing a record
        ' changes this expectation.
        Assert.Equal(count, main.Combox_dataload.Items.Count)
        Assert.Equal(first, main.Combox_dataload.Text)
        ' Label37 shows a different field per node: a synonym, a formula, a density or a molecular
        ' weight, e.g. "0.998" for water under Liquids.
        Assert.Equal(shown, main.Label37.Text)
    End Sub

    <Fact>
    Public Sub VapourPressureAtATemperature()
        Dim main As MainForm = OpenNode("Physical Chemical Data")
        ' 24 fields a record: the last compound is listed under its own name and found.
        main.Combox_dataload.SelectedIndex = 4
        Assert.Equal("Toluene", main.Combox_dataload.Text)
        Assert.Equal("C7H8", main.cname.Text)
        main.Combox_dataload.SelectedIndex = 0
        Assert.Equal("H2O", main.cname.Text)
        ' These two water values, 284 and 441, bracket 373.15 but not 500, in line with the range
        ' message checked below.
        Assert.Equal(284.0, CDbl(main.Label23.Text))
        Assert.Equal(441.0, CDbl(main.Label7.Text))
        ' Antoine: ln P = 18.3036 - 3816.44 / (T - 46.13); water boils at 373.15 K.
        main.vptemp.Text = "373.15"
        Assert.Equal("373.15", main.vptemp.Text)
        ' Worked: 373.15 - 46.13 = 327.02, 3816.44 / 327.02 = 11.670, 18.3036 - 11.670 = 6.633,
        ' and e^6.633 is about 760, inside 755 to 765.
        Assert.InRange(CDbl(main.Label24.Text), 755.0, 765.0)
        main.vptemp.Text = "500"
        Assert.Equal("incorrect temperature range", main.Label24.Text)
        ' Heat temperature: Cp = A + B T + C T^2 + D T^3 and log mu = VISA (1/T - 1/VISB).
        main.ptemp.Text = "400"
        ' Worked: 32.243 + 0.7696 + 1.688 - 0.2301 = 34.4705, checked to six decimal places.
        Assert.Equal(32.243 + 0.001924 * 400 + 0.00001055 * 400 ^ 2 - 0.000000003596 * 400 ^ 3, CDbl(main.Label25.Text), 6)
        ' On this screen Label28 holds the viscosity at ptemp rather than a reagents line.
        Assert.Equal(10 ^ (658.25 * (1 / 400 - 1 / 283.16)), CDbl(main.Label28.Text), 6)
    End Sub

    <Fact>
    Public Sub CriticalConstantsFromRingGroups()
        Dim main As MainForm = OpenNode("Critical Constants Properties")
        Assert.True(main.GroupBox2.Visible)
        Assert.Equal("Ring", main.btn_chem_2.Text)
        ' Benzene: six =CH- ring groups, boiling point 353.3 K, molecular weight 78.11.
        AnswerForm("ring", "_r_r_3", "6")
        main.btn_chem_2.PerformClick()
        ' Six groups give 6 x 0.011, 6 x 0.154 and 6 x 0.037. The ring button fills labels 2, 9
        ' and 16, that is its index, index + 7 and index + 14.
        Assert.Equal(0.066, CDbl(main.lab_chem_ans_2.Text), 6)
        Assert.Equal(0.924, CDbl(main.lab_chem_ans_9.Text), 6)
        Assert.Equal(0.222, CDbl(main.lab_chem_ans_16.Text), 6)
        ' No button is pressed: the results refresh as each box's text changes.
        main.txt_chem_1.Text = "353.3"
        main.txt_chem_2.Text = "78.11"
        Assert.StartsWith("Critical Temp (K)", main.lab_ans_11.Text)
        ' Precision 0 compares to the nearest whole number, so about 562 K is accepted for
        ' benzene.
        Assert.Equal(562.0, Result(main.lab_ans_11), 0)
        Assert.Equal(48.9, Result(main.lab_ans_21), 1)
        Assert.Equal(0.262, Result(main.lab_ans_31), 3)
        ' An empty or non-numeric box gives the program's own message.
        main.txt_chem_1.Text = ""
        Assert.Equal("Error! Check Data entry and try again", main.lab_ans_11.Text)
        main.txt_chem_1.Text = "abc"
        Assert.Equal("Error! Check Data entry and try again", main.lab_ans_11.Text)
    End Sub

    ''' <summary>Which form each button opens, and which answer labels its groups fill.</summary>
    <Theory>
    <InlineData("Critical Constants Properties", 1, "non_ring", "_n_r_0", "lab_chem_ans_1", 0.02, "lab_chem_ans_8", 0.227, "lab_chem_ans_15", 0.055)>
    <InlineData("Critical Constants Properties", 3, "Halo", "_h_h_1", "lab_chem_ans_3", 0.017, "lab_chem_ans_10", 0.32, "lab_chem_ans_17", 0.049)>
    <InlineData("Critical Constants Properties", 4, "oxy", "_o_o_0", "lab_chem_ans_4", 0.082, "lab_chem_ans_11", 0.06, "lab_chem_ans_18", 0.018)>
    <InlineData("Critical Constants Properties", 5, "nitro", "_nit_0", "lab_chem_ans_5", 0.031, "lab_chem_ans_12", 0.095, "lab_chem_ans_19", 0.028)>
    <InlineData("Critical Constants Properties", 6, "sul", "_s_s_0", "lab_chem_ans_6", 0.015, "lab_chem_ans_13", 0.27, "lab_chem_ans_20", 0.055)>
    <InlineData("Pred. Liquid heat cap. calculations", 2, "in_a_ring", "_comp_con_9", "lab_chem_ans_2", 18.42, "lab_chem_ans_1", 0, "lab_chem_ans_3", 0)>
    <InlineData("Pred. Liquid heat cap. calculations", 3, "oxy_gen", "_comp_con_13", "lab_chem_ans_3", 35.17, "lab_chem_ans_1", 0, "lab_chem_ans_2", 0)>
    <InlineData("Pred. Liquid heat cap. calculations", 4, "hal_gen", "_comp_con_23", "lab_chem_ans_4", 36.01, "lab_chem_ans_1", 0, "lab_chem_ans_3", 0)>
    <InlineData("Pred. Liquid heat cap. calculations", 5, "nit_gen", "_comp_con_28", "lab_chem_ans_5", 58.62, "lab_chem_ans_1", 0, "lab_chem_ans_4", 0)>
    <InlineData("Viscosity Calculations", 1, "viscal", "_am_1", "lab_chem_ans_1", 29.7, "lab_chem_ans_2", 0, "lab_chem_ans_3", 0)>
    Public Sub EachButtonOpensTheFormThatFeedsItsLabels(ByVal node As String, ByVal button As Integer, ByVal formType As String, ByVal box As String,
                                                        ByVal lab1 As String, ByVal v1 As Double, ByVal lab2 As String, ByVal v2 As Double, ByVal lab3 As String, ByVal v3 As Double)
        ' One group of each kind is entered, so lab1 holds that group's single contribution. For
        ' heat capacity and viscosity, the labels of the other buttons stay at 0.
        Dim main As MainForm = OpenNode(node)
        AnswerForm(formType, box, "1")
        ' The button is found by name, so button 3 is btn_chem_3, the Halo button, which opens the
        ' "Halo" form.
        CType(main.GroupBox2.Controls.Find("btn_chem_" & button, True)(0), Button).PerformClick()
        Assert.Equal(v1, CDbl(main.GroupBox2.Controls.Find(lab1, True)(0).Text), 6)
        Assert.Equal(v2, CDbl(main.GroupBox2.Controls.Find(lab2, True)(0).Text), 6)
        Assert.Equal(v3, CDbl(main.GroupBox2.Controls.Find(lab3, True)(0).Text), 6)
    End Sub

    <Fact>
    Public Sub MiscellaneousBoronKeepsSiliconPressureTerm()
        Dim main As MainForm = OpenNode("Critical Constants Properties")
        ' The form stays open after Okay; its eXit button closes it.
        Program.Answer("mis", Sub(f)
                                  f.Controls.Find("_m_m_0", True)(0).Text = "1"
                                  f.Controls.Find("_m_m_1", True)(0).Text = "1"
                                  CType(f.Controls.Find("Command1", True)(0), Button).PerformClick()
                                  CType(f.Controls.Find("Command2", True)(0), Button).PerformClick()
                              End Sub)
        main.btn_chem_7.PerformClick()
        ' Button 7 follows the same column rule as the others: labels 7, 14 and 21.
        Assert.Equal(0.06, CDbl(main.lab_chem_ans_7.Text), 6)
        Assert.Equal(0.54, CDbl(main.lab_chem_ans_14.Text), 6)
        Assert.Equal(0.0, CDbl(main.lab_chem_ans_21.Text))
    End Sub

    <Fact>
    Public Sub LiquidHeatCapacityAddsPositiveContributions()
        Dim main As MainForm = OpenNode("Pred. Liquid heat cap. calculations")
        ' Propane: 2 CH3 + 1 CH2 = 2 x 36.84 + 30.4.
        AnswerForm("Alkane", "_comp_con_0", "2", "_comp_con_1", "1")
        main.btn_chem_1.PerformClick()
        ' Worked: 2 x 36.84 + 30.4 = 73.68 + 30.4 = 104.08.
        Assert.Equal(104.08, CDbl(main.lab_chem_ans_1.Text), 6)
        ' Sulphur/Hydrogen has no group form: its contribution is asked for.
        AnswerPrompt("44.8")
        main.btn_chem_6.PerformClick()
        ' The prompted contribution is shown exactly as typed, not reformatted through
        ' strunit_set.
        Assert.Equal("44.8", main.lab_chem_ans_6.Text)
        ' txt_chem_2 is zeroed before the weight is typed. The expected result is 148.88 / 88.17,
        ' about 1.6886, checked to three places.
        main.txt_chem_2.Text = "0"
        main.txt_chem_1.Text = "88.17"
        Assert.Equal((104.08 + 44.8) / 88.17, Result(main.lab_ans_11), 3)
    End Sub

    <Fact>
    Public Sub LiquidDiffusivityWilkeChang()
        Dim main As MainForm = OpenNode("Liquid Diffusivities Calculations")
        ' Benzene in water: 6 C + 6 H = 0.111, six-membered ring -0.015, so V = 0.096.
        AnswerPrompt("0.111")
        main.btn_chem_1.PerformClick()
        AnswerForm("diff_liq_2", "_diff_lq_51", "1")
        main.btn_chem_2.PerformClick()
        Assert.Equal(-0.015, CDbl(main.lab_chem_ans_2.Text), 6)
        main.txt_chem_1.Text = "0.89"  ' viscosity
        main.txt_chem_2.Text = "18"    ' molecular weight
        main.txt_chem_3.Text = "298"   ' temperature
        main.txt_chem_4.Text = "2.6"   ' association factor
        ' Worked: sqrt(46.8) = 6.841 and 0.096^0.6 = 0.2451, so 1.173E-13 x 6.841 x 298 / (0.89 x
        ' 0.2451) is about 1.096E-09. The check allows 0.1 % either way.
        Dim expected As Double = 0.0000000000001173 * Math.Sqrt(2.6 * 18) * 298 / (0.89 * 0.096 ^ 0.6)
        Assert.InRange(Result(main.lab_ans_11), expected * 0.999, expected * 1.001)
    End Sub

    <Fact>
    Public Sub GasDiffusivityFuller()
        Dim main As MainForm = OpenNode("Gas Diffusivities Calculations")
        ' Air (20.1) in water vapour (12.7), 298 K, 1 bar.
        AnswerPrompt("20.1")
        main.btn_chem_1.PerformClick()
        AnswerPrompt("12.7")
        main.btn_chem_2.PerformClick()
        main.txt_chem_1.Text = "29"
        main.txt_chem_2.Text = "18"
        main.txt_chem_3.Text = "1"
        main.txt_chem_4.Text = "298"
        ' Worked: 298^1.75 = 21374, the root term is 0.3001, and (2.719 + 2.333)^2 = 25.52, giving
        ' about 2.55E-05 within 0.1 %.
        Dim expected As Double = 0.0000001013 * 298 ^ 1.75 * Math.Sqrt(1 / 29 + 1 / 18) / (20.1 ^ (1 / 3) + 12.7 ^ (1 / 3)) ^ 2
        Assert.InRange(Result(main.lab_ans_11), expected * 0.999, expected * 1.001)
    End Sub

    <Fact>
    Public Sub BinaryMixtureViscosityOnItsOwnForm()
        Dim main As MainForm = OpenNode("Viscosity Calculations")
        ' This form shows its own answer, so the handler copies _bvans_6 into shown before bvexit
        ' closes the form.
        Dim shown As String = ""
        Program.Answer("bvisc", Sub(f)
                                    ' Each entry is "name:value", split at the colon into a box
                                    ' name and its text.
                                    For Each v In {"_md_0:100", "_md_1:100", "_md_2:1000", "_md_3:320", "_md_4:320", "_md_5:0.5", "_md_6:0.5"}
                                        f.Controls.Find(v.Split(":"c)(0), True)(0).Text = v.Split(":"c)(1)
                                    Next
                                    shown = f.Controls.Find("_bvans_6", True)(0).Text
                                    CType(f.Controls.Find("bvexit", True)(0), Button).PerformClick()
                                End Sub)
        main.btn_chem_2.PerformClick()
        ' Weights 100, contributions 320, fractions 0.5, density 1000: log log (10 mu) = 0.3.
        Assert.Equal(10 ^ (10 ^ 0.3) / 10, CDbl(shown), 4)
    End Sub

    <Fact>
    Public Sub ThermalConductivityOfLiquidsAndGases()
        Dim main As MainForm = OpenNode("Thermal Conductivity-Liquids")
        main.txt_chem_1.Text = "18"
        main.txt_chem_2.Text = "1000"
        main.txt_chem_3.Text = "4.18"
        ' Worked: (1E12 / 18)^(1/3) = 3816, and 3.56E-05 x 4.18 x 3816 is about 0.568.
        Assert.Equal(0.0000356 * 4.18 * (1000.0 ^ 4 / 18) ^ (1 / 3), Result(main.lab_ans_11), 3)
        ' The gases node is opened the same way and its boxes are typed into afresh.
        main = OpenNode("Thermal Conductivity-Gases")
        main.txt_chem_1.Text = "0.018"
        main.txt_chem_2.Text = "1.005"
        main.txt_chem_3.Text = "29"
        ' Worked: 10.4 / 29 = 0.3586, and 0.018 x 1.3636 = 0.02454.
        Assert.Equal(0.018 * (1.005 + 10.4 / 29), Result(main.lab_ans_11), 4)
    End Sub

    <Fact>
    Public Sub SurfaceTensionFromParachor()
        Dim main As MainForm = OpenNode("Surface Tension Calculations")
        ' Surface tension uses GroupBox3 and its tbox_ boxes instead of the txt_chem_ boxes of
        ' GroupBox2.
        Assert.True(main.GroupBox3.Visible)
        ' Benzene: 6 C, 6 H, 3 double bonds, one six-membered ring; parachor 207.1.
        main.tbox_1.Text = "6"
        main.tbox_2.Text = "6"
        main.tbox_18.Text = "3"
        main.tbox_24.Text = "1"
        main.tbox_sd.Text = "0"
        main.tbox_molw.Text = "78.11"
        main.tbox_id.Text = "879"
        Assert.Equal(207.1, Result(main.lab_ans_11), 1)
        ' Worked: 207.1 x 879 / 78.11 = 2330.6, and 2330.6^4 x 1E-12 is about 29.5.
        Assert.Equal((207.1 * 879 / 78.11) ^ 4 * 0.000000000001, Result(main.lab_ans_21), 2)
        ' Only the answer that needs the molecular weight is checked here; lab_ans_21 changes to
        ' the error message.
        main.tbox_molw.Text = "x"
        Assert.Equal("Error! Check Data entry and try again", main.lab_ans_21.Text)
    End Sub
End Class
