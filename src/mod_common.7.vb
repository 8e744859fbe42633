' Sets up the main form's chemical calculation area for one of seven property calculations, or
' switches it to the GroupBox3 view. critical_constants_setup first calls cleardisplayres and then
' chemical_GRPBOX2_Visible_false to hide every button, label and text box in GroupBox2. It then
' turns back on, labels and instructs only the controls that the chosen option uses, and ends by
' calling calc_chem. All shared state lives on the controls of MainForm.DefInstance, so the
' hide-then-show order is what keeps one option's controls from leaking into the next.
' surface_ten_visible hides GroupBox2 as a whole and hands GroupBox3 to
' chemical_group_box3_visible.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.IO

Partial Module mod_common

    ''' <summary>
    ''' chem_opt selects the layout, 1 to 7. Any other value still runs the reset steps, leaving
    ''' GroupBox2 visible with every inner control hidden, a blank instruction label and no
    ''' calc_chem call.
    ''' </summary>
    Sub critical_constants_setup(ByVal chem_opt As Byte)

        ' Each instruction part starts as a single space, and each case concatenates only the
        ' parts it fills. Cases 6 and 7 use ins1 and ins2 only, so ins3 and ins4 are never read
        ' there.
        Dim ins1 As String = " ", ins2 As String = " ", ins3 As String = " ", ins4 As String = " "
        cleardisplayres()
        ' Hiding all 7 buttons, 4 name labels, 21 answer labels and 4 text boxes lets each case
        ' switch on only what it needs. Without this step, btn_chem_7 and lab_chem_ans_21 from
        ' option 1 would stay visible after switching to option 2.
        chemical_GRPBOX2_Visible_false()

        With MainForm.DefInstance
            .lbinstru_1.Text = " "
            .panel_equations.Visible = False
            .pan_heat.Visible = False
            .GroupBox2.Visible = True
            .GroupBox3.Visible = False
            .grpbox_chemical.Visible = False
            ' All four text boxes are reset to 1, 2, 3 and 4 on every call, even those the chosen
            ' case keeps hidden. The calc_chem at the end of each case therefore reads these
            ' values, not figures typed for an earlier option. For example, option 6 starts with
            ' molecular weight 1, density 2 and heat capacity 3.
            .txt_chem_1.Text = "1"
            .txt_chem_2.Text = "2"
            .txt_chem_3.Text = "3"
            .txt_chem_4.Text = "4"

            Select Case chem_opt

                ' Option 1 shows all seven structure-group buttons, all 21 answer labels and two
                ' inputs: boiling point in txt_chem_1 and molecular weight in txt_chem_2.
                Case 1
                    .GroupBox2.Text = "Critical Constatnts"
                    .btn_chem_1.Visible = True : .btn_chem_1.Text = "Non-ring"
                    .btn_chem_2.Text = "Ring"
                    .btn_chem_3.Text = "Halogen"
                    .btn_chem_4.Text = "Oxygen"
                    .btn_chem_5.Text = "Nitrogen"
                    .btn_chem_6.Text = "Sulphur"
                    .btn_chem_7.Text = "Miscell."
                    .btn_chem_2.Visible = True
                    .btn_chem_3.Visible = True : .btn_chem_4.Visible = True : .btn_chem_5.Visible = True
                    .btn_chem_6.Visible = True
                    .btn_chem_7.Visible = True
                    .lab_chem_ans_1.Visible = True : .lab_chem_ans_2.Visible = True : .lab_chem_ans_3.Visible = True : .lab_chem_ans_4.Visible = True
                    .lab_chem_ans_5.Visible = True : .lab_chem_ans_6.Visible = True : .lab_chem_ans_7.Visible = True : .lab_chem_ans_8.Visible = True
                    .lab_chem_ans_9.Visible = True : .lab_chem_ans_10.Visible = True : .lab_chem_ans_11.Visible = True : .lab_chem_ans_12.Visible = True : .lab_chem_ans_13.Visible = True
                    .lab_chem_ans_14.Visible = True : .lab_chem_ans_15.Visible = True : .lab_chem_ans_16.Visible = True : .lab_chem_ans_17.Visible = True
                    .lab_chem_ans_18.Visible = True : .lab_chem_ans_19.Visible = True : .lab_chem_ans_20.Visible = True : .lab_chem_ans_21.Visible = True
                    .lab_chem_name_1.Visible = True
                    .lab_chem_name_2.Visible = True
                    .txt_chem_1.Visible = True
                    .txt_chem_2.Visible = True
                    .lab_chem_name_1.Text = "Normal Boiling Point ="
                    .lab_chem_name_2.Text = "Molecular Weight ="
                    ins1 = "METHOD OF USE : 1.Enter compounds structure information "
                    ins2 = "by selecting the structure buttons.(refer help further information) 2.Enter "
                    ins3 = "compounds boiling and Molecular weight information. Calculations occur every number input change, critical values diplayed."
                    ' The parts are joined with no added separator, so the spacing between
                    ' sentences comes from the trailing spaces inside ins1 and ins2.
                    .lbinstru_1.Text = ins1 + ins2 + ins3
                    ' Cases 1 to 5 call clear_data_display_values before calc_chem, while cases 6
                    ' and 7 call calc_chem without it.
                    clear_data_display_values()
                    .calc_chem()

                ' Option 2 uses all four inputs, two structure buttons and two answer labels. The
                ' inputs are viscosity, molecular weight, temperature and association factor.
                Case 2
                    .GroupBox2.Text = "Liquid Diffusivities Calculations"

                    .lab_chem_name_1.Visible = True
                    .lab_chem_name_2.Visible = True
                    .lab_chem_name_3.Visible = True
                    .lab_chem_name_4.Visible = True
                    .lab_chem_name_1.Text = "Viscosity of component ="
                    .lab_chem_name_2.Text = "Molecular Weight ="
                    .lab_chem_name_3.Text = "Temperature, K ="
                    .lab_chem_name_4.Text = "Association Factor ="
                    .btn_chem_1.Visible = True
                    .btn_chem_2.Visible = True
                    .btn_chem_1.Text = "Atomic/molecular"
                    .btn_chem_2.Text = "Oxygen/Ring"
                    .lab_chem_ans_1.Visible = True
                    .lab_chem_ans_2.Visible = True
                    .txt_chem_1.Visible = True
                    .txt_chem_2.Visible = True
                    .txt_chem_3.Visible = True
                    .txt_chem_4.Visible = True
                    ins1 = "METHOD OF USE: 1. Enter compounds structure information "
                    ins2 = "by selecting structure buttons.(ref help for further information) 2. Enter "
                    ins3 = "the compounds propertities. Calculations occur every number input change, Diffusivity displayed."
                    .lbinstru_1.Text = ins1 + ins2 + ins3
                    clear_data_display_values()
                    .calc_chem()

                ' Option 3 uses the same control set as option 2: four inputs, two buttons and two
                ' answer labels. Here the buttons hold per-component contributions for compounds A
                ' and B.
                Case 3
                    .GroupBox2.Text = "Gases Diffusivities Calculations"

                    .lab_chem_name_1.Visible = True
                    .lab_chem_name_2.Visible = True
                    .lab_chem_name_3.Visible = True
                    .lab_chem_name_4.Visible = True
                    .lab_chem_name_1.Text = "Mol. weight comp A.="
                    .lab_chem_name_2.Text = "Mol. weight comp. B="
                    .lab_chem_name_3.Text = "Total Pressure,bar="
                    .lab_chem_name_4.Text = "Temperature,K="
                    .btn_chem_1.Visible = True
                    .btn_chem_2.Visible = True
                    .btn_chem_1.Text = "Contribution comp. A"
                    .btn_chem_2.Text = "Contribution comp.B"
                    .lab_chem_ans_1.Visible = True
                    .lab_chem_ans_2.Visible = True
                    .txt_chem_1.Visible = True
                    .txt_chem_2.Visible = True
                    .txt_chem_3.Visible = True
                    .txt_chem_4.Visible = True
                    ins1 = "METHOD OF USE : 1. Enter compound A contribution value "
                    ins2 = "by selecting the Contribution comp. A button,do the same for Compound B, "
                    ins3 = "by selecting the Contribution comp. B button. Refer to Help for more informationd."
                    .lbinstru_1.Text = ins1 + ins2 + ins3
                    clear_data_display_values()
                    .calc_chem()

                ' Option 4 shows six group buttons with six matching answer labels and two inputs.
                ' Its instruction text is built from all four parts.
                Case 4
                    .GroupBox2.Text = "PRED. LIQUID HEAT CAP. CALCULATIONS"
                    .lab_chem_name_1.Visible = True
                    .lab_chem_name_2.Visible = True

                    .lab_chem_name_1.Text = "Molecular Weight of compound ="
                    .lab_chem_name_2.Text = "Extra Contribution, see help file. ="
                    .btn_chem_1.Visible = True
                    .btn_chem_2.Visible = True
                    .btn_chem_3.Visible = True
                    .btn_chem_4.Visible = True
                    .btn_chem_5.Visible = True
                    .btn_chem_6.Visible = True

                    .btn_chem_1.Text = "Alkane/Olefin/Alkyne"
                    .btn_chem_2.Text = "In a Ring"
                    .btn_chem_3.Text = "Oxygen"
                    .btn_chem_4.Text = "Halogen"
                    .btn_chem_5.Text = "nitrogen"
                    .btn_chem_6.Text = "Sulphur/Hydrogen"

                    .lab_chem_ans_1.Visible = True
                    .lab_chem_ans_2.Visible = True
                    .lab_chem_ans_3.Visible = True
                    .lab_chem_ans_4.Visible = True
                    .lab_chem_ans_5.Visible = True
                    .lab_chem_ans_6.Visible = True
                    .txt_chem_1.Visible = True
                    .txt_chem_2.Visible = True
                    ins1 = "METHOD: Determine structure of compound. Enter structure information by "
                    ins2 = "selecting the structure buttons.The contributions will be calculated and displayed for the compound, "
                    ins3 = "extra contribution maybe required, see help file for further infor. Enter molecular weight of "
                    ins4 = "compound. Calculations occur every number input change, specfic heat capacity calculated,displayed. "
                    .lbinstru_1.Text = ins1 + ins2 + ins3 + ins4
                    clear_data_display_values()

                    .calc_chem()

                ' Option 5 shows two buttons but only one answer label, plus inputs for molecular
                ' weight and density.
                Case 5
                    .GroupBox2.Text = "Viscosity Calculations"
                    .lab_chem_name_1.Visible = True
                    .lab_chem_name_2.Visible = True

                    .lab_chem_name_1.Text = "Molecular weight ="
                    .lab_chem_name_2.Text = "Density, at the required temperature ="
                    .btn_chem_1.Visible = True
                    .btn_chem_2.Visible = True

                    .btn_chem_1.Text = "Viscosity Data"
                    .btn_chem_2.Text = "Binary Mixtures"
                    .lab_chem_ans_1.Visible = True
                    .txt_chem_1.Visible = True
                    .txt_chem_2.Visible = True
                    ins1 = "METHOD OF USE: 1. Click Viscosity Data button,enter required values for "
                    ins2 = "compound structure. Refer Help for correct entry information."
                    ins3 = "For Binary Mixtures. Click Binary Mixtures button,enter required info for compound. "
                    ins4 = "Calculations occur every number input change, Results displayed."
                    .lbinstru_1.Text = ins1 + ins2 + ins3 + ins4
                    clear_data_display_values()
                    .calc_chem()


                ' Option 6 shows no buttons and no answer labels, only three inputs. The result
                ' therefore depends on calc_chem writing to something outside the controls reset
                ' here.
                Case 6
                    .GroupBox2.Text = "Thermal Conductivity Liquids"
                    .lab_chem_name_1.Visible = True
                    .lab_chem_name_2.Visible = True
                    .lab_chem_name_3.Visible = True
                    .lab_chem_name_1.Text = "Molecular Weight ="
                    .lab_chem_name_2.Text = "Density , kg/m^3 ="
                    .lab_chem_name_3.Text = "Specific heat capacity, kJ/kgC ="
                    .txt_chem_1.Visible = True
                    .txt_chem_2.Visible = True
                    .txt_chem_3.Visible = True
                    ins1 = "METHOD OF USE : Enter the required information for the liquid compound. "
                    ins2 = "Calculations occur every number input change, Thermal Conductivity of liquid, displayed."
                    .lbinstru_1.Text = ins1 + ins2
                    .calc_chem()

                ' Option 7 mirrors option 6 in layout: three inputs, no buttons and no answer
                ' labels. Its inputs are viscosity, heat capacity and molecular weight, in that
                ' order.
                Case 7
                    .GroupBox2.Text = "Thermodynamics Conductivity Gases"
                    .lab_chem_name_1.Visible = True
                    .lab_chem_name_2.Visible = True
                    .lab_chem_name_3.Visible = True
                    .lab_chem_name_1.Text = "Viscosity, mNs/m^2="
                    .lab_chem_name_2.Text = "Specific heat capacity,kJ/kgC="
                    .lab_chem_name_3.Text = "Molecular Weight="
                    .txt_chem_1.Visible = True
                    .txt_chem_2.Visible = True
                    .txt_chem_3.Visible = True
                    ins1 = "METHOD OF USE : Enter the required information for the gas. "
                    ins2 = "Calculations occur every number input change, Thermal Conductivity of gas displayed."
                    .lbinstru_1.Text = ins1 + ins2
                    .calc_chem()

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Covers exactly the full set of controls that any case of critical_constants_setup makes
    ''' visible: btn_chem 1 to 7, lab_chem_name 1 to 4, lab_chem_ans 1 to 21 and txt_chem 1 to 4. A
    ''' control added to a case must also be added here, or it will stay visible under later
    ''' options. It changes visibility only; texts and GroupBox2 itself are left as they are.
    ''' </summary>
    Sub chemical_GRPBOX2_Visible_false()
        With MainForm.DefInstance
            .btn_chem_1.Visible = False
            .btn_chem_2.Visible = False
            .btn_chem_3.Visible = False
            .btn_chem_4.Visible = False
            .btn_chem_5.Visible = False
            .btn_chem_6.Visible = False
            .btn_chem_7.Visible = False

            .lab_chem_name_1.Visible = False
            .lab_chem_name_2.Visible = False
            .lab_chem_name_3.Visible = False
            .lab_chem_name_4.Visible = False

            .lab_chem_ans_1.Visible = False
            .lab_chem_ans_2.Visible = False
            .lab_chem_ans_3.Visible = False
            .lab_chem_ans_4.Visible = False
            .lab_chem_ans_5.Visible = False
            .lab_chem_ans_6.Visible = False
            .lab_chem_ans_7.Visible = False
            .lab_chem_ans_8.Visible = False
            .lab_chem_ans_9.Visible = False
            .lab_chem_ans_10.Visible = False
            .lab_chem_ans_11.Visible = False
            .lab_chem_ans_12.Visible = False
            .lab_chem_ans_13.Visible = False
            .lab_chem_ans_14.Visible = False
            .lab_chem_ans_15.Visible = False
            .lab_chem_ans_16.Visible = False
            .lab_chem_ans_17.Visible = False
            .lab_chem_ans_18.Visible = False
            .lab_chem_ans_19.Visible = False
            .lab_chem_ans_20.Visible = False
            .lab_chem_ans_21.Visible = False

            .txt_chem_1.Visible = False
            .txt_chem_2.Visible = False
            .txt_chem_3.Visible = False
            .txt_chem_4.Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Shows GroupBox3 in place of GroupBox2, after calling cleardisplayres as
    ''' critical_constants_setup does. It does not hide the individual GroupBox2 controls, which
    ''' stay in their last state inside the hidden group box until critical_constants_setup resets
    ''' them.
    ''' </summary>
    Sub surface_ten_visible()
        cleardisplayres()

        With MainForm.DefInstance
            .panel_equations.Visible = False
            .pan_heat.Visible = False
            .GroupBox2.Visible = False
            .grpbox_chemical.Visible = False
            ' GroupBox3 is made visible first, and chemical_group_box3_visible then sets up its
            ' contents.
            .GroupBox3.Visible = True
            chemical_group_box3_visible()

        End With
    End Sub

End Module
