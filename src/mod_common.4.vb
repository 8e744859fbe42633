' Shared helpers for the main window, the solutions form and the module's two database
' connections. anssol_true reveals answer labels on frmsolutions in pairs, and
' set_invisible_panels resets MainForm to a blank state by hiding its panels and emptying the
' tree. setup_units calls set_invisible_panels and then rebuilds the navigation tree, storing each
' new top-level node in the module variables n and root1 before adding its children.
' invisiable_control switches the unit panel between numbered modes by changing visibility,
' captions, combo styles and tooltips. The connection helpers open the module-level conn and
' connnutri objects on demand and close them only when they are open.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Data.OleDb
Partial Module mod_common
    ''' <summary>
    ''' Shows the first int_anssol pairs of answer labels on frmsolutions, pairing lab_ans_K with
    ''' lab_ans_prs_(K+6). For example, 3 shows lab_ans_1 to lab_ans_3 together with lab_ans_prs_7
    ''' to lab_ans_prs_9. Values outside 1 to 7, including 0, change nothing. Nothing here sets
    ''' Visible to False, so a call with 2 after a call with 5 leaves labels 3 to 5 still showing.
    ''' </summary>
    Public Sub anssol_true(ByVal int_anssol As Integer)
        With frmsolutions.DefInstance
            Select Case int_anssol
                Case 1
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                Case 2
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_2.Visible = True
                    .lab_ans_prs_8.Visible = True
                Case 3
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_2.Visible = True
                    .lab_ans_prs_8.Visible = True
                    .lab_ans_3.Visible = True
                    .lab_ans_prs_9.Visible = True
                Case 4
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_2.Visible = True
                    .lab_ans_prs_8.Visible = True
                    .lab_ans_3.Visible = True
                    .lab_ans_prs_9.Visible = True
                    .lab_ans_4.Visible = True
                    .lab_ans_prs_10.Visible = True

                ' Each case repeats all the pairs of the case before it and adds one more pair, so
                ' adding an eighth answer means copying case 7 and adding lab_ans_8 with
                ' lab_ans_prs_14.
                Case 5
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_2.Visible = True
                    .lab_ans_prs_8.Visible = True
                    .lab_ans_3.Visible = True
                    .lab_ans_prs_9.Visible = True
                    .lab_ans_4.Visible = True
                    .lab_ans_prs_10.Visible = True
                    .lab_ans_5.Visible = True
                    .lab_ans_prs_11.Visible = True
                Case 6
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_2.Visible = True
                    .lab_ans_prs_8.Visible = True
                    .lab_ans_3.Visible = True
                    .lab_ans_prs_9.Visible = True
                    .lab_ans_4.Visible = True
                    .lab_ans_prs_10.Visible = True
                    .lab_ans_5.Visible = True
                    .lab_ans_prs_11.Visible = True
                    .lab_ans_6.Visible = True
                    .lab_ans_prs_12.Visible = True
                ' Case 7 is the highest count handled, and it shows every label pair this method
                ' knows about.
                Case 7
                    .lab_ans_1.Visible = True
                    .lab_ans_prs_7.Visible = True
                    .lab_ans_2.Visible = True
                    .lab_ans_prs_8.Visible = True
                    .lab_ans_3.Visible = True
                    .lab_ans_prs_9.Visible = True
                    .lab_ans_4.Visible = True
                    .lab_ans_prs_10.Visible = True
                    .lab_ans_5.Visible = True
                    .lab_ans_prs_11.Visible = True
                    .lab_ans_6.Visible = True
                    .lab_ans_prs_12.Visible = True
                    .lab_ans_7.Visible = True
                    .lab_ans_prs_13.Visible = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Returns MainForm to a blank state: it empties the navigation tree, hides each content panel
    ''' and group box, and writes each equation box's own index back into it.
    ''' </summary>
    Sub set_invisible_panels()
        With MainForm.DefInstance
            ' Clearing the nodes first is what lets setup_units add its top-level nodes without
            ' doubling them on a second call.
            .treeView1.Nodes.Clear()
            .grpbox_chemical.Visible = False
            .panel_unit.Visible = False
            .GroupBox2.Visible = False
            .GroupBox3.Visible = False
            .panel_equations.Visible = False
            .impan.Visible = False
            .pan_heat.Visible = False
            .pan_datafiles.Visible = False
            ' Integers are assigned to Text here and converted to strings implicitly, so
            ' TextBox_equK ends up holding "K" (for example, TextBox_equ10 holds "10").
            .TextBox_equ1.Text = 1
            .TextBox_equ10.Text = 10
            .TextBox_equ2.Text = 2
            .TextBox_equ3.Text = 3
            .TextBox_equ4.Text = 4
            .TextBox_equ5.Text = 5
            .TextBox_equ6.Text = 6
            .TextBox_equ7.Text = 7
            .TextBox_equ8.Text = 8
            .TextBox_equ9.Text = 9
        End With
    End Sub
    ''' <summary>
    ''' ShowDialog opens frmunitset modally, so this call does not return until the user closes that
    ''' form.
    ''' </summary>
    Sub setup_unitset()
        frmunitset.DefInstance.ShowDialog()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole navigation tree with five top-level groups: unit conversions, chemical
    ''' data, data files, information charts and spreadsheets. Each child's position comes from the
    ''' order in which it is added, so inserting a node in the middle shifts the index of every
    ''' later sibling.
    ''' </summary>
    Sub setup_units()
        Dim i As Integer
        ' This has to run before any node is added, because it empties treeView1 and hides the
        ' panels that earlier tree selections may have shown.
        set_invisible_panels()
        MainForm.DefInstance.treeView1.Visible = True
        With MainForm.DefInstance.treeView1
            ' Nodes.Add returns the index of the new node, and .Nodes(n) then fetches that node
            ' into root1 so its children can be attached. Both image indexes are 2, so the node's
            ' icon stays the same when it is selected.
            n = .Nodes.Add(New TreeNode("Unit Conversions", 2, 2))
            root1 = .Nodes(n)
            root1.Nodes.Add(New TreeNode("Convert Unit"))
            root1.Nodes.Add(New TreeNode("Add/Edit"))
            n = .Nodes.Add(New TreeNode("Chemical Data", 2, 2))
            root1 = .Nodes(n)
            root1.Nodes.Add(New TreeNode("Chemical Inorganic Properties"))
            root1.Nodes.Add(New TreeNode("Chemical Organic Properties"))
            root1.Nodes.Add(New TreeNode("Critical Constants Properties"))
            root1.Nodes.Add(New TreeNode("Gas Diffusivities Calculations"))
            root1.Nodes.Add(New TreeNode("Liquid Diffusivities Calculations"))
            root1.Nodes.Add(New TreeNode("Physical Chemical Data"))
            root1.Nodes.Add(New TreeNode("Pred. Liquid heat cap. calculations"))
            root1.Nodes.Add(New TreeNode("Liquids"))
            root1.Nodes.Add(New TreeNode("Gases"))
            root1.Nodes.Add(New TreeNode("Solids"))
            root1.Nodes.Add(New TreeNode("Surface Tension Calculations"))
            root1.Nodes.Add(New TreeNode("Thermodynamic Data-Compound"))
            root1.Nodes.Add(New TreeNode("Thermodynamic Data-Element"))
            root1.Nodes.Add(New TreeNode("Thermal Conductivity-Liquids"))
            root1.Nodes.Add(New TreeNode("Thermal Conductivity-Gases"))
            root1.Nodes.Add(New TreeNode("Viscosity Calculations"))
            n = .Nodes.Add(New TreeNode("Data Files", 2, 2))
            root1 = .Nodes(n)
            root1.Nodes.Add(New TreeNode("New Grid Entry"))
            root1.Nodes.Add(New TreeNode("Open File"))
            root1.Nodes.Add(New TreeNode("Save File"))
            root1.Nodes.Add(New TreeNode("Clear Grid"))
            root1.Nodes.Add(New TreeNode("Read Only"))
            ' Styles only the first five Data Files children (indexes 0 to 4, New Grid Entry to
            ' Read Only) as blue italic Arial 7.8. This marks them as commands, as opposed to the
            ' data tables added after the loop. The loop bound must match the number of command
            ' nodes added before it.
            For i = 0 To 4
                root1.Nodes(i).ForeColor = Color.Blue
                root1.Nodes(i).NodeFont = New Font("Arial", 7.8, FontStyle.Italic)
            Next
            ' Nodes from here on keep the tree's default colour and font, because the styling loop
            ' has already finished.
            root1.Nodes.Add(New TreeNode("Acid and Base Dissociation Constants in Water - Base Constants"))
            root1.Nodes.Add(New TreeNode("Acid and Base Dissociation Constants in Water - Acid Constants"))
            root1.Nodes.Add(New TreeNode("Acid-Base Indicators"))
            root1.Nodes.Add(New TreeNode("Cation Contributions to Entropies of Solids"))
            root1.Nodes.Add(New TreeNode("Anion Contributions to Entropies"))
            root1.Nodes.Add(New TreeNode("Common Fluid Flow conversion Units"))
            root1.Nodes.Add(New TreeNode("Lattice Energies (E) for Common Compounds"))
            root1.Nodes.Add(New TreeNode("Standard Electrode Potentials - Acidic"))
            root1.Nodes.Add(New TreeNode("Standard Electrode Potentials - Basic"))
            root1.Nodes.Add(New TreeNode("Standard Heats,Free Energies of Formation,Absolute Entropies of Organic Compounds"))
            root1.Nodes.Add(New TreeNode("Standard Heats,Free Energies of Formation,Absolute Entropies of Elements and Inorganic Compounds"))
            root1.Nodes.Add(New TreeNode("Steam Tables"))
            root1.Nodes.Add(New TreeNode("Steam Tables_SI"))
            root1.Nodes.Add(New TreeNode("Chemical Data - General"))
            root1.Nodes.Add(New TreeNode("Chemical Data - General 1"))
            root1.Nodes.Add(New TreeNode("Gases Data"))
            root1.Nodes.Add(New TreeNode("Liquid Data"))
            root1.Nodes.Add(New TreeNode("Solids Data"))
            root1.Nodes.Add(New TreeNode("Thermodyanic Data"))
            root1.Nodes.Add(New TreeNode("Thermodyanic Data 1"))
            root1.Nodes.Add(New TreeNode("SATURATED STEAM - TEMPERATURE"))
            root1.Nodes.Add(New TreeNode("SUPERHEATED STEAM - Pressure (bar)"))
            root1.Nodes.Add(New TreeNode("SATURATED STEAM - PRESSURE"))
            root1.Nodes.Add(New TreeNode("SUPERHEATED STEAM - Pressure (PSI)"))
            root1.Nodes.Add(New TreeNode("SATURATED STEAM - PRESSURE"))
            ' root1 now points at the Information Charts node, so every later child goes under it
            ' rather than under Data Files.
            n = .Nodes.Add(New TreeNode("Information Charts", 2, 2))
            root1 = .Nodes(n)
            root1.Nodes.Add(New TreeNode("Open File"))
            root1.Nodes.Add(New TreeNode("Zoom in"))
            root1.Nodes.Add(New TreeNode("Zoom out"))
            root1.Nodes.Add(New TreeNode("Rotate Clockwise"))
            root1.Nodes.Add(New TreeNode("Rotate FlipX"))
            root1.Nodes.Add(New TreeNode("Rotate FlipXY"))
            root1.Nodes.Add(New TreeNode("Rotate FlipY"))
            ' Same styling rule as for Data Files, but for the seven image commands, Open File to
            ' Rotate FlipY, at indexes 0 to 6.
            For i = 0 To 6
                root1.Nodes(i).ForeColor = Color.Blue
                root1.Nodes(i).NodeFont = New Font("Arial", 7.8, FontStyle.Italic)
            Next
            ' The chart entries below are plain children with default styling. They are listed
            ' after the seven command nodes, so the first of them sits at index 7.
            root1.Nodes.Add(New TreeNode("Astronomical Data"))
            root1.Nodes.Add(New TreeNode("General Maths"))
            root1.Nodes.Add(New TreeNode("General Maths 1"))
            root1.Nodes.Add(New TreeNode("General Maths 2"))
            root1.Nodes.Add(New TreeNode("General Maths 3"))
            root1.Nodes.Add(New TreeNode("General Maths 4"))
            root1.Nodes.Add(New TreeNode("Electrical Properties"))
            root1.Nodes.Add(New TreeNode("Heat Values"))
            root1.Nodes.Add(New TreeNode("UNITS VALUES"))
            root1.Nodes.Add(New TreeNode("UNITS US CONVERSIONS"))
            root1.Nodes.Add(New TreeNode("UNITS MEASUREMENTS 1"))
            root1.Nodes.Add(New TreeNode("UNITS MEASUREMENTS 2"))
            root1.Nodes.Add(New TreeNode("UNITS MEASUREMENTS 3"))
            root1.Nodes.Add(New TreeNode("Aromatics"))
            root1.Nodes.Add(New TreeNode("Carbonions"))
            root1.Nodes.Add(New TreeNode("Proton Chemical Shifts"))
            root1.Nodes.Add(New TreeNode("Electrode Chemical Potentials"))
            root1.Nodes.Add(New TreeNode("Electrode Chemical Potentials 1"))
            root1.Nodes.Add(New TreeNode("Preparation of Alcohols"))
            root1.Nodes.Add(New TreeNode("Preparation of Alcohols 1"))
            root1.Nodes.Add(New TreeNode("Preparation of Alkanes"))
            root1.Nodes.Add(New TreeNode("Preparation of Alkenes"))
            root1.Nodes.Add(New TreeNode("Preparation of Alkyenes"))
            root1.Nodes.Add(New TreeNode("Preparation of Alkylhalides"))
            root1.Nodes.Add(New TreeNode("Preparation of Amines"))
            root1.Nodes.Add(New TreeNode("PREPARATION OF CARBOXYLIC ACIDS"))
            root1.Nodes.Add(New TreeNode("PREPARATION OF ETHERS"))
            root1.Nodes.Add(New TreeNode("PREPARATION/REACTION OF ESTERS"))
            root1.Nodes.Add(New TreeNode("PREPARATION/REACTION OF ESTERS 1"))
            root1.Nodes.Add(New TreeNode("REACTION OF AMINES 1"))
            root1.Nodes.Add(New TreeNode("REACTION OF AMINES"))
            root1.Nodes.Add(New TreeNode("REACTION OF AMIDES"))
            root1.Nodes.Add(New TreeNode("REACTION OF ALDEHYDES"))
            root1.Nodes.Add(New TreeNode("REACTION OF ACIDCHLORIDES"))
            root1.Nodes.Add(New TreeNode("REACTION OF CARBOXYLIC ACIDS"))
            root1.Nodes.Add(New TreeNode("REACTION OF EPOXIDES"))
            root1.Nodes.Add(New TreeNode("REACTION OF BENZENE"))
            root1.Nodes.Add(New TreeNode("REACTION OF ALKYNES"))
            root1.Nodes.Add(New TreeNode("REACTION OF ALKENES 1"))
            root1.Nodes.Add(New TreeNode("REACTION OF ALKENES"))
            root1.Nodes.Add(New TreeNode("REACTION OF ALKANES"))
            root1.Nodes.Add(New TreeNode("REACTION OF ALCOHOLS"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF ALDEHYDES, KETONES"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF ACIDCHLORIDES"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF CARBOXYLIC ACIDS"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF AROMATICS"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF ALKENES"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF ALKANES"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF ALCOHOLS"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF AMIDES"))
            root1.Nodes.Add(New TreeNode("PROPERTIES OF AMIDES 1"))
            root1.Nodes.Add(New TreeNode("IRONIZATION ENERGIES OF GASEOUS ATOMS"))
            root1.Nodes.Add(New TreeNode("IRONIZATION ENERGIES OF GASEOUS ATOMS 1"))
            root1.Nodes.Add(New TreeNode("IRONIZATION ENERGIES OF GASEOUS ATOMS 2"))
            root1.Nodes.Add(New TreeNode("LATTICE ENGERGY"))
            root1.Nodes.Add(New TreeNode("STANDARD ENTHALPIES OF FORMATION OF GASEOUS ATOMS"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS OF FORMATION OF COMPOUNDS 1"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS OF FORMATION OF COMPOUNDS 2"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 1"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 2"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 3"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 4"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 5"))
            root1.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 6"))
            ' The last group. Its children are added unstyled, and root1 is left pointing at this
            ' node when the method returns.
            n = .Nodes.Add(New TreeNode("Spreadsheets", 2, 2))
            root1 = .Nodes(n)
            root1.Nodes.Add(New TreeNode("xHeat Transfer"))
            root1.Nodes.Add(New TreeNode("xPiping"))
            root1.Nodes.Add(New TreeNode("xCosting"))
            root1.Nodes.Add(New TreeNode("xFluid Transfer"))
        End With
    End Sub

    ''' <summary>
    ''' Switches MainForm's unit panel into a mode chosen by intvisvalue. Mode 1 hides and clears
    ''' everything, 2 sets up conversion, 3 sets up add/edit, 4 sets up delete and 5 sets up
    ''' restore. Modes 6 and 8 change button captions, 7 clears the entry fields, and 10 and 11 show
    ''' single panels. Modes 2 to 5 only switch controls on, so going from 3 to 2 without a mode 1
    ''' call in between leaves the add/edit buttons visible.
    ''' </summary>
    Sub invisiable_control(ByVal intvisvalue As Integer)
        ' The ToolTip objects are created once and kept between calls, but only mode 3 configures
        ' and attaches them.
        Static toolpage As New ToolTip
        Static toolscreen As New ToolTip
        Static toolcolor As New ToolTip
        Static toolprint As New ToolTip
        With MainForm.DefInstance
            Select Case intvisvalue
                ' Full reset: hides every unit-panel control and empties the combo and text
                ' fields. Callers can therefore use it before any other mode to start from a clean
                ' panel.
                Case 1
                    .panel_unit.Visible = False
                    .GroupBox2.Visible = False
                    .GroupBox3.Visible = False
                    .grpbox_chemical.Visible = False
                    .impan.Visible = False
                    .pan_datafiles.Visible = False
                    .lab_title.Visible = False
                    .btnrestore.Visible = False
                    .btndelete.Visible = False
                    .btndelete1.Visible = False
                    .cmd_unitsgroupadd.Visible = False
                    .cmb_unitslist1.Visible = False
                    .txt_unitvalue.Visible = False
                    .lab_disuntconv.Visible = False
                    .lab_valueconvert.Visible = False
                    .txtconvert.Visible = False
                    .lab_resulttxt.Visible = False
                    .lab_resultsln.Visible = False
                    .lb_rev_rslt.Visible = False
                    .lb_reverse.Visible = False
                    .btn_calcresults.Visible = False
                    .lab_unitgroup.Visible = False
                    .lab_unitsconvert.Visible = False
                    .lab_entconvert.Visible = False
                    .labunitconvert.Visible = False
                    .lab_valueconvert.Visible = False
                    ' Setting Text to "" only clears the typed or shown text. It does not remove
                    ' the items already in the combo boxes.
                    .cmd_unitsgroupadd.Text = ""
                    .cmb_unitslist1.Text = ""
                    .txt_unitvalue.Text = ""
                    .lab_disuntconv.Text = ""
                    .txtconvert.Text = ""
                    .Lab_add_unit.Visible = False
                    .Lab_add_unit.Text = ""
                    .btnrefresh_unitg.Visible = False
                    .btnrefresh_unitc.Visible = False
                    .btnbackuppath.Visible = False
                    .btnimportexport.Visible = False
                ' Conversion mode shows the selection combos and the result labels, but not the
                ' add, delete or refresh buttons.
                Case 2
                    .panel_unit.Visible = True
                    .lab_title.Text = ""
                    .lab_title.Visible = True
                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .lab_disuntconv.Visible = True
                    .lab_valueconvert.Visible = True
                    .txtconvert.Visible = True
                    .lab_resulttxt.Visible = True
                    .lab_resultsln.Visible = True
                    .lb_rev_rslt.Visible = True
                    .lb_reverse.Visible = True
                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = "Select unit conversion group:"
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = "Select unit conversion:"
                    .labunitconvert.Visible = True
                    .labunitconvert.Text = "Unit Conversion value:"
                    ' DropDownList limits both combos to their existing items, so in conversion
                    ' mode the user can only pick a group or unit that is already listed.
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDownList
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDownList
                ' Add/edit mode shows the value entry box, the calculate, delete and restore
                ' buttons and the backup buttons, and attaches balloon tooltips to four of those
                ' buttons.
                Case 3
                    .panel_unit.Visible = True
                    .lab_title.Text = ""
                    .btnrestore.Visible = True
                    ' The same Static ToolTip is reconfigured on every mode 3 call. SetToolTip
                    ' replaces the text already held for that button, so repeated calls do not
                    ' stack tooltips.
                    With toolpage
                        .ShowAlways = True
                        .ToolTipTitle = "Restore Unit"
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True
                        .SetToolTip(MainForm.DefInstance.btnrestore, "Click to Restore deleted unit groups and units.")
                    End With
                    .lab_title.Visible = True
                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .txt_unitvalue.Visible = True
                    .btn_calcresults.Visible = True
                    With toolscreen
                        .ShowAlways = True
                        .ToolTipTitle = "Add/Update Unit"
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True
                        .SetToolTip(MainForm.DefInstance.btn_calcresults, "Click to Add or Edit the above Unit.")
                    End With
                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = "Add New conversion group:"
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = "Add New unit conversion:"
                    .lab_entconvert.Visible = True
                    .lab_entconvert.Text = "New/Edit existing convert value:"
                    .btndelete.Visible = True
                    With toolcolor
                        .ShowAlways = True
                        .ToolTipTitle = "Delete Unit Group"
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True
                        .SetToolTip(MainForm.DefInstance.btndelete, "Click to Delete displayed Group Unit.")
                    End With
                    .btndelete1.Visible = True
                    .Lab_add_unit.Visible = True
                    .btnrefresh_unitg.Visible = True
                    .btnrefresh_unitc.Visible = True
                    .btnbackuppath.Visible = True
                    .btnimportexport.Visible = True
                    With toolprint
                        .ShowAlways = True
                        .ToolTipTitle = "Delete Unit Conversion"
                        .IsBalloon = True
                        .UseAnimation = True
                        .UseFading = True
                        .SetToolTip(MainForm.DefInstance.btndelete1, "Click to Delete displayed Unit Conversion.")
                    End With
                    ' DropDown makes the combos editable, which is what lets the user type a new
                    ' group or unit name in add/edit mode.
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDown
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDown
                ' Delete mode shows only the two combos, their labels and the delete buttons, and
                ' locks the combos back to list-only selection.
                Case 4
                    .lab_title.Text = ""
                    .lab_title.Visible = True
                    .btndelete.Visible = True
                    .btndelete1.Visible = True
                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = "Select existing unit conversion group to Delete:"
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = "Select existing unit conversion to Delete:"
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDownList
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDownList
                ' Restore mode reuses the delete-mode layout, including btndelete and btndelete1.
                ' Only the label wording changes to mention restoring.
                Case 5
                    .lab_title.Text = ""
                    .lab_title.Visible = True
                    .btndelete.Visible = True
                    .btndelete1.Visible = True
                    .cmd_unitsgroupadd.Visible = True
                    .cmb_unitslist1.Visible = True
                    .lab_unitgroup.Visible = True
                    .lab_unitgroup.Text = "Select existing unit conversion group to Restore:"
                    .lab_unitsconvert.Visible = True
                    .lab_unitsconvert.Text = "Select existing unit conversion to Restore:"
                    .cmd_unitsgroupadd.DropDownStyle = ComboBoxStyle.DropDownList
                    .cmb_unitslist1.DropDownStyle = ComboBoxStyle.DropDownList
                ' Changes only the caption. The ampersand makes S the Alt-key mnemonic and is not
                ' shown as text.
                Case 6
                    .btnbackuppath.Text = "&Select backup system location."
                ' Clears the unit, value and result fields while keeping the selected group in
                ' cmd_unitsgroupadd.
                Case 7
                    .cmb_unitslist1.Text = ""
                    .txt_unitvalue.Text = ""
                    .lab_disuntconv.Text = ""
                ' Hides the unit panel and relabels both backup buttons for restoring. R and S
                ' become their Alt-key mnemonics.
                Case 8
                    .panel_unit.Visible = False
                    .btnimportexport.Text = "&Restore system"
                    .btnbackuppath.Text = "&Select restore system location."
                ' Mode 9 does nothing, as does any value outside 1 to 11.
                Case 9
                ' Modes 10 and 11 each show one panel without hiding any other, so they are
                ' normally preceded by a reset such as set_invisible_panels.
                Case 10
                    .pan_datafiles.Visible = True
                Case 11
                    .impan.Visible = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Lazily prepares the shared conn. The connection string is set only while it is empty, so
    ''' after the first call any different db_str is ignored. Open is called for any state other
    ''' than Open, and a failed open throws to the caller.
    ''' </summary>
    Public Sub chk_connection(ByVal db_str As String)
        If conn.ConnectionString = "" Then conn.ConnectionString = db_str
        ' Checking the state first avoids calling Open on a connection that is already open, which
        ' OleDbConnection rejects with an exception.
        If conn.State <> ConnectionState.Open Then conn.Open()
    End Sub
    ''' <summary>
    ''' Closes conn only when it is open. Calling it again on a closed connection does nothing, and
    ''' the connection string is kept for the next chk_connection call.
    ''' </summary>
    Public Sub close_connection()
        If conn.State = ConnectionState.Open Then conn.Close()
    End Sub
    ''' <summary>
    ''' Same lazy set-and-open pattern as chk_connection, applied to the separate connnutri. Opening
    ''' or closing one connection never touches the other.
    ''' </summary>
    Public Sub chk_connectionnutri(ByVal db_str As String)
        If connnutri.ConnectionString = "" Then connnutri.ConnectionString = db_str
        If connnutri.State <> ConnectionState.Open Then connnutri.Open()
    End Sub
    ''' <summary>
    ''' Closes connnutri only when it is open. Repeated calls do nothing, and the stored connection
    ''' string is kept so chk_connectionnutri can reopen it.
    ''' </summary>
    Public Sub close_connectionnutri()
        If connnutri.State = ConnectionState.Open Then connnutri.Close()
    End Sub
End Module
