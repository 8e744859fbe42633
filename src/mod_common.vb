' Holds the program-wide state shared across forms (counters, totals, flags, help command codes
' and the OLE DB connection strings and objects), plus routines that rebuild MainForm's navigation
' tree and show or hide its equation controls. Both tree builders first call set_invisible_panels,
' then clear treeView1 and add top-level category nodes with their children. Each new top-level
' node is stored in the shared n and root fields, which every builder overwrites.
' heat_solvers_setup also zeroes the ten equation text boxes and clears the instruction box. The
' visible and invisible routines toggle the same set of labels, text boxes and picture box, and
' all form access goes through the DefInstance properties of MainForm and frmsolutions.
Partial Module mod_common
    ''' <summary>
    ''' Receives the index returned by TreeNodeCollection.Add in each tree builder, so it is only
    ''' meaningful until the next Add call.
    ''' </summary>
    Private n As Integer
    ''' <summary>
    ''' In VB.NET a single As clause applies to every name in the list, so all ten are TreeNode. The
    ''' builders assign root1 onward in the order top-level nodes are added, so root1 is the first
    ''' category of whichever tree was built last.
    ''' </summary>
    Private root1, root2, root3, root4, root5, root6, root7, root8, root9, root10 As TreeNode
    Private root11, root12, root13, root14, root15, root16, root17, root18, root19, root20 As TreeNode
    Private root21, root22, root23, root24, root25, root26, root27, root28, root29, root30 As TreeNode
    Private root31, contextmenunode As TreeNode
    Private root32, root33, root34, root35, root36, root37 As TreeNode
    Friend filename As String
    Friend q0, q1, q2, q3, q4, q5, q6, q7, q8, q9, q10 As Double
    Friend sum1, sum2, sum3, sum4, sum5, sum6, sum7 As Double
    Public gas_con As Boolean
    ''' <summary>
    ''' Short limits these counts to the range -32768 to 32767, so larger row or column totals would
    ''' overflow on assignment.
    ''' </summary>
    Public t_rows_mol, t_cols_mol, d_rows_mol, d_cols_mol As Short
    Public heat_total_columns, heat_total_rows, ghcols, prow, t_rows, coltotal, comp_count As Short
    Public fz, procount, h_count, colk, hhtotal, HTOTALS, zf, htotal, pptotal, wid_col As Short
    ''' <summary>
    ''' Every name in this list is a Double through the trailing As clause, including the
    ''' integer-sounding counters.
    ''' </summary>
    Private mol1, rowcolch, mol2, tmolw, tmol, tmass, molfac_total, mass_total, p_comp As Double
    Private molw_total, conc, mol_comp, total_mass, m_weight, comp_total, c_mass, mol_total, molp_total As Double
    Public sub_1_total, sub_2_total As Double
    ''' <summary>
    ''' Fixed to eleven decimal places, so results using it differ from Math.PI at roughly the
    ''' twelfth decimal place.
    ''' </summary>
    Public pi As Double = 3.14159265359
    ''' <summary>
    ''' The bound is the upper index, so this array has 24 elements, indexed 0 to 23.
    ''' </summary>
    Public am1_(23) As Double
    ''' <summary>
    ''' Declared with bounds (1, 1), this is a 2 by 2 array with both indices running 0 to 1. prod
    ''' and heat below have the same shape.
    ''' </summary>
    Public feed(1, 1) As Double
    Public prod(1, 1) As Double
    Public heat(1, 1) As Double
    ''' <summary>
    ''' Byte holds 0 to 255. Under default overflow checking, assigning a value outside that range
    ''' raises an overflow exception rather than wrapping.
    ''' </summary>
    Public general_print As Byte
    Public com As Double
    Public strunit_set, program_name, block, backup, goo, cstart, crnum As String
    Public reg_key, reg_version, reg_num, str1, str2, str3, str4 As String
    Public rissue, program_val As String
    ''' <summary>
    ''' Dim at module level is private to the module, unlike the public data_error flag declared
    ''' next to it.
    ''' </summary>
    Dim dataerror As String = " "
    Public data_error As Boolean = False
    Public dat_true As Short
    Public save_option As Boolean
    Public helpfilename As String
    Public k, kcomp As Short
    Public mnuselect_previous As String
    ''' <summary>
    ''' Stored as text, so callers that use it as a number rely on string-to-number conversion.
    ''' </summary>
    Public strindex As String = "3"
    Public str_s1 As String
    Public chemchkjk As String   ' 0 disabled/enabled (off/on)
    Public chemchkjkold As String
    Public strans1, strans2, strans3 As String
    Public strsum1, strsum2, strsum3 As Double
    ''' <summary>
    ''' The values are hexadecimal. help_key is &amp;H101 (257) and help_multikey is &amp;H201
    ''' (513), which keeps them apart from the simple commands numbered 1 to 5.
    ''' </summary>
    Public Const help_context As Short = &H1 ' // display keyword help
    Public Const help_quit As Short = &H2 ' // exit help file
    Public Const help_index As Short = &H3 ' // display the "index" topic
    Public Const help_helponhelp As Short = &H4
    Public Const help_setindex As Short = &H5 ' // set full-text search
    Public Const help_key As Short = &H101 ' // display topic for keyword in  global
    '                             - advanced keyword lookup
    Public Const help_multikey As Short = &H201 ' // ActiveX help only
    Public numsr As String
    Private Expressions() As String
    Private nExp As Short
    Private nTemp As Short
    Public do_once As Boolean
    Public trig As String
    ''' <summary>
    ''' Now is converted to a string with the current culture when the module's fields are
    ''' initialized. It therefore records the time of first module use, in a format that depends on
    ''' regional settings.
    ''' </summary>
    Public installdate As String = Now
    Public bDeg As Boolean = True
    Public bInv As Boolean = False
    Public bhype As Boolean = False
    Public triggr As String = "normal"
    'general
    Public bol_register As Boolean = False
    ''' <summary>
    ''' ArrayList stores items as Object, so readers must cast each element back to its real type.
    ''' </summary>
    Public webcontrolsnames As ArrayList = New ArrayList()
    Public arrperidc As ArrayList = New ArrayList()
    Public bkeypress As Boolean = False
    Public bprogrampic As Boolean = False
    ''' <summary>
    ''' The path is built from Application.StartupPath at initialization, so the database folder
    ''' must sit beside the executable. The Jet 4.0 OLE DB provider is available only to 32-bit
    ''' processes.
    ''' </summary>
    Public conStr As String = "Provider=Microsoft.JET.OLEDB.4.0;data source= " & Application.StartupPath & "\database\dbunitscurrent.mdb"
    Public conNutriStr As String = "Provider=Microsoft.JET.OLEDB.4.0;data source= " & Application.StartupPath & "\database\nutridb.mdb"
    ''' <summary>
    ''' conn is assigned the same instance as objconn, so opening, closing or changing the
    ''' connection string through either name affects both.
    ''' </summary>
    Public objconn As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()
    Public conn As OleDb.OleDbConnection = objconn
    ''' <summary>
    ''' da and da1 both refer to this one adapter. Setting SelectCommand or filling through one is
    ''' seen through the others.
    ''' </summary>
    Public objconn1 As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
    Public da As OleDb.OleDbDataAdapter = objconn1
    Public da1 As OleDb.OleDbDataAdapter = objconn1
    ''' <summary>
    ''' connnutri aliases this connection in the same way conn aliases objconn, so both names
    ''' control one connection to the nutrition database.
    ''' </summary>
    Public objconnnitri As OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()
    Public connnutri As OleDb.OleDbConnection = objconnnitri
    'Nutrition
    Public objconn1nutri As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
    Public danutri As OleDb.OleDbDataAdapter = objconn1nutri
    Public da1nutri As OleDb.OleDbDataAdapter = objconn1nutri

    ''' <summary>
    ''' Both stay Nothing until some routine assigns them, so using them before that raises a null
    ''' reference error.
    ''' </summary>
    Public command As OleDb.OleDbCommand
    Public reader As OleDb.OleDbDataReader
    Public numrow As Integer
    Public bolconvertfill As Boolean = False
    Public strmenu_select As String = ""
    Public strcdbboxsel As String = ""
    Public intgroupnum As Integer = 0
    Public b_ans_1 As Boolean = False
    Public b_ans_2 As Boolean = False
    Public b_ans_3 As Boolean = False
    Public b_ans_4 As Boolean = False
    Public b_ans_5 As Boolean = False
    Public b_ans_6 As Boolean = False
    Public b_ans_7 As Boolean = False
    Public b_ans_8 As Boolean = False
    Public b_ans_9 As Boolean = False
    Public b_ans_10 As Boolean = False
    Public b_f1 As Boolean = False
    Public b_f2 As Boolean = False
    Public b_f3 As Boolean = False
    Public b_f4 As Boolean = False
    Public b_f5 As Boolean = False
    Public b_f6 As Boolean = False
    Public b_f7 As Boolean = False
    Public b_f8 As Boolean = False
    Public b_f9 As Boolean = False
    Public b_f10 As Boolean = False
    Public b_f11 As Boolean = False
    Public b_f12 As Boolean = False
    Public b_f13 As Boolean = False
    Public b_f14 As Boolean = False
    Public b_f15 As Boolean = False
    Public b_f16 As Boolean = False
    Public b_f17 As Boolean = False
    Public b_f18 As Boolean = False
    Public i_parent_node As Integer = 0
    ''' <summary>
    ''' Typed as Object holding a boxed Integer 0, so comparisons and arithmetic on it are resolved
    ''' at run time through late binding.
    ''' </summary>
    Public i_data_flag As Object = 0


    ''' <summary>
    ''' Writes the same message to the status item's text and to its tooltip, so hovering over the
    ''' item shows the message as well.
    ''' </summary>
    Public Sub errordisplay(ByVal str As String)
        MainForm.DefInstance.toolerror.Text = str
        MainForm.DefInstance.toolerror.ToolTipText = str
    End Sub

    ''' <summary>
    ''' Builds the three-category reference tree: Units/General Maths/Electrical with 13 children,
    ''' Chemical with 51 and Options with 7.
    ''' </summary>
    Public Sub info_chart_setup()
        set_invisible_panels()
        MainForm.DefInstance.impan.Visible = True
        MainForm.DefInstance.treeView1.Visible = True
        ' The tree is cleared and refreshed here and again inside the With block. Either clear
        ' alone leaves it empty before the nodes are added.
        MainForm.DefInstance.treeView1.Nodes.Clear()
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            .Visible = True
            .Nodes.Clear()
            .Refresh()
            ' Nodes.Add returns the new node's index, so .Nodes(n) fetches the node just added.
            ' Its two arguments select image 2 from the tree's ImageList for both the normal and
            ' the selected state.
            n = .Nodes.Add(New TreeNode("Units/General Maths/Electrical", 2, 2))

            root1 = .Nodes(n)
            ' Children are appended in order, so this first child sits at index 0 under root1 and
            ' "UNITS MEASUREMENTS 3" ends at index 12.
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

            ' Image 1 is used for this and every later top-level node in both builders, which sets
            ' the first category apart by its icon.
            n = .Nodes.Add(New TreeNode("Chemical", 1, 1))
            root2 = .Nodes(n)
            root2.Nodes.Add(New TreeNode("Aromatics"))
            root2.Nodes.Add(New TreeNode("Carbonions"))
            root2.Nodes.Add(New TreeNode("Proton Chemical Shifts"))
            root2.Nodes.Add(New TreeNode("Electrode Chemical Potentials"))
            root2.Nodes.Add(New TreeNode("Electrode Chemical Potentials 1"))
            root2.Nodes.Add(New TreeNode("Preparation of Alcohols"))
            root2.Nodes.Add(New TreeNode("Preparation of Alcohols 1"))
            root2.Nodes.Add(New TreeNode("Preparation of Alkanes"))
            root2.Nodes.Add(New TreeNode("Preparation of Alkenes"))
            root2.Nodes.Add(New TreeNode("Preparation of Alkyenes"))
            root2.Nodes.Add(New TreeNode("Preparation of Alkylhalides"))
            root2.Nodes.Add(New TreeNode("Preparation of Amines"))
            root2.Nodes.Add(New TreeNode("PREPARATION OF CARBOXYLIC ACIDS"))
            root2.Nodes.Add(New TreeNode("PREPARATION OF ETHERS"))
            root2.Nodes.Add(New TreeNode("PREPARATION/REACTION OF ESTERS"))
            root2.Nodes.Add(New TreeNode("PREPARATION/REACTION OF ESTERS 1"))
            root2.Nodes.Add(New TreeNode("REACTION OF AMINES 1"))
            root2.Nodes.Add(New TreeNode("REACTION OF AMINES"))
            root2.Nodes.Add(New TreeNode("REACTION OF AMIDES"))
            root2.Nodes.Add(New TreeNode("REACTION OF ALDEHYDES"))
            root2.Nodes.Add(New TreeNode("REACTION OF ACIDCHLORIDES"))
            root2.Nodes.Add(New TreeNode("REACTION OF CARBOXYLIC ACIDS"))
            root2.Nodes.Add(New TreeNode("REACTION OF EPOXIDES"))
            root2.Nodes.Add(New TreeNode("REACTION OF BENZENE"))
            root2.Nodes.Add(New TreeNode("REACTION OF ALKYNES"))
            root2.Nodes.Add(New TreeNode("REACTION OF ALKENES 1"))
            root2.Nodes.Add(New TreeNode("REACTION OF ALKENES"))
            root2.Nodes.Add(New TreeNode("REACTION OF ALKANES"))
            root2.Nodes.Add(New TreeNode("REACTION OF ALCOHOLS"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF ALDEHYDES, KETONES"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF ACIDCHLORIDES"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF CARBOXYLIC ACIDS"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF AROMATICS"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF ALKENES"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF ALKANES"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF ALCOHOLS"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF AMIDES"))
            root2.Nodes.Add(New TreeNode("PROPERTIES OF AMIDES 1"))
            root2.Nodes.Add(New TreeNode("IRONIZATION ENERGIES OF GASEOUS ATOMS"))
            root2.Nodes.Add(New TreeNode("IRONIZATION ENERGIES OF GASEOUS ATOMS 1"))
            root2.Nodes.Add(New TreeNode("IRONIZATION ENERGIES OF GASEOUS ATOMS 2"))
            root2.Nodes.Add(New TreeNode("LATTICE ENGERGY"))
            root2.Nodes.Add(New TreeNode("STANDARD ENTHALPIES OF FORMATION OF GASEOUS ATOMS"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS OF FORMATION OF COMPOUNDS 1"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS OF FORMATION OF COMPOUNDS 2"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 1"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 2"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 3"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 4"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 5"))
            root2.Nodes.Add(New TreeNode("STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 6"))

            ' The Options category holds seven children, starting with Open File at index 0 and
            ' ending with Rotate FlipY at index 6.
            n = .Nodes.Add(New TreeNode("Options", 1, 1))
            root3 = .Nodes(n)
            root3.Nodes.Add(New TreeNode("Open File"))
            root3.Nodes.Add(New TreeNode("Zoom in"))
            root3.Nodes.Add(New TreeNode("Zoom out"))
            root3.Nodes.Add(New TreeNode("Rotate Clockwise"))
            root3.Nodes.Add(New TreeNode("Rotate FlipX"))
            root3.Nodes.Add(New TreeNode("Rotate FlipXY"))
            root3.Nodes.Add(New TreeNode("Rotate FlipY"))

        End With
        ' A final refresh repaints the tree after all child nodes have been added.
        MainForm.DefInstance.treeView1.Refresh()
    End Sub
  
    ''' <summary>
    ''' Builds the solver tree with six categories (Work, Heat, Mass Flow, Heat Conduction, Physics
    ''' situations and Chemistry situations), then resets the equation inputs and the instruction
    ''' box.
    ''' </summary>
    Public Sub heat_solvers_setup()
        set_invisible_panels()
        With MainForm.DefInstance.treeView1
            .Visible = True
            .Nodes.Clear()
            .Refresh()
            ' This builder reuses root1 to root6, replacing any references left by
            ' info_chart_setup, because both write the same module fields.
            n = .Nodes.Add(New TreeNode("Work", 2, 2))
            root1 = .Nodes(n)
            root1.Nodes.Add(New TreeNode("Changing Volume, at constant pressure, W"))
            root1.Nodes.Add(New TreeNode("Piston, changing Volume, at constant pressure"))
            root1.Nodes.Add(New TreeNode("Work, Volume & Pressure Change, W"))
            root1.Nodes.Add(New TreeNode("Work, Compressor"))
            ' Heat is the largest category here, with 16 children running from index 0 to 15.
            n = .Nodes.Add(New TreeNode("Heat", 1, 1))
            root2 = .Nodes(n)
            root2.Nodes.Add(New TreeNode("Heat Temperature Rise, Q"))
            root2.Nodes.Add(New TreeNode("Combustion, example"))
            root2.Nodes.Add(New TreeNode("Heat changes in a closed system, example"))
            root2.Nodes.Add(New TreeNode("Isolated system with a phase change, example"))
            root2.Nodes.Add(New TreeNode("Bomb Calorimeter"))
            root2.Nodes.Add(New TreeNode("Bomb Calorimeter - 1"))
            root2.Nodes.Add(New TreeNode("Gas Calorimeter"))
            root2.Nodes.Add(New TreeNode("Generator Steam"))
            root2.Nodes.Add(New TreeNode("Heat Exchanger, Parallel Flow"))
            root2.Nodes.Add(New TreeNode("Heat Exchanger, Counter Flow"))
            root2.Nodes.Add(New TreeNode("Heat Exchanger, Cross Flow"))
            root2.Nodes.Add(New TreeNode("Expansion of Solid Body, Length"))
            root2.Nodes.Add(New TreeNode("Expansion of Solid Body, Area"))
            root2.Nodes.Add(New TreeNode("Expansion of Solid Body, Volume"))
            root2.Nodes.Add(New TreeNode("Expansion of Liquid Body, Volume"))
            root2.Nodes.Add(New TreeNode("Bending due to heat"))

            n = .Nodes.Add(New TreeNode("Mass Flow", 1, 1))
            root3 = .Nodes(n)
            root3.Nodes.Add(New TreeNode("Mass Flow through a pipe"))
            root3.Nodes.Add(New TreeNode("Mass Flow through a Ducted Pipe"))
            root3.Nodes.Add(New TreeNode("Manometer"))

            n = .Nodes.Add(New TreeNode("Heat Conduction", 1, 1))
            root4 = .Nodes(n)
            root4.Nodes.Add(New TreeNode("Conduction through composite flat plates"))
            root4.Nodes.Add(New TreeNode("Conduction through a Pipe"))
            root4.Nodes.Add(New TreeNode("Conduction through composite Pipe"))
            root4.Nodes.Add(New TreeNode("Conduction through Fins"))

            ' The twelve physics entries follow insertion order, so Cable towing is child 0 and
            ' the friction pulley case is child 11.
            n = .Nodes.Add(New TreeNode("Physics situations", 1, 1))
            root5 = .Nodes(n)
            root5.Nodes.Add(New TreeNode("Cable towing"))
            root5.Nodes.Add(New TreeNode("Stopping Force"))
            root5.Nodes.Add(New TreeNode("Sliding Object"))
            root5.Nodes.Add(New TreeNode("Two objects, pulley"))
            root5.Nodes.Add(New TreeNode("Object hanging from a rope"))
            root5.Nodes.Add(New TreeNode("Object sliding down plane"))
            root5.Nodes.Add(New TreeNode("Object stopped from sliding down plane"))
            root5.Nodes.Add(New TreeNode("Objects on a pulley"))
            root5.Nodes.Add(New TreeNode("Objects on a pulley, on a plane"))
            root5.Nodes.Add(New TreeNode("Objects on a pulley, on a inclined plane"))
            root5.Nodes.Add(New TreeNode("Object moving stopped by friction"))
            root5.Nodes.Add(New TreeNode("Objects connected via pulley, friction exists"))

            n = .Nodes.Add(New TreeNode("Chemistry situations", 1, 1))
            root6 = .Nodes(n)
            root6.Nodes.Add(New TreeNode("Abundance: Atomic Mass & Isotopic"))
            root6.Nodes.Add(New TreeNode("Abundance: Atomic Mass & Isotopic 1"))
            root6.Nodes.Add(New TreeNode("Titrations Acid-Base 1"))

        End With
        MainForm.DefInstance.treeView1.Refresh()

        With MainForm.DefInstance
            ' The Integer 0 is converted implicitly to the text "0", which relies on Option Strict
            ' being off. The boxes are listed out of numeric order, but all ten are reset.
            .TextBox_equ1.Text = 0
            .TextBox_equ10.Text = 0
            .TextBox_equ2.Text = 0
            .TextBox_equ3.Text = 0
            .TextBox_equ4.Text = 0
            .TextBox_equ5.Text = 0
            .TextBox_equ6.Text = 0
            .TextBox_equ7.Text = 0
            .TextBox_equ8.Text = 0
            .TextBox_equ9.Text = 0
            ' displayinstructions runs first with code 8 and an empty string. The following
            ' ResetText then empties rtxt_instr, so that box is left blank at the end of setup.
            displayinstructions(8, "")
            .rtxt_instr.ResetText()
        End With

    End Sub


    ''' <summary>
    ''' Shows panel_equations and hides pan_heat, then sets both Visible and Enabled on the ten
    ''' labels, the ten text boxes and the picture box so that they display and accept input
    ''' together.
    ''' </summary>
    Private Sub heat_solvers_visible()
        With MainForm.DefInstance
            .panel_equations.Visible = True
            .pan_heat.Visible = False
            .Lab_equs1.Visible = True
            .Lab_equs1.Enabled = True
            .Lab_equs2.Visible = True
            .Lab_equs2.Enabled = True
            .Lab_equs3.Visible = True
            .Lab_equs3.Enabled = True
            .Lab_equs4.Visible = True
            .Lab_equs4.Enabled = True
            .Lab_equs5.Visible = True
            .Lab_equs5.Enabled = True
            .Lab_equs6.Visible = True
            .Lab_equs6.Enabled = True
            .Lab_equs7.Visible = True
            .Lab_equs7.Enabled = True
            .Lab_equs8.Visible = True
            .Lab_equs8.Enabled = True
            .Lab_equs9.Visible = True
            .Lab_equs9.Enabled = True
            .Lab_equs10.Visible = True
            .Lab_equs10.Enabled = True
            .TextBox_equ1.Visible = True
            .TextBox_equ1.Enabled = True
            .TextBox_equ2.Visible = True
            .TextBox_equ2.Enabled = True
            .TextBox_equ3.Visible = True
            .TextBox_equ3.Enabled = True
            .TextBox_equ4.Visible = True
            .TextBox_equ4.Enabled = True
            .TextBox_equ5.Visible = True
            .TextBox_equ5.Enabled = True
            .TextBox_equ6.Visible = True
            .TextBox_equ6.Enabled = True
            .TextBox_equ7.Visible = True
            .TextBox_equ7.Enabled = True
            .TextBox_equ8.Visible = True
            .TextBox_equ8.Enabled = True
            .TextBox_equ9.Visible = True
            .TextBox_equ9.Enabled = True
            .TextBox_equ10.Visible = True
            .TextBox_equ10.Enabled = True
            .picbox_equations.Visible = True
            .picbox_equations.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Hides the seven plain answer labels and lab_ans_prs_7 through lab_ans_prs_13 on
    ''' frmsolutions. It changes only Visible and leaves Enabled untouched.
    ''' </summary>
    Private Sub frmsolutions_invisible()
        With frmsolutions.DefInstance
            .lab_ans_1.Visible = False
            .lab_ans_2.Visible = False
            .lab_ans_3.Visible = False
            .lab_ans_4.Visible = False
            .lab_ans_5.Visible = False
            .lab_ans_6.Visible = False
            .lab_ans_7.Visible = False
            .lab_ans_prs_7.Visible = False
            .lab_ans_prs_8.Visible = False
            .lab_ans_prs_9.Visible = False
            .lab_ans_prs_10.Visible = False
            .lab_ans_prs_11.Visible = False
            .lab_ans_prs_12.Visible = False
            .lab_ans_prs_13.Visible = False
        End With

    End Sub

    ''' <summary>
    ''' Hides the panel_equations and pan_heat panels and both group boxes, then hides and disables
    ''' the same labels, text boxes and picture box that heat_solvers_visible turns on. pan_heat
    ''' ends hidden whichever of the two routines runs.
    ''' </summary>
    Private Sub heat_solvers_invisible()
        With MainForm.DefInstance
            .panel_equations.Visible = False
            .pan_heat.Visible = False
            .grpbox_chemical.Visible = False
            .GroupBox3.Visible = False
            .grpbox_chemical.Visible = False
            .Lab_equs1.Visible = False
            .Lab_equs1.Enabled = False
            .Lab_equs2.Visible = False
            .Lab_equs2.Enabled = False
            .Lab_equs3.Visible = False
            .Lab_equs3.Enabled = False
            .Lab_equs4.Visible = False
            .Lab_equs4.Enabled = False
            .Lab_equs5.Visible = False
            .Lab_equs5.Enabled = False
            .Lab_equs6.Visible = False
            .Lab_equs6.Enabled = False
            .Lab_equs7.Visible = False
            .Lab_equs7.Enabled = False
            .Lab_equs8.Visible = False
            .Lab_equs8.Enabled = False
            .Lab_equs9.Visible = False
            .Lab_equs9.Enabled = False
            .Lab_equs10.Visible = False
            .Lab_equs10.Enabled = False
            .TextBox_equ1.Visible = False
            .TextBox_equ1.Enabled = False
            .TextBox_equ2.Visible = False
            .TextBox_equ2.Enabled = False
            .TextBox_equ3.Visible = False
            .TextBox_equ3.Enabled = False
            .TextBox_equ4.Visible = False
            .TextBox_equ4.Enabled = False
            .TextBox_equ5.Visible = False
            .TextBox_equ5.Enabled = False
            .TextBox_equ6.Visible = False
            .TextBox_equ6.Enabled = False
            .TextBox_equ7.Visible = False
            .TextBox_equ7.Enabled = False
            .TextBox_equ8.Visible = False
            .TextBox_equ8.Enabled = False
            .TextBox_equ9.Visible = False
            .TextBox_equ9.Enabled = False
            .TextBox_equ10.Visible = False
            .TextBox_equ10.Enabled = False
            .picbox_equations.Visible = False
            .picbox_equations.Enabled = False
        End With
    End Sub

    Private Sub units_invisible()
        With MainForm.DefInstance
          
        End With
    End Sub

    Private Sub units_visible()

        With MainForm.DefInstance

        End With
    End Sub

    Private Sub units_control_visible()
        With MainForm.DefInstance
        End With
    End Sub

End Module
